''' <summary>
''' Lets the user jump to an entry in the input folder history. A double-click makes the chosen item
''' FormMain's input folder and history position, reloads that folder, and resets the back and
''' forward buttons. Closing saves the window size.
''' </summary>
Public Class FormHist
    Private Sub FormHist_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'save the form size
        FormMain.HistWidth = Me.Width
        FormMain.HistHeight = Me.Height
    End Sub

    Private Sub ListBoxHist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxHist.DoubleClick
        'select an item from the input folder history list
        Dim SelFolder As String = ListBoxHist.SelectedItem
        Dim SelPos As Integer = ListBoxHist.SelectedIndex
        If SelPos < 0 Then Exit Sub ' nothing selected
        Dim MaxI As Integer = FormMain.FolderInMaxI
        FormMain.InputFolder = SelFolder
        FormMain.FolderInPos = SelPos

        'load the folder
        FormMain.TextBoxInputFolder.Text = SelFolder
        FormMain.ReadFolder()

        'adjust the back/fwd buttons
        If SelPos = 0 Then
            FormMain.ButtonInBack.Enabled = False
        Else
            FormMain.ButtonInBack.Enabled = True
        End If
        ' The list index is used as the history position. With FolderInMaxI 3, index 3 disables
        ' forward, while index 1 enables both buttons.
        If MaxI > SelPos Then FormMain.ButtonInFwd.Enabled = True
        If SelPos = MaxI Then
            FormMain.ButtonInFwd.Enabled = False
        End If
    End Sub
End Class
