Imports Settings = AstroPhotoRename.My.MySettings

Public Class StartTests

    <Fact>
    Sub StartListsTheInputFolderAndItsCount()
        Run(Sub()
                ' The .jpg is listed too, so the grid does not filter by extension; LabelFiles
                ' shows the count as text.
                Dim d = Folder("a.fit", "b.fit", "c.jpg")
                Dim f = ShowMain(d)
                Assert.Equal(d, f.TextBoxInputFolder.Text)
                Assert.Equal(New String() {"a.fit", "b.fit", "c.jpg"}, Listed(f))
                Assert.Equal("3", f.LabelFiles.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ExitSaveYesSavesTheSettingsAndNoDoesNot()
        ' Run resets the settings to their defaults before each reply, so the No pass sees values
        ' this test has not saved.
        Dim d = Folder("a.fit")
        For Each reply In {"No", "Yes"}
            Run(Sub()
                    Dim f = ShowMain(d)
                    f.TextBoxName.Text = "M31"
                    Find(f, "NumericUpDownSeq").Value = 3
                    Assert.Equal("Save settings?", Answer(reply, Sub() f.ExitToolStripMenuItem.PerformClick()))
                    Settings.Default.Reload()
                    ' A saved name comes back in double quotes; 5 is the sequence length that the
                    ' No case shows when nothing is saved.
                    Assert.Equal(If(reply = "Yes", """M31""", ""), Settings.Default.Name)
                    Assert.Equal(If(reply = "Yes", 3, 5), Settings.Default.SeqLength)
                    ' InputFolder matches either way because ShowMain saves it before the form
                    ' opens.
                    Assert.Equal(d, Settings.Default.InputFolder)
                End Sub)
        Next
    End Sub

    <Fact>
    Sub ClosingTheWindowSavesTheSettingsWithoutAsking()
        Run(Sub()
                Dim f = ShowMain(Folder("a.fit"))
                f.TextBoxName.Text = "M42"
                f.TextBoxNum.Text = ""
                ' Closing the window shows no message box, so Answer returns Nothing, yet the
                ' settings are still saved.
                Assert.Null(Answer("Yes", Sub() f.Close()))
                Settings.Default.Reload()
                Assert.Equal("""M42""", Settings.Default.Name)
                ' An empty Num box is saved as 0.
                Assert.Equal(0, Settings.Default.Num)
            End Sub)
    End Sub
End Class
