''' <summary>
''' Covers clipboard preview, save, the colour reset, the Timer9 message and quit. With only text on
''' the clipboard, preview still adds one to the counter file and sizes PictureBox2 to 480 by 360,
''' while save writes no file and shows no message.
''' </summary>
Public Class ClipboardColoursQuitTests
    Inherits FormTest

    <Fact>
    Public Sub PreviewCountsAndShowsFrameSizedBoxThatCancelShrinks()
        Clipboard.SetText("no picture here")
        Dim f = StartForm()
        f.btnPreview.PerformClick()
        ' Load writes the counter as 0, so one preview makes it 1.
        Assert.Equal("1", File.ReadAllText("9\12\2O.exe").Trim())
        Assert.Equal(New Rectangle(3, 52, 480, 360), f.PictureBox2.Bounds)
        f.Button19.PerformClick()
        Assert.Equal(New Size(1, 1), f.PictureBox2.Size)
    End Sub

    <Fact>
    Public Sub SaveWithoutAPictureWritesNothing()
        Clipboard.SetText("no picture here")
        Dim f = StartForm()
        f.btnPreview.PerformClick()
        f.Button18.PerformClick()
        Assert.Equal(0, MessageCount)
        Assert.True(f.Button18.Visible)
        ' Ordinal order puts the counter's name, starting with '9', before "empty.jpg".
        Assert.Equal({"9\12\2O.exe", "empty.jpg"}, Directory.GetFiles(".").Select(Function(n) Path.GetFileName(n)).OrderBy(Function(n) n, StringComparer.Ordinal))
    End Sub

    <Fact>
    Public Sub BtnColorRestoresTheGreenColours()
        Dim f = StartForm()
        ' Button22 first moves the colours off green, so the loop sees btnColor's reset; a second
        ' Button22 press turns the form RoyalBlue.
        f.Button22.PerformClick()
        f.btnColor.PerformClick()
        For Each c As Control In {f, f.btnColor, f.btnDelete, f.btnDeleteMovie, f.RichTextBox1, f.btnPlus10, f.Button22}
            Assert.Equal(Color.Green, c.BackColor)
        Next
        Assert.Equal(Color.Yellow, f.RichTextBox1.ForeColor)
        f.Button22.PerformClick()
        Assert.Equal(Color.RoyalBlue, f.BackColor)
    End Sub

    <Fact>
    Public Sub Timer9TellsTheCountOnce()
        Dim f = StartForm()
        WaitFor(Function() MessageCount = 1 AndAlso Not f.Timer9.Enabled)
        ' The closer counts messages while WaitFor pumps; 3.5 seconds more with the count still 1
        ' shows Timer9 raises no second one.
        Dim later As Date = Date.Now.AddSeconds(3.5)
        WaitFor(Function() Date.Now > later)
        Assert.Equal(1, MessageCount)
    End Sub

    <Fact>
    Public Sub QuitClosesTheProgram()
        Dim f = StartForm()
        f.btnQuit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
