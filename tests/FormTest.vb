' Tests share the process's working folder, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test runs in a fresh working folder holding empty.jpg, as the program's own folder does,
' and every message box the program shows is closed and counted.
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected MessageCount As Integer = 0
    Private ReadOnly home As String = Environment.CurrentDirectory
    Private WithEvents closer As New Timer With {.Interval = 50}

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "empty.jpg"), Path.Combine(Folder, "empty.jpg"))
        Environment.CurrentDirectory = Folder
        closer.Start()
    End Sub

    ' Starts Form1 as the program does: constructed, then shown, which runs Form1_Load.
    Protected Function StartForm() As WBrowzer.Form1
        Dim f As New WBrowzer.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Pumps messages until the condition holds; fails after five seconds.
    Protected Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim giveUp As Date = Date.Now.AddSeconds(5)
        While Not condition()
            Assert.True(Date.Now < giveUp, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ' Presses or releases the left mouse button on a control, through the control's own events.
    Protected Shared Sub Mouse(ByVal c As Control, ByVal down As Boolean)
        Dim name As String = If(down, "OnMouseDown", "OnMouseUp")
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
    End Sub

    Protected Shared Function PictureSize(ByVal fileName As String) As Size
        Using img As Image = Image.FromFile(fileName)
            Return img.Size
        End Using
    End Function

    Private Sub closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not TypeOf f Is WBrowzer.Form1 AndAlso f.Modal Then
                MessageCount += 1
                f.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Environment.CurrentDirectory = home
        Directory.Delete(Folder, True)
    End Sub
End Class
