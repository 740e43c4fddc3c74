''' <summary>
''' Sends Form1's browser to two addresses through GoURL, then steps back and forward with Button12
''' and Button13, reading the browser's Text, which holds the current address. A second test adds
''' and removes list addresses and expects URLs.exe and a newly started form to keep what is left.
''' </summary>
Public Class BrowserTests
    Inherits FormTest

    <Fact>
    Public Sub GoThenBackAndForward()
        Dim f = StartForm()
        f.ComboBox1.Text = "one.example"
        f.GoURL.PerformClick()
        f.ComboBox1.Text = "two.example"
        f.GoURL.PerformClick()
        Assert.Equal("two.example", f.AxWebBrowser1.Text)
        f.Button12.PerformClick()
        Assert.Equal("one.example", f.AxWebBrowser1.Text)
        f.Button13.PerformClick()
        Assert.Equal("two.example", f.AxWebBrowser1.Text)
        ' A second forward from the last address must leave it shown, though the browser's own
        ' GoForward throws there.
        f.Button13.PerformClick()
        Assert.Equal("two.example", f.AxWebBrowser1.Text)
        Assert.Equal(Color.Green, f.Button14.BackColor)
        Assert.False(f.Timer3.Enabled)
    End Sub

    <Fact>
    Public Sub AddedAddressesAreSavedAndRemoved()
        Dim f = StartForm()
        f.ComboBox1.Text = "one.example"
        f.AddURL.PerformClick()
        f.ComboBox1.Text = "two.example"
        f.AddURL.PerformClick()
        f.ComboBox1.Text = "one.example"
        f.RemoveURL.PerformClick()
        Assert.Equal({"two.example"}, f.ComboBox1.Items.Cast(Of String)())
        Assert.Equal({"two.example"}, File.ReadAllLines("URLs.exe"))
        f.Close()
        Assert.Equal({"two.example"}, StartForm().ComboBox1.Items.Cast(Of String)())
    End Sub
End Class
