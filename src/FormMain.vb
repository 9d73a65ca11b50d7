Imports System
Imports System.IO
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Dim Ver As String = "V1.19"
    Dim Vdate As String = "8-Dec-2022"
    ''' <summary>
    ''' These Int32 sizes are 0 until assigned, so they must be set before they are used to size the
    ''' form.
    ''' </summary>
    Public HistWidth As Int32 ' Width of form with history showing
    Public HistHeight As Int32
    Public HistOutWidth As Int32 ' width of form with output history showing
    Public HistOutHeight As Int32
    Public InOutFoldersWidth As Int32 ' width of form with input output folder
    Public InOutFoldersHeight As Int32
    Public ImageFormWidth As Int32 ' width of form with amoung of image form
    Public ImageFormHeight As Int32
    Public PicStyle As Int32
    Public ImageTop As Boolean
    Public InputFolder As String
    Public OutputFolder As String
    ''' <summary>
    ''' Starts as an empty string, not Nothing, so it can be appended to or compared before anything
    ''' is saved.
    ''' </summary>
    Public InOutFoldersSaved As String = ""
    Dim Rows As Integer = 0 ' # of rows in datagrid view (total files to be renamed)
    ''' <summary>
    ''' With no initializer, this is 0, which is also the index of the first grid row.
    ''' </summary>
    Dim RowCur As Integer ' current row selected in datagrid view
    Dim FileOp As Integer = 0 ' # of files changed so far in 1 option
    Dim BegNoMask As String ' sequence # masked by rightmost char
    Dim Sel As Boolean = True ' true is Select All, false is De-select All
    Dim SelMarked As Boolean = True ' true is Select All, false is De-select All
    Dim ExitButtonPressed As Boolean = False ' true if form is closing due to exit button being pressed
    ' Other bits of info from exif info like camera, focal length, iso speed, time, shutter etc.
    Dim ImageISO As String = ""
    Dim ImageSpeed As String = ""
    ''' <summary>
    ''' VB declares an array by its upper bound, so this holds 1001 slots, indices 0 to 1000.
    ''' FolderInPos and FolderInMaxI must stay within that range when used as indices.
    ''' </summary>
    Dim FolderInHist(1000) As String ' history list of input folders, up to last 1000
    ''' <summary>
    ''' Starts at -1, below the first index 0, so no history slot counts as in use before a folder
    ''' is recorded.
    ''' </summary>
    Public FolderInPos As Integer = -1
    Public FolderInMaxI As Integer = -1
    ''' <summary>
    ''' Same layout as FolderInHist: 1001 slots, indices 0 to 1000, tracked by FolderOutPos and
    ''' FolderOutMaxI, which also start at -1.
    ''' </summary>
    Dim FolderOutHist(1000) As String ' history list of output folders, up to last 1000
    Public FolderOutPos As Integer = -1
    Public FolderOutMaxI As Integer = -1
    Dim Selected As Integer = 0 ' temp variable used to hold count of selected rows when doing the refresh function
    Dim FileMax As Integer = 0 ' total number of files in a folder
    Dim OpTypeCur As String = ""
    Dim FileBefore As String = ""
    Dim FileAfter As String = ""
    Dim LastExtProgram As String = "" ' last External Program used to preview image
    ''' <summary>
    ''' Starts True, so no exposure calculation counts as running when the form opens.
    ''' </summary>
    Dim StopCalcExp As Boolean = True ' true if cancel or start are pressed
    Dim ExifToolFirstRun As Boolean = True ' true if exiftool is running 1st time (so seq # is not added to list of output files from last process)
    ''' <summary>
    ''' Starts at 1 so that numbering begins at 1 when no earlier sequence number has been found.
    ''' </summary>
    Dim NextSeq As Integer = 1 ' next sequence # to be used (is next number not yet in list of files)
    Dim DoingFileOp As Boolean = False ' if file op is occuring don't refresh the list

    ''' <summary>
    ''' Field initializers such as Rows, Sel and NextSeq run before this body, so they already hold
    ''' their starting values when InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Disable Warning IDE1006 ' Naming Styles
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The debugger steps over this method instead of stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' When disposing is False, the call comes from the finalizer, and other managed
            ' objects must not be touched. components stays Nothing if no component was ever added
            ' to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub


    Friend WithEvents ShowInputOutputPairsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveInputOutputFolderPairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckBoxSeqOnly As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSepBegNo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButtonSeqAppend As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSeqReplace As System.Windows.Forms.RadioButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ViewFileUsingDefaultProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewImageFileInWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewFileUsingExternalProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewFileUsingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewReset As System.Windows.Forms.Button
    Friend WithEvents ButtonCalcExp As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can update controls
    ''' directly but delays the UI while it runs.
    ''' </summary>
    Friend WithEvents TimerProgressExp As System.Windows.Forms.Timer
    Friend WithEvents LabelSeq0 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyFilenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBoxFilter As System.Windows.Forms.ComboBox
    Friend WithEvents ClearInputFolderHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearOutputFolderHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RadioButtonSearchReplace As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxReplaceThis As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxReplaceWith As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
#Enable Warning IDE1006 ' Naming Styles
