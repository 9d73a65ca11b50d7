Imports Settings = AstroPhotoRename.My.MySettings

Public Class StartTests

    <Fact>
    Sub StartListsTheInputFolderAndItsCount()
        Run(Sub()
                Dim d = Folder("a.fit", "b.fit", "c.jpg")
                Settings.Default.InputFolder = d
                Dim f = ShowMain()
                Assert.Equal(d, f.TextBoxFiles.Text)
                Assert.Equal(New String() {"a.fit", "b.fit", "c.jpg"}, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(2).Value)).OrderBy(Function(n) n))
                Assert.Equal("3", f.LabelFiles.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ExitSaveYesSavesTheSettingsAndNoDoesNot()
        Run(Sub()
                Dim d = Folder("a.fit")
                Settings.Default.InputFolder = d
                Dim f = ShowMain()
                f.TextBoxName.Text = "M31"
                Find(f, "NumericUpDownSeq").Value = 3
                Assert.Equal("Save settings?", Answer("No", Sub() f.ExitToolStripMenuItem.PerformClick()))
                Settings.Default.Reload()
                Assert.Equal("", Settings.Default.Name)
                Assert.Equal(5, Settings.Default.SeqLength)
            End Sub)
        Run(Sub()
                Dim d = Folder("a.fit")
                Settings.Default.InputFolder = d
                Dim f = ShowMain()
                f.TextBoxName.Text = "M31"
                Find(f, "NumericUpDownSeq").Value = 3
                Answer("Yes", Sub() f.ExitToolStripMenuItem.PerformClick())
                Settings.Default.Reload()
                Assert.Equal("""M31""", Settings.Default.Name)
                Assert.Equal(3, Settings.Default.SeqLength)
                Assert.Equal(d, Settings.Default.InputFolder)
            End Sub)
    End Sub
End Class
