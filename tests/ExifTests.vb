
''' <summary>ISO and exposure read through exiftool, and the exposure total.</summary>
Public Class ExifTests

    ''' <summary>A small JPEG, given ISO and exposure by exiftool itself when they are named.</summary>
    Private Shared Sub Photo(ByVal d As String, ByVal name As String, Optional ByVal iso As String = Nothing, Optional ByVal exposure As String = Nothing)
        ' An 8 by 8 bitmap saved as JPEG carries no camera tags, so a photo made without an ISO
        ' gives the untagged case.
        Using b As New Bitmap(8, 8)
            b.Save(Path.Combine(d, name), Imaging.ImageFormat.Jpeg)
        End Using
        If iso IsNot Nothing Then
            ' Both tags are written in one exiftool call, and -overwrite_original stops exiftool
            ' from leaving a backup copy beside the photo. Waiting for exit makes sure the tags
            ' are in the file before the form reads the folder.
            Process.Start("exiftool", "-q -overwrite_original -ISO=" & iso & " -ExposureTime=" & exposure & " " & Path.Combine(d, name)).WaitForExit()
        End If
    End Sub

    <Fact>
    Sub ClickingAFileNameShowsItsIsoAndExposureAndTheLabelsCopyThem()
        Run(Sub()
                Dim d = Folder()
                ' Two photos are tagged and none.jpg is left untagged, so one form covers both the
                ' tagged and the untagged status line.
                Photo(d, "a.jpg", "800", "30")
                Photo(d, "c.jpg", "1600", "1/125")
                Photo(d, "none.jpg")
                Dim f = ShowMain(d)
                f.DataGridView1.CurrentCell = RowOf(f, "a.jpg").Cells(2)
                Assert.Equal("ISO=800  Exposure=30", f.LabelStatus.Text)
                Handler(f, "LabelExposure_Click")
                Handler(f, "LabelISO_Click")
                Assert.Equal("30", f.TextBoxSec.Text)
                Assert.Equal("800", f.TextBoxIso.Text)
                f.DataGridView1.CurrentCell = RowOf(f, "c.jpg").Cells(2)
                Handler(f, "LabelExposure_Click")
                ' The exposure 1/125 reaches the text box as 1-125, with the slash turned into a
                ' hyphen.
                Assert.Equal("1-125", f.TextBoxSec.Text)
                f.DataGridView1.CurrentCell = RowOf(f, "none.jpg").Cells(2)
                Assert.Equal("No camera exif data", f.LabelStatus.Text)
                ' With the debug option on, the next selection shows the exiftool command line in
                ' a message box. The box is answered with OK, and its text is compared below.
                f.ShowExiftoolDebug.PerformClick()
                Dim said = Answer("OK", Sub() f.DataGridView1.CurrentCell = RowOf(f, "a.jpg").Cells(2))
                Assert.Equal(Application.StartupPath & "\exiftool.exe -s -ISO -ShutterSpeed """ & d & "\a.jpg""", said)
                Assert.Equal("ISO=800  Exposure=30", f.LabelStatus.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Of the three checked files, a.jpg and b.jpg add 30 + 30 = 60 seconds. The 1/125 of c.jpg is
    ''' not counted, so the total covers 2 files, and d.jpg is unchecked.
    ''' </summary>
    <Fact>
    Sub ExposureTotalsTheNumericExposuresOfTheCheckedFiles()
        Run(Sub()
                Dim d = Folder()
                Photo(d, "a.jpg", "800", "30")
                Photo(d, "b.jpg", "800", "30")
                Photo(d, "c.jpg", "1600", "1/125")
                Photo(d, "d.jpg", "800", "30")
                Dim f = ShowMain(d)
                Check(f, "a.jpg", "b.jpg", "c.jpg")
                f.ButtonCalcExp.PerformClick()
                Assert.Equal("Total expousre = 60 seconds, h:m:s (0:01:00) for 2 files", f.LabelStatus.Text)
                Assert.Equal("Exposure", f.ButtonCalcExp.Text)
            End Sub)
    End Sub
End Class
