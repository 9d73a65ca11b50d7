Namespace My

    ''' <summary>
    ''' The start: FormMain is the main form, and the program ends when it closes. FormMain_Load
    ''' reads the command line through Command().
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AstroPhotoRename.My.Forms.FormMain
        End Sub
    End Class
End Namespace
