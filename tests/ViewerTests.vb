''' <summary>
''' Opens a recording in the viewer with Button6 and checks stepping by one and by ten, zoom,
''' rotation, comment editing, deletion and printing. Shows tells which picture is on view by its
''' width, 100 + k, and its comment, "note k".
''' </summary>
Public Class ViewerTests
    Inherits FormTest

    ' A named recording 1\1 written the way takeaPic writes it: picture k is 100 + k pixels wide
    ' and 60 high, its comment "note k". Then Viewer on.
    Private Function View(ByVal pictures As Integer) As WBrowzer.Form1
        For k As Integer = 0 To pictures - 1
            Using b As New Bitmap(100 + k, 60)
                b.Save("1\1\" & k & ".exe", Imaging.ImageFormat.Jpeg)
            End Using
            File.WriteAllText("1\1\" & k & "Comments.rtf", "note " & k & vbCrLf)
        Next
        ' VP.exe holds the picture count, and the entry names recording 1 in the padded form that
        ' NamesTests uses.
        File.WriteAllText("1\1\VP.exe", pictures & vbCrLf)
        File.WriteAllText("1\FileNames.exe", "recording".PadRight(70) & "1" & vbCrLf)
        Dim f = StartForm()
        f.Button6.PerformClick()
        Return f
    End Function

    Private Shared Sub Shows(ByVal f As WBrowzer.Form1, ByVal k As Integer)
        Assert.Equal(New Size(100 + k, 60), f.PictureBox1.Size)
        Assert.Equal("note " & k, f.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub StepsThroughPicturesStoppingAtBothEnds()
        Dim f = View(3)
        Shows(f, 0)
        ' At the first picture Button7 stays put, and at the last Button8 does too, hence the
        ' repeated 2.
        f.Button7.PerformClick()
        Shows(f, 0)
        For Each k In {1, 2, 2}
            f.Button8.PerformClick()
            Shows(f, k)
        Next
        f.Button7.PerformClick()
        Shows(f, 1)
    End Sub

    <Fact>
    Public Sub TenStepsStopAtFirstAndLast()
        ' With pictures 0 to 11, +10 goes from 0 to 10, then stops at 11 because 20 is past the
        ' end; -10 goes from 11 to 1, then stops at 0.
        Dim f = View(12)
        For Each k In {10, 11}
            f.btnPlus10.PerformClick()
            Shows(f, k)
        Next
        For Each k In {1, 0}
            f.btnMinus10.PerformClick()
            Shows(f, k)
        Next
    End Sub

    <Fact>
    Public Sub ZoomAndRotateChangeOnlyTheShownPicture()
        Dim f = View(2)
        f.ButtonPlus.PerformClick()
        ' The sizes fit a factor of 1.25 up and 0.8 down: 100 × 1.25 = 125, 125 × 0.8 = 100, 100 ×
        ' 0.8 = 80, and 60 gives 75, 60, 48.
        Assert.Equal(New Size(125, 75), f.PictureBox1.Size)
        f.ButtonMinus.PerformClick()
        f.ButtonMinus.PerformClick()
        Assert.Equal(New Size(80, 48), f.PictureBox1.Size)
        f.Button8.PerformClick()
        ' The next picture comes up at its own 101 by 60, without the zoom.
        Shows(f, 1)
        ' Drawn first, as the screen does: libgdiplus cannot turn a drawn picture read from a file.
        f.PictureBox1.Refresh()
        f.Button1.PerformClick()
        Assert.Equal(New Size(60, 101), f.PictureBox1.Size)
        Assert.Equal(New Size(60, 101), f.PictureBox1.Image.Size)
        f.Button1.PerformClick()
        Assert.Equal(New Size(101, 60), f.PictureBox1.Size)
        ' After two turns the file on disk is 101 by 60, matching what is shown.
        Assert.Equal(New Size(101, 60), PictureSize("1\1\1.exe"))
    End Sub

    <Fact>
    Public Sub EditedCommentIsSaved()
        Dim f = View(2)
        f.Button8.PerformClick()
        ' Button15 makes the comment editable; Button16 writes it and makes it read-only again.
        f.Button15.PerformClick()
        Assert.False(f.RichTextBox1.ReadOnly)
        f.RichTextBox1.Text = "changed"
        f.Button16.PerformClick()
        Assert.True(f.RichTextBox1.ReadOnly)
        Assert.Equal("changed", File.ReadAllLines("1\1\1Comments.rtf")(0))
    End Sub

    <Fact>
    Public Sub DeletePicRenumbersTheRest()
        Dim f = View(3)
        f.Button8.PerformClick()
        ' Deleting picture 1 of 3 moves picture 2 and its note down to index 1, lowers VP.exe to 2
        ' and keeps the moved picture on view.
        f.Button9.PerformClick()
        Assert.Equal("2", File.ReadAllText("1\1\VP.exe").Trim())
        Assert.Equal(New Size(102, 60), PictureSize("1\1\1.exe"))
        Assert.Equal("note 2", File.ReadAllLines("1\1\1Comments.rtf")(0))
        Assert.False(File.Exists("1\1\2.exe") Or File.Exists("1\1\2Comments.rtf"))
        Shows(f, 2)
        ' Deleting again at index 1 leaves only picture 0, which is then shown.
        f.Button9.PerformClick()
        Shows(f, 0)
        f.ButtonMinus.PerformClick()
        f.Button9.PerformClick()
        Assert.Equal("0", File.ReadAllText("1\1\VP.exe").Trim())
        Assert.False(File.Exists("1\1\0.exe") Or f.Button8.Visible Or f.Button9.Visible)
        ' With no pictures left, the box returns to 640 by 480 whatever the zoom.
        Assert.Equal(New Size(640, 480), f.PictureBox1.Size)
    End Sub

    <Fact>
    Public Sub DeleteAllLeavesNothingOfTheRecording()
        Dim f = View(3)
        f.ButtonPlus.PerformClick()
        f.btnDeleteMovie.PerformClick()
        ' Deleting the recording removes its pictures, notes and VP.exe but keeps its FileNames
        ' entry and the counter.
        Assert.Equal({"1\FileNames.exe", "9\12\2O.exe", "empty.jpg"}, Directory.GetFiles(".").Select(Function(n) Path.GetFileName(n)).OrderBy(Function(n) n, StringComparer.Ordinal))
        Assert.False(f.Button7.Visible Or f.btnDeleteMovie.Visible)
        Assert.Equal(New Size(640, 480), f.PictureBox1.Size)
    End Sub

    <Fact>
    Public Sub PrintPictureDrawsTheShownPictureOnThePage()
        Dim f = View(1)
        f.btnDelete.PerformClick()
        Assert.Equal(1, MessageCount)
        Assert.Same(f.printPicture, f.PrintPreviewDialog1.Document)
        Dim preview As New Printing.PreviewPrintController
        f.printPicture.PrintController = preview
        f.printPicture.Print()
        Dim page As Bitmap = preview.GetPreviewPageInfo()(0).Image
        ' A new Bitmap is transparent, which JPEG stores as black, so a black pixel at (101, 101)
        ' shows the picture drawn at that spot on the page.
        Assert.Equal(Color.Black.ToArgb(), page.GetPixel(101, 101).ToArgb())
    End Sub
End Class
