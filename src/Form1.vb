' Declares the main window as a partial form class. The constructor builds its controls through
' InitializeComponent, and a Graphics object is created from the form when it is constructed and
' released in Dispose. The GDI BitBlt import and the SRCCOPY constant allow pixel blocks to be
' copied between device contexts. The remaining fields hold form-wide state: counters, frame
' numbers, timing values, flags, and the position and size of four thin rectangles.
Option Strict Off
Option Explicit On 

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Copies a block of pixels from the source device context to the destination one and returns
    ''' True on success. The dwRop argument picks the raster operation, and with SRCCOPY the source
    ''' pixels replace the destination pixels unchanged.
    ''' </summary>
    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean

    ''' <summary>
    ''' MyBase.New runs first, then the field initializers (including the CreateGraphics call for
    ''' G), and only then InitializeComponent, so G exists before any control is built.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Обязательно для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Managed resources are released only when disposing is True. G is assigned by its field
    ''' initializer, so it is set whenever construction completed. MyBase.Dispose is always called
    ''' last so the window itself is released in both paths.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
            G.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' Because these are WithEvents fields, handlers declared with Handles clauses are attached to
    ''' whatever control is stored here, and assigning a new control moves those handlers to it.
    ''' </summary>
    Friend WithEvents Timer12 As System.Windows.Forms.Timer
    Friend WithEvents Timer11 As System.Windows.Forms.Timer
    Friend WithEvents btnBoxRESIZE As System.Windows.Forms.Button
    Friend WithEvents btnBoxMOVE As System.Windows.Forms.Button
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents printPicture As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ButtonMinus As System.Windows.Forms.Button
    Friend WithEvents ButtonPlus As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents AddURL As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RemoveURL As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents ButtonCapture As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveFileName As System.Windows.Forms.Button
    Friend WithEvents btnAbortFileRNM As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Hsize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Wsize As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnMinus10 As System.Windows.Forms.Button
    Friend WithEvents btnPlus10 As System.Windows.Forms.Button
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents FolderNumber As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCB3 As System.Windows.Forms.Label
    Friend WithEvents btnDeleteMovie As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSaveFolder As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Timer9 As System.Windows.Forms.Timer
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' ActiveX wrapper that hosts the browser control inside the form.
    ''' </summary>
    Friend WithEvents AxWebBrowser1 As AxSHDocVw.AxWebBrowser
    Friend WithEvents GoURL As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents FileNumber As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnFontVzble As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents btnStopRecording As System.Windows.Forms.Button
    Friend WithEvents btn16B As System.Windows.Forms.Button
    Friend WithEvents BtnStopPlay As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btn18B As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents btn22B As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
#End Region


    Private strTime As String
    ''' <summary>
    ''' Created once from the form's window, so anything drawn through it is not kept when the form
    ''' repaints.
    ''' </summary>
    Private G As System.Drawing.Graphics = Me.CreateGraphics()
    Private Rect As System.Drawing.Rectangle
    ''' <summary>
    ''' Standard GDI raster-operation code that tells BitBlt to copy the source directly onto the
    ''' destination.
    ''' </summary>
    Private Const SRCCOPY As Integer = &HCC0020
    Dim picName As String
    Dim jump As Integer = 0
    Dim kadr As Integer = 0
    Dim kadr1 As Integer = 0
    Dim JumpPoint As Integer = 50
    Dim boolGreen As Boolean = True
    Dim RecordTime As Integer = 0
    Dim NoteTime As Integer = 0
    Dim LastFrame As Integer
    ''' <summary>
    ''' These sixteen values describe four thin rectangles that outline a 480 by 360 area whose
    ''' top-left corner is at (0, 80). The top strip is (0, 80) sized 480x2, and the bottom strip is
    ''' (0, 439) sized 480x2, since 80 + 360 − 1 = 439. The left strip is (0, 80) sized 2x360, and
    ''' the right strip is (479, 81) sized 2x360, since 480 − 1 = 479.
    ''' </summary>
    Dim lbl1X As Integer = 0
    Dim lbl2X As Integer = 0
    Dim lbl3X As Integer = 0
    Dim lbl4X As Integer = 479
    Dim lbl1Y As Integer = 80
    Dim lbl2Y As Integer = 439
    Dim lbl3Y As Integer = 80
    Dim lbl4Y As Integer = 81
    Dim lbl1W As Integer = 480
    Dim lbl2W As Integer = 480
    Dim lbl3W As Integer = 2
    Dim lbl4W As Integer = 2
    Dim lbl1H As Integer = 2
    Dim lbl2H As Integer = 2
    Dim lbl3H As Integer = 360
    Dim lbl4H As Integer = 360
    Dim Zaderzka As Integer = 0
    Dim ZvukPlayPozition As Integer
    Dim timerRate As Integer
    Dim kolvoMvsDone As Integer = 0
    Dim MessangerAllreadyWasShown As Boolean = False
    Dim NumberOfUses As Integer
    Dim picsCaptured As Integer = 0
    ''' <summary>
    ''' Starts False, so the folder-name branch is off until something sets the flag.
    ''' </summary>
    Dim boolSaveFolderName As Boolean = False
    Dim kolvoPics As Integer

        
End Class
