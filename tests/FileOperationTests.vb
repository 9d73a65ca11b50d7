
''' <summary>Move/Rename, Copy and Delete on the checked files.</summary>
Public Class FileOperationTests

    Private Shared Function FilesIn(ByVal d As String) As String()
        ' Bare file names are sorted so that comparisons do not depend on the order in which the
        ' directory returns them.
        Return Directory.GetFiles(d).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n).ToArray()
    End Function

    <Fact>
    Sub MoveRenameMovesCheckedFilesUnderTheirNewNamesAndPreviewsMissingNamesFirst()
        Run(Sub()
                ' The input holds three files and the output starts empty, so FilesIn(out) shows
                ' only what the operations put there.
                Dim d = Folder("a.fit", "b.fit", "c.fit"), out = Folder()
                Dim f = ShowMain(d, out)
                ' New names are this name, then Light_, then a five-digit number starting at
                ' 00001, as the assertions below show.
                f.TextBoxName.Text = "M31"
                Check(f, "a.fit", "b.fit")
                f.ButtonPreview.PerformClick()
                f.RenameToolStripMenuItem.PerformClick()
                Assert.Equal(New String() {"M31Light_00001.fit", "M31Light_00002.fit"}, FilesIn(out))
                ' Moved files drop out of the list, leaving only the unchecked c.fit.
                Assert.Equal(New String() {"c.fit"}, Listed(f))
                Assert.Equal("2 files renamed/moved", f.LabelStatus.Text)
                ' Beg. No. clicked takes the number after the last one used.
                Handler(f, "LabelBegNo_Click")
                Check(f, "c.fit")
                ' There is no Preview click before this move, yet c.fit still gets M31Light_00003,
                ' so names not yet previewed are filled in first.
                f.RenameToolStripMenuItem.PerformClick()
                Assert.Equal(New String() {"M31Light_00001.fit", "M31Light_00002.fit", "M31Light_00003.fit"}, FilesIn(out))
                Assert.Empty(FilesIn(d))
            End Sub)
    End Sub

    <Fact>
    Sub CopyCopiesCheckedFilesUnderTheirNewNamesAndKeepsThem()
        Run(Sub()
                Dim d = Folder("a.fit", "b.fit", "c.fit"), out = Folder()
                Dim f = ShowMain(d, out)
                f.TextBoxName.Text = "M31"
                Check(f, "a.fit", "b.fit")
                f.CopyToolStripMenuItem.PerformClick()
                Assert.Equal(New String() {"M31Light_00001.fit", "M31Light_00002.fit"}, FilesIn(out))
                ' Copy leaves every source file in place.
                Assert.Equal(New String() {"a.fit", "b.fit", "c.fit"}, FilesIn(d))
                Assert.Equal("2 files copied", f.LabelStatus.Text)
            End Sub)
    End Sub

    <Fact>
    Sub AMoveThatFailsPartWayStopsThereAndLeavesTheErrorInTheStatusLine()
        Run(Sub()
                Dim d = Folder("a.fit", "b.fit", "c.fit"), out = Folder()
                Dim f = ShowMain(d, out)
                Check(f, "a.fit", "b.fit", "c.fit")
                f.ButtonPreview.PerformClick()
                ' Deleting b.fit after the preview makes its move fail while a.fit and c.fit are
                ' still there.
                File.Delete(Path.Combine(d, "b.fit"))
                f.RenameToolStripMenuItem.PerformClick()
                Dim failed = RowOf(f, "b.fit").Index
                Assert.Contains("Input: " & d & "\b.fit", f.LabelStatus.Text)
                ' The status names the failed input path and ends with its entry, numbered from 1,
                ' hence the + 1 on the row index.
                Assert.EndsWith("Entry: " & (failed + 1), f.LabelStatus.Text)
                For Each n In {"a.fit", "c.fit"}
                    ' Files in rows before the failed one were moved and are gone, while those
                    ' after it were never reached and still exist.
                    Assert.Equal(RowOf(f, n).Index > failed, File.Exists(Path.Combine(d, n)))
                Next
                ' The list is left unchanged and still shows files that were already moved.
                Assert.Equal(New String() {"a.fit", "b.fit", "c.fit"}, Listed(f))
            End Sub)
    End Sub

    <Fact>
    Sub DeleteAsksAndDeletesTheCheckedFiles()
        Run(Sub()
                Dim d = Folder("f1.fit", "f2.fit", "f3.fit", "f4.fit", "f5.fit")
                Dim f = ShowMain(d)
                Check(f, "f2.fit", "f4.fit")
                Assert.Equal("Delete selected files?", Answer("OK", Sub() f.DeleteToolStripMenuItem.PerformClick()))
                Assert.Equal(New String() {"f1.fit", "f3.fit", "f5.fit"}, FilesIn(d))
                Assert.Equal(New String() {"f1.fit", "f3.fit", "f5.fit"}, Listed(f))
                Assert.Equal("2 files deleted", f.LabelStatus.Text)
            End Sub)
    End Sub

    <Fact>
    Sub DeleteCanceledOrWithNoFileCheckedDeletesNothing()
        Run(Sub()
                Dim d = Folder("f1.fit", "f2.fit")
                Dim f = ShowMain(d)
                Check(f, "f1.fit")
                Answer("Cancel", Sub() f.DeleteToolStripMenuItem.PerformClick())
                Assert.Equal("Delete canceled", f.LabelStatus.Text)
                ' Column 1 holds the check box, so clearing it leaves no file checked.
                RowOf(f, "f1.fit").Cells(1).Value = False
                Answer("OK", Sub() f.DeleteToolStripMenuItem.PerformClick())
                ' With nothing checked, even an OK gives this status, and both files stay.
                Assert.Equal("No files selected", f.LabelStatus.Text)
                Assert.Equal(New String() {"f1.fit", "f2.fit"}, FilesIn(d))
            End Sub)
    End Sub
End Class
