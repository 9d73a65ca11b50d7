' Reads camera EXIF data through the bundled exiftool and shows it, opens the file selected in the
' grid in several viewers, and keeps the input and output folder history lists in step with their
' arrays. Entering a grid cell in column 2 builds a path from InputFolder and the file name and
' passes it to GetExifData, which fills the shared ImageISO and ImageSpeed fields. The label
' clicks copy those fields into the name fields, and CalcExposures sums them. EnaDisFields sets
' which name fields are enabled from the check boxes and radio buttons. CalcExposures and the
' progress timer share Selected, FileMax and StopCalcExp, and Application.DoEvents lets the timer
' and the stop click run during a pass.
Imports System.IO
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Input/Output Folder Hist"

    ''' <summary>
    ''' Rebuilds the list from FolderInHist(0) to FolderInHist(FolderInMaxI) and selects
    ''' FolderInPos. Any exception, such as a position past the loaded entries, is ignored, and the
    ''' entries added before it stay in the list.
    ''' </summary>
    Private Sub InputFolderHistRefresh()

        FormHist.ListBoxHist.Items.Clear()
        Try
            'load history to list box
            For i = 0 To FolderInMaxI
                ' When FolderInMaxI is -1 after the history is cleared, this loop adds nothing.
                FormHist.ListBoxHist.Items.Add(FolderInHist(i))
            Next
            FormHist.ListBoxHist.SelectedIndex = FolderInPos

        Catch ex As Exception

        End Try

    End Sub

    Private Sub OutputFolderHistoryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OutputFolderHistoryToolStripMenuItem.Click

        ' The list is refreshed before the window is shown, so it reflects the current
        ' FolderOutHist entries.
        OutputFolderHistRefresh()
        FormHistOut.Show()

    End Sub

    ''' <summary>
    ''' Same steps as InputFolderHistRefresh, using the output arrays FolderOutHist, FolderOutMaxI
    ''' and FolderOutPos.
    ''' </summary>
    Private Sub OutputFolderHistRefresh()

        FormHistOut.ListBoxHist.Items.Clear()
        Try
            'load history to list box
            For i = 0 To FolderOutMaxI
                FormHistOut.ListBoxHist.Items.Add(FolderOutHist(i))
            Next
            FormHistOut.ListBoxHist.SelectedIndex = FolderOutPos

        Catch ex As Exception

        End Try

    End Sub

#End Region

    Private Sub TextBoxFileFilter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxFileFilter.KeyUp

        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' Enter reruns the file listing through the Refresh menu item, so the new filter takes
            ' effect at once.
            RefreshToolStripMenuItem.PerformClick()
            Exit Sub
        End If

    End Sub



    Private Sub TextBoxInputFolder_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxInputFolder.KeyUp

        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' The typed path becomes InputFolder before the history is updated and redrawn, and
            ' before the listing is refreshed.
            InputFolder = TextBoxInputFolder.Text
            UpdateInHist()
            InputFolderHistRefresh()
            RefreshToolStripMenuItem.PerformClick()

        End If

    End Sub

    Private Sub TextBoxOutputFolder_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxOutputFolder.KeyUp

        If e.KeyCode = Keys.Enter Then
            ' Unlike the input box, Enter here does not refresh the file listing.
            OutputFolder = TextBoxOutputFolder.Text
            UpdateOutHist()
            OutputFolderHistRefresh()
        End If

    End Sub


    ''' <summary>
    ''' Runs exiftool.exe from the program folder and asks for only ISO and ShutterSpeed, with -s so
    ''' each line starts with the short tag name. It then scans stdout for those two tags. The
    ''' result goes to ImageISO, ImageSpeed and the status label. Any exception, such as a missing
    ''' exiftool.exe, is shown in the status label and the cursor is reset.
    ''' </summary>
    Private Sub GetExifData(ByVal ImageName As String)

        Try
            Dim ExifTool As New System.Diagnostics.Process
            Dim ExifToolInfo As New System.Diagnostics.ProcessStartInfo

            ' Only the first call shows the starting message and the wait cursor. DoEvents
            ' repaints them before the process is launched.
            If ExifToolFirstRun Then
                LabelStatus.Text = "exiftool starting..."
                Me.Cursor = Cursors.WaitCursor
                Application.DoEvents()
                ExifToolFirstRun = False
            End If

            ExifToolInfo.FileName = Application.StartupPath & "\exiftool.exe"
            ' The image path is quoted so a path with spaces stays one argument. The leading space
            ' separates the executable from the arguments in the debug message.
            ExifToolInfo.Arguments = " -s -ISO -ShutterSpeed """ & ImageName & """"

            If ShowExiftoolDebug.Checked Then
                Dim ET As String = ExifToolInfo.FileName & ExifToolInfo.Arguments

                MsgBox(ET, MsgBoxStyle.OkOnly, "exiftool command")

            End If

            ' UseShellExecute must be False for RedirectStandardOutput to work.
            ExifToolInfo.UseShellExecute = False
            ExifToolInfo.RedirectStandardOutput = True
            ExifToolInfo.CreateNoWindow = True
            ExifTool.StartInfo = ExifToolInfo
            ExifTool.Start()
            Dim ExifToolOut As StreamReader = ExifTool.StandardOutput
            ' Holds indices 0 to 100. A 102nd output line would raise an exception, which the
            ' Catch reports.
            Dim ExifLines(100) As String
            Dim ii As Integer = 0
            ' Both values are cleared first, so a file without these tags does not keep the
            ' previous file's values.
            ImageISO = ""
            ImageSpeed = ""
            Dim ExifLine As String, ColonPos As Integer
            While Not ExifToolOut.EndOfStream
                ExifLines(ii) = ExifToolOut.ReadLine
                ii = ii + 1
            End While

            ' Every slot of ExifLines is scanned. Slots that were never filled are Nothing and
            ' match neither tag name.
            For ii = 0 To UBound(ExifLines)
                ExifLine = ExifLines(ii)
                ' Mid is 1-based and takes the text two characters past the colon. For "ISO :
                ' 800", ColonPos is 5 and Mid(ExifLine, 7, 5) gives "800". ISO keeps at most 5
                ' characters and the speed at most 10.
                If Mid(ExifLine, 1, 3) = "ISO" Then
                    ColonPos = InStr(ExifLine, ":")
                    ImageISO = Mid(ExifLine, ColonPos + 2, 5)
                End If
                If Mid(ExifLine, 1, 12) = "ShutterSpeed" Then
                    ColonPos = InStr(ExifLine, ":")
                    ImageSpeed = Mid(ExifLine, ColonPos + 2, 10)
                End If
            Next

            ' Only ISO decides which message is shown, so ImageSpeed may still be empty in the
            ' first message.
            If ImageISO <> "" Then
                LabelStatus.Text = "ISO=" & ImageISO & "  Exposure=" & ImageSpeed
            Else
                LabelStatus.Text = "No camera exif data"
            End If

            ExifTool.Close()
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            LabelStatus.Text = "exiftool start error: " & ex.Message
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        ' Double-clicking a cell does the same as the View image in window menu item.
        ViewImageFileInWindowToolStripMenuItem.PerformClick()

    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter

        'run exiftool to get exif info of the file selected in the grid

        Dim col As Integer = DataGridView1.CurrentCell.ColumnIndex

        ' Column 2 holds the file name, and the full path is InputFolder & "\" & name.
        If col = 2 Then
            Dim FullFileName As String = InputFolder & "\" & DataGridView1.CurrentRow.Cells(col).Value
            GetExifData(FullFileName)

            ' An open image window follows the grid selection and is reloaded with the new file.
            If FormImageP.Visible = True Then
                'show the image if the window is open
                ViewImageFileInWindowToolStripMenuItem.PerformClick()
            End If
        Else
            LabelStatus.Text = ""
        End If

    End Sub


    Private Sub LabelExposure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelExposure.Click

        If ImageSpeed <> "" Then
            ' Slashes are not allowed in Windows file names, so "1/250" becomes "1-250".
            TextBoxSec.Text = ImageSpeed.Replace("/", "-")
        End If

    End Sub

    Private Sub LabelISO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelISO.Click

        If ImageISO <> "" Then
            TextBoxIso.Text = ImageISO
        End If

    End Sub

    Private Sub LabelBegNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelBegNo.Click

        ' With BegNoMask "000" and NextSeq 7, the text becomes "007".
        TextBoxNum.Text = Format(NextSeq, BegNoMask)

    End Sub

    Private Sub LabelBegNo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelBegNo.DoubleClick

        ' WinForms raises Click before DoubleClick, so the value ends as 1, for example "001".
        TextBoxNum.Text = Format(1, BegNoMask)

    End Sub

    Private Sub ShowExiftoolDebug_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowExiftoolDebug.Click

        ' Flips the check mark. GetExifData reads it to decide whether to show the exiftool
        ' command.
        If ShowExiftoolDebug.Checked Then
            ShowExiftoolDebug.Checked = False
        Else
            ShowExiftoolDebug.Checked = True
        End If

    End Sub

    Private Sub ShowInputOutputPairsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowInputOutputPairsToolStripMenuItem.Click

        FormFolders.Show()

    End Sub

    Private Sub SaveInputOutputFolderPairToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveInputOutputFolderPairToolStripMenuItem.Click

        AddFolderPair()

    End Sub

    Sub AddFolderPair()

        ' "|" cannot occur in a Windows path, so it cleanly separates the input and output folders
        ' in each saved entry.
        Dim FP As String = InputFolder & "|" & OutputFolder
        FormFolders.ListBoxFolders.Items.Add(FP)

    End Sub
    Private Sub NumericUpDownSeq_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownSeq.ValueChanged

        ' Val reads the leading digits and gives 0 for empty text. The current number keeps its
        ' value and is reformatted below.
        Dim BegNo As Integer = Val(TextBoxNum.Text)
        BegNoMask = ""
        ' Builds one "0" per step. A value of 4 gives "0000", and number 12 then shows as "0012".
        ' A value of 0 leaves an empty mask and shows LabelSeq0.
        For k As Integer = 1 To NumericUpDownSeq.Value
            BegNoMask = BegNoMask & "0"
        Next
        TextBoxNum.Mask = BegNoMask
        TextBoxNum.Text = Format(BegNo, BegNoMask)
        If NumericUpDownSeq.Value = 0 Then
            LabelSeq0.Visible = True
        Else
            LabelSeq0.Visible = False
        End If
        PreviewNewFilename()

    End Sub

    Private Sub NumUpDownBeg_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumUpDownBeg.ValueChanged

        ' Keeps End at or above Beg - 1, for example Beg 5 forces End to at least 4. Setting End
        ' raises its own ValueChanged, so PreviewNewFilename can run twice.
        If NumericUpDownEnd.Value < NumUpDownBeg.Value - 1 Then
            NumericUpDownEnd.Value = NumUpDownBeg.Value - 1
        End If

        PreviewNewFilename()

    End Sub

    Private Sub NumericUpDownEnd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownEnd.ValueChanged

        If NumericUpDownEnd.Value < NumUpDownBeg.Value - 1 Then
            NumericUpDownEnd.Value = NumUpDownBeg.Value - 1
        End If

        PreviewNewFilename()

    End Sub

    Private Sub CheckBoxNameOnly_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxNameOnly.CheckStateChanged

        ' NumUpDownBeg is enabled while the name-only box is checked and disabled while it is
        ' clear.
        NumUpDownBeg.Enabled = CheckBoxNameOnly.Checked
        EnaDisFields()

    End Sub

    Private Sub CheckBoxSeqOnly_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxSeqOnly.CheckStateChanged
        EnaDisFields()
    End Sub

    ''' <summary>
    ''' Derives four flags from the check boxes and seq mode. Either box disables the type,
    ''' separator, seconds and ISO fields. Name-only without seq-only disables the number fields and
    ''' TextBoxSepBegNo. Seq-only without name-only disables the name field. Replace mode with
    ''' seq-only disables TextBoxSepBegNo.
    ''' </summary>
    Private Sub EnaDisFields()

        Dim TypeEna As Boolean = True
        Dim NumEna As Boolean = True
        Dim NameEna As Boolean = True
        Dim SepBegNoEna As Boolean = True

        If CheckBoxSeqOnly.Checked Or CheckBoxNameOnly.Checked Then
            TypeEna = False
        End If

        If CheckBoxNameOnly.Checked And Not CheckBoxSeqOnly.Checked Then
            NumEna = False
            SepBegNoEna = False
        End If

        If Not CheckBoxNameOnly.Checked And CheckBoxSeqOnly.Checked Then
            NameEna = False
        End If

        If RadioButtonSeqReplace.Checked And CheckBoxSeqOnly.Checked Then
            SepBegNoEna = False

        End If

        TextBoxType.Enabled = TypeEna
        TextBoxSep.Enabled = TypeEna
        TextBoxSec.Enabled = TypeEna
        TextBoxIso.Enabled = TypeEna
        TextBoxSepBegNo.Enabled = TypeEna

        TextBoxNum.Enabled = NumEna
        NumericUpDownSeq.Enabled = NumEna

        TextBoxName.Enabled = NameEna

        ' This runs after the TypeEna line above, so TextBoxSepBegNo's final state comes from
        ' SepBegNoEna. For example, with both boxes checked in append mode it stays enabled.
        TextBoxSepBegNo.Enabled = SepBegNoEna

    End Sub

    Private Sub RadioButtonSeqReplace_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonSeqReplace.CheckedChanged
        EnaDisFields()
    End Sub

    Private Sub RadioButtonSeqAppend_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonSeqAppend.CheckedChanged
        EnaDisFields()
    End Sub


    Private Sub ViewFileUsingDefaultProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewFileUsingDefaultProgramToolStripMenuItem.Click

        Dim FullFileName As String = InputFolder & "\" & DataGridView1.CurrentRow.Cells(2).Value()
        Try
            ' Passing a file path to Process.Start opens it with the program registered for its
            ' type. Failures go to the status label.
            System.Diagnostics.Process.Start(FullFileName)

        Catch ex As Exception
            LabelStatus.Text = ex.Message

        End Try

    End Sub

    Private Sub ViewImageFileInWindowToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewImageFileInWindowToolStripMenuItem.Click

        Dim buffer As Byte()
        Dim FullFileName As String = InputFolder & "\" & DataGridView1.CurrentRow.Cells(2).Value()

        Try
            ' The Bitmaps are built from bytes in memory rather than from the file path.
            buffer = File.ReadAllBytes(FullFileName)

            Dim stream As MemoryStream = New MemoryStream(buffer)

            FormImageP.PictureBox1.Image = New Bitmap(stream)
            ' The first Bitmap read the stream to its end, so the stream is rewound before the
            ' second picture box's Bitmap is built from it.
            stream.Position = 0
            FormImageP.PictureBox2.Image = New Bitmap(stream)
            FormImageP.Text = "AstroP-RN  " & Path.GetFileName(FullFileName)
            FormImageP.Show()

        Catch ex As Exception
            LabelStatus.Text = ex.Message
        End Try

    End Sub

    Private Sub ViewFileUsingExternalProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewFileUsingExternalProgramToolStripMenuItem.Click

        Dim FullFileName As String = InputFolder & "\" & DataGridView1.CurrentRow.Cells(2).Value()

        Dim Pth As String = "C:\Program Files\"

        ' The dialog starts in Program Files only until a program has been picked, and afterwards
        ' it starts in that program's folder.
        If OpenFileDialog1.InitialDirectory = "" Then
            OpenFileDialog1.InitialDirectory = Pth
        End If


        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then


            Try
                Dim EP As String = OpenFileDialog1.FileName
                ' The full path is placed on the clipboard and also passed to the program as one
                ' quoted argument.
                Clipboard.SetText(FullFileName)
                System.Diagnostics.Process.Start(EP, """" & FullFileName & """")
                OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(EP)
                ' The chosen program is remembered so the quick View file using item can launch it
                ' again without the dialog.
                LastExtProgram = EP
                ViewFileUsingToolStripMenuItem.Text = "View file using " & Path.GetFileNameWithoutExtension(EP)
                ViewFileUsingToolStripMenuItem.Enabled = True

            Catch ex As Exception
                LabelStatus.Text = ex.Message

            End Try

        End If


    End Sub

    Private Sub ViewFileUsingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewFileUsingToolStripMenuItem.Click

        Dim FullFileName As String = InputFolder & "\" & DataGridView1.CurrentRow.Cells(2).Value()

        Try
            Clipboard.SetText(FullFileName)
            System.Diagnostics.Process.Start(LastExtProgram, """" & FullFileName & """")

        Catch ex As Exception
            LabelStatus.Text = ex.Message

        End Try

    End Sub

    Private Sub CopyFilenameToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyFilenameToolStripMenuItem.Click

        ' Copies only the bare name, so "IMG_0001.CR2" gives "IMG_0001".
        Dim FullFileName As String = Path.GetFileNameWithoutExtension(DataGridView1.CurrentRow.Cells(2).Value())
        Clipboard.Clear()
        Clipboard.SetText(FullFileName)

    End Sub


    Private Sub ButtonCalcExp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCalcExp.Click

        ' StopCalcExp is False while a pass is running, so a click then requests a stop. Otherwise
        ' the click starts a new pass. The stop click is handled during DoEvents in CalcExposures.
        If Not StopCalcExp Then
            StopCalcExp = True
        Else
            StopCalcExp = False
            CalcExposures()
        End If

    End Sub

    ''' <summary>
    ''' Counts the rows whose column 1 check box is set into FileMax. Then for each checked row it
    ''' runs exiftool and adds ImageSpeed to the total when it is numeric. A value such as "1/250"
    ''' is skipped and not counted in Selected. The loop ends early once StopCalcExp is True.
    ''' </summary>
    Private Sub CalcExposures()

        Dim TotSeconds As Double = 0
        FileMax = 0

        For r = 0 To Rows - 1
            If DataGridView1.Rows(r).Cells(1).Value = True Then
                FileMax = FileMax + 1
            End If
        Next

        If FileMax > 0 Then
            Selected = 0
            ButtonCalcExp.Text = "Stop Exp."
            Me.Cursor = Cursors.WaitCursor
            UpdateBar(0)
            Application.DoEvents()

            Dim FullFileName As String
            For r = 0 To (Rows - 1)
                If DataGridView1.Rows(r).Cells(1).Value = True Then
                    If StopCalcExp Then
                        Exit For
                    Else
                        FullFileName = InputFolder & "\" & DataGridView1.Rows(r).Cells(2).Value
                        Selected = Selected + 1
                        UpdateBar(r)
                        ' DoEvents lets the progress timer and a Stop click run between files.
                        Application.DoEvents()
                        GetExifData(FullFileName)
                        If IsNumeric(ImageSpeed) Then
                            TotSeconds = TotSeconds + CDbl(ImageSpeed)
                        Else
                            Selected = Selected - 1
                        End If

                    End If
                End If
            Next r
            Me.Cursor = Cursors.Default
            Application.DoEvents()

            ProgressBar1.Value = 0
            LabelProgP.Text = "0%"

            ' StopCalcExp is reset to True so the next button click starts a new pass.
            StopCalcExp = True
            ButtonCalcExp.Text = "Exposure"

            ' For 3725 seconds this gives 1 hour and 2 minutes, then 5 seconds, which is shown as
            ' "1:02:05)". Assigning the Double remainder to TotSec rounds it, so 5.6 becomes 6.
            Dim TotHours As Integer = Int(TotSeconds / 3600)
            Dim TotMinutes As Integer = Int((TotSeconds - (TotHours * 3600)) / 60)
            Dim TotSec As Integer = TotSeconds - (TotHours * 3600) - (TotMinutes * 60)

            LabelStatus.Text = "Total expousre = " & TotSeconds & " seconds, h:m:s (" & Format(TotHours, "0:") & Format(TotMinutes, "00:") & Format(TotSec, "00)") & " for " & Selected & " files"

        End If

    End Sub

    Private Sub TimerProgressExp_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerProgressExp.Tick

        ' Format with "%" multiplies by 100, so 3 of 12 files shows "25%".
        Dim Fraction As Single = Selected / FileMax
        ProgressBar1.Value = Selected
        LabelProgP.Text = Format(Fraction, "###%")

    End Sub

    Private Sub LabelStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelStatus.Click

        Dim msg As String = LabelStatus.Text
        If msg.Length > 0 Then
            ' The full status text opens in its own window with the caret placed at the end.
            Form_MSG_TEXT.TextBoxMsg.Text = msg
            Form_MSG_TEXT.TextBoxMsg.Select(Form_MSG_TEXT.TextBoxMsg.Text.Length, 0)
            Form_MSG_TEXT.Show()
        End If

    End Sub

    Private Sub ComboBoxFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxFilter.SelectedIndexChanged


        ' Choosing a preset filter copies it into the filter box and refreshes the listing.
        TextBoxFileFilter.Text = ComboBoxFilter.SelectedItem
        RefreshToolStripMenuItem.PerformClick()

    End Sub

    Private Sub ClearInputFolderHistoryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearInputFolderHistoryToolStripMenuItem.Click

        FormHist.ListBoxHist.Items.Clear()
        ' The -1 values mark the history as empty. The array entries are left in place, but the
        ' refresh loop then adds none of them.
        FolderInPos = -1
        FolderInMaxI = -1
        ButtonInBack.Enabled = False
        ButtonInFwd.Enabled = False

    End Sub


    Private Sub ClearOutputFolderHistoryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearOutputFolderHistoryToolStripMenuItem.Click

        FormHistOut.ListBoxHist.Items.Clear()
        FolderOutPos = -1
        FolderOutMaxI = -1
        ButtonOutBack.Enabled = False
        ButtonOutFwd.Enabled = False

    End Sub

End Class
