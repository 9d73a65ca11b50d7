' Stand-in for what the Windows HelpProvider does with F1. Under Mono, HelpProvider only pops up a
' help string and never opens its HelpNamespace, and F1 reaches the focused control, not the form.
' This gives FormMain's F1 what HelpProvider1.SetShowHelp(Me, True) gives it on Windows: the help
' document, opened as the Help menu opens it.
Partial Public Class FormMain

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F1 Then
            Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
