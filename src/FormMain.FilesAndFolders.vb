' Lists the files of an input folder in a grid, builds preview names for the checked rows from the
' naming controls, and then renames/moves, copies or deletes those rows between the input and
' output folders. Each folder side keeps a history array with a current position and a highest
' used index, which backs the back/forward buttons and is saved with the other settings. The grid
' is shared state: ReadFolder fills it and sets Rows, PreviewNewFilename writes column 5, and
' FileOperation reads columns 1, 2 and 5 under the FileOp code chosen by a menu handler.
' DoingFileOp is shared between FileOperation and PreviewNewFilename so that the preview button
' can stop a running operation.
Imports System.IO

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies form fields, control values, column widths and both folder histories into
    ''' My.Settings, then writes them with Save. Text boxes go through DoBlanks, so each stored
    ''' value is wrapped in double quotes.
    ''' </summary>
    Private Sub SaveSettings()
        My.Settings.InputFolder = InputFolder
        My.Settings.OutputFolder = OutputFolder
        My.Settings.InOutFolders = InOutFoldersSaved
        My.Settings.MainWidth = Width
        My.Settings.MainHeight = Height
        My.Settings.HistWidth = HistWidth
        My.Settings.HistHeight = HistHeight
        My.Settings.HistOutWidth = HistOutWidth
        My.Settings.HistOutHeight = HistOutHeight
        My.Settings.FoldersWidth = InOutFoldersWidth
        My.Settings.FoldersHeight = InOutFoldersHeight
        My.Settings.ImageFormWidth = ImageFormWidth
        My.Settings.ImageFormHeight = ImageFormHeight

        My.Settings.PrefixOnly = CheckBoxNameOnly.Checked
        My.Settings.PrefixBeg = NumUpDownBeg.Value
        My.Settings.PrefixEnd = NumericUpDownEnd.Value
        My.Settings.Name = DoBlanks(TextBoxName.Text)
        My.Settings.Sep = DoBlanks(TextBoxSep.Text)
        My.Settings.Type = DoBlanks(TextBoxType.Text)
        My.Settings.Sec = DoBlanks(TextBoxSec.Text)
        My.Settings.ISO = DoBlanks(TextBoxIso.Text)
        My.Settings.SepBegNo = DoBlanks(TextBoxSepBegNo.Text)
        ' An empty box saves 0.
        My.Settings.Num = Val(TextBoxNum.Text)
        My.Settings.FileFilter = TextBoxFileFilter.Text
        My.Settings.ReSeqOnly = CheckBoxSeqOnly.Checked
        My.Settings.SeqLength = NumericUpDownSeq.Value
        My.Settings.SeqReplace = RadioButtonSeqReplace.Checked
        My.Settings.SeqAppend = RadioButtonSeqAppend.Checked

        My.Settings.Col0Width = DataGridView1.Columns(0).Width
        My.Settings.Col1Width = DataGridView1.Columns(1).Width
        My.Settings.Col2Width = DataGridView1.Columns(2).Width
        My.Settings.Col3Width = DataGridView1.Columns(3).Width
        My.Settings.Col4Width = DataGridView1.Columns(4).Width
        My.Settings.Col5Width = DataGridView1.Columns(5).Width

        My.Settings.LastExtProgram = LastExtProgram

        My.Settings.ImageSizeMode = PicStyle
        My.Settings.ImageTopMost = ImageTop

        Dim C As Integer
        Dim L As String = ""

        ' Each entry is followed by "+", so the entries "C:\A" and "C:\B" are stored as
        ' "C:\A+C:\B+". With FolderInMaxI at 0 or below, nothing is joined and the stored position
        ' becomes -1.
        If FolderInMaxI > 0 Then
            For C = 0 To FolderInMaxI
                L = L + FolderInHist(C) + "+"
            Next
        Else
            FolderInPos = -1
        End If

        My.Settings.HistoryIn = L
        My.Settings.HistInCur = FolderInPos

        L = ""

        If FolderOutMaxI > 0 Then
            For C = 0 To FolderOutMaxI
                L = L + FolderOutHist(C) + "+"
            Next
        Else
            FolderOutPos = -1
        End If

        My.Settings.HistoryOut = L
        My.Settings.HistOutCur = FolderOutPos

        My.Settings.NeedUpgrade = False
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Has no As clause, so it returns Object.
    ''' </summary>
    Function DoBlanks(ByVal Txt As String)
        Return ControlChars.Quote & Txt & ControlChars.Quote
    End Function

    ''' <summary>
    ''' Removes every double quote in the text, including any inside the value, not only the pair
    ''' that DoBlanks added.
    ''' </summary>
    Function GetBlanks(ByVal Txt As String)
        Return Txt.Replace(ControlChars.Quote, "")
    End Function


    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

    ''' <summary>
    ''' Lists the files that match the filter pattern and refills the grid with one row per file: a
    ''' 1-based number, the text "False" for the check column, the name, the size in KB, the last
    ''' write time, and an empty new-name cell. Rows ends equal to the number of files. If GetFiles
    ''' throws, for example on a missing folder, the message goes to the status line and the grid is
    ''' not cleared.
    ''' </summary>
    Sub ReadFolder()
        Dim Files() As IO.FileInfo, DirInf As IO.DirectoryInfo
        Dim file As IO.FileInfo, d As DateTime, RowCells() As String

        Try
            DirInf = New IO.DirectoryInfo(InputFolder)

            Files = DirInf.GetFiles(TextBoxFileFilter.Text)

            DataGridView1.Rows.Clear()

            Rows = 0
            For Each file In Files
                d = IO.File.GetLastWriteTime(file.FullName)
                ' Math.Round rounds halves to even, so 1536 bytes (1.5 KB) shows as 2 and 2560
                ' bytes (2.5 KB) also shows as 2. The trailing 0 in the pattern makes an empty
                ' file show "0".
                RowCells = New String() {CStr(Rows + 1), CStr(False), file.Name, Format(Math.Round(file.Length / 1024), "###,###,###,##0"), d.ToString("MM/dd/yyyy HH:mm:ss"), ""}
                DataGridView1.Rows.Add(RowCells)
                Rows += 1
            Next

            LabelFiles.Text = Format(Rows, "###,###,###,###")

            InputFolderHistRefresh()

        Catch ex As Exception
            LabelStatus.Text = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Checks every highlighted row and then builds the previews. While an operation runs, this
    ''' button is labelled "Stop", and the call into PreviewNewFilename is what ends the loop in
    ''' FileOperation.
    ''' </summary>
    Private Sub ButtonPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPreview.Click
        Dim R As Integer
        For R = 0 To Rows - 1
            If DataGridView1.Rows(R).Selected Then
                DataGridView1.Rows(R).Cells(1).Value = True
            End If
        Next
        PreviewNewFilename()

    End Sub

    ''' <summary>
    ''' Fills column 5 of each checked row in one of three ways. Search and replace uses only the
    ''' original name. Otherwise, when either box is ticked, the name is sliced and/or a sequence
    ''' number is set. When neither box is ticked, the name is composed from the name, type, seconds
    ''' and ISO boxes plus an optional sequence number. Num starts at the number box and rises once
    ''' per checked row, in grid order.
    ''' </summary>
    Private Sub PreviewNewFilename()
        Dim FilExt As String, Num As Integer, Ext As String
        Dim Fil$, NewFil$, SepBeg$
        Dim SepX$, SepCur$
        Dim Secs As Integer, IsoNum As Integer, NumFmt$

        SepX = TextBoxSep.Text
        SepBeg = TextBoxSepBegNo.Text
        SepCur = SepX
        Num = Val(TextBoxNum.Text)

        ' FileOperation sets DoingFileOp during its loop. Clearing it here makes the loop exit at
        ' its next check, and no preview is built.
        If DoingFileOp Then DoingFileOp = False : Exit Sub

        Dim R As Integer
        For R = 0 To Rows - 1
            ' Check cells hold either the text "True"/"False" from ReadFolder or a Boolean set by
            ' the handlers. Late-bound comparison with "True" matches both forms.
            If DataGridView1.Rows(R).Cells(1).Value = "True" Then

                Fil = DataGridView1.Rows(R).Cells(2).Value
                NewFil = ""

                If Not RadioButtonSearchReplace.Checked Then
                    If CheckBoxNameOnly.Checked Then
                        ' Slice example: "M31_001.fit" with BegP 1, endp 3 and name box "NGC"
                        ' gives stem "M31_001", Mid gives "M31", and the result is "NGCM31.fit".
                        ' BegP 0 keeps the whole stem.
                        Dim BegP As Integer = NumUpDownBeg.Value, endp As Integer = NumericUpDownEnd.Value
                        Ext = Path.GetExtension(Fil)
                        Fil = Mid(Fil, 1, Fil.Length - Ext.Length) ' remove ext
                        If BegP > 0 Then
                            NewFil = TextBoxName.Text & Mid(Fil, BegP, endp - BegP + 1) & Ext
                        Else
                            NewFil = Fil & Ext
                        End If

                    End If

                    If CheckBoxSeqOnly.Checked Then
                        Dim SeqNo As Integer, EoName As Integer
                        ' When both boxes are ticked, the sequence step works on the sliced name
                        ' instead of the original.
                        If CheckBoxNameOnly.Checked Then Fil = NewFil
                        SeqNo = NumericUpDownSeq.Value
                        Ext = Path.GetExtension(Fil)
                        ' Position where the extension begins, or just past a name without one.
                        EoName = Fil.Length - Ext.Length + 1
                        ' Replace mode overwrites the last SeqNo characters of the stem. For
                        ' "M31_001.fit" with SeqNo 3, EoName is 8 and Mid keeps "M31_", then Num
                        ' is added in BegNoMask format. For a stem shorter than SeqNo, such as
                        ' "A.fit", EoName is raised to 4, Mid keeps nothing, and the whole stem is
                        ' replaced.
                        If RadioButtonSeqReplace.Checked Then
                            If EoName <= SeqNo Then
                                EoName = SeqNo + 1
                            End If
                            NewFil = Mid$(Fil, 1, EoName - SeqNo - 1) & Format(Num, BegNoMask) & Ext
                        Else
                            ' Append mode keeps the full stem and adds the start separator and the
                            ' number before the extension.
                            NewFil = Mid$(Fil, 1, EoName - 1) & SepBeg & Format(Num, BegNoMask) & Ext
                        End If
                        Num = Num + 1
                    End If

                    If Not CheckBoxNameOnly.Checked And Not CheckBoxSeqOnly.Checked Then
                        Dim SepX2$
                        ' Keeps the original extension, dot included, for the end of the composed
                        ' name.
                        FilExt = Microsoft.VisualBasic.Right(Fil, Path.GetExtension(Fil).Length)
                        NewFil = TextBoxName.Text & TextBoxType.Text
                        ' With no type text, the seconds part follows the name directly, without a
                        ' separator.
                        If TextBoxType.Text = "" Then SepCur = ""

                        ' A numeric seconds value starting with "0", such as "030", selects the
                        ' zero-padded four-digit pattern. Non-numeric text whose second character
                        ' is "-" gets "thSec" appended, and any other text is added as typed.
                        If TextBoxSec.Text.Length > 0 Then
                            If IsNumeric(TextBoxSec.Text) Then
                                Secs = CInt(TextBoxSec.Text)
                                NumFmt = "###0Sec" : If Mid(TextBoxSec.Text, 1, 1) = "0" Then NumFmt = "0000Sec"
                                NewFil = NewFil + SepCur + Format(Secs, NumFmt)
                            Else
                                If Mid(TextBoxSec.Text, 2, 1) = "-" Then
                                    NewFil = NewFil + SepCur + TextBoxSec.Text + "thSec"
                                Else
                                    NewFil = NewFil + SepCur + TextBoxSec.Text
                                End If
                            End If
                        End If

                        ' The ISO part always uses the main separator. A leading "0" selects the
                        ' five-digit zero-padded pattern. Empty non-numeric text adds neither a
                        ' separator nor text.
                        If IsNumeric(TextBoxIso.Text) Then
                            IsoNum = CInt(TextBoxIso.Text)
                            NumFmt = "ISO####0" : If Mid(TextBoxIso.Text, 1, 1) = "0" Then NumFmt = "ISO00000"
                            NewFil = NewFil + SepX + Format(IsoNum, NumFmt)
                        Else
                            SepX2 = SepX
                            If TextBoxIso.Text = "" Then SepX2 = ""
                            NewFil = NewFil + SepX2 + TextBoxIso.Text
                        End If

                        ' The sequence number is added only when the sequence length is above 0.
                        ' NextSeq records the number that would follow.
                        If NumericUpDownSeq.Value > 0 Then
                            NewFil = NewFil & SepBeg & Format(Num, BegNoMask) & FilExt
                            NextSeq = Num + 1
                        Else
                            NewFil = NewFil + FilExt
                        End If

                        Num = Num + 1
                    End If
                Else
                    ' An empty search text leaves NewFil empty, so the preview cell is blanked.
                    ' String.Replace is case-sensitive and replaces every occurrence.
                    If TextBoxReplaceThis.TextLength <> 0 Then
                        NewFil = Fil.Replace(TextBoxReplaceThis.Text, TextBoxReplaceWith.Text)
                    End If
                End If

                ' Only checked rows are written, so unchecked rows keep any earlier preview.
                DataGridView1.Rows(R).Cells(5).Value = NewFil
            End If
        Next R


    End Sub

    Private Sub PreviewReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewReset.Click
        Dim R As Integer
        For R = 0 To Rows - 1
            DataGridView1.Rows(R).Cells(5).Value = ""
        Next
    End Sub

    ''' <summary>
    ''' Runs the operation chosen by FileOp (1 move/rename, 2 copy, 3 delete) on every checked row,
    ''' in grid order. The typed output folder is first taken into the history if it changed. The
    ''' first failing file stops the loop, and files already processed stay processed.
    ''' </summary>
    Private Sub FileOperation()
        Dim FileE As Boolean, R As Integer
        Dim Line As String = ""
        FileE = False

        If OutputFolder <> TextBoxOutputFolder.Text Then
            OutputFolder = TextBoxOutputFolder.Text
            UpdateOutHist()
            OutputFolderHistRefresh()
        End If

        Dim PumpSec, NowSec As Long, NamesSet As Boolean, ans$

        If Rows > 0 Then
            If FileOp <> 3 Then
                NamesSet = True
                TextBoxName.Focus()

                For R = 0 To Rows - 1
                    ' If any checked row lacks a new name, all previews are rebuilt. Clicking the
                    ' preview button also checks every highlighted row.
                    If DataGridView1.Rows(R).Cells(5).Value = "" And DataGridView1.Rows(R).Cells(1).Value = True Then NamesSet = False
                Next

                If Not NamesSet Then ButtonPreview.PerformClick()
            Else
                ' Delete skips the preview step and asks for confirmation instead.
                ans = MsgBox("Delete selected files?", MsgBoxStyle.OkCancel, "AstroPhotoRename")
                If ans = vbCancel Then LabelStatus.Text = "Delete canceled" : Exit Sub
            End If

            TextBoxName.Focus()
            FileMax = 0
            Selected = 0

            ' FileMax counts the checked rows before the loop, so UpdateBar can show "n of
            ' FileMax".
            For R = 0 To Rows - 1
                If DataGridView1.Rows(R).Cells(1).Value = "True" Then
                    FileMax += 1
                End If

            Next R

            Select Case FileOp
                Case 1
                    LabelStatus.Text = "Renaming/Moving files..."
                    Line = " files renamed/moved"
                    OpTypeCur = "Rename/Moving file "
                    ButtonPreview.Text = "Stop Rename"
                Case 2
                    LabelStatus.Text = "Copying files..."
                    Line = " files copied"
                    OpTypeCur = "Copying file "
                    ButtonPreview.Text = "Stop Copy"
                Case 3
                    LabelStatus.Text = "Deleting files..."
                    Line = " files deleted"
                    OpTypeCur = "Deleting file "
                    ButtonPreview.Text = "Stop Delete"
            End Select

            ' DoingFileOp must be True before the loop so the preview button acts as Stop.
            ' MultiSelect is turned off for the duration of the run.
            DataGridView1.MultiSelect = False
            Cursor = Cursors.WaitCursor
            UpdateBar(0)
            DoingFileOp = True

            PumpSec = Int(DateTime.Now.Ticks / TimeSpan.TicksPerSecond)

            Application.DoEvents()

            For R = 0 To Rows - 1

                If DataGridView1.Rows(R).Cells(1).Value = "True" Then
                    Selected += 1
                    RowCur = R
                    ' Paths are joined with "\". An empty new-name cell leaves FileAfter ending in
                    ' "\", which the move case strips.
                    FileBefore = InputFolder & "\" & DataGridView1.Rows(R).Cells(2).Value
                    FileAfter = OutputFolder & "\" & DataGridView1.Rows(R).Cells(5).Value
                    UpdateBar(R)
                    Try
                        Select Case FileOp
                            Case 1
                                If Microsoft.VisualBasic.Right(FileAfter, 1) = "\" Then FileAfter = Mid(FileAfter, 1, FileAfter.Length - 1)
                                ' Overwrite is True for move and copy, so an existing target file
                                ' is replaced. Delete sends the file to the Recycle Bin and shows
                                ' only error dialogs.
                                My.Computer.FileSystem.MoveFile(FileBefore, FileAfter, True)
                            Case 2
                                My.Computer.FileSystem.CopyFile(FileBefore, FileAfter, True)
                            Case 3
                                My.Computer.FileSystem.DeleteFile(FileBefore, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        End Select
                    Catch ex As Exception
                        ' The reported entry is R + 1, matching the numbering ReadFolder puts in
                        ' column 0. FileE suppresses the reread and the final count so this
                        ' message stays visible.
                        LabelStatus.Text = ex.Message & vbCrLf & "Input: " & FileBefore & vbCrLf & "Output: " & FileAfter & vbCrLf & "Entry: " & R + 1
                        FileE = True
                        Exit For
                    End Try
                End If

                NowSec = Int(DateTime.Now.Ticks / TimeSpan.TicksPerSecond)
                ' PumpSec and NowSec are whole seconds. "> 1" pumps the UI only after about two
                ' seconds, so a Stop click takes effect at the next two-second mark.
                If NowSec - PumpSec > 1 Then Application.DoEvents() : PumpSec = Int(DateTime.Now.Ticks / TimeSpan.TicksPerSecond)

                ' This is where a Stop click, made during DoEvents, ends the loop.
                If Not DoingFileOp Then Exit For
            Next R

            DoingFileOp = False
            DataGridView1.MultiSelect = True
            ProgressBar1.Value = ProgressBar1.Minimum
            LabelProgP.Text = "0%"
            ButtonPreview.Text = "Set New Filename"
            Cursor = Cursors.Default
            If Not FileE Then
                If Selected > 0 Then
                    ' A copy leaves the input folder unchanged, so no reread is needed. The reread
                    ' comes before the count, since refilling the grid makes its first cell current
                    ' under Mono, and CellEnter then clears the status line.
                    If FileOp <> 2 Then ReadFolder()
                    ' Selected counts rows reached before a stop. Sel and SelMarked are set so the
                    ' next select click checks rows again.
                    LabelStatus.Text = Selected & Line
                    Sel = True
                    SelMarked = True
                Else
                    LabelStatus.Text = "No files selected"
                End If
            End If
        Else
            LabelStatus.Text = "No files exist"
        End If

    End Sub


    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        ' FileOp 2 selects copy in FileOperation.
        FileOp = 2

        FileOperation()

    End Sub

    Private Sub RenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameToolStripMenuItem.Click
        FileOp = 1

        FileOperation()

    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        FileOp = 3

        FileOperation()

    End Sub

    ''' <summary>
    ''' Toggles the check column on highlighted rows. With SelMarked True, the rows are checked and
    ''' the count is shown. The flag then flips, so the next click unchecks them.
    ''' </summary>
    Private Sub SelectDeselectMarkedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectDeselectMarkedToolStripMenuItem.Click
        Dim R As Integer, Num As Integer
        TextBoxName.Focus()
        Num = 0

        For R = 0 To Rows - 1
            If DataGridView1.Rows(R).Selected Then
                DataGridView1.Rows(R).Cells(1).Value = SelMarked
                Num += 1
            End If
        Next

        If SelMarked Then SelMarked = False : LabelStatus.Text = Num & " files selected" Else SelMarked = True 'select or unselect marked
    End Sub

    ''' <summary>
    ''' Same toggle as the marked version, applied to every row through Sel.
    ''' </summary>
    Private Sub SelectDeselectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectDeselectAllToolStripMenuItem.Click
        Dim R As Integer
        TextBoxName.Focus()
        For R = 0 To Rows - 1
            DataGridView1.Rows(R).Cells(1).Value = Sel
        Next
        If Sel Then Sel = False Else Sel = True 'select or unselect all
    End Sub

    Private Sub ButtonInputFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInputFolder.Click

        FolderBrowserDialog1.SelectedPath = InputFolder

        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            InputFolder = FolderBrowserDialog1.SelectedPath
            OpenInputFolder()
        End If

    End Sub

    ''' <summary>
    ''' Records the folder in the input history and lists it. An empty output folder is also set to
    ''' this folder.
    ''' </summary>
    Private Sub OpenInputFolder()
        TextBoxInputFolder.Text = InputFolder
        UpdateInHist()
        ReadFolder()
        If OutputFolder = "" Then OutputFolder = InputFolder : TextBoxOutputFolder.Text = OutputFolder : UpdateOutHist()

    End Sub

    Private Sub ButtonOutputFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOutputFolder.Click
        FolderBrowserDialog2.SelectedPath = OutputFolder

        If FolderBrowserDialog2.ShowDialog() = DialogResult.OK Then
            OutputFolder = FolderBrowserDialog2.SelectedPath
            TextBoxOutputFolder.Text = OutputFolder
            UpdateOutHist()
        End If

    End Sub

    Private Sub ExploreInputToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExploreInputToolStripMenuItem.Click
        ExploreFolder(InputFolder)
    End Sub

    Private Sub ExploreOutputToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExploreOutputToolStripMenuItem.Click
        ExploreFolder(OutputFolder)
    End Sub

    ''' <summary>
    ''' Starts Explorer with the /e switch and does not wait for it.
    ''' </summary>
    Private Sub ExploreFolder(ByVal folder As String)
        Dim P = "Explorer /e, " & folder
        Shell(P, AppWinStyle.NormalFocus, False, -1)

    End Sub

    ''' <summary>
    ''' A path typed into the box is taken into the history before the folder is reread.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        If InputFolder <> TextBoxInputFolder.Text Then
            InputFolder = TextBoxInputFolder.Text
            UpdateInHist()
            InputFolderHistRefresh()
        End If

        ReadFolder()

    End Sub

    Private Sub ButtonInUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInUp.Click
        Dim Folder As String = ""

        Folder = UpOneDir(InputFolder)

        ' UpOneDir returns the same path at a drive root or for a path with no "\", so nothing
        ' changes there.
        If Folder <> InputFolder Then

            InputFolder = Folder
            TextBoxInputFolder.Text = InputFolder
            UpdateInHist()
            ReadFolder()

        End If

    End Sub

    ''' <summary>
    ''' Moves back without altering the history array. The button is disabled at position 0, so i
    ''' never goes below 0 through this handler.
    ''' </summary>
    Private Sub ButtonInBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInBack.Click
        Dim i As Integer = FolderInPos - 1

        InputFolder = FolderInHist(i)
        TextBoxInputFolder.Text = InputFolder
        FolderInPos = i
        If FolderInPos = 0 Then ButtonInBack.Enabled = False
        ButtonInFwd.Enabled = True
        ReadFolder()

    End Sub

    Private Sub ButtonInFwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInFwd.Click
        Dim i As Integer = FolderInPos + 1

        InputFolder = FolderInHist(i)
        TextBoxInputFolder.Text = InputFolder

        ' At the highest used index there is nothing further, so Forward is disabled.
        If i = FolderInMaxI Then ButtonInFwd.Enabled = False

        FolderInPos = i
        ButtonInBack.Enabled = True
        ReadFolder()
    End Sub

    ''' <summary>
    ''' Inserts the current folder just after FolderInPos, shifting later entries up instead of
    ''' discarding them. Example: history [A,B,C] with position 0 and D added gives [A,D,B,C],
    ''' position 1, highest index 3. Duplicates are not checked, and an empty folder is ignored.
    ''' </summary>
    Sub UpdateInHist()
        Dim P As Integer, i As Integer

        If InputFolder.Length > 0 Then
            P = FolderInPos + 1
            If P <= FolderInMaxI Then
                For i = FolderInMaxI + 1 To P Step -1
                    FolderInHist(i) = FolderInHist(i - 1)
                Next
            End If
            FolderInHist(P) = InputFolder

            If P > 0 Then ButtonInBack.Enabled = True
            FolderInPos = P
            FolderInMaxI += 1
        End If


    End Sub

    Function UpOneDir(ByVal folder As String)
        Dim D As String = ""

        ' Drops the last "\"-separated part: "C:\Astro\M31" gives "C:\Astro", and "C:\Astro" gives
        ' "C:\". "C:\" and a path with no "\" come back unchanged, so the callers skip the update.
        Dim L() As String = Split(folder, "\")
        ' A trailing "\" leaves an empty last part, so "C:\Astro\" gives "C:\Astro".
        If UBound(L) > 0 Then
            For P As Integer = 0 To UBound(L) - 1
                D = D + L(P) + "\"
            Next

            If Not D.EndsWith(":\") Then D = Mid(D, 1, D.Length - 1)

        Else
            D = folder
        End If

        Return D

    End Function

    Private Sub ButtonOutUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOutUp.Click
        Dim Folder As String = ""

        Folder = UpOneDir(OutputFolder)

        If Folder <> OutputFolder Then

            OutputFolder = Folder
            TextBoxOutputFolder.Text = OutputFolder
            UpdateOutHist()

        End If

    End Sub

    Private Sub ButtonOutBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOutBack.Click
        Dim i As Integer = FolderOutPos - 1

        ' Same stepping as the input side, but the output history list is refreshed instead of the
        ' folder being read.
        OutputFolder = FolderOutHist(i)
        TextBoxOutputFolder.Text = OutputFolder
        FolderOutPos = i
        If FolderOutPos = 0 Then ButtonOutBack.Enabled = False
        ButtonOutFwd.Enabled = True
        OutputFolderHistRefresh()
    End Sub

    Private Sub ButtonOutFwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOutFwd.Click
        Dim i As Integer = FolderOutPos + 1

        OutputFolder = FolderOutHist(i)
        TextBoxOutputFolder.Text = OutputFolder

        If i = FolderOutMaxI Then ButtonOutFwd.Enabled = False

        FolderOutPos = i
        OutputFolderHistRefresh()
        ButtonOutBack.Enabled = True

    End Sub

    ''' <summary>
    ''' Same insertion as UpdateInHist, except this version also refreshes the output history list
    ''' itself.
    ''' </summary>
    Sub UpdateOutHist()
        Dim P As Integer, i As Integer

        If OutputFolder.Length > 0 Then
            P = FolderOutPos + 1
            If P <= FolderOutMaxI Then
                For i = FolderOutMaxI + 1 To P Step -1
                    FolderOutHist(i) = FolderOutHist(i - 1)
                Next
            End If
            FolderOutHist(P) = OutputFolder

            If P > 0 Then ButtonOutBack.Enabled = True

            FolderOutPos = P
            FolderOutMaxI += 1
            OutputFolderHistRefresh()
        End If

    End Sub

    Private Sub InputOutputToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputOutputToolStripMenuItem.Click
        InputFolder = OutputFolder
        TextBoxInputFolder.Text = InputFolder
        UpdateInHist()
        InputFolderHistRefresh()
        ' The textbox now equals InputFolder, so the Refresh handler only rereads the folder.
        RefreshToolStripMenuItem.PerformClick()

    End Sub

    Private Sub OutputInputToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputInputToolStripMenuItem.Click
        OutputFolder = InputFolder
        TextBoxOutputFolder.Text = OutputFolder
        UpdateOutHist()
        OutputFolderHistRefresh()
    End Sub

    Private Sub SwitchInputAndOutputToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwitchInputAndOutputToolStripMenuItem.Click
        Dim InCur$ = InputFolder
        Dim OutCur$ = OutputFolder

        InputFolder = OutCur
        OutputFolder = InCur

        TextBoxInputFolder.Text = InputFolder
        TextBoxOutputFolder.Text = OutputFolder

        ' Both histories record the swapped folders. Only the new input folder is listed.
        UpdateInHist()
        ReadFolder()
        UpdateOutHist()
    End Sub

    ''' <summary>
    ''' Shows progress as Selected / FileMax. Example: 3 of 8 gives P 0.375, Percent 38 (the Integer
    ''' conversion rounds 37.5 to even), and the label shows "37.5%". The explicit Refresh calls
    ''' repaint now, because DoEvents runs only about every two seconds.
    ''' </summary>
    Private Sub UpdateBar(ByVal R As Integer)
        If Selected > 0 Then
            Dim P As Single = Selected / FileMax
            Dim Percent As Integer = P * 100
            Dim CurName$ = ""
            If Percent > ProgressBar1.Maximum Then Percent = ProgressBar1.Maximum
            ProgressBar1.Value = Percent
            LabelProgP.Text = Format(P, "###.0%")
            CurName = DataGridView1.Rows(R).Cells(2).Value
            LabelStatus.Text = OpTypeCur & Selected & " of " & FileMax & "  " & CurName
            ProgressBar1.Refresh()
            LabelProgP.Refresh()
            LabelStatus.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the input history list before showing the history form.
    ''' </summary>
    Private Sub InputFolderHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputFolderHistoryToolStripMenuItem.Click
        InputFolderHistRefresh()
        FormHist.Show()
    End Sub

End Class
