Partial Class FormMain
    Inherits System.Windows.Forms.Form


    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TextBoxInputFolder As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelFiles As System.Windows.Forms.Label
    Friend WithEvents SelectDeselectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelExposure As System.Windows.Forms.Label
    Friend WithEvents LabelISO As System.Windows.Forms.Label
    Friend WithEvents TextBoxSep As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelBegNo As System.Windows.Forms.Label
    Friend WithEvents TextBoxNum As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TextBoxType As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPreview As System.Windows.Forms.Button
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents RenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ButtonInputFolder As System.Windows.Forms.Button
    Friend WithEvents ButtonOutputFolder As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog2 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TextBoxOutputFolder As System.Windows.Forms.TextBox
    Friend WithEvents OutInToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelVer As System.Windows.Forms.Label
    Friend WithEvents CheckBoxNameOnly As System.Windows.Forms.CheckBox
    Friend WithEvents NumUpDownBeg As System.Windows.Forms.NumericUpDown
    Friend WithEvents SelectDeselectMarkedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonInUp As System.Windows.Forms.Button
    Friend WithEvents ButtonOutUp As System.Windows.Forms.Button
    Friend WithEvents ButtonInBack As System.Windows.Forms.Button
    Friend WithEvents ButtonOutBack As System.Windows.Forms.Button
    Friend WithEvents InputOutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputInputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelProgP As System.Windows.Forms.Label
    Friend WithEvents SwitchInputAndOutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExploreInputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExploreOutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonInFwd As System.Windows.Forms.Button
    Friend WithEvents ButtonOutFwd As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InputFolderHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputFolderHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBoxSec As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxIso As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFileFilter As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowExiftoolDebug As System.Windows.Forms.ToolStripMenuItem

End Class
