' Plain stand-in for Internet Explorer's ActiveX web browser control (AxSHDocVw.AxWebBrowser),
' which needs COM and cannot be had here. It renders no pages: it keeps the history of the
' addresses it was sent to, shows the current one on its face, and raises DownloadBegin and
' DownloadComplete for each move, as the real control does when a page loads.
Namespace SHDocVw
    Public Enum OLECMDID
        OLECMDID_SAVEAS = 4
    End Enum

    Public Enum OLECMDEXECOPT
        OLECMDEXECOPT_PROMPTUSER = 1
    End Enum
End Namespace

Namespace AxSHDocVw
    Public Class AxWebBrowser
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event DownloadBegin As EventHandler
        Public Event DownloadComplete As EventHandler

        Private ReadOnly history As New Collections.Generic.List(Of String)
        Private current As Integer = -1

        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub Navigate(ByVal URL As String, ByRef Flags As Object, ByRef TargetFrameName As Object, ByRef PostData As Object, ByRef Headers As Object)
            ' A new address drops the addresses that GoBack had left ahead of the current one.
            history.RemoveRange(current + 1, history.Count - current - 1)
            history.Add(URL)
            Display(history.Count - 1)
        End Sub

        Public Sub GoBack()
            If current <= 0 Then Throw New InvalidOperationException("No page to go back to.")
            Display(current - 1)
        End Sub

        Public Sub GoForward()
            If current >= history.Count - 1 Then Throw New InvalidOperationException("No page to go forward to.")
            Display(current + 1)
        End Sub

        ' No page is held, so there is nothing to save or print: the command is accepted and ignored.
        Public Sub ExecWB(ByVal cmdID As SHDocVw.OLECMDID, ByVal cmdexecopt As SHDocVw.OLECMDEXECOPT, ByRef pvaIn As Object, ByRef pvaOut As Object)
        End Sub

        Private Sub Display(ByVal index As Integer)
            RaiseEvent DownloadBegin(Me, EventArgs.Empty)
            current = index
            Text = history(index)
            Invalidate()
            RaiseEvent DownloadComplete(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter)
        End Sub
    End Class
End Namespace
