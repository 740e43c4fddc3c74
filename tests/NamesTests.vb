''' <summary>
''' Renames recordings through Button10 and folders through Button17 by typing into TextBox1 and
''' saving or aborting. It then checks 1\FileNames.exe, FolderNames.exe, the labels and the choosing
''' lists. Each entry is a name padded to 70 characters followed by its number.
''' </summary>
Public Class NamesTests
    Inherits FormTest

    Private Shared Function Entry(ByVal name As String, ByVal number As Integer) As String
        ' For example, Entry("a", 1) is "a", then 69 spaces, then "1": 71 characters in all.
        Return name.PadRight(70) & number
    End Function

    Private Shared Sub Rename(ByVal f As WBrowzer.Form1, ByVal open As Button, ByVal save As Button, ByVal name As String)
        open.PerformClick()
        f.TextBox1.Text = name
        save.PerformClick()
        ' Save and abort alike must hide the text box and both buttons.
        Assert.False(f.TextBox1.Visible Or save.Visible Or f.btnAbortFileRNM.Visible)
    End Sub

    <Fact>
    Public Sub RenamedFileIsReadByViewerAndNextStart()
        Using b As New Bitmap(120, 60)
            b.Save("1\1\0.exe", Imaging.ImageFormat.Jpeg)
        End Using
        Dim f = StartForm()
        Rename(f, f.Button10, f.btnSaveFileName, "first")
        Rename(f, f.Button10, f.btnSaveFileName, "holiday")
        ' Two renames of recording 1 leave a single entry, so a rename replaces the line instead
        ' of adding another.
        Assert.Equal({Entry("holiday", 1)}, File.ReadAllLines("1\FileNames.exe"))
        Assert.Equal(Entry("holiday", 1), f.Label9.Text)
        f.Button6.PerformClick()
        ' Button6 opens the viewer on recording 1, and the box takes the size of the 120 by 60
        ' picture.
        Assert.Equal(New Size(120, 60), f.PictureBox1.Size)
        f.Close()
        Assert.Equal(Entry("holiday", 1), StartForm().Label9.Text)
    End Sub

    <Fact>
    Public Sub ChoosingAFileNameShowsThatRecording()
        File.WriteAllLines("1\FileNames.exe", {Entry("a", 1), Entry("b", 2)})
        Using b As New Bitmap(130, 60)
            b.Save("1\2\0.exe", Imaging.ImageFormat.Jpeg)
        End Using
        Dim f = StartForm()
        f.Button6.PerformClick()
        f.ComboBox2.SelectedIndex = 1
        ' Index 1 is the second entry, so recording 2 is chosen and its own picture shown.
        Assert.Equal(2D, f.FileNumber.Value)
        Assert.Equal(Entry("b", 2), f.Label9.Text)
        Assert.Equal(New Size(130, 60), f.PictureBox1.Size)
        ' Recording 1 has no pictures, and without empty.jpg the box is left empty.
        File.Delete("empty.jpg")
        f.ComboBox2.SelectedIndex = 0
        Assert.False(f.Button7.Visible Or f.btnDeleteMovie.Visible)
        Assert.Null(f.PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub ChosenFolderIsRenamed()
        File.WriteAllLines("FolderNames.exe", {Entry("a", 1), Entry("b", 2)})
        Dim f = StartForm()
        f.ComboBox3.SelectedIndex = 1
        Assert.Equal(2D, f.FolderNumber.Value)
        Rename(f, f.Button17, f.btnSaveFolder, "work")
        ' Only the chosen folder's line changes; entry 1 stays as it was written.
        Assert.Equal({Entry("a", 1), Entry("work", 2)}, File.ReadAllLines("FolderNames.exe"))
        Assert.Equal(Entry("work", 2), f.lblCB3.Text)
    End Sub

    <Fact>
    Public Sub AbortWritesNothing()
        Dim f = StartForm()
        Rename(f, f.Button10, f.btnAbortFileRNM, "never")
        Assert.False(File.Exists("1\FileNames.exe"))
        Assert.Equal("", f.Label9.Text)
    End Sub
End Class
