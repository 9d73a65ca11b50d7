Option Strict On
Option Explicit On


Namespace My

    '''<summary>
    '''  The user-scoped settings read by FormMain_Load, written by SaveSettings and bound to the
    '''  forms' Location. Each default is the designer's starting value.
    '''</summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.Configuration.SettingsProviderAttribute(GetType(Global.System.Configuration.LocalFileSettingsProvider))> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' One instance is created when the class is first touched, and Synchronized wraps it so
        ''' that reads and writes from different threads are serialized.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        ''' <summary>
        ''' Each call returns that same wrapped instance, so every My.Settings read in FormMain_Load
        ''' and every later write act on one shared set of values.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                ' Every property below reads and writes through this single object, so a value set
                ' anywhere is seen everywhere straight away.
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' The string "0, 0" is turned into a Point by the Point type converter, so on a first run
        ''' with nothing stored the value is the screen origin.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property MainPos() As Global.System.Drawing.Point
            Get
                ' The indexer returns Object, and Option Strict On requires this explicit CType to
                ' unbox it into a Point.
                Return CType(Me("MainPos"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                ' Assigning only changes the value held in memory; it reaches the user
                ' configuration file only when Save is called on this instance.
                Me("MainPos") = value
            End Set
        End Property

        ''' <summary>
        ''' This position and the three that follow have the same "0, 0" default, so each form
        ''' starts at the origin until a position has been stored.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property HistPos() As Global.System.Drawing.Point
            Get
                Return CType(Me("HistPos"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("HistPos") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property HistOutPos() As Global.System.Drawing.Point
            Get
                Return CType(Me("HistOutPos"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("HistOutPos") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property FoldersPos() As Global.System.Drawing.Point
            Get
                Return CType(Me("FoldersPos"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("FoldersPos") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property ImageFormPos() As Global.System.Drawing.Point
            Get
                Return CType(Me("ImageFormPos"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("ImageFormPos") = value
            End Set
        End Property

        ''' <summary>
        ''' The same "0, 0" default applies here; FormMain_Load does not read this setting.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")> _
        Public Property MsgTextPos() As Global.System.Drawing.Point
            Get
                Return CType(Me("MsgTextPos"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("MsgTextPos") = value
            End Set
        End Property

        ''' <summary>
        ''' The default 0 is below the 200 threshold that FormMain_Load tests, so on a first run the
        ''' designer width and height are kept.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property MainWidth() As Integer
            Get
                Return CType(Me("MainWidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("MainWidth") = value
            End Set
        End Property

        ''' <summary>
        ''' FormMain_Load does not check this value; it is applied together with MainWidth only when
        ''' MainWidth is above 200.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property MainHeight() As Integer
            Get
                Return CType(Me("MainHeight"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("MainHeight") = value
            End Set
        End Property

        ''' <summary>
        ''' FormMain_Load applies this width without checking it, whenever HistHeight passes its
        ''' test.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property HistWidth() As Integer
            Get
                Return CType(Me("HistWidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("HistWidth") = value
            End Set
        End Property

        ''' <summary>
        ''' This is the value tested against 30; the default 0 fails that test, so the history form
        ''' keeps its designer size.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property HistHeight() As Integer
            Get
                Return CType(Me("HistHeight"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("HistHeight") = value
            End Set
        End Property

        ''' <summary>
        ''' As with HistWidth, this width is applied unchecked whenever the matching height is above
        ''' 30.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property HistOutWidth() As Integer
            Get
                Return CType(Me("HistOutWidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("HistOutWidth") = value
            End Set
        End Property

        ''' <summary>
        ''' With the default 0, the output history form keeps its designer size.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property HistOutHeight() As Integer
            Get
                Return CType(Me("HistOutHeight"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("HistOutHeight") = value
            End Set
        End Property

        ''' <summary>
        ''' This width follows FoldersHeight, which is the value that is tested.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property FoldersWidth() As Integer
            Get
                Return CType(Me("FoldersWidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("FoldersWidth") = value
            End Set
        End Property

        ''' <summary>
        ''' With the default 0, FormFolders keeps its designer size at load.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property FoldersHeight() As Integer
            Get
                Return CType(Me("FoldersHeight"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("FoldersHeight") = value
            End Set
        End Property

        ''' <summary>
        ''' This width is applied only when ImageFormHeight is above 30.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ImageFormWidth() As Integer
            Get
                Return CType(Me("ImageFormWidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ImageFormWidth") = value
            End Set
        End Property

        ''' <summary>
        ''' With the default 0, FormImageP keeps its designer size at load.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ImageFormHeight() As Integer
            Get
                Return CType(Me("ImageFormHeight"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ImageFormHeight") = value
            End Set
        End Property

        ''' <summary>
        ''' The text "Zoom" is parsed into PictureBoxSizeMode.Zoom by the enum converter, and
        ''' FormMain_Load copies it into PicStyle.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Zoom")> _
        Public Property ImageSizeMode() As Global.System.Windows.Forms.PictureBoxSizeMode
            Get
                Return CType(Me("ImageSizeMode"), Global.System.Windows.Forms.PictureBoxSizeMode)
            End Get
            Set(ByVal value As Global.System.Windows.Forms.PictureBoxSizeMode)
                Me("ImageSizeMode") = value
            End Set
        End Property

        ''' <summary>
        ''' FormMain_Load copies this into ImageTop. With the default False, that flag starts off.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ImageTopMost() As Boolean
            Get
                Return CType(Me("ImageTopMost"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ImageTopMost") = value
            End Set
        End Property

        ''' <summary>
        ''' Entries are separated by "+", so a folder path that contains "+" is cut into pieces when
        ''' it is split at load. The empty default yields no entries and an FolderInMaxI of -1.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property HistoryIn() As String
            Get
                Return CType(Me("HistoryIn"), String)
            End Get
            Set(ByVal value As String)
                Me("HistoryIn") = value
            End Set
        End Property

        ''' <summary>
        ''' The default -1 becomes FolderInPos. Because the test FolderInPos &gt; 0 fails, the
        ''' Forward button stays disabled on a first run.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property HistInCur() As Integer
            Get
                Return CType(Me("HistInCur"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("HistInCur") = value
            End Set
        End Property

        ''' <summary>
        ''' This uses the same "+"-terminated layout as HistoryIn. The raw string is also shown in
        ''' LabelStatus at the end of FormMain_Load.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property HistoryOut() As String
            Get
                Return CType(Me("HistoryOut"), String)
            End Get
            Set(ByVal value As String)
                Me("HistoryOut") = value
            End Set
        End Property

        ''' <summary>
        ''' The default -1 becomes FolderOutPos and keeps ButtonOutFwd disabled until a real
        ''' position has been stored.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property HistOutCur() As Integer
            Get
                Return CType(Me("HistOutCur"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("HistOutCur") = value
            End Set
        End Property

        ''' <summary>
        ''' When the value is empty, FormMain_Load skips ReadFolder. A folder passed on the command
        ''' line later replaces it for that session.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property InputFolder() As String
            Get
                Return CType(Me("InputFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("InputFolder") = value
            End Set
        End Property

        ''' <summary>
        ''' When this is empty, FormMain_Load uses InputFolder in its place. On a first run that is
        ''' empty too, so the output box also starts blank.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property OutputFolder() As String
            Get
                Return CType(Me("OutputFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("OutputFolder") = value
            End Set
        End Property

        ''' <summary>
        ''' FormMain_Load copies this string into InOutFoldersSaved unchanged and does not parse it
        ''' there.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property InOutFolders() As String
            Get
                Return CType(Me("InOutFolders"), String)
            End Get
            Set(ByVal value As String)
                Me("InOutFolders") = value
            End Set
        End Property

        ''' <summary>
        ''' The default "*.*" is placed directly in TextBoxFileFilter, so every file name matches
        ''' until the user changes it.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("*.*")> _
        Public Property FileFilter() As String
            Get
                Return CType(Me("FileFilter"), String)
            End Get
            Set(ByVal value As String)
                Me("FileFilter") = value
            End Set
        End Property

        ''' <summary>
        ''' This sets CheckBoxNameOnly at load, before EnaDisFields runs, so the enabled state of
        ''' the fields follows the stored value.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property PrefixOnly() As Boolean
            Get
                Return CType(Me("PrefixOnly"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PrefixOnly") = value
            End Set
        End Property

        ''' <summary>
        ''' The value is assigned to NumUpDownBeg.Value. A stored number outside that control's
        ''' Minimum to Maximum range makes the assignment throw an ArgumentOutOfRangeException.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property PrefixBeg() As Integer
            Get
                Return CType(Me("PrefixBeg"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PrefixBeg") = value
            End Set
        End Property

        ''' <summary>
        ''' The same range rule applies when this value is assigned to NumericUpDownEnd.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property PrefixEnd() As Integer
            Get
                Return CType(Me("PrefixEnd"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PrefixEnd") = value
            End Set
        End Property

        ''' <summary>
        ''' The stored text goes through GetBlanks before it reaches TextBoxName. The empty default
        ''' leaves the box blank.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        ''' <summary>
        ''' The default "_" goes through GetBlanks into TextBoxSep.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("_")> _
        Public Property Sep() As String
            Get
                Return CType(Me("Sep"), String)
            End Get
            Set(ByVal value As String)
                Me("Sep") = value
            End Set
        End Property

        ''' <summary>
        ''' The default "Light" goes through GetBlanks into TextBoxType.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Light")> _
        Public Property Type() As String
            Get
                Return CType(Me("Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Type") = value
            End Set
        End Property

        ''' <summary>
        ''' This follows the same GetBlanks path into TextBoxSec, with an empty default.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Sec() As String
            Get
                Return CType(Me("Sec"), String)
            End Get
            Set(ByVal value As String)
                Me("Sec") = value
            End Set
        End Property

        ''' <summary>
        ''' This follows the same GetBlanks path into TextBoxIso, with an empty default.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ISO() As String
            Get
                Return CType(Me("ISO"), String)
            End Get
            Set(ByVal value As String)
                Me("ISO") = value
            End Set
        End Property

        ''' <summary>
        ''' The default "_" goes through GetBlanks into TextBoxSepBegNo.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("_")> _
        Public Property SepBegNo() As String
            Get
                Return CType(Me("SepBegNo"), String)
            End Get
            Set(ByVal value As String)
                Me("SepBegNo") = value
            End Set
        End Property

        ''' <summary>
        ''' This sets CheckBoxSeqOnly before EnaDisFields runs.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ReSeqOnly() As Boolean
            Get
                Return CType(Me("ReSeqOnly"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ReSeqOnly") = value
            End Set
        End Property

        ''' <summary>
        ''' The value is assigned to NumericUpDownSeq.Value and is subject to that control's range.
        ''' The default is 5.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("5")> _
        Public Property SeqLength() As Integer
            Get
                Return CType(Me("SeqLength"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SeqLength") = value
            End Set
        End Property

        ''' <summary>
        ''' The number is stored as an Integer and becomes text only at load, through Format with
        ''' BegNoMask. The default is 1.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property Num() As Integer
            Get
                Return CType(Me("Num"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Num") = value
            End Set
        End Property

        ''' <summary>
        ''' This default, True, and the False default of SeqAppend are opposites, so on a first run
        ''' exactly one sequence radio button is checked.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SeqReplace() As Boolean
            Get
                Return CType(Me("SeqReplace"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SeqReplace") = value
            End Set
        End Property

        ''' <summary>
        ''' FormMain_Load assigns this after SeqReplace, so if both stored values are True,
        ''' SeqAppend is the last one set.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property SeqAppend() As Boolean
            Get
                Return CType(Me("SeqAppend"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SeqAppend") = value
            End Set
        End Property

        ''' <summary>
        ''' This is the only column width that is tested. The default 0 tells FormMain_Load that no
        ''' widths were saved, so all six designer widths stay.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Col0Width() As Integer
            Get
                Return CType(Me("Col0Width"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Col0Width") = value
            End Set
        End Property

        ''' <summary>
        ''' This and the remaining column widths are applied without checks once Col0Width is
        ''' greater than 0.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Col1Width() As Integer
            Get
                Return CType(Me("Col1Width"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Col1Width") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Col2Width() As Integer
            Get
                Return CType(Me("Col2Width"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Col2Width") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Col3Width() As Integer
            Get
                Return CType(Me("Col3Width"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Col3Width") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Col4Width() As Integer
            Get
                Return CType(Me("Col4Width"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Col4Width") = value
            End Set
        End Property

        ''' <summary>
        ''' This is the last of the six widths, and it is applied to column index 5.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Col5Width() As Integer
            Get
                Return CType(Me("Col5Width"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Col5Width") = value
            End Set
        End Property

        ''' <summary>
        ''' When this is non-empty, the file name without its extension builds the menu caption. For
        ''' example, "C:\Tools\viewer.exe" gives "View file using viewer", and the item is enabled.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastExtProgram() As String
            Get
                Return CType(Me("LastExtProgram"), String)
            End Get
            Set(ByVal value As String)
                Me("LastExtProgram") = value
            End Set
        End Property

        ''' <summary>
        ''' Because the default is True, a user configuration with no stored value reports True,
        ''' which makes FormMain_Load call Upgrade.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property NeedUpgrade() As Boolean
            Get
                Return CType(Me("NeedUpgrade"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("NeedUpgrade") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings instead of naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        ''' <summary>
        ''' This is the My.Settings entry point used throughout FormMain, and it returns the shared
        ''' synchronized instance.
        ''' </summary>
        Friend ReadOnly Property Settings() As Global.AstroPhotoRename.My.MySettings
            Get
                ' This property keeps no state of its own and simply passes on MySettings.Default.
                Return Global.AstroPhotoRename.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
