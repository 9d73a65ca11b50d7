Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SelectDeselectMarkedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectDeselectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputOutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputInputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwitchInputAndOutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExploreInputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExploreOutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.InputFolderHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputFolderHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearInputFolderHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearOutputFolderHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveInputOutputFolderPairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowInputOutputPairsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowExiftoolDebug = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.TextBoxInputFolder = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewImageFileInWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewFileUsingDefaultProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ViewFileUsingExternalProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewFileUsingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyFilenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelFiles = New System.Windows.Forms.Label()
        Me.TextBoxName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelExposure = New System.Windows.Forms.Label()
        Me.LabelISO = New System.Windows.Forms.Label()
        Me.TextBoxSep = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelBegNo = New System.Windows.Forms.Label()
        Me.TextBoxNum = New System.Windows.Forms.MaskedTextBox()
        Me.TextBoxType = New System.Windows.Forms.TextBox()
        Me.ButtonPreview = New System.Windows.Forms.Button()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelVer = New System.Windows.Forms.Label()
        Me.NumUpDownBeg = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumericUpDownSeq = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RadioButtonSeqAppend = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSeqReplace = New System.Windows.Forms.RadioButton()
        Me.PreviewReset = New System.Windows.Forms.Button()
        Me.ButtonCalcExp = New System.Windows.Forms.Button()
        Me.LabelSeq0 = New System.Windows.Forms.Label()
        Me.NumericUpDownEnd = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxFilter = New System.Windows.Forms.ComboBox()
        Me.RadioButtonSearchReplace = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ButtonInUp = New System.Windows.Forms.Button()
        Me.ButtonOutUp = New System.Windows.Forms.Button()
        Me.ButtonInBack = New System.Windows.Forms.Button()
        Me.ButtonOutBack = New System.Windows.Forms.Button()
        Me.ButtonInFwd = New System.Windows.Forms.Button()
        Me.ButtonOutFwd = New System.Windows.Forms.Button()
        Me.ButtonInputFolder = New System.Windows.Forms.Button()
        Me.ButtonOutputFolder = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog()
        Me.TextBoxOutputFolder = New System.Windows.Forms.TextBox()
        Me.CheckBoxNameOnly = New System.Windows.Forms.CheckBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LabelProgP = New System.Windows.Forms.Label()
        Me.TextBoxSec = New System.Windows.Forms.TextBox()
        Me.TextBoxIso = New System.Windows.Forms.TextBox()
        Me.TextBoxFileFilter = New System.Windows.Forms.TextBox()
        Me.CheckBoxSeqOnly = New System.Windows.Forms.CheckBox()
        Me.TextBoxSepBegNo = New System.Windows.Forms.TextBox()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TimerProgressExp = New System.Windows.Forms.Timer(Me.components)
        Me.TextBoxReplaceThis = New System.Windows.Forms.TextBox()
        Me.TextBoxReplaceWith = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.NumUpDownBeg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSeq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectDeselectMarkedToolStripMenuItem, Me.SelectDeselectAllToolStripMenuItem, Me.RenameToolStripMenuItem, Me.CopyToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.RefreshToolStripMenuItem, Me.OutInToolStripMenuItem, Me.ExitToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(1064, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SelectDeselectMarkedToolStripMenuItem
        '
        Me.SelectDeselectMarkedToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectDeselectMarkedToolStripMenuItem.Name = "SelectDeselectMarkedToolStripMenuItem"
        Me.SelectDeselectMarkedToolStripMenuItem.Size = New System.Drawing.Size(177, 20)
        Me.SelectDeselectMarkedToolStripMenuItem.Text = "Select/Deselect Marked"
        '
        'SelectDeselectAllToolStripMenuItem
        '
        Me.SelectDeselectAllToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectDeselectAllToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.SelectDeselectAllToolStripMenuItem.Name = "SelectDeselectAllToolStripMenuItem"
        Me.SelectDeselectAllToolStripMenuItem.Size = New System.Drawing.Size(145, 20)
        Me.SelectDeselectAllToolStripMenuItem.Text = "Select/Deselect All"
        '
        'RenameToolStripMenuItem
        '
        Me.RenameToolStripMenuItem.Name = "RenameToolStripMenuItem"
        Me.RenameToolStripMenuItem.Size = New System.Drawing.Size(127, 20)
        Me.RenameToolStripMenuItem.Text = "Move/Rename"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshToolStripMenuItem.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'OutInToolStripMenuItem
        '
        Me.OutInToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InputOutputToolStripMenuItem, Me.OutputInputToolStripMenuItem, Me.SwitchInputAndOutputToolStripMenuItem, Me.ToolStripSeparator1, Me.ExploreInputToolStripMenuItem, Me.ExploreOutputToolStripMenuItem, Me.ToolStripSeparator2, Me.InputFolderHistoryToolStripMenuItem, Me.OutputFolderHistoryToolStripMenuItem, Me.ToolStripSeparator7, Me.ClearInputFolderHistoryToolStripMenuItem, Me.ClearOutputFolderHistoryToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveInputOutputFolderPairToolStripMenuItem, Me.ShowInputOutputPairsToolStripMenuItem, Me.ToolStripSeparator4, Me.ShowExiftoolDebug})
        Me.OutInToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutInToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.OutInToolStripMenuItem.Name = "OutInToolStripMenuItem"
        Me.OutInToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.OutInToolStripMenuItem.Text = "Folder"
        '
        'InputOutputToolStripMenuItem
        '
        Me.InputOutputToolStripMenuItem.Name = "InputOutputToolStripMenuItem"
        Me.InputOutputToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.InputOutputToolStripMenuItem.Text = "Input = Output"
        '
        'OutputInputToolStripMenuItem
        '
        Me.OutputInputToolStripMenuItem.Name = "OutputInputToolStripMenuItem"
        Me.OutputInputToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.OutputInputToolStripMenuItem.Text = "Output = Input"
        '
        'SwitchInputAndOutputToolStripMenuItem
        '
        Me.SwitchInputAndOutputToolStripMenuItem.Name = "SwitchInputAndOutputToolStripMenuItem"
        Me.SwitchInputAndOutputToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.SwitchInputAndOutputToolStripMenuItem.Text = "Switch Input and Output"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(277, 6)
        '
        'ExploreInputToolStripMenuItem
        '
        Me.ExploreInputToolStripMenuItem.Name = "ExploreInputToolStripMenuItem"
        Me.ExploreInputToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.ExploreInputToolStripMenuItem.Text = "Explore Input"
        '
        'ExploreOutputToolStripMenuItem
        '
        Me.ExploreOutputToolStripMenuItem.Name = "ExploreOutputToolStripMenuItem"
        Me.ExploreOutputToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.ExploreOutputToolStripMenuItem.Text = "Explore Output"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(277, 6)
        '
        'InputFolderHistoryToolStripMenuItem
        '
        Me.InputFolderHistoryToolStripMenuItem.Name = "InputFolderHistoryToolStripMenuItem"
        Me.InputFolderHistoryToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.InputFolderHistoryToolStripMenuItem.Text = "Input Folder History"
        '
        'OutputFolderHistoryToolStripMenuItem
        '
        Me.OutputFolderHistoryToolStripMenuItem.Name = "OutputFolderHistoryToolStripMenuItem"
        Me.OutputFolderHistoryToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.OutputFolderHistoryToolStripMenuItem.Text = "Output Folder History"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(277, 6)
        '
        'ClearInputFolderHistoryToolStripMenuItem
        '
        Me.ClearInputFolderHistoryToolStripMenuItem.Name = "ClearInputFolderHistoryToolStripMenuItem"
        Me.ClearInputFolderHistoryToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.ClearInputFolderHistoryToolStripMenuItem.Text = "Clear Input Folder History"
        '
        'ClearOutputFolderHistoryToolStripMenuItem
        '
        Me.ClearOutputFolderHistoryToolStripMenuItem.Name = "ClearOutputFolderHistoryToolStripMenuItem"
        Me.ClearOutputFolderHistoryToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.ClearOutputFolderHistoryToolStripMenuItem.Text = "Clear Output Folder History"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(277, 6)
        '
        'SaveInputOutputFolderPairToolStripMenuItem
        '
        Me.SaveInputOutputFolderPairToolStripMenuItem.Name = "SaveInputOutputFolderPairToolStripMenuItem"
        Me.SaveInputOutputFolderPairToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.SaveInputOutputFolderPairToolStripMenuItem.Text = "Add Input && Output Folder Pair"
        '
        'ShowInputOutputPairsToolStripMenuItem
        '
        Me.ShowInputOutputPairsToolStripMenuItem.Name = "ShowInputOutputPairsToolStripMenuItem"
        Me.ShowInputOutputPairsToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.ShowInputOutputPairsToolStripMenuItem.Text = "Show Input && Output Pairs"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(277, 6)
        '
        'ShowExiftoolDebug
        '
        Me.ShowExiftoolDebug.Name = "ShowExiftoolDebug"
        Me.ShowExiftoolDebug.Size = New System.Drawing.Size(280, 22)
        Me.ShowExiftoolDebug.Text = "Show exiftool debug"
        Me.ShowExiftoolDebug.ToolTipText = "When a Filename is clicked " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a message box is " & _
    "displayed " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with the exiftool comman" & _
    "d line"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitToolStripMenuItem.Margin = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.ExitToolStripMenuItem.Text = "Exit/Save"
        Me.ExitToolStripMenuItem.ToolTipText = "Gives option to save settings or not"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.HelpToolStripMenuItem.ToolTipText = "Press F1 or Click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to display help web" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "d" & _
    "ocument"
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Locaton of files to rename, copy or delete"
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'TextBoxInputFolder
        '
        Me.TextBoxInputFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInputFolder.Location = New System.Drawing.Point(221, 27)
        Me.TextBoxInputFolder.Name = "TextBoxInputFolder"
        Me.TextBoxInputFolder.Size = New System.Drawing.Size(831, 23)
        Me.TextBoxInputFolder.TabIndex = 2
        Me.TextBoxInputFolder.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Location = New System.Drawing.Point(12, 195)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1040, 194)
        Me.DataGridView1.TabIndex = 100
        '
        'Column6
        '
        Me.Column6.HeaderText = "Num."
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 50
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 50
        '
        'Column2
        '
        Me.Column2.HeaderText = "Filename"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 200
        '
        'Column3
        '
        Me.Column3.HeaderText = "Size KB"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Date"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 200
        '
        'Column5
        '
        Me.Column5.HeaderText = "New Filename"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 400
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewImageFileInWindowToolStripMenuItem, Me.ViewFileUsingDefaultProgramToolStripMenuItem, Me.ToolStripSeparator5, Me.ViewFileUsingExternalProgramToolStripMenuItem, Me.ViewFileUsingToolStripMenuItem, Me.ToolStripSeparator6, Me.CopyFilenameToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(253, 126)
        '
        'ViewImageFileInWindowToolStripMenuItem
        '
        Me.ViewImageFileInWindowToolStripMenuItem.Name = "ViewImageFileInWindowToolStripMenuItem"
        Me.ViewImageFileInWindowToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.ViewImageFileInWindowToolStripMenuItem.Text = "View image file in window"
        '
        'ViewFileUsingDefaultProgramToolStripMenuItem
        '
        Me.ViewFileUsingDefaultProgramToolStripMenuItem.Name = "ViewFileUsingDefaultProgramToolStripMenuItem"
        Me.ViewFileUsingDefaultProgramToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.ViewFileUsingDefaultProgramToolStripMenuItem.Text = "View file using default program"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(249, 6)
        '
        'ViewFileUsingExternalProgramToolStripMenuItem
        '
        Me.ViewFileUsingExternalProgramToolStripMenuItem.Name = "ViewFileUsingExternalProgramToolStripMenuItem"
        Me.ViewFileUsingExternalProgramToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.ViewFileUsingExternalProgramToolStripMenuItem.Text = "View file using external program..."
        '
        'ViewFileUsingToolStripMenuItem
        '
        Me.ViewFileUsingToolStripMenuItem.Enabled = False
        Me.ViewFileUsingToolStripMenuItem.Name = "ViewFileUsingToolStripMenuItem"
        Me.ViewFileUsingToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.ViewFileUsingToolStripMenuItem.Text = "View file using "
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(249, 6)
        '
        'CopyFilenameToolStripMenuItem
        '
        Me.CopyFilenameToolStripMenuItem.Name = "CopyFilenameToolStripMenuItem"
        Me.CopyFilenameToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.CopyFilenameToolStripMenuItem.Text = "Copy filename without extension"
        '
        'LabelFiles
        '
        Me.LabelFiles.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelFiles.Location = New System.Drawing.Point(957, 144)
        Me.LabelFiles.Name = "LabelFiles"
        Me.LabelFiles.Size = New System.Drawing.Size(95, 16)
        Me.LabelFiles.TabIndex = 4
        Me.LabelFiles.Text = "000,000,000"
        Me.LabelFiles.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.LabelFiles, "Files in input folder")
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(101, 110)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(374, 23)
        Me.TextBoxName.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(554, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Type"
        Me.ToolTip1.SetToolTip(Me.Label1, "Image type, I.E. Light or Dark")
        '
        'LabelExposure
        '
        Me.LabelExposure.AutoSize = True
        Me.LabelExposure.Location = New System.Drawing.Point(638, 91)
        Me.LabelExposure.Name = "LabelExposure"
        Me.LabelExposure.Size = New System.Drawing.Size(67, 16)
        Me.LabelExposure.TabIndex = 10
        Me.LabelExposure.Text = "Exposure"
        Me.ToolTip1.SetToolTip(Me.LabelExposure, "Exposure in seconds if numeric, otherwise any value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click sets to" & _
        " current row image value")
        '
        'LabelISO
        '
        Me.LabelISO.AutoSize = True
        Me.LabelISO.Location = New System.Drawing.Point(724, 91)
        Me.LabelISO.Name = "LabelISO"
        Me.LabelISO.Size = New System.Drawing.Size(32, 16)
        Me.LabelISO.TabIndex = 11
        Me.LabelISO.Text = "ISO"
        Me.ToolTip1.SetToolTip(Me.LabelISO, "ISO of images" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click sets to current row image v" & _
        "alue")
        '
        'TextBoxSep
        '
        Me.TextBoxSep.Location = New System.Drawing.Point(481, 110)
        Me.TextBoxSep.Name = "TextBoxSep"
        Me.TextBoxSep.Size = New System.Drawing.Size(45, 23)
        Me.TextBoxSep.TabIndex = 4
        Me.TextBoxSep.Text = "_"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(107, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Name Prefix"
        Me.ToolTip1.SetToolTip(Me.Label4, "Prefix for new filename")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(483, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Sep."
        Me.ToolTip1.SetToolTip(Me.Label5, "Seperate Type, Exposure &" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ISO fields with this text")
        '
        'LabelBegNo
        '
        Me.LabelBegNo.AutoSize = True
        Me.LabelBegNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelBegNo.Location = New System.Drawing.Point(824, 91)
        Me.LabelBegNo.Name = "LabelBegNo"
        Me.LabelBegNo.Size = New System.Drawing.Size(66, 18)
        Me.LabelBegNo.TabIndex = 15
        Me.LabelBegNo.Text = "Beg. No."
        Me.ToolTip1.SetToolTip(Me.LabelBegNo, "Beginning sequence number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click to set to last value" & _
        " +1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Double click to set to 1")
        '
        'TextBoxNum
        '
        Me.TextBoxNum.Location = New System.Drawing.Point(821, 110)
        Me.TextBoxNum.Mask = "0000"
        Me.TextBoxNum.Name = "TextBoxNum"
        Me.TextBoxNum.Size = New System.Drawing.Size(68, 23)
        Me.TextBoxNum.TabIndex = 9
        Me.TextBoxNum.Text = "0001"
        Me.TextBoxNum.ValidatingType = GetType(Integer)
        '
        'TextBoxType
        '
        Me.TextBoxType.Location = New System.Drawing.Point(532, 110)
        Me.TextBoxType.Name = "TextBoxType"
        Me.TextBoxType.Size = New System.Drawing.Size(100, 23)
        Me.TextBoxType.TabIndex = 5
        Me.TextBoxType.Text = "Light"
        '
        'ButtonPreview
        '
        Me.ButtonPreview.Location = New System.Drawing.Point(490, 137)
        Me.ButtonPreview.Name = "ButtonPreview"
        Me.ButtonPreview.Size = New System.Drawing.Size(153, 23)
        Me.ButtonPreview.TabIndex = 10
        Me.ButtonPreview.Text = "Set New Filename"
        Me.ButtonPreview.UseVisualStyleBackColor = True
        '
        'LabelStatus
        '
        Me.LabelStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(12, 390)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(52, 32)
        Me.LabelStatus.TabIndex = 22
        Me.LabelStatus.Text = "Status" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Line2"
        Me.ToolTip1.SetToolTip(Me.LabelStatus, "Click to expand")
        '
        'LabelVer
        '
        Me.LabelVer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelVer.Location = New System.Drawing.Point(977, 398)
        Me.LabelVer.Name = "LabelVer"
        Me.LabelVer.Size = New System.Drawing.Size(75, 16)
        Me.LabelVer.TabIndex = 26
        Me.LabelVer.Text = "v0.0-0"
        Me.LabelVer.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.LabelVer, "Files in input folder")
        '
        'NumUpDownBeg
        '
        Me.NumUpDownBeg.Location = New System.Drawing.Point(365, 84)
        Me.NumUpDownBeg.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumUpDownBeg.Name = "NumUpDownBeg"
        Me.NumUpDownBeg.Size = New System.Drawing.Size(46, 23)
        Me.NumUpDownBeg.TabIndex = 28
        Me.NumUpDownBeg.TabStop = False
        Me.ToolTip1.SetToolTip(Me.NumUpDownBeg, "Filename beginning position to include in New Filename" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0 for New Filen" & _
        "ame = Filename")
        Me.NumUpDownBeg.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(33, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 16)
        Me.Label7.TabIndex = 112
        Me.Label7.Text = "Filter"
        Me.ToolTip1.SetToolTip(Me.Label7, "Filename filter, *.* for all files")
        '
        'NumericUpDownSeq
        '
        Me.NumericUpDownSeq.Location = New System.Drawing.Point(902, 110)
        Me.NumericUpDownSeq.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownSeq.Name = "NumericUpDownSeq"
        Me.NumericUpDownSeq.Size = New System.Drawing.Size(46, 23)
        Me.NumericUpDownSeq.TabIndex = 114
        Me.NumericUpDownSeq.TabStop = False
        Me.ToolTip1.SetToolTip(Me.NumericUpDownSeq, "Length of sequence number")
        Me.NumericUpDownSeq.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(775, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 16)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "Sep2."
        Me.ToolTip1.SetToolTip(Me.Label2, "Seperate fields with this")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(903, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 16)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "Len."
        Me.ToolTip1.SetToolTip(Me.Label3, "Length of beginning" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sequence number")
        '
        'RadioButtonSeqAppend
        '
        Me.RadioButtonSeqAppend.AutoSize = True
        Me.RadioButtonSeqAppend.Location = New System.Drawing.Point(952, 105)
        Me.RadioButtonSeqAppend.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonSeqAppend.Name = "RadioButtonSeqAppend"
        Me.RadioButtonSeqAppend.Size = New System.Drawing.Size(75, 20)
        Me.RadioButtonSeqAppend.TabIndex = 119
        Me.RadioButtonSeqAppend.Text = "Append"
        Me.ToolTip1.SetToolTip(Me.RadioButtonSeqAppend, "Sequence number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "id appended to end" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of New " & _
        "Filename")
        Me.RadioButtonSeqAppend.UseVisualStyleBackColor = True
        '
        'RadioButtonSeqReplace
        '
        Me.RadioButtonSeqReplace.AutoSize = True
        Me.RadioButtonSeqReplace.Checked = True
        Me.RadioButtonSeqReplace.Location = New System.Drawing.Point(952, 123)
        Me.RadioButtonSeqReplace.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonSeqReplace.Name = "RadioButtonSeqReplace"
        Me.RadioButtonSeqReplace.Size = New System.Drawing.Size(77, 20)
        Me.RadioButtonSeqReplace.TabIndex = 120
        Me.RadioButtonSeqReplace.TabStop = True
        Me.RadioButtonSeqReplace.Text = "Replace"
        Me.ToolTip1.SetToolTip(Me.RadioButtonSeqReplace, "Sequence number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "at end of Filename" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is replaced w" & _
        "ith " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "new sequence number")
        Me.RadioButtonSeqReplace.UseVisualStyleBackColor = True
        '
        'PreviewReset
        '
        Me.PreviewReset.Location = New System.Drawing.Point(645, 137)
        Me.PreviewReset.Name = "PreviewReset"
        Me.PreviewReset.Size = New System.Drawing.Size(75, 23)
        Me.PreviewReset.TabIndex = 122
        Me.PreviewReset.TabStop = False
        Me.PreviewReset.Text = "Clear"
        Me.ToolTip1.SetToolTip(Me.PreviewReset, "Clear all New Filenames")
        Me.PreviewReset.UseVisualStyleBackColor = True
        '
        'ButtonCalcExp
        '
        Me.ButtonCalcExp.Location = New System.Drawing.Point(726, 137)
        Me.ButtonCalcExp.Name = "ButtonCalcExp"
        Me.ButtonCalcExp.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCalcExp.TabIndex = 123
        Me.ButtonCalcExp.TabStop = False
        Me.ButtonCalcExp.Text = "Exposure"
        Me.ToolTip1.SetToolTip(Me.ButtonCalcExp, "Calculate exposure time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for selected files")
        Me.ButtonCalcExp.UseVisualStyleBackColor = True
        '
        'LabelSeq0
        '
        Me.LabelSeq0.AutoSize = True
        Me.LabelSeq0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelSeq0.Location = New System.Drawing.Point(807, 141)
        Me.LabelSeq0.Name = "LabelSeq0"
        Me.LabelSeq0.Size = New System.Drawing.Size(127, 16)
        Me.LabelSeq0.TabIndex = 124
        Me.LabelSeq0.Text = "Duplicate Warning"
        Me.ToolTip1.SetToolTip(Me.LabelSeq0, "With Len. set to 0 duplicate New Filenames" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "can be created resulting in loss of " & _
        "files." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use with caution!")
        Me.LabelSeq0.Visible = False
        '
        'NumericUpDownEnd
        '
        Me.NumericUpDownEnd.Location = New System.Drawing.Point(417, 84)
        Me.NumericUpDownEnd.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDownEnd.Name = "NumericUpDownEnd"
        Me.NumericUpDownEnd.Size = New System.Drawing.Size(46, 23)
        Me.NumericUpDownEnd.TabIndex = 125
        Me.NumericUpDownEnd.TabStop = False
        Me.ToolTip1.SetToolTip(Me.NumericUpDownEnd, "Number of characters in Filename" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to include in New Filename")
        '
        'ComboBoxFilter
        '
        Me.ComboBoxFilter.AutoCompleteCustomSource.AddRange(New String() {"*.*", "*.cr2", "*.jpg", "*.fit", "*.bmp"})
        Me.ComboBoxFilter.FormattingEnabled = True
        Me.ComboBoxFilter.Items.AddRange(New Object() {"*.*", "*.avi", "*.bmp", "*.cr2", "*.nef", "*.csv", "*.fit", "*.fits", "*.jpg", "*.png", "*.ser", "*.tif", "*.txt"})
        Me.ComboBoxFilter.Location = New System.Drawing.Point(12, 136)
        Me.ComboBoxFilter.Name = "ComboBoxFilter"
        Me.ComboBoxFilter.Size = New System.Drawing.Size(84, 24)
        Me.ComboBoxFilter.TabIndex = 126
        Me.ToolTip1.SetToolTip(Me.ComboBoxFilter, "Predefined file filters")
        '
        'RadioButtonSearchReplace
        '
        Me.RadioButtonSearchReplace.AutoSize = True
        Me.RadioButtonSearchReplace.Location = New System.Drawing.Point(796, 167)
        Me.RadioButtonSearchReplace.Margin = New System.Windows.Forms.Padding(0)
        Me.RadioButtonSearchReplace.Name = "RadioButtonSearchReplace"
        Me.RadioButtonSearchReplace.Size = New System.Drawing.Size(203, 20)
        Me.RadioButtonSearchReplace.TabIndex = 127
        Me.RadioButtonSearchReplace.Text = "Search/Replace Sub String"
        Me.ToolTip1.SetToolTip(Me.RadioButtonSearchReplace, "Replace sub string only.")
        Me.RadioButtonSearchReplace.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(179, 16)
        Me.Label6.TabIndex = 130
        Me.Label6.Text = "Replace This Sub String >"
        Me.ToolTip1.SetToolTip(Me.Label6, "Image type, I.E. Light or Dark")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(418, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 16)
        Me.Label8.TabIndex = 131
        Me.Label8.Text = "With This >"
        Me.ToolTip1.SetToolTip(Me.Label8, "Image type, I.E. Light or Dark")
        '
        'ButtonInUp
        '
        Me.ButtonInUp.Font = New System.Drawing.Font("Wingdings 3", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonInUp.Location = New System.Drawing.Point(190, 27)
        Me.ButtonInUp.Name = "ButtonInUp"
        Me.ButtonInUp.Size = New System.Drawing.Size(25, 23)
        Me.ButtonInUp.TabIndex = 101
        Me.ButtonInUp.TabStop = False
        Me.ButtonInUp.Text = "Ç"
        Me.ButtonInUp.UseVisualStyleBackColor = True
        '
        'ButtonOutUp
        '
        Me.ButtonOutUp.Font = New System.Drawing.Font("Wingdings 3", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonOutUp.Location = New System.Drawing.Point(190, 56)
        Me.ButtonOutUp.Name = "ButtonOutUp"
        Me.ButtonOutUp.Size = New System.Drawing.Size(25, 23)
        Me.ButtonOutUp.TabIndex = 102
        Me.ButtonOutUp.TabStop = False
        Me.ButtonOutUp.Text = "Ç"
        Me.ButtonOutUp.UseVisualStyleBackColor = True
        '
        'ButtonInBack
        '
        Me.ButtonInBack.Enabled = False
        Me.ButtonInBack.Font = New System.Drawing.Font("Wingdings 3", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonInBack.Location = New System.Drawing.Point(128, 27)
        Me.ButtonInBack.Name = "ButtonInBack"
        Me.ButtonInBack.Size = New System.Drawing.Size(25, 23)
        Me.ButtonInBack.TabIndex = 103
        Me.ButtonInBack.TabStop = False
        Me.ButtonInBack.Text = "Å"
        Me.ButtonInBack.UseVisualStyleBackColor = True
        '
        'ButtonOutBack
        '
        Me.ButtonOutBack.Enabled = False
        Me.ButtonOutBack.Font = New System.Drawing.Font("Wingdings 3", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonOutBack.Location = New System.Drawing.Point(128, 56)
        Me.ButtonOutBack.Name = "ButtonOutBack"
        Me.ButtonOutBack.Size = New System.Drawing.Size(25, 23)
        Me.ButtonOutBack.TabIndex = 104
        Me.ButtonOutBack.TabStop = False
        Me.ButtonOutBack.Text = "Å"
        Me.ButtonOutBack.UseVisualStyleBackColor = True
        '
        'ButtonInFwd
        '
        Me.ButtonInFwd.Enabled = False
        Me.ButtonInFwd.Font = New System.Drawing.Font("Wingdings 3", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonInFwd.Location = New System.Drawing.Point(159, 27)
        Me.ButtonInFwd.Name = "ButtonInFwd"
        Me.ButtonInFwd.Size = New System.Drawing.Size(25, 23)
        Me.ButtonInFwd.TabIndex = 107
        Me.ButtonInFwd.TabStop = False
        Me.ButtonInFwd.Text = "Æ"
        Me.ButtonInFwd.UseVisualStyleBackColor = True
        '
        'ButtonOutFwd
        '
        Me.ButtonOutFwd.Enabled = False
        Me.ButtonOutFwd.Font = New System.Drawing.Font("Wingdings 3", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ButtonOutFwd.Location = New System.Drawing.Point(159, 56)
        Me.ButtonOutFwd.Name = "ButtonOutFwd"
        Me.ButtonOutFwd.Size = New System.Drawing.Size(25, 23)
        Me.ButtonOutFwd.TabIndex = 108
        Me.ButtonOutFwd.TabStop = False
        Me.ButtonOutFwd.Text = "Æ"
        Me.ButtonOutFwd.UseVisualStyleBackColor = True
        '
        'ButtonInputFolder
        '
        Me.ButtonInputFolder.Location = New System.Drawing.Point(12, 27)
        Me.ButtonInputFolder.Name = "ButtonInputFolder"
        Me.ButtonInputFolder.Size = New System.Drawing.Size(110, 23)
        Me.ButtonInputFolder.TabIndex = 0
        Me.ButtonInputFolder.Text = "Input Folder"
        Me.ButtonInputFolder.UseVisualStyleBackColor = True
        '
        'ButtonOutputFolder
        '
        Me.ButtonOutputFolder.Location = New System.Drawing.Point(12, 56)
        Me.ButtonOutputFolder.Name = "ButtonOutputFolder"
        Me.ButtonOutputFolder.Size = New System.Drawing.Size(110, 23)
        Me.ButtonOutputFolder.TabIndex = 24
        Me.ButtonOutputFolder.Text = "Output Folder"
        Me.ButtonOutputFolder.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialog2
        '
        Me.FolderBrowserDialog2.Description = "Destination for files to rename,or copy"
        '
        'TextBoxOutputFolder
        '
        Me.TextBoxOutputFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOutputFolder.Location = New System.Drawing.Point(221, 56)
        Me.TextBoxOutputFolder.Name = "TextBoxOutputFolder"
        Me.TextBoxOutputFolder.Size = New System.Drawing.Size(831, 23)
        Me.TextBoxOutputFolder.TabIndex = 3
        Me.TextBoxOutputFolder.TabStop = False
        '
        'CheckBoxNameOnly
        '
        Me.CheckBoxNameOnly.AutoSize = True
        Me.CheckBoxNameOnly.Location = New System.Drawing.Point(221, 85)
        Me.CheckBoxNameOnly.Name = "CheckBoxNameOnly"
        Me.CheckBoxNameOnly.Size = New System.Drawing.Size(138, 20)
        Me.CheckBoxNameOnly.TabIndex = 27
        Me.CheckBoxNameOnly.TabStop = False
        Me.CheckBoxNameOnly.Text = "Name Prefix Only"
        Me.CheckBoxNameOnly.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(160, 142)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(316, 18)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 105
        '
        'LabelProgP
        '
        Me.LabelProgP.Location = New System.Drawing.Point(102, 139)
        Me.LabelProgP.Name = "LabelProgP"
        Me.LabelProgP.Size = New System.Drawing.Size(52, 21)
        Me.LabelProgP.TabIndex = 106
        Me.LabelProgP.Text = " 100%"
        Me.LabelProgP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxSec
        '
        Me.TextBoxSec.Location = New System.Drawing.Point(638, 110)
        Me.TextBoxSec.Name = "TextBoxSec"
        Me.TextBoxSec.Size = New System.Drawing.Size(65, 23)
        Me.TextBoxSec.TabIndex = 6
        '
        'TextBoxIso
        '
        Me.TextBoxIso.Location = New System.Drawing.Point(709, 110)
        Me.TextBoxIso.Name = "TextBoxIso"
        Me.TextBoxIso.Size = New System.Drawing.Size(64, 23)
        Me.TextBoxIso.TabIndex = 7
        '
        'TextBoxFileFilter
        '
        Me.TextBoxFileFilter.Location = New System.Drawing.Point(12, 110)
        Me.TextBoxFileFilter.Name = "TextBoxFileFilter"
        Me.TextBoxFileFilter.Size = New System.Drawing.Size(84, 23)
        Me.TextBoxFileFilter.TabIndex = 111
        Me.TextBoxFileFilter.TabStop = False
        '
        'CheckBoxSeqOnly
        '
        Me.CheckBoxSeqOnly.AutoSize = True
        Me.CheckBoxSeqOnly.Location = New System.Drawing.Point(951, 88)
        Me.CheckBoxSeqOnly.Name = "CheckBoxSeqOnly"
        Me.CheckBoxSeqOnly.Size = New System.Drawing.Size(91, 20)
        Me.CheckBoxSeqOnly.TabIndex = 113
        Me.CheckBoxSeqOnly.TabStop = False
        Me.CheckBoxSeqOnly.Text = "Seq. Only"
        Me.CheckBoxSeqOnly.UseVisualStyleBackColor = True
        '
        'TextBoxSepBegNo
        '
        Me.TextBoxSepBegNo.Location = New System.Drawing.Point(779, 110)
        Me.TextBoxSepBegNo.Name = "TextBoxSepBegNo"
        Me.TextBoxSepBegNo.Size = New System.Drawing.Size(36, 23)
        Me.TextBoxSepBegNo.TabIndex = 8
        Me.TextBoxSepBegNo.Text = "_"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "D:\MHO_3\software\AstroP-RN.html"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Program files (*.exe)|*.exe"
        '
        'TimerProgressExp
        '
        Me.TimerProgressExp.Interval = 250
        '
        'TextBoxReplaceThis
        '
        Me.TextBoxReplaceThis.Location = New System.Drawing.Point(197, 166)
        Me.TextBoxReplaceThis.Name = "TextBoxReplaceThis"
        Me.TextBoxReplaceThis.Size = New System.Drawing.Size(215, 23)
        Me.TextBoxReplaceThis.TabIndex = 128
        '
        'TextBoxReplaceWith
        '
        Me.TextBoxReplaceWith.Location = New System.Drawing.Point(505, 166)
        Me.TextBoxReplaceWith.Name = "TextBoxReplaceWith"
        Me.TextBoxReplaceWith.Size = New System.Drawing.Size(268, 23)
        Me.TextBoxReplaceWith.TabIndex = 129
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1064, 423)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxReplaceWith)
        Me.Controls.Add(Me.TextBoxReplaceThis)
        Me.Controls.Add(Me.RadioButtonSearchReplace)
        Me.Controls.Add(Me.ComboBoxFilter)
        Me.Controls.Add(Me.NumericUpDownEnd)
        Me.Controls.Add(Me.LabelSeq0)
        Me.Controls.Add(Me.ButtonCalcExp)
        Me.Controls.Add(Me.PreviewReset)
        Me.Controls.Add(Me.RadioButtonSeqReplace)
        Me.Controls.Add(Me.RadioButtonSeqAppend)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxSepBegNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumericUpDownSeq)
        Me.Controls.Add(Me.CheckBoxSeqOnly)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxFileFilter)
        Me.Controls.Add(Me.TextBoxIso)
        Me.Controls.Add(Me.TextBoxSec)
        Me.Controls.Add(Me.ButtonOutFwd)
        Me.Controls.Add(Me.ButtonInFwd)
        Me.Controls.Add(Me.LabelProgP)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ButtonOutBack)
        Me.Controls.Add(Me.ButtonInBack)
        Me.Controls.Add(Me.ButtonOutUp)
        Me.Controls.Add(Me.ButtonInUp)
        Me.Controls.Add(Me.NumUpDownBeg)
        Me.Controls.Add(Me.CheckBoxNameOnly)
        Me.Controls.Add(Me.LabelVer)
        Me.Controls.Add(Me.TextBoxOutputFolder)
        Me.Controls.Add(Me.ButtonOutputFolder)
        Me.Controls.Add(Me.ButtonInputFolder)
        Me.Controls.Add(Me.LabelStatus)
        Me.Controls.Add(Me.ButtonPreview)
        Me.Controls.Add(Me.TextBoxType)
        Me.Controls.Add(Me.TextBoxNum)
        Me.Controls.Add(Me.LabelBegNo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxSep)
        Me.Controls.Add(Me.LabelISO)
        Me.Controls.Add(Me.LabelExposure)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxName)
        Me.Controls.Add(Me.LabelFiles)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TextBoxInputFolder)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "MainPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.MainPos
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormMain"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "Astrophotorgaphy Files Rename"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.NumUpDownBeg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownEnd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
