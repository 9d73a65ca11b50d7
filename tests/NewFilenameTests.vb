
''' <summary>Set New Filename in its four modes, Clear, and the Select column's toggles.</summary>
Public Class NewFilenameTests

    ''' <summary>The New Filename of this file.</summary>
    Private Shared Function NewName(ByVal f As AstroPhotoRename.FormMain, ByVal name As String) As String
        ' Column 5 holds the New Filename that Preview writes and Clear empties; the row is found
        ' by its file name in column 2 through RowOf.
        Return CStr(RowOf(f, name).Cells(5).Value)
    End Function

    <Fact>
    Sub FieldsBuildNewNamesForCheckedAndMarkedRowsAndClearEmptiesThem()
        Run(Sub()
                ' Three files cover the three cases: one checked in the Select column, one only
                ' marked as a selected row, and one neither.
                Dim f = ShowMain(Folder("IMG_0001.cr2", "IMG_0002.cr2", "IMG_0003.cr2"))
                f.TextBoxName.Text = "M31"
                f.TextBoxSec.Text = "30"
                f.TextBoxIso.Text = "800"
                ' With sequence length 3 and start 007, the two rows that get a name are numbered
                ' 007 and 008 in grid order.
                Find(f, "NumericUpDownSeq").Value = 3
                f.TextBoxNum.Text = "007"
                Check(f, "IMG_0001.cr2")
                RowOf(f, "IMG_0002.cr2").Selected = True
                f.ButtonPreview.PerformClick()
                ' After Preview the Select cell reads "True" for the marked row as well as the
                ' checked one, so both rows turn up here.
                Dim made = f.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(1).Value) = "True").Select(Function(r) CStr(r.Cells(5).Value))
                ' TextBoxType keeps its starting text, which the expected names show as Light: M31
                ' + Light + _30Sec + _ISO800 + _007, with the old extension .cr2 kept.
                Assert.Equal(New String() {"M31Light_30Sec_ISO800_007.cr2", "M31Light_30Sec_ISO800_008.cr2"}, made)
                ' A row that is neither checked nor marked gets no new name.
                Assert.Equal("", NewName(f, "IMG_0003.cr2"))
                ' Clear (PreviewReset) empties the names of both rows that had one.
                f.PreviewReset.PerformClick()
                Assert.Equal("", NewName(f, "IMG_0001.cr2"))
                Assert.Equal("", NewName(f, "IMG_0002.cr2"))
            End Sub)
    End Sub

    <Fact>
    Sub TypeExposureAndIsoFollowTheirFormatRules()
        Run(Sub()
                Dim f = ShowMain(Folder("a.fit"))
                f.TextBoxName.Text = "M31"
                ' Sequence length 0 leaves the number off the name and shows LabelSeq0, as the
                ' last assertion checks.
                Find(f, "NumericUpDownSeq").Value = 0
                Check(f, "a.fit")
                ' Each case is type, seconds, ISO and the expected name. An empty type drops the
                ' underscore after it (M3130Sec). "30" stays 30, but "030" gives 0030 and "0800"
                ' gives 00800. 1-250 gains "th". An empty ISO drops its part, and text that is not
                ' a number is used as it stands, without Sec or ISO.
                For Each c In {({"", "30", "800", "M3130Sec_ISO800.fit"}),
                               ({"Dark", "030", "0800", "M31Dark_0030Sec_ISO00800.fit"}),
                               ({"Dark", "1-250", "", "M31Dark_1-250thSec.fit"}),
                               ({"Dark", "abc", "High", "M31Dark_abc_High.fit"})}
                    f.TextBoxType.Text = c(0)
                    f.TextBoxSec.Text = c(1)
                    f.TextBoxIso.Text = c(2)
                    f.ButtonPreview.PerformClick()
                    Assert.Equal(c(3), NewName(f, "a.fit"))
                Next
                Assert.True(f.LabelSeq0.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub NamePrefixOnlyKeepsTheCharactersFromBeginToEnd()
        Run(Sub()
                Dim f = ShowMain(Folder("IMG_0042.fit", "IMG_0043"))
                ' Name only mode builds the new name from the prefix plus part of the old name,
                ' and keeps the extension.
                f.CheckBoxNameOnly.Checked = True
                f.TextBoxName.Text = "M31_"
                ' Counting from 1, Beg 5 and End 8 take 0042 out of IMG_0042, so M31_ + 0042 gives
                ' M31_0042; a file with no extension gets none.
                f.NumUpDownBeg.Value = 5
                f.NumericUpDownEnd.Value = 8
                Check(f, "IMG_0042.fit", "IMG_0043")
                f.ButtonPreview.PerformClick()
                Assert.Equal("M31_0042.fit", NewName(f, "IMG_0042.fit"))
                Assert.Equal("M31_0043", NewName(f, "IMG_0043"))
                ' Setting Beg to 0 changes the name with no Preview click, and the whole old name
                ' comes back.
                f.NumUpDownBeg.Value = 0
                Assert.Equal("IMG_0042.fit", NewName(f, "IMG_0042.fit"))
            End Sub)
    End Sub

    <Fact>
    Sub SeqOnlyReplacesOrAppendsTheSequenceNumber()
        Run(Sub()
                Dim f = ShowMain(Folder("M31_001.fit", "ab.fit", "M31_002"))
                ' The first preview replaces the trailing number; Append applies only once
                ' RadioButtonSeqAppend is checked.
                f.CheckBoxSeqOnly.Checked = True
                Find(f, "NumericUpDownSeq").Value = 3
                f.TextBoxNum.Text = "007"
                Check(f, "M31_001.fit")
                f.ButtonPreview.PerformClick()
                ' Replace swaps the last three characters of the base name, 001, for 007.
                Assert.Equal("M31_007.fit", NewName(f, "M31_001.fit"))
                f.RadioButtonSeqAppend.Checked = True
                f.ButtonPreview.PerformClick()
                ' Append adds _ and the number after the base name, before the extension.
                Assert.Equal("M31_001_007.fit", NewName(f, "M31_001.fit"))
                ' Each row is unchecked before the next is checked, so each preview renames one
                ' file.
                RowOf(f, "M31_001.fit").Cells(1).Value = False
                Check(f, "M31_002")
                f.ButtonPreview.PerformClick()
                ' A file with no extension gets the number appended and still has no extension.
                Assert.Equal("M31_002_007", NewName(f, "M31_002"))
                ' A name shorter than Len. is replaced whole by the number.
                f.RadioButtonSeqReplace.Checked = True
                RowOf(f, "M31_002").Cells(1).Value = False
                Check(f, "ab.fit")
                f.ButtonPreview.PerformClick()
                ' The extension is kept even when the whole base name is replaced.
                Assert.Equal("007.fit", NewName(f, "ab.fit"))
            End Sub)
    End Sub

    <Fact>
    Sub SearchReplaceChangesTheSubStringOnly()
        Run(Sub()
                Dim f = ShowMain(Folder("IMG_0042.fit"))
                ' Search/replace changes only the matched substring IMG and leaves _0042.fit as it
                ' was.
                f.RadioButtonSearchReplace.Checked = True
                f.TextBoxReplaceThis.Text = "IMG"
                f.TextBoxReplaceWith.Text = "M31"
                Check(f, "IMG_0042.fit")
                f.ButtonPreview.PerformClick()
                Assert.Equal("M31_0042.fit", NewName(f, "IMG_0042.fit"))
                ' An empty search string gives no new name, not a copy of the old one.
                f.TextBoxReplaceThis.Text = ""
                f.ButtonPreview.PerformClick()
                Assert.Equal("", NewName(f, "IMG_0042.fit"))
            End Sub)
    End Sub

    <Fact>
    Sub SelectAllAndSelectMarkedToggleTheSelectColumn()
        Run(Sub()
                Dim f = ShowMain(Folder("a.fit", "b.fit", "c.fit"))
                ' Reads the names of rows whose Select cell is True, sorted so grid order does not
                ' matter.
                Dim selected = Function() f.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(1).Value) = "True").Select(Function(r) CStr(r.Cells(2).Value)).OrderBy(Function(n) n).ToArray()
                ' Select/Deselect all toggles: the first click checks every row and the second
                ' unchecks them all.
                f.SelectDeselectAllToolStripMenuItem.PerformClick()
                Assert.Equal(New String() {"a.fit", "b.fit", "c.fit"}, selected())
                f.SelectDeselectAllToolStripMenuItem.PerformClick()
                Assert.Empty(selected())
                ' Select/Deselect marked acts on marked rows only, so just b.fit is checked, and
                ' the status line counts the checked files.
                RowOf(f, "b.fit").Selected = True
                f.SelectDeselectMarkedToolStripMenuItem.PerformClick()
                Assert.Equal(New String() {"b.fit"}, selected())
                Assert.Equal("1 files selected", f.LabelStatus.Text)
                f.SelectDeselectMarkedToolStripMenuItem.PerformClick()
                Assert.Empty(selected())
            End Sub)
    End Sub
End Class
