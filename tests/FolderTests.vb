Imports AstroPhotoRename.My
Imports Settings = AstroPhotoRename.My.MySettings

''' <summary>Input and output folders, their histories, folder pairs and the file filter.</summary>
Public Class FolderTests

    ''' <summary>Types a folder into the input box and ends it with Enter.</summary>
    Private Shared Sub TypeInput(ByVal f As AstroPhotoRename.FormMain, ByVal d As String)
        f.TextBoxInputFolder.Text = d
        ' The folder is taken only when the key-up handler sees Enter, as when typing ends.
        Handler(f, "TextBoxInputFolder_KeyUp", Enter())
    End Sub

    Private Shared Function Items(ByVal list As ListBox) As String()
        ' List entries are cast to String, because the history and pair lists hold plain text.
        Return list.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Sub InputFolderTypedWithEnterIsReadAndBackAndForwardGoThroughTheHistory()
        Run(Sub()
                ' Each folder holds one differently named file, so the listing shows which folder
                ' was read.
                Dim d1 = Folder("a.fit"), d2 = Folder("b.fit")
                Dim f = ShowMain()
                TypeInput(f, d1)
                TypeInput(f, d2)
                Assert.Equal(New String() {"b.fit"}, Listed(f))
                f.ButtonInBack.PerformClick()
                Assert.Equal(d1, f.TextBoxInputFolder.Text)
                Assert.Equal(New String() {"a.fit"}, Listed(f))
                ' At the first history entry, Back is disabled.
                Assert.False(f.ButtonInBack.Enabled)
                f.ButtonInFwd.PerformClick()
                Assert.Equal(New String() {"b.fit"}, Listed(f))
                ' Forward returns to d2, the last entry, so Forward is disabled there.
                Assert.False(f.ButtonInFwd.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub ANewFolderIsInsertedInTheHistoryAfterTheCurrentOne()
        Run(Sub()
                Dim a = Folder(), b = Folder(), c = Folder(), d = Folder()
                Dim f = ShowMain()
                TypeInput(f, a)
                TypeInput(f, b)
                TypeInput(f, c)
                ' Two Backs from c lead to a, the first entry.
                f.ButtonInBack.PerformClick()
                f.ButtonInBack.PerformClick()
                TypeInput(f, d)
                ' d goes right after the current entry a, not at the end, and b and c are kept,
                ' giving a, d, b, c.
                Assert.Equal(New String() {a, d, b, c}, Items(MyProject.Forms.FormHist.ListBoxHist))
                ' FolderInPos is the zero-based index of the current entry, d, and FolderInMaxI is
                ' the last index of the four entries. Back is enabled because a lies before d.
                Assert.Equal(1, f.FolderInPos)
                Assert.Equal(3, f.FolderInMaxI)
                Assert.True(f.ButtonInBack.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub UpGoesToTheParentFolder()
        Run(Sub()
                Dim d = Folder("top.fit")
                Directory.CreateDirectory(Path.Combine(d, "sub"))
                File.WriteAllText(Path.Combine(d, "sub", "in.fit"), "")
                ' Both input and output start in the subfolder, so each Up button can be checked
                ' from the same place.
                Dim f = ShowMain(d & "\sub", d & "\sub")
                Assert.Equal(New String() {"in.fit"}, Listed(f))
                f.ButtonInUp.PerformClick()
                Assert.Equal(d, f.TextBoxInputFolder.Text)
                Assert.Equal(New String() {"top.fit"}, Listed(f))
                ' Up on the output side is checked only against the output box text.
                f.ButtonOutUp.PerformClick()
                Assert.Equal(d, f.TextBoxOutputFolder.Text)
            End Sub)
    End Sub

    <Fact>
    Sub UpOneDirDropsTheLastPartAndKeepsANameWithoutBackslash()
        Run(Sub()
                Dim f = MyProject.Forms.FormMain
                ' UpOneDir drops the last backslash part: C:\Astro\M31 gives C:\Astro, and
                ' C:\Astro gives C:\ with its backslash kept.
                Assert.Equal("C:\Astro", f.UpOneDir("C:\Astro\M31"))
                Assert.Equal("C:\", f.UpOneDir("C:\Astro"))
                ' A root stays as it is, and a name with no backslash has no part to drop and is
                ' returned unchanged.
                Assert.Equal("C:\", f.UpOneDir("C:\"))
                Assert.Equal("Astro", f.UpOneDir("Astro"))
            End Sub)
    End Sub

    <Fact>
    Sub FolderMenuSetsInputFromOutputOutputFromInputAndSwitchesThem()
        Run(Sub()
                Dim d1 = Folder("a.fit"), d2 = Folder("b.fit")
                Dim f = ShowMain(d1, d2)
                ' Switching swaps the two boxes and reads the new input folder, d2.
                f.SwitchInputAndOutputToolStripMenuItem.PerformClick()
                Assert.Equal(d2, f.TextBoxInputFolder.Text)
                Assert.Equal(d1, f.TextBoxOutputFolder.Text)
                Assert.Equal(New String() {"b.fit"}, Listed(f))
                ' Output from input copies the input box, now d2, into the output box.
                f.OutputInputToolStripMenuItem.PerformClick()
                Assert.Equal(d2, f.TextBoxOutputFolder.Text)
                f.TextBoxOutputFolder.Text = d1
                Handler(f, "TextBoxOutputFolder_KeyUp", Enter())
                ' Input from output copies the output box, d1, into the input box and reads it.
                f.InputOutputToolStripMenuItem.PerformClick()
                Assert.Equal(d1, f.TextBoxInputFolder.Text)
                Assert.Equal(New String() {"a.fit"}, Listed(f))
            End Sub)
    End Sub

    <Fact>
    Sub HistoryWindowsGoToADoubleClickedFolderAndClearEmptiesThem()
        Run(Sub()
                Dim d1 = Folder("a.fit"), d2 = Folder("b.fit"), d3 = Folder("c.fit")
                Dim f = ShowMain()
                ' Each folder is entered in both boxes, so both histories hold d1, d2, d3 in that
                ' order.
                For Each d In {d1, d2, d3}
                    TypeInput(f, d)
                    f.TextBoxOutputFolder.Text = d
                    Handler(f, "TextBoxOutputFolder_KeyUp", Enter())
                Next
                f.InputFolderHistoryToolStripMenuItem.PerformClick()
                Dim hist = MyProject.Forms.FormHist
                Assert.Equal(New String() {d1, d2, d3}, Items(hist.ListBoxHist))
                ' From the last entry to a middle one: both Back and Forward lead somewhere.
                Assert.False(f.ButtonInFwd.Enabled)
                ' Selecting index 1 and firing the double-click handler goes to d2, whose file is
                ' then listed.
                hist.ListBoxHist.SelectedIndex = 1
                Handler(hist, "ListBoxHist_DoubleClick")
                Assert.Equal(New String() {"b.fit"}, Listed(f))
                Assert.True(f.ButtonInBack.Enabled)
                Assert.True(f.ButtonInFwd.Enabled)
                hist.ListBoxHist.SelectedIndex = 0
                ' At the first entry, Back is disabled while Forward still leads on.
                Handler(hist, "ListBoxHist_DoubleClick")
                Assert.Equal(New String() {"a.fit"}, Listed(f))
                Assert.False(f.ButtonInBack.Enabled)
                Assert.True(f.ButtonInFwd.Enabled)
                f.OutputFolderHistoryToolStripMenuItem.PerformClick()
                Dim histOut = MyProject.Forms.FormHistOut
                Assert.Equal(New String() {d1, d2, d3}, Items(histOut.ListBoxHist))
                Assert.False(f.ButtonOutFwd.Enabled)
                histOut.ListBoxHist.SelectedIndex = 1
                Handler(histOut, "ListBoxHist_DoubleClick")
                Assert.Equal(d2, f.TextBoxOutputFolder.Text)
                Assert.True(f.ButtonOutFwd.Enabled)
                histOut.ListBoxHist.SelectedIndex = 0
                Handler(histOut, "ListBoxHist_DoubleClick")
                Assert.Equal(d1, f.TextBoxOutputFolder.Text)
                ' Clearing empties both history windows and leaves no entry to move to, so the
                ' navigation buttons are disabled.
                f.ClearInputFolderHistoryToolStripMenuItem.PerformClick()
                f.ClearOutputFolderHistoryToolStripMenuItem.PerformClick()
                Assert.Empty(Items(hist.ListBoxHist))
                Assert.Empty(Items(histOut.ListBoxHist))
                Assert.False(f.ButtonInFwd.Enabled)
                Assert.False(f.ButtonOutBack.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub FolderPairsAreAddedRemovedLoadedAndKeptInSettings()
        ' The folders are made outside both Run calls so that the second run can compare against
        ' the same paths.
        Dim d1 = Folder("a.fit"), d2 = Folder("b.fit")
        Run(Sub()
                Dim f = ShowMain(d1, d2)
                ' The menu saves the current pair d1|d2. After switching, the pair window's Save
                ' adds the current pair again, now d2|d1, each stored as input|output.
                f.SaveInputOutputFolderPairToolStripMenuItem.PerformClick()
                f.ShowInputOutputPairsToolStripMenuItem.PerformClick()
                Dim pairs = MyProject.Forms.FormFolders
                f.SwitchInputAndOutputToolStripMenuItem.PerformClick()
                pairs.ButtonSave.PerformClick()
                Assert.Equal(New String() {d1 & "|" & d2, d2 & "|" & d1}, Items(pairs.ListBoxFolders))
                pairs.ListBoxFolders.SelectedIndex = 1
                ' Removing index 1 drops d2|d1, leaving only d1|d2.
                pairs.ButtonRemove.PerformClick()
                pairs.ListBoxFolders.SelectedIndex = 0
                ' Double-clicking a pair sets both boxes and reads the input folder.
                Handler(pairs, "ListBoxFolders_DoubleClick")
                Assert.Equal(d1, f.TextBoxInputFolder.Text)
                Assert.Equal(d2, f.TextBoxOutputFolder.Text)
                Assert.Equal(New String() {"a.fit"}, Listed(f))
                pairs.Close()
                ' Exit asks before closing and is answered Yes, and the second run finds the
                ' remaining pair in settings.
                Answer("Yes", Sub() f.ExitToolStripMenuItem.PerformClick())
            End Sub)
        Run(Sub()
                ' Reload rereads the stored settings, so the value checked is what was saved, and
                ' the saved pair ends with ~.
                Settings.Default.Reload()
                Assert.Equal(d1 & "|" & d2 & "~", Settings.Default.InOutFolders)
                Dim f = ShowMain()
                f.ShowInputOutputPairsToolStripMenuItem.PerformClick()
                Dim pairs = MyProject.Forms.FormFolders
                Assert.Equal(New String() {d1 & "|" & d2}, Items(pairs.ListBoxFolders))
                ' Clear empties the pair list.
                pairs.ButtonClear.PerformClick()
                Assert.Empty(Items(pairs.ListBoxFolders))
            End Sub)
    End Sub

    <Fact>
    Sub FilterBoxAndPresetListOnlyTheMatchingFiles()
        Run(Sub()
                Dim f = ShowMain(Folder("a.fit", "b.jpg", "c.fit"))
                f.TextBoxFileFilter.Text = "*.fit"
                ' The typed filter takes effect on Enter, listing only the .fit files.
                Handler(f, "TextBoxFileFilter_KeyUp", Enter())
                Assert.Equal(New String() {"a.fit", "c.fit"}, Listed(f))
                ' Choosing a preset copies it into the filter box and relists at once, with no
                ' Enter.
                f.ComboBoxFilter.SelectedItem = "*.jpg"
                Assert.Equal("*.jpg", f.TextBoxFileFilter.Text)
                Assert.Equal(New String() {"b.jpg"}, Listed(f))
            End Sub)
    End Sub
End Class
