Imports System.Threading
Imports AstroPhotoRename
Imports Settings = AstroPhotoRename.My.MySettings

''' <summary>
''' Runs each test on a thread of its own, as the program's UI thread, so that My.Forms gives it a
''' new FormMain and the forms it opens, all disposed when the test ends.
''' </summary>
Module Ui

    Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    For Each p As Configuration.SettingsProperty In Settings.Default.Properties
                                        Settings.Default(p.Name) = ComponentModel.TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(CStr(p.DefaultValue))
                                    Next
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>
    ''' FormMain as the program makes it, shown so that FormMain_Load runs on the settings that the
    ''' test has set, with the input and output folders when given, saved first as an earlier run
    ''' would have left them.
    ''' </summary>
    Function ShowMain(Optional ByVal input As String = Nothing, Optional ByVal output As String = Nothing) As FormMain
        If input IsNot Nothing Then Settings.Default.InputFolder = input
        If output IsNot Nothing Then Settings.Default.OutputFolder = output
        Settings.Default.Save()
        Dim f As FormMain = AstroPhotoRename.My.MyProject.Forms.FormMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>A new folder holding empty files of these names.</summary>
    Function Folder(ByVal ParamArray names() As String) As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "apr-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        For Each n In names
            File.WriteAllText(Path.Combine(d, n), "")
        Next
        Return d
    End Function

    ''' <summary>A control that FormMain keeps private, found by its name.</summary>
    Function Find(ByVal f As FormMain, ByVal name As String) As Object
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Calls one of a form's private event handlers, as its event would.</summary>
    Sub Handler(ByVal form As Object, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        form.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(form, New Object() {form, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Enter typed in a text box.</summary>
    Function Enter() As KeyEventArgs
        Return New KeyEventArgs(Keys.Enter)
    End Function

    ''' <summary>The file names that the grid lists, sorted.</summary>
    Function Listed(ByVal f As FormMain) As String()
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(2).Value)).OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>The grid row of this file.</summary>
    Function RowOf(ByVal f As FormMain, ByVal name As String) As DataGridViewRow
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(2).Value) = name)
    End Function

    ''' <summary>Checks these files in the Select column.</summary>
    Sub Check(ByVal f As FormMain, ByVal ParamArray names() As String)
        For Each n In names
            RowOf(f, n).Cells(1).Value = True
        Next
    End Sub

    ''' <summary>
    ''' Runs the action, answers the message box that it shows with the button of this caption, and
    ''' returns the box's text.
    ''' </summary>
    Function Answer(ByVal button As String, ByVal action As Action) As String
        Dim said As String = Nothing
        WhenShown("MessageBoxForm", Sub(box)
                                        said = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box)
                                        box.Controls.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
                                    End Sub, action)
        Return said
    End Function

    ''' <summary>Runs the action and picks this file in the open file dialog that it shows.</summary>
    Sub Pick(ByVal file As String, ByVal action As Action)
        WhenShown("DialogForm", Sub(box)
                                    box.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                    box.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                                End Sub, action)
    End Sub

    ''' <summary>Runs the action and hands the modal window of this type that it shows to answer.</summary>
    Private Sub WhenShown(ByVal typeName As String, ByVal answer As Action(Of Form), ByVal action As Action)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(b) b.GetType().Name = typeName)
                                   If box Is Nothing Then Exit Sub
                                   timer.Stop()
                                   answer(box)
                               End Sub
        timer.Start()
        action()
        timer.Stop()
    End Sub

    ''' <summary>
    ''' A new executable script of this name that adds a line of its arguments to the file "log"
    ''' beside it; returns the script's path.
    ''' </summary>
    Function Recorder(ByVal name As String) As String
        Dim script = Path.Combine(Folder(), name)
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "printf '%s\n' ""$*"" >> " & Path.Combine(Path.GetDirectoryName(script), "log") & vbLf)
        Process.Start("chmod", "+x " & script).WaitForExit()
        Return script
    End Function

    ''' <summary>The lines that the recorder logged, once there are this many or ten seconds have passed.</summary>
    Function Recorded(ByVal script As String, ByVal count As Integer) As String()
        Dim log = Path.Combine(Path.GetDirectoryName(script), "log")
        Dim waited = Stopwatch.StartNew()
        While (Not File.Exists(log) OrElse File.ReadAllLines(log).Length < count) AndAlso waited.ElapsedMilliseconds < 10000
            Threading.Thread.Sleep(50)
        End While
        Return If(File.Exists(log), File.ReadAllLines(log), New String() {})
    End Function
End Module
