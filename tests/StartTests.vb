Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub LoadWritesCounterAndListsSavedAddresses()
        File.WriteAllLines("URLs.exe", {"one.example", "two.example"})
        Dim f = StartForm()
        Assert.Equal("0", File.ReadAllText("9\12\2O.exe").Trim())
        Assert.Equal({"one.example", "two.example"}, f.ComboBox1.Items.Cast(Of String)())
        Assert.Equal("www.yahoo.com", f.AxWebBrowser1.Text)
        Assert.True(f.ButtonCapture.Enabled)
        Assert.Equal(0, MessageCount)
    End Sub

    <Fact>
    Public Sub CounterOf100LocksBothCaptureButtons()
        File.WriteAllText("9\12\2O.exe", "100" & vbCrLf)
        Dim f = StartForm()
        Assert.Equal(1, MessageCount)
        Assert.False(f.ButtonCapture.Enabled)
        Assert.False(f.Button18.Enabled)
    End Sub
End Class
