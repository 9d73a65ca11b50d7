''' <summary>
''' Lets the user jump to an entry in the output folder history. A double-click sets FormMain's
''' output folder, history position and text box, then resets the output back and forward buttons
''' without reading any folder. Closing saves the window size.
''' </summary>
Public Class FormHistOut
    Private Sub FormHistOut_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'save the form size
        FormMain.HistOutWidth = Me.Width
        FormMain.HistOutHeight = Me.Height
    End Sub

    Private Sub ListBoxHist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxHist.DoubleClick
        'select an item from the output folder history list
        Dim SelFolder As String = ListBoxHist.SelectedItem
        Dim SelPos As Integer = ListBoxHist.SelectedIndex
        If SelPos < 0 Then Exit Sub ' nothing selected
        Dim MaxI As Integer = FormMain.FolderOutMaxI
        FormMain.OutputFolder = SelFolder
        FormMain.FolderOutPos = SelPos
        FormMain.TextBoxOutputFolder.Text = SelFolder
        'adjust the back/fwd output folder buttons
        If SelPos = 0 Then
            FormMain.ButtonOutBack.Enabled = False
        Else
            FormMain.ButtonOutBack.Enabled = True
        End If
        ' Forward is enabled while the position is below FolderOutMaxI and disabled at it. With
        ' FolderOutMaxI 2, index 2 disables forward.
        If MaxI > SelPos Then FormMain.ButtonOutFwd.Enabled = True
        If SelPos = MaxI Then
            FormMain.ButtonOutFwd.Enabled = False
        End If
    End Sub
End Class
