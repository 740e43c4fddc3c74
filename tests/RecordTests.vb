''' <summary>
''' Records through RECORD (Button2), START (Button4) and Capture, then checks what each picture
''' leaves: picture k as k.exe with its note in kComments.rtf under 1\1, the count in 1\1\VP.exe and
''' the running total in the counter file. Also checks that the frame strips and handles set the
''' picture's size and place, that the hundredth picture locks capture, and the rtf pad.
''' </summary>
Public Class RecordTests
    Inherits FormTest

    ' RECORD, START, Capture each time, waiting until Timer2 has taken the picture.
    Private Function Record(ByVal f As WBrowzer.Form1, ByVal pictures As Integer) As WBrowzer.Form1
        f.Button2.PerformClick()
        f.Button4.PerformClick()
        f.RichTextBox1.Text = "first note"
        For k As Integer = 0 To pictures - 1
            Dim picture As String = "1\1\" & k & ".exe"
            f.ButtonCapture.PerformClick()
            ' Waiting also for Timer2 to stop keeps the next press from starting while a capture
            ' is still running.
            WaitFor(Function() File.Exists(picture) AndAlso Not f.Timer2.Enabled)
        Next
        Return f
    End Function

    <Fact>
    Public Sub CaptureSavesPicturesCommentsAndCounts()
        Dim f = Record(StartForm(), 2)
        Assert.Equal("2", f.Label6.Text)
        f.btnStopRecording.PerformClick()
        ' With no sizes set, each picture is 480 by 360.
        Assert.Equal(New Size(480, 360), PictureSize("1\1\0.exe"))
        Assert.Equal(New Size(480, 360), PictureSize("1\1\1.exe"))
        Assert.Equal("first note", File.ReadAllLines("1\1\0Comments.rtf")(0))
        Assert.Equal("2", File.ReadAllText("1\1\VP.exe").Trim())
        Assert.Equal("2", File.ReadAllText("9\12\2O.exe").Trim())
        Assert.True(f.Button2.Visible)
        Assert.Equal("0", f.Label6.Text)
    End Sub

    <Fact>
    Public Sub FrameSizeSetsStripsAndPictureSize()
        Dim f = StartForm()
        f.Button2.PerformClick()
        f.Wsize.Value = 300
        f.Hsize.Value = 200
        ' The frame's top-left is (0, 80): the bottom strip sits at 80 + 200 - 1 = 279, the right
        ' strip at 0 + 300 - 1 = 299 and one lower than the top, and the resize handle ends at (0
        ' + 300, 80 + 200).
        Assert.Equal(New Rectangle(0, 80, 300, 2), f.Label1.Bounds)
        Assert.Equal(New Rectangle(0, 279, 300, 2), f.Label2.Bounds)
        Assert.Equal(New Rectangle(0, 80, 2, 200), f.Label3.Bounds)
        Assert.Equal(New Rectangle(299, 81, 2, 200), f.Label4.Bounds)
        Assert.Equal(New Point(300, 280), f.btnBoxRESIZE.Bounds.Location + f.btnBoxRESIZE.Size)
        f.Button4.PerformClick()
        f.ButtonCapture.PerformClick()
        WaitFor(Function() File.Exists("1\1\0.exe"))
        Assert.Equal(New Size(300, 200), PictureSize("1\1\0.exe"))
    End Sub

    <Fact>
    Public Sub HandlesMoveAndResizeTheFrame()
        Dim f = StartForm()
        f.Button2.PerformClick()
        Cursor.Position = f.PointToScreen(New Point(100, 150))
        Mouse(f.btnBoxMOVE, True)
        WaitFor(Function() f.Label1.Location = New Point(100, 150))
        Mouse(f.btnBoxMOVE, False)
        ' With the frame at (100, 150) and the 480 by 360 default, the bottom strip lands at 150 +
        ' 360 - 1 = 509 and the right at 100 + 480 - 1 = 579.
        Assert.Equal(New Point(100, 509), f.Label2.Location)
        Assert.Equal(New Point(579, 151), f.Label4.Location)
        Assert.Equal(New Point(102, 150), f.btnBoxMOVE.Location)

        Cursor.Position = f.PointToScreen(New Point(399, 159))
        Mouse(f.btnBoxRESIZE, True)
        WaitFor(Function() f.Wsize.Value = 300)
        Mouse(f.btnBoxRESIZE, False)
        Assert.Equal(100D, f.Hsize.Value)
        ' The handle's corner is the frame origin plus the new size: (100 + 300, 150 + 100).
        Assert.Equal(New Point(400, 250), f.btnBoxRESIZE.Bounds.Location + f.btnBoxRESIZE.Size)
        ' Once the button is released, moving the cursor must not move the frame.
        Cursor.Position = f.PointToScreen(New Point(10, 10))
        Application.DoEvents()
        Assert.Equal(New Rectangle(100, 150, 300, 2), f.Label1.Bounds)
    End Sub

    <Fact>
    Public Sub HundredthPictureIsTakenThenCaptureLocks()
        ' Starting from 99, one capture reaches 100, which shows one message and disables Capture.
        File.WriteAllText("9\12\2O.exe", "99" & vbCrLf)
        Dim f = Record(StartForm(), 1)
        Assert.Equal(1, MessageCount)
        Assert.False(f.ButtonCapture.Enabled)
        Assert.Equal("100", File.ReadAllText("9\12\2O.exe").Trim())
    End Sub

    <Fact>
    Public Sub RtfTogglesThePadAndPasteInsertsText()
        Dim f = StartForm()
        f.Button2.PerformClick()
        f.btnFontVzble.PerformClick()
        Assert.False(f.RichTextBox1.Visible)
        f.btnFontVzble.PerformClick()
        Assert.True(f.RichTextBox1.Visible And f.btn16B.Visible And f.btn22B.Visible)
        Assert.Equal("rtf", f.btnFontVzble.Text)

        f.Button4.PerformClick()
        Clipboard.SetText("pasted words")
        f.Button11.PerformClick()
        Assert.Equal("pasted words", f.RichTextBox1.Text)
    End Sub
End Class
