' Restores the main window and its child forms from saved user settings when the form loads, and
' saves those settings on close. Load upgrades the settings if flagged, restores window sizes, and
' rebuilds the input and output folder histories from "+"-joined strings. It then fills the rename
' fields and reads the input folder, which a file path given on the command line can replace.
' Closing shuts the child forms and saves settings unless the Exit menu has already handled that
' choice through ExitButtonPressed.
Imports System.IO

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelVer.Text = Ver
        ToolTip1.SetToolTip(LabelVer, Vdate)
        LabelStatus.Text = ""
        LabelFiles.Text = ""
        LabelProgP.Text = "0%"
        ' Upgrade copies values stored by an earlier build of the application into the current
        ' settings before any of them are read below.
        If My.Settings.NeedUpgrade Then
            My.Settings.Upgrade()
        End If
        ' A saved width of 200 or less, such as the zero of a never-saved setting, leaves the
        ' designer size in place.
        If My.Settings.MainWidth > 200 Then
            Me.Width = My.Settings.MainWidth
            Me.Height = My.Settings.MainHeight
        End If
        ' Child form sizes use a lower threshold of 30, and each form is only resized here, not
        ' shown.
        If My.Settings.HistHeight > 30 Then
            FormHist.Width = My.Settings.HistWidth
            FormHist.Height = My.Settings.HistHeight
        End If
        If My.Settings.HistOutHeight > 30 Then
            FormHistOut.Width = My.Settings.HistOutWidth
            FormHistOut.Height = My.Settings.HistOutHeight
        End If
        If My.Settings.FoldersHeight > 30 Then
            FormFolders.Width = My.Settings.FoldersWidth
            FormFolders.Height = My.Settings.FoldersHeight
        End If
        If My.Settings.ImageFormHeight > 30 Then
            FormImageP.Width = My.Settings.ImageFormWidth
            FormImageP.Height = My.Settings.ImageFormHeight
        End If
        PicStyle = My.Settings.ImageSizeMode
        ImageTop = My.Settings.ImageTopMost
        Dim n As Integer
        Dim HistArr() = Split(My.Settings.HistoryIn, "+")
        ' The loop stops one short of UBound, dropping the element after the trailing "+".
        ' "C:\a+C:\b+" splits into three elements with UBound 2, so entries 0 and 1 are copied. An
        ' empty setting gives UBound 0, so nothing is copied.
        For n = 0 To UBound(HistArr) - 1 Step 1
            FolderInHist(n) = HistArr(n)
        Next
        ' MaxI is the index of the last stored entry, so the examples above give 1 and -1.
        FolderInMaxI = UBound(HistArr) - 1
        FolderInPos = My.Settings.HistInCur
        Dim HistOutArr() = Split(My.Settings.HistoryOut, "+")
        For n = 0 To UBound(HistOutArr) - 1 Step 1
            FolderOutHist(n) = HistOutArr(n)
        Next
        FolderOutMaxI = UBound(HistOutArr) - 1
        FolderOutPos = My.Settings.HistOutCur
        InputFolder = My.Settings.InputFolder
        TextBoxInputFolder.Text = InputFolder
        TextBoxFileFilter.Text = My.Settings.FileFilter
        If InputFolder.Length > 0 Then
            ReadFolder()
        End If
        OutputFolder = My.Settings.OutputFolder
        ' With no saved output folder, output goes to the input folder.
        If OutputFolder = "" Then
            OutputFolder = InputFolder
        End If
        TextBoxOutputFolder.Text = OutputFolder
        InputFolderHistRefresh()
        If FolderInMaxI > 0 Then
            ButtonInBack.Enabled = True
        End If
        ' Forward is enabled only when the saved position lies strictly between the first and last
        ' history entries.
        If FolderInPos > 0 And FolderInPos < FolderInMaxI Then
            ButtonInFwd.Enabled = True
        End If
        OutputFolderHistRefresh()
        If FolderOutMaxI > 0 Then
            ButtonOutBack.Enabled = True
        End If
        If FolderOutPos > 0 And FolderOutPos < FolderOutMaxI Then
            ButtonOutFwd.Enabled = True
        End If
        InOutFoldersSaved = My.Settings.InOutFolders
        CheckBoxNameOnly.Checked = My.Settings.PrefixOnly
        NumUpDownBeg.Value = My.Settings.PrefixBeg
        NumericUpDownEnd.Value = My.Settings.PrefixEnd
        TextBoxName.Text = GetBlanks(My.Settings.Name)
        TextBoxSep.Text = GetBlanks(My.Settings.Sep)
        TextBoxType.Text = GetBlanks(My.Settings.Type)
        TextBoxSec.Text = GetBlanks(My.Settings.Sec)
        TextBoxIso.Text = GetBlanks(My.Settings.ISO)
        TextBoxSepBegNo.Text = GetBlanks(My.Settings.SepBegNo)
        CheckBoxSeqOnly.Checked = My.Settings.ReSeqOnly
        NumericUpDownSeq.Value = My.Settings.SeqLength
        TextBoxNum.Text = Format(My.Settings.Num, BegNoMask)
        RadioButtonSeqReplace.Checked = My.Settings.SeqReplace
        RadioButtonSeqAppend.Checked = My.Settings.SeqAppend
        EnaDisFields()
        ' Column widths are applied only once a nonzero width has been saved, and then all six are
        ' set together.
        If My.Settings.Col0Width > 0 Then
            DataGridView1.Columns(0).Width = My.Settings.Col0Width
            DataGridView1.Columns(1).Width = My.Settings.Col1Width
            DataGridView1.Columns(2).Width = My.Settings.Col2Width
            DataGridView1.Columns(3).Width = My.Settings.Col3Width
            DataGridView1.Columns(4).Width = My.Settings.Col4Width
            DataGridView1.Columns(5).Width = My.Settings.Col5Width
        End If
        LastExtProgram = My.Settings.LastExtProgram
        ' The menu caption shows the saved program's file name without its folder or extension.
        If LastExtProgram <> "" Then
            ViewFileUsingToolStripMenuItem.Text = "View file using " & Path.GetFileNameWithoutExtension(LastExtProgram)
            ViewFileUsingToolStripMenuItem.Enabled = True
        End If
        HelpProvider1.HelpNamespace = Application.StartupPath & "\Help\AstroP-RN.html"
        ' Command() returns the raw argument text. A quoted path loses its first and last
        ' characters, so a 15-character quoted path becomes Mid(s, 2, 13). Only the folder
        ' containing the file is opened.
        Dim s As String = Command()
        If s <> "" Then
            If Mid(s, 1, 1) = ControlChars.Quote Then
                s = Mid(s, 2, Len(s) - 2)
            End If
            InputFolder = Path.GetDirectoryName(s)
            OpenInputFolder()
        End If
        ButtonInputFolder.Focus()
        LabelStatus.Text = "Out: " & My.Settings.HistoryOut & "  Max:" & FolderOutMaxI & " Cur:" & FolderOutPos
    End Sub

    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FormHist.Close()
        FormHistOut.Close()
        FormFolders.Close()
        FormImageP.Close()
        ' The Exit menu sets this flag so that closing neither saves a second time nor saves after
        ' the user answered No.
        If ExitButtonPressed = False Then
            SaveSettings()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Dim ans As String = ""
        ans = MessageBox.Show("Save settings?", "Astrophotography Files Rename", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification, False)
        Select Case ans
            Case vbYes
                SaveSettings()
                ExitButtonPressed = True
                Application.Exit()
            Case vbNo
                ExitButtonPressed = True
                Application.Exit()
            ' Cancel leaves the flag unset and does not call Exit, so the form stays open.
            Case vbCancel
        End Select
    End Sub
#Region "Designer Declarations"

    ''' <summary>
    ''' Holds the sequence length that Load restores from SeqLength.
    ''' </summary>
    Private WithEvents NumericUpDownSeq As System.Windows.Forms.NumericUpDown

#End Region
End Class
