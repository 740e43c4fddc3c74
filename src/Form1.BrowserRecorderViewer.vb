' Records a rectangle of a web page as numbered pictures, each with a typed comment, and plays
' them back. Form1_Load fills the saved lists, opens the page and places the frame labels. Button2
' shows the frame with its move and resize handles, Button4 starts a recording, and each capture
' click arms Timer2, whose tick calls takeaPic. A recording lives in FolderNumber\FileNumber\ as
' k.exe beside kComments.rtf, with VP.exe holding the next free number; kadr1 is the number being
' written and kadr the one shown. Button6 switches between page and viewer, and ShowPicture, the
' delete buttons and FileNumber_ValueChanged all read that same layout.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices.Marshal
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '====================
        '    Pics Limiter
        '====================

        Dim s As IO.StreamReader
        ' The counter file holds the number of pictures taken so far, and from 100 on both capture
        ' buttons are turned off. A file that is missing, or whose line does not convert to a
        ' number, lands in the catch and is rewritten with 0.
        Try
            s = New IO.StreamReader("9\12\2O.exe")

            kolvoPics = s.ReadLine()
            If kolvoPics > 99 Then
                MessageBox.Show("100 pictures allready captured , you can get full version(no limits)")
                ButtonCapture.Enabled = False
                Button18.Enabled = False
            End If
            s.Close()
        Catch eX As Exception
            Dim w As New IO.StreamWriter("9\12\2O.exe")
            w.WriteLine(0)
            w.Close()
        End Try

        '####################
        '    LoadSavedUrls
        '####################

        Try
            ' Each line of URLs.exe becomes one address in ComboBox1, in the same one-per-line
            ' form SaveList writes. A missing file is passed over and leaves the list empty.
            Dim rdr As New IO.StreamReader("URLs.exe")
            Dim txt As String
            ' Read in all the lines.
            While rdr.Peek <> -1
                txt = rdr.ReadLine()
                ComboBox1.Items.Add(txt)
            End While
            rdr.Close()
        Catch eX As Exception
        End Try
        '########################
        '        File Names
        '########################
        Try
            ' Same one-per-line reading, here for the file names in ComboBox2.
            Dim rdr As New IO.StreamReader("1\FileNames.exe")
            Dim txt As String
            ' Read in all the lines.
            While rdr.Peek <> -1
                txt = rdr.ReadLine()
                ComboBox2.Items.Add(txt)
            End While
            rdr.Close()
        Catch eX As Exception
        End Try
        Try
            ' With an empty list Items(0) throws, and Label9 keeps its designer text. Button6
            ' later reads the recording number from this label.
            Label9.Text = ComboBox2.Items(0)
        Catch eX As Exception
        End Try
        '########################
        '        Folder Names
        '########################
        Try
            ' Same one-per-line reading for the folder names in ComboBox3.
            Dim rdr As New IO.StreamReader("FolderNames.exe")
            Dim txt As String
            ' Read in all the lines.
            While rdr.Peek <> -1
                txt = rdr.ReadLine()
                ComboBox3.Items.Add(txt)
            End While
            rdr.Close()
        Catch eX As Exception
        End Try
        Try
            ' An empty folder list leaves lblCB3 as it is, as for Label9 above.
            lblCB3.Text = ComboBox3.Items(0)
        Catch eX As Exception
        End Try
        Dim SuggestWidth As Integer
        Dim SuggestHeight As Integer
        ' The browser gets the form's size less 12 and 74, placed 50 pixels down; for an 800 by
        ' 600 form it gets 788 by 526 from (0, 50).
        SuggestWidth = Me.Width - 12
        SuggestHeight = Me.Height - 74
        AxWebBrowser1.SetBounds(0, 50, SuggestWidth, SuggestHeight)
        Cursor.Current = Cursors.WaitCursor
        AxWebBrowser1.Navigate("www.yahoo.com", 0, "", "", "")
        Cursor.Current = Cursors.Default
        ' Label1 and Label2 are the top and bottom edges of the frame and Label3 and Label4 its
        ' left and right, from the same stored bounds PlaceFrame keeps up to date.
        Label1.SetBounds(lbl1X, lbl1Y, lbl1W, lbl1H)
        Label2.SetBounds(lbl2X, lbl2Y, lbl2W, lbl2H)
        Label3.SetBounds(lbl3X, lbl3Y, lbl3W, lbl3H)
        Label4.SetBounds(lbl4X, lbl4Y, lbl4W, lbl4H)
        ' These four viewer buttons are parked at y = -50, above the client area. They stay out of
        ' sight until Button6 gives them real bounds.
        btnDeleteMovie.SetBounds(100, -50, 2, 36)
        Button7.SetBounds(100, -50, 2, 36)
        Button8.SetBounds(100, -50, 2, 36)
        Button9.SetBounds(100, -50, 2, 36)
        ButtonPlus.Visible = False
        ButtonMinus.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor.Current = Cursors.WaitCursor
        AxWebBrowser1.Navigate("www.youtube.com", 0, "", "", "")
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        FileNumber.Enabled = False
        Label5.Visible = True
        Label6.Visible = True
        Button6.Visible = False
        ButtonCapture.Visible = True
        ' picName is fixed here for the whole recording. FileNumber stays disabled until
        ' btnStopRecording or Button3 turns it back on, so the number cannot drift while pictures
        ' are taken.
        picName = FileNumber.Text
        ' The pad is cleared so the first picture's comment starts empty, replacing the hint
        ' Button2 put there.
        RichTextBox1.Text = ""
        RichTextBox1.Visible = True
        Button11.Visible = True
        Button2.Visible = False
        Button3.Visible = False
        Button4.Visible = False
        btnStopRecording.Visible = True
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor.Current = Cursors.WaitCursor
        AxWebBrowser1.ExecWB(SHDocVw.OLECMDID.OLECMDID_SAVEAS, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_PROMPTUSER, "", "")
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Copies the screen pixels inside the frame into a bitmap and saves it as picture kadr1. It
    ''' then advances kadr1, rewrites VP.exe with the new count and stores the pad's text as that
    ''' picture's comment.
    ''' </summary>
    Private Sub takeaPic()
        Dim formGraphics As Graphics
        formGraphics = CreateGraphics()
        ' The bitmap is lbl1W wide, the top edge's width, and lbl3H high, the left edge's height,
        ' so it matches the frame PlaceFrame draws.
        Dim frameBitmap As New Bitmap(lbl1W, lbl3H, formGraphics)
        Dim BitmapGraphics As Graphics = Graphics.FromImage(frameBitmap)
        Dim formDC As IntPtr
        Dim bitmapDC As IntPtr
        ' BitBlt works on raw device contexts, so both Graphics hand out their HDC here and must
        ' get it back before being disposed. The source point (lbl1X, lbl1Y) is the frame's
        ' top-left in form client coordinates, and SRCCOPY copies the pixels unchanged.
        bitmapDC = BitmapGraphics.GetHdc
        formDC = formGraphics.GetHdc
        BitBlt(bitmapDC, 0, 0, lbl1W, lbl3H, formDC, lbl1X, lbl1Y, SRCCOPY)
        formGraphics.ReleaseHdc(formDC)
        BitmapGraphics.ReleaseHdc(bitmapDC)
        formGraphics.Dispose()
        BitmapGraphics.Dispose()
        Try

            ' The file holds JPEG data under a .exe name, and the viewer reads it back by that
            ' same name. With kadr1 = 3 the picture goes to 3.exe, VP.exe then holds 4 and the
            ' comment lands in 3Comments.rtf.
            frameBitmap.Save(Me.FolderNumber.Value & "\" & picName & "\" & kadr1 & ".exe", Imaging.ImageFormat.Jpeg)
            kadr1 += 1
            Dim ww As New IO.StreamWriter(Me.FolderNumber.Value & "\" & Me.FileNumber.Value & "\" & "VP.exe")
            ww.WriteLine(CStr(kadr1))
            ww.Close()
            Dim w As New IO.StreamWriter(Me.FolderNumber.Value & "\" & Me.FileNumber.Value & "\" & kadr1 - 1 & "Comments.rtf")
            ' A failed write of the comment is swallowed, so the writer is still closed below and
            ' the pad still cleared.
            Try
                w.WriteLine(Me.RichTextBox1.Text)
            Catch eX As Exception

            End Try
            w.Close()
            RichTextBox1.Text = ""
        Catch eX As Exception
            ' Any failure to save, such as a missing recording folder, stops the capture timer and
            ' brings back the idle controls before the user is told.
            Timer2.Enabled = False
            Button2.Visible = True
            Button6.Visible = True
            Button4.Visible = False
            btnStopRecording.Visible = False
            Button3.Visible = False
            Label1.Visible = False
            Label2.Visible = False
            Label3.Visible = False
            Label4.Visible = False
            ' The recording ends as DONE ends it, and the user is told why.
            btnStopRecording_Click_1(Nothing, Nothing)
            MessageBox.Show("Can't save the picture: " & eX.Message)
        End Try
        ' The bitmap is released on both the saved and the failed path.
        frameBitmap.Dispose()
    End Sub

    ''' <summary>
    ''' Disabling Timer2 after the capture makes it fire once for each time a capture click enables
    ''' it.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        takeaPic()
        Timer2.Enabled = False
    End Sub

    Private Sub ButtonCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCapture.Click
        ' picsCaptured only counts this recording's clicks for Label6, and btnStopRecording sets
        ' it back to 0. File names come from kadr1, not from this count.
        CountPicture(ButtonCapture)
        picsCaptured += 1
        Label6.Text = picsCaptured
        ' Timer2 takes the picture on its next tick.
        Timer2.Enabled = True
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Button4.Visible = False
        btnStopRecording.Visible = False

        ' Viewer mode is marked by PictureBox1 being visible. Turning it on hides the browser
        ' controls, brings up the playback, zoom, comment, print and delete controls, and shows
        ' the first picture of the chosen recording.
        If PictureBox1.Visible = False Then
            AddURL.Visible = False
            RemoveURL.Visible = False
            Button1.Visible = True
            ' Button7 and Button8 step to the previous and next picture, and get their toolbar
            ' slots here after Form1_Load parked them off screen.
            Button7.SetBounds(90, 4, 70, 24)
            Button8.SetBounds(160, 4, 70, 24)
            ComboBox1.Visible = False
            GoURL.Visible = False
            btnPlus10.Visible = True
            btnMinus10.Visible = True
            Button7.Visible = True
            Button8.Visible = True
            ButtonPlus.Visible = True
            ButtonMinus.Visible = True
            BtnStopPlay.Visible = False
            ' Both delete buttons move from their parked spot to the right end of the toolbar.
            btnDeleteMovie.SetBounds(580, 2, 60, 22)
            Button9.SetBounds(515, 2, 66, 22)
            Button6.BackColor = Color.Blue
            Button6.ForeColor = Color.Yellow
            Button6.Text = "Viewer on"
            PictureBox1.Visible = True
            Button2.Visible = False
            Button4.Visible = False
            Button12.Visible = False
            Button13.Visible = False
            Button14.Visible = False
            Button15.Visible = True
            Button16.Visible = True
            btnDelete.Visible = True
            btnFontVzble.Visible = True
            RichTextBox1.Visible = True
            btn16B.Visible = True
            btn18B.Visible = True
            btn22B.Visible = True
            Button11.Visible = True
            btnDeleteMovie.Visible = True
            Button9.Visible = True
            btnStopRecording.Visible = False
            AxWebBrowser1.Visible = False
            ' Timer3 blinks Button14 during downloads; it is stopped because Button14 is hidden in
            ' the viewer.
            Timer3.Enabled = False
            FileNumber.BackColor = Color.Green
            FileNumber.ForeColor = Color.Black

            'ShowPics
            Try
                ' The recording number is the text of Label9 from its 71st character on. Text that
                ' is shorter, not a number or out of FileNumber's range throws, and the catch
                ' shows empty.jpg. When the value does change, FileNumber_ValueChanged runs at
                ' once because the picture box is already visible, and loads picture 0 before the
                ' line below loads it again.
                FileNumber.Value = CInt(Label9.Text.Remove(0, 70))

                PictureBox1.Image = Image.FromFile(Me.FolderNumber.Value & "\" & Me.FileNumber.Value & "\0.exe")

                kadr = 0
                PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
            Catch ex As Exception
                ' Without empty.jpg nothing is drawn and the playback buttons stay as they were
                ' set above.
                If File.Exists("empty.jpg") Then

                    btnDeleteMovie.Visible = False
                    Button9.Visible = False
                    PictureBox1.Image = Image.FromFile("empty.jpg")
                    ' The placeholder gets a fixed 640 by 480 box just below the toolbar.
                    PictureBox1.SetBounds(0, 50, 640, 480)

                    Button7.Visible = False
                    Button8.Visible = False
                    BtnStopPlay.Visible = False
                    ButtonPlus.Visible = False
                    ButtonMinus.Visible = False
                End If
            End Try
            '========
            '  Comms
            '========
            Try


                Dim s As IO.StreamReader
                ' Only the first line of the comment is read here, while ShowPicture and
                ' FileNumber_ValueChanged join up to five lines.
                s = New IO.StreamReader(Me.FolderNumber.Value & "\" & Me.FileNumber.Value & "\" & kadr & "Comments.rtf")
                RichTextBox1.Text = s.ReadLine
                s.Close()
            Catch ex As Exception
                RichTextBox1.Text = ""
            End Try


        ElseIf PictureBox1.Visible = True Then
            ' Viewer off brings back the browser and its address controls and hides every viewer
            ' control.
            AddURL.Visible = True
            RemoveURL.Visible = True
            Button6.BackColor = Color.Green
            Button6.ForeColor = Color.Red
            Button6.Text = "Viewer off"
            ComboBox1.Visible = True
            GoURL.Visible = True
            PictureBox1.Visible = False
            BtnStopPlay.Visible = False
            Button2.Visible = True
            Button1.Visible = False
            Button12.Visible = True
            Button13.Visible = True
            Button14.Visible = True
            Button15.Visible = False
            Button16.Visible = False
            btnPlus10.Visible = False
            btnMinus10.Visible = False
            btnDelete.Visible = False
            RichTextBox1.Visible = False
            btn16B.Visible = False
            btn18B.Visible = False
            btn22B.Visible = False
            Button11.Visible = False
            Button7.Visible = False
            Button8.Visible = False
            btnFontVzble.Visible = False
            btnDeleteMovie.Visible = False
            Button9.Visible = False
            AxWebBrowser1.Show()
            AxWebBrowser1.Visible = True

            ' The browser now takes the form's width less 10 and its full height, from the same
            ' top offset of 50.
            AxWebBrowser1.SetBounds(0, 50, Me.Width - 10, Me.Height)
            FileNumber.BackColor = Color.White
            FileNumber.ForeColor = Color.Red
            RichTextBox1.Text = ""
            ButtonPlus.Visible = False
            ButtonMinus.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Ends a recording. It gives back the buttons Button2 disabled, hides the pad, handles and
    ''' size boxes, and zeroes the counters. takeaPic also calls it with Nothing for both arguments
    ''' when a save fails; neither argument is used.
    ''' </summary>
    Private Sub btnStopRecording_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRecording.Click


        Button10.Enabled = True
        Button17.Enabled = True
        Button18.Enabled = True
        Button19.Enabled = True
        btnPreview.Enabled = True
        RichTextBox1.Visible = False
        Button11.Visible = False
        Button15.Visible = False
        Button16.Visible = False
        btn16B.Visible = False
        btn18B.Visible = False
        btn22B.Visible = False
        btnFontVzble.Text = "rtf"
        btnBoxMOVE.Visible = False
        btnBoxRESIZE.Visible = False
        btnFontVzble.Visible = False
        Button6.Enabled = True
        FileNumber.Enabled = True
        Wsize.Visible = False
        Hsize.Visible = False


        picsCaptured = 0
        Label6.Text = picsCaptured

        Label5.Visible = False
        Label6.Visible = False

        Timer2.Enabled = False
        Button2.Visible = True
        Button6.Visible = True
        ButtonCapture.Visible = False
        Button4.Visible = False
        btnStopRecording.Visible = False
        Button3.Visible = False
        Label1.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        ' Back at 0, the next recording starts again at 0.exe and rewrites VP.exe. Pictures
        ' already in the chosen folder are saved over from the first number on.
        kadr1 = 0
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Sets up the frame before a recording. Buttons that could change the mode, the recording
        ' number or other parts of the form are disabled until btnStopRecording or Button3 gives
        ' them back.
        btnPreview.Enabled = False
        Button10.Enabled = False
        Button17.Enabled = False
        Button18.Enabled = False
        Button19.Enabled = False
        btnFontVzble.Visible = True
        ' The pad opens editable with a hint, which Button4 clears before the first capture.
        RichTextBox1.Text = "You may type in this box , or paste the text.To togle this RTFpad" + vbTab + "==>" + vbTab + "use rtf button"
        RichTextBox1.Visible = True
        RichTextBox1.ReadOnly = False
        btnBoxMOVE.Visible = True
        btnBoxRESIZE.Visible = True
        Button6.Enabled = False
        FileNumber.Enabled = False
        ' The labels are put back at the last stored bounds, so the frame reappears where it was
        ' left.
        Label1.SetBounds(lbl1X, lbl1Y, lbl1W, lbl1H)
        Label2.SetBounds(lbl2X, lbl2Y, lbl2W, lbl2H)
        Label3.SetBounds(lbl3X, lbl3Y, lbl3W, lbl3H)
        Label4.SetBounds(lbl4X, lbl4Y, lbl4W, lbl4H)
        Wsize.Visible = True
        Hsize.Visible = True
        Button4.Visible = True
        Button3.Visible = True
        Label1.Visible = True
        Label2.Visible = True
        Label3.Visible = True
        Label4.Visible = True
    End Sub

    ''' <summary>
    ''' Lays the frame out from its top-left (lbl1X, lbl1Y) and its size (lbl1W by lbl3H), with the
    ''' move handle on its top-left corner and the resize handle on its bottom-right corner.
    ''' </summary>
    Private Sub PlaceFrame()
        ' For a frame at (100, 80) sized 320 by 240, Label4 goes to x 419 and y 81 and Label2 to y
        ' 319. The resize handle's far corner meets (420, 320). The edge thicknesses lbl1H, lbl3W,
        ' lbl2H and lbl4W are kept as they are.
        lbl2X = lbl1X : lbl3X = lbl1X : lbl4X = lbl1X + lbl1W - 1
        lbl3Y = lbl1Y : lbl4Y = lbl1Y + 1 : lbl2Y = lbl1Y + lbl3H - 1
        lbl2W = lbl1W : lbl4H = lbl3H
        Label1.SetBounds(lbl1X, lbl1Y, lbl1W, lbl1H)
        Label2.SetBounds(lbl2X, lbl2Y, lbl2W, lbl2H)
        Label3.SetBounds(lbl3X, lbl3Y, lbl3W, lbl3H)
        Label4.SetBounds(lbl4X, lbl4Y, lbl4W, lbl4H)
        ' The move handle sits 2 pixels right of the corner, on the top edge.
        btnBoxMOVE.Location = New Point(lbl1X + 2, lbl1Y)
        btnBoxRESIZE.Location = New Point(lbl1X + lbl1W - btnBoxRESIZE.Width, lbl1Y + lbl3H - btnBoxRESIZE.Height)
    End Sub

    Private Sub Wsize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wsize.ValueChanged
        ' Both typing into Wsize and Timer12 setting its Value reach here, and either way the
        ' frame is redrawn at the new width.
        lbl1W = Wsize.Value
        PlaceFrame()
    End Sub

    Private Sub Hsize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hsize.ValueChanged
        ' Same for the height, through Hsize.
        lbl3H = Hsize.Value
        PlaceFrame()
    End Sub

    ' While a handle is held down its timer makes the frame follow the pointer.
    Private Sub btnBoxMOVE_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBoxMOVE.MouseDown
        Timer11.Enabled = True
    End Sub

    Private Sub btnBoxMOVE_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBoxMOVE.MouseUp
        Timer11.Enabled = False
    End Sub

    Private Sub btnBoxRESIZE_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBoxRESIZE.MouseDown
        Timer12.Enabled = True
    End Sub

    Private Sub btnBoxRESIZE_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBoxRESIZE.MouseUp
        Timer12.Enabled = False
    End Sub

    Private Sub Timer11_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer11.Tick
        ' The pointer's screen position is turned into client coordinates, the same ones takeaPic
        ' copies from, and the frame's top-left follows it with its size unchanged.
        Dim p As Point = PointToClient(MousePosition)
        lbl1X = p.X
        lbl1Y = p.Y
        PlaceFrame()
    End Sub

    Private Sub Timer12_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer12.Tick
        Dim p As Point = PointToClient(MousePosition)
        ' The bottom-right corner lies at (lbl1X + W - 1, lbl1Y + H - 1).
        Wsize.Value = Math.Min(Math.Max(p.X - lbl1X + 1, Wsize.Minimum), Wsize.Maximum)
        Hsize.Value = Math.Min(Math.Max(p.Y - lbl1Y + 1, Hsize.Minimum), Hsize.Maximum)
    End Sub

    Private Sub btnFontVzble_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontVzble.Click
        ' The pad and its font buttons are hidden or shown together; "rtf" marks the pad as shown.
        Dim show As Boolean = Not RichTextBox1.Visible
        RichTextBox1.Visible = show
        btn16B.Visible = show
        btn18B.Visible = show
        btn22B.Visible = show
        If show Then btnFontVzble.Text = "rtf" Else btnFontVzble.Text = "RTF"
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' Only the clipboard's plain text is pasted, so any formatting on the clipboard is
        ' dropped.
        RichTextBox1.Paste(DataFormats.GetFormat(DataFormats.Text))
    End Sub

    ''' <summary>
    ''' Leaves frame setup without recording and undoes Button2. It is only visible between Button2
    ''' and Button4, so no pictures exist yet and kadr1 and picsCaptured need no reset here.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Button10.Enabled = True
        Button17.Enabled = True
        Button18.Enabled = True
        Button19.Enabled = True
        btnPreview.Enabled = True
        RichTextBox1.Visible = False
        Button11.Visible = False
        Button15.Visible = False
        Button16.Visible = False
        btn16B.Visible = False
        btn18B.Visible = False
        btn22B.Visible = False
        btnFontVzble.Text = "rtf"
        FileNumber.Enabled = True
        btnFontVzble.Visible = False
        btnBoxMOVE.Visible = False
        btnBoxRESIZE.Visible = False
        Button6.Enabled = True
        Wsize.Visible = False
        Hsize.Visible = False
        Button4.Visible = False
        btnStopRecording.Visible = False
        Button3.Visible = False
        Label1.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = False
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Try
            ' GoBack throws when there is no page in that direction, so the exception is swallowed
            ' and the click does nothing; GoForward below works the same way.
            AxWebBrowser1.GoBack()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            AxWebBrowser1.GoForward()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GoURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoURL.Click
        Cursor.Current = Cursors.WaitCursor
        ' Whatever is in the combo box, typed or picked, is passed to the browser as the address.
        AxWebBrowser1.Navigate(ComboBox1.Text, 0, "", "", "")
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub AddURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddURL.Click
        ' The text is added without checks, so an empty entry or a duplicate also becomes a line
        ' of URLs.exe.
        ComboBox1.Items.Add(ComboBox1.Text)
        SaveList(ComboBox1, "URLs.exe")
    End Sub

    Private Sub RemoveURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveURL.Click
        ' Remove takes out the first entry equal to the text and does nothing if there is none;
        ' the file is rewritten either way.
        ComboBox1.Items.Remove(ComboBox1.Text)
        SaveList(ComboBox1, "URLs.exe")
    End Sub

    ' Writes a list one entry a line, the way Form1_Load reads it back at start.
    Private Sub SaveList(ByVal list As ComboBox, ByVal fileName As String)
        ' StreamWriter replaces the file's contents, so after each add or remove the file matches
        ' the list.
        Dim w As New IO.StreamWriter(fileName)
        For Each txt As String In list.Items
            w.WriteLine(txt)
        Next
        w.Close()
    End Sub

    Private Sub FileNumber_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileNumber.ValueChanged
        ' Only the viewer reacts to a new recording number. It always goes back to picture 0 of
        ' that recording.
        If PictureBox1.Visible = True Then
            PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
            ButtonPlus.Visible = True
            ButtonMinus.Visible = True
            kadr = 0
            ' The earlier folder's picture is released, so its file is not held open.
            If Not PictureBox1.Image Is Nothing Then PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
            Try

                Dim s As IO.StreamReader
                s = New IO.StreamReader(Me.FolderNumber.Value & "\" & Me.FileNumber.Value & "\" & kadr & "Comments.rtf")
                ' Up to five lines are joined with no separator between them. ReadLine gives
                ' Nothing past the end, which the string + treats as empty text.
                RichTextBox1.Text = s.ReadLine + s.ReadLine + s.ReadLine + s.ReadLine + s.ReadLine
                s.Close()
            Catch ex As Exception
                RichTextBox1.Text = ""
            End Try
            Try

                ' Picture 0 existing is what decides whether the playback and delete buttons are
                ' offered for this recording.
                PictureBox1.Image = Image.FromFile(Me.FolderNumber.Value & "\" & Me.FileNumber.Value & "\0.exe")
                Button7.Visible = True
                Button8.Visible = True
                btnDeleteMovie.Visible = True
                Button9.Visible = True
            Catch ex As Exception
                If File.Exists("empty.jpg") Then PictureBox1.Image = Image.FromFile("empty.jpg")
                Button7.Visible = False
                Button8.Visible = False
                BtnStopPlay.Visible = False
                btnDeleteMovie.Visible = False
                Button9.Visible = False
                ButtonPlus.Visible = False
                ButtonMinus.Visible = False
            End Try

        End If
    End Sub

    ' Reads the number of the recording's last picture: VP.exe holds the next free number.
    Private Sub ReadLastFrame()
        Dim s As New IO.StreamReader(Me.FolderNumber.Value & "\" & Me.FileNumber.Value & "\VP.exe")
        ' With VP.exe holding 4, pictures 0 to 3 exist and LastFrame becomes 3. A missing file
        ' throws to the caller, which ShowPicture and both delete buttons catch.
        LastFrame = s.ReadLine() - 1
        s.Close()
    End Sub

    ''' <summary>
    ''' Shows picture k of the chosen recording at its own size, with its comment, kept between the
    ''' first picture and the last one that VP.exe counts. Without a recording nothing changes.
    ''' </summary>
    Private Sub ShowPicture(ByVal k As Integer)
        Try
            ReadLastFrame()
            ' Asked-for numbers are kept in range. From picture 2, btnMinus10 asks for -8 and gets
            ' 0; with LastFrame 3, btnPlus10 from 0 asks for 10 and gets 3.
            k = Math.Max(0, Math.Min(k, LastFrame))
            ' The old image is disposed only after the new one has loaded, so a failed load leaves
            ' the current picture on screen.
            Dim shown As Image = PictureBox1.Image
            PictureBox1.Image = Image.FromFile(Me.FolderNumber.Value & "\" & Me.FileNumber.Value & "\" & k & ".exe")
            If Not shown Is Nothing Then shown.Dispose()
            PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
            kadr = k
        Catch ex As Exception
            Exit Sub
        End Try
        Try
            Dim s As IO.StreamReader
            s = New IO.StreamReader(Me.FolderNumber.Value & "\" & Me.FileNumber.Value & "\" & kadr & "Comments.rtf")
            RichTextBox1.Text = s.ReadLine + s.ReadLine + s.ReadLine + s.ReadLine + s.ReadLine
            s.Close()
        Catch ex As Exception
            RichTextBox1.Text = ""
        End Try
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ShowPicture(kadr - 1)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ShowPicture(kadr + 1)
    End Sub

    Private Sub btnMinus10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinus10.Click
        ShowPicture(kadr - 10)
    End Sub

    Private Sub btnPlus10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlus10.Click
        ShowPicture(kadr + 10)
    End Sub

    ' Shows the picture stretched to its shown size times factor.
    Private Sub Zoom(ByVal factor As Double)
        ' Each press multiplies the box's current size, so 1.25 then 0.8 comes back to the start:
        ' 640 by 480 becomes 800 by 600 and back again. Stretching makes the picture fill the box;
        ' the next ShowPicture returns to AutoSize.
        Dim shown As Size = PictureBox1.Size
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox1.Size = New Size(shown.Width * factor, shown.Height * factor)
    End Sub

    Private Sub ButtonPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlus.Click
        Zoom(1.25)
    End Sub

    Private Sub ButtonMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMinus.Click
        Zoom(0.8)
    End Sub

    ' rotate 90: only the shown picture turns; its file stays as it is. A copy is turned, since
    ' libgdiplus cannot turn a drawn picture read from a file; the loaded one releases its file.
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim loaded As Image = PictureBox1.Image
        PictureBox1.Image = New Bitmap(loaded)
        loaded.Dispose()
        PictureBox1.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        ' Width and height swap so the turned picture keeps its scale in the box.
        PictureBox1.Size = New Size(PictureBox1.Height, PictureBox1.Width)
        PictureBox1.Refresh()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' The comment pad becomes editable; Button16 saves it and locks it again.
        RichTextBox1.ReadOnly = False
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' The whole pad replaces the shown picture's comment file; with kadr = 2 it goes to
        ' 2Comments.rtf.
        Dim w As New IO.StreamWriter(Me.FolderNumber.Value & "\" & Me.FileNumber.Value & "\" & kadr & "Comments.rtf")
        w.WriteLine(Me.RichTextBox1.Text)
        w.Close()
        RichTextBox1.ReadOnly = True
    End Sub

    ' delete pic: the pictures and comments after the shown one move down a number.
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim movie As String = Me.FolderNumber.Value & "\" & Me.FileNumber.Value & "\"
        Try
            ReadLastFrame()
            ' The shown picture's file is released before it is deleted.
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
            ' With VP.exe at 4 (pictures 0 to 3) and picture 1 shown, 1.exe is deleted, 2 and 3
            ' become 1 and 2, and VP.exe gets 3. The old LastFrame is the new count.
            File.Delete(movie & kadr & ".exe")
            File.Delete(movie & kadr & "Comments.rtf")
            For k As Integer = kadr + 1 To LastFrame
                File.Move(movie & k & ".exe", movie & k - 1 & ".exe")
                File.Move(movie & k & "Comments.rtf", movie & k - 1 & "Comments.rtf")
            Next
            Dim ww As New IO.StreamWriter(movie & "VP.exe")
            ww.WriteLine(CStr(LastFrame))
            ww.Close()
        Catch ex As Exception
        End Try
        ' LastFrame still holds the value read before the delete, so above 0 means a picture is
        ' left. ShowPicture then clamps kadr, so deleting the last picture shows the one before
        ' it. Deleting the only picture resets the viewer as a new recording number would.
        If LastFrame > 0 Then
            ShowPicture(kadr)
        Else
            FileNumber_ValueChanged(sender, e)
        End If
    End Sub

    ' delete all: every picture and comment of the recording, and its VP.exe.
    Private Sub btnDeleteMovie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteMovie.Click
        Dim movie As String = Me.FolderNumber.Value & "\" & Me.FileNumber.Value & "\"
        Try
            ReadLastFrame()
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
            ' File.Delete does nothing for a file that is not there, so a missing comment does not
            ' stop the loop.
            For k As Integer = 0 To LastFrame
                File.Delete(movie & k & ".exe")
                File.Delete(movie & k & "Comments.rtf")
            Next
            File.Delete(movie & "VP.exe")
        Catch ex As Exception
        End Try
        ' The refresh then finds no 0.exe and shows the placeholder with the playback buttons
        ' hidden.
        FileNumber_ValueChanged(sender, e)
    End Sub

    ' Print  picture: a print preview of the shown picture, printed from there.
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        PrintPreviewDialog1.Document = printPicture
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub printPicture_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printPicture.PrintPage
        ' The picture is drawn unscaled from the top-left corner of the margins. HasMorePages
        ' stays false, so the document is a single page.
        e.Graphics.DrawImage(PictureBox1.Image, e.MarginBounds.Location)
    End Sub

    Private Sub AxWebBrowser1_DownloadBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxWebBrowser1.DownloadBegin

        ' Timer3 blinks Button14 while the page downloads and has turned it red.
        Timer3.Enabled = True
        Button14.BackColor = Color.Red
    End Sub

    Private Sub AxWebBrowser1_DownloadComplete(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxWebBrowser1.DownloadComplete
        ' Button14 is set visible again because a blink tick may have just hidden it, and green
        ' marks the download as finished.
        Timer3.Enabled = False
        Button14.Visible = True
        Button14.BackColor = Color.Green
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If Button14.Visible = False Then
            Button14.Visible = True
        Else : Button14.Visible = False
        End If
    End Sub

    Private Sub btn16B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn16B.Click
        ' Each button holds the font it applies, so the sizes are set on the buttons themselves.
        RichTextBox1.Font = btn16B.Font
    End Sub

    Private Sub btn18B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn18B.Click
        RichTextBox1.Font = btn18B.Font
    End Sub

    Private Sub btn22B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn22B.Click
        RichTextBox1.Font = btn22B.Font
    End Sub


End Class
