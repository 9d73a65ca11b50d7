Imports AstroPhotoRename.My
Imports Settings = AstroPhotoRename.My.MySettings

''' <summary>The image window, the message window, Explore, the viewers, Copy filename and Help.</summary>
Public Class ViewerTests

    <Fact>
    Sub ImageWindowShowsTheImageItsModesAndStepsThroughTheGrid()
        Run(Sub()
                Dim d = Folder()
                ' Three real 40 by 30 PNGs give the image window bitmaps to load and step through.
                For Each n In {"a.png", "b.png", "c.png"}
                    Using b As New Bitmap(40, 30)
                        b.Save(Path.Combine(d, n), Imaging.ImageFormat.Png)
                    End Using
                Next
                Dim f = ShowMain(d)
                Dim g = f.DataGridView1
                g.CurrentCell = g.Rows(0).Cells(2)
                ' Double-clicking the name cell of row 0 opens FormImageP on that file and puts
                ' the name in the title.
                Handler(f, "DataGridView1_CellDoubleClick", New DataGridViewCellEventArgs(2, 0))
                Dim p = MyProject.Forms.FormImageP
                Assert.True(p.Visible)
                Assert.Equal("AstroP-RN  " & CStr(g.Rows(0).Cells(2).Value), p.Text)
                Assert.Equal(New Size(40, 30), p.PictureBox2.Image.Size)
                Assert.Equal("Picture mode set to zoom", p.LabelMode.Text)
                ' LabelAuto shows Panel1 and hides the picture; each mode label then shows the
                ' picture again, with its SizeMode and a matching status text.
                Handler(p, "LabelAuto_Click")
                Assert.True(p.Panel1.Visible)
                Assert.False(p.PictureBox2.Visible)
                For Each m In {("LabelCenter_Click", PictureBoxSizeMode.CenterImage, "center"), ("LabelNormal_Click", PictureBoxSizeMode.Normal, "normal"),
                               ("LabelStretch_Click", PictureBoxSizeMode.StretchImage, "stretch"), ("LabelZoom_Click", PictureBoxSizeMode.Zoom, "zoom")}
                    Handler(p, m.Item1)
                    Assert.Equal(m.Item2, p.PictureBox2.SizeMode)
                    Assert.Equal("Picture mode set to " & m.Item3, p.LabelMode.Text)
                    Assert.True(p.PictureBox2.Visible)
                Next
                ' On top sets TopMost and shows its indicator label.
                Handler(p, "LabelOntop_Click")
                Assert.True(p.TopMost)
                Assert.True(p.LabelOnTopActive.Visible)
                ' A left click near the right edge moves the grid to the next row and retitles the
                ' window.
                Handler(p, "PictureBox2_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, p.Width - 5, 10, 0))
                Assert.Equal(1, g.CurrentRow.Index)
                Assert.Equal("AstroP-RN  " & CStr(g.Rows(1).Cells(2).Value), p.Text)
                ' Two left-edge clicks from row 1 end on row 0, so stepping back stops at the
                ' first row.
                Handler(p, "PictureBox2_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 10, 0))
                Handler(p, "PictureBox2_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 10, 0))
                Assert.Equal(0, g.CurrentRow.Index)
                ' Closing the window hands its on-top state and the last picture mode, Zoom as an
                ' Integer, back to FormMain.
                p.Close()
                Assert.True(f.ImageTop)
                Assert.Equal(CInt(PictureBoxSizeMode.Zoom), f.PicStyle)
            End Sub)
    End Sub

    <Fact>
    Sub ClickingTheStatusLineShowsItsTextInTheMessageWindow()
        Run(Sub()
                Dim f = ShowMain(Folder("a.fit"))
                ' Select marked with no marked row writes "0 files selected", and the message
                ' window then shows that status text.
                f.SelectDeselectMarkedToolStripMenuItem.PerformClick()
                Handler(f, "LabelStatus_Click")
                Assert.True(MyProject.Forms.Form_MSG_TEXT.Visible)
                Assert.Equal("0 files selected", MyProject.Forms.Form_MSG_TEXT.TextBoxMsg.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ExploreStartsExplorerWithTheInputOrOutputFolder()
        ' A recorder script named Explorer goes first on PATH, so the program's Explorer call runs
        ' it and logs its arguments.
        Dim explorer = Recorder("Explorer"), path0 = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Path.GetDirectoryName(explorer) & ":" & path0)
        Try
            Run(Sub()
                    Dim d1 = Folder(), d2 = Folder()
                    Dim f = ShowMain(d1, d2)
                    f.ExploreInputToolStripMenuItem.PerformClick()
                    f.ExploreOutputToolStripMenuItem.PerformClick()
                    ' Each call passes "/e, " plus the folder; the lines are sorted input-first
                    ' because the two starts may log in either order.
                    Assert.Equal(New String() {"/e, " & d1, "/e, " & d2}, Recorded(explorer, 2).OrderBy(Function(l) If(l.EndsWith(d1), 0, 1)))
                End Sub)
        Finally
            ' PATH is process-wide, so it is restored even when the test fails.
            Environment.SetEnvironmentVariable("PATH", path0)
        End Try
    End Sub

    <Fact>
    Sub ViewFileUsingTheLastOrAPickedProgramStartsItWithTheRowsPath()
        Dim viewer = Recorder("viewer"), picked = Recorder("other.sh")
        Run(Sub()
                Dim d = Folder("a.fit", "b.fit")
                ' A LastExtProgram set before load enables the View file using item and puts the
                ' program's file name in its text.
                Settings.Default.LastExtProgram = viewer
                Dim f = ShowMain(d)
                Assert.True(f.ViewFileUsingToolStripMenuItem.Enabled)
                Assert.Equal("View file using viewer", f.ViewFileUsingToolStripMenuItem.Text)
                f.DataGridView1.CurrentCell = RowOf(f, "a.fit").Cells(2)
                f.ViewFileUsingToolStripMenuItem.PerformClick()
                ' The row's path is joined with a backslash, as the expected argument shows.
                Assert.Equal(New String() {d & "\a.fit"}, Recorded(viewer, 1))
                f.DataGridView1.CurrentCell = RowOf(f, "b.fit").Cells(2)
                ' Pick answers the open file dialog with other.sh. The menu text then drops .sh,
                ' the private LastExtProgram field holds the picked path, and the file's path goes
                ' on the clipboard.
                Pick(picked, Sub() f.ViewFileUsingExternalProgramToolStripMenuItem.PerformClick())
                Assert.Equal(New String() {d & "\b.fit"}, Recorded(picked, 1))
                Assert.Equal("View file using other", f.ViewFileUsingToolStripMenuItem.Text)
                Assert.Equal(picked, f.GetType().GetField("LastExtProgram", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f))
                Assert.Equal(d & "\b.fit", Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Sub CopyFilenamePutsTheNameWithoutExtensionOnTheClipboard()
        Run(Sub()
                Dim f = ShowMain(Folder("M31_001.fit", "M42.fit"))
                f.DataGridView1.CurrentCell = RowOf(f, "M31_001.fit").Cells(2)
                f.CopyFilenameToolStripMenuItem.PerformClick()
                ' Only the last extension is stripped, so M31_001.fit gives M31_001.
                Assert.Equal("M31_001", Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Sub HelpNamesTheHelpDocumentBesideTheProgram()
        Run(Sub()
                Dim f = ShowMain()
                ' The path is the assertion message, so a failure shows which file was looked for.
                Assert.True(File.Exists(f.HelpProvider1.HelpNamespace), f.HelpProvider1.HelpNamespace)
            End Sub)
    End Sub
End Class
