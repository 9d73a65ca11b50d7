''' <summary>
''' Edits a list of saved folder pairs, each stored as "input|output", that FormMain keeps in
''' InOutFoldersSaved as one "~"-joined string. Load splits that string into the list box. Closing
''' joins the list back and saves the window size. A double-click applies a pair to FormMain's input
''' and output folders.
''' </summary>
Public Class FormFolders
    Private Sub FormFolders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'load the folder pair list box
        Dim FolderPairs() As String
        FolderPairs = Split(FormMain.InOutFoldersSaved, "~")
        Dim I As Integer = UBound(FolderPairs)
        ' Each saved entry ends in "~", so "a|b~" splits into "a|b" plus a trailing empty element,
        ' which is skipped. An empty saved string gives one element and adds nothing.
        If I > 0 Then
            For J As Integer = 0 To I
                If FolderPairs(J) <> "" Then ListBoxFolders.Items.Add(FolderPairs(J))
            Next
        End If
    End Sub

    Private Sub FormFolders_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'save the form size
        FormMain.InOutFoldersWidth = Me.Width
        FormMain.InOutFoldersHeight = Me.Height


        'save the folder pair list
        Dim MaxI As Integer = ListBoxFolders.Items.Count
        Dim FolderPairList As String = ""
        If MaxI > 0 Then
            For I As Integer = 0 To MaxI - 1
                ' Every entry gets a trailing "~", so two pairs become "a|b~c|d~", and an empty
                ' list stores an empty string.
                FolderPairList = FolderPairList & ListBoxFolders.Items.Item(I) & "~"
            Next I
        End If
        FormMain.InOutFoldersSaved = FolderPairList
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        ListBoxFolders.Items.Clear()
    End Sub

    Private Sub ButtonRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemove.Click
        Dim I As Integer = ListBoxFolders.SelectedIndex
        If I >= 0 Then ListBoxFolders.Items.RemoveAt(I)
    End Sub

    Private Sub ListBoxFolders_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxFolders.DoubleClick
        'select a folder pair from the list
        Dim SelFolder As String = ListBoxFolders.SelectedItem
        'load both folders
        Dim SelFolderArray() As String = Split(SelFolder, "|")
        Dim J As Integer = UBound(SelFolderArray)
        ' A pair is applied only when the entry splits into exactly two parts on "|". Any other
        ' entry is ignored.
        If J = 1 Then
            FormMain.InputFolder = SelFolderArray(0)
            FormMain.TextBoxInputFolder.Text = SelFolderArray(0)
            FormMain.UpdateInHist()
            ' The input side is recorded in history and read before the output folder is set.
            FormMain.ReadFolder()

            FormMain.OutputFolder = SelFolderArray(1)
            FormMain.TextBoxOutputFolder.Text = SelFolderArray(1)
            FormMain.UpdateOutHist()
        End If
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        FormMain.AddFolderPair()
    End Sub
End Class
