Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.btnStopRecording = New System.Windows.Forms.Button()
        Me.BtnStopPlay = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.FileNumber = New System.Windows.Forms.NumericUpDown()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.btn22B = New System.Windows.Forms.Button()
        Me.btn18B = New System.Windows.Forms.Button()
        Me.btn16B = New System.Windows.Forms.Button()
        Me.btnColor = New System.Windows.Forms.Button()
        Me.btnFontVzble = New System.Windows.Forms.Button()
        Me.GoURL = New System.Windows.Forms.Button()
        Me.AxWebBrowser1 = New AxSHDocVw.AxWebBrowser()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnDeleteMovie = New System.Windows.Forms.Button()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Wsize = New System.Windows.Forms.NumericUpDown()
        Me.Hsize = New System.Windows.Forms.NumericUpDown()
        Me.ButtonCapture = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ButtonPlus = New System.Windows.Forms.Button()
        Me.ButtonMinus = New System.Windows.Forms.Button()
        Me.printPicture = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.btnBoxMOVE = New System.Windows.Forms.Button()
        Me.btnBoxRESIZE = New System.Windows.Forms.Button()
        Me.Timer11 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer12 = New System.Windows.Forms.Timer(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.AddURL = New System.Windows.Forms.Button()
        Me.RemoveURL = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnSaveFileName = New System.Windows.Forms.Button()
        Me.btnAbortFileRNM = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.btnMinus10 = New System.Windows.Forms.Button()
        Me.btnPlus10 = New System.Windows.Forms.Button()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.lblCB3 = New System.Windows.Forms.Label()
        Me.FolderNumber = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnSaveFolder = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        CType(Me.FileNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWebBrowser1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wsize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Hsize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(116, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(66, 24)
        Me.Button4.TabIndex = 12
        Me.Button4.Text = "START"
        Me.Button4.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 40
        '
        'btnQuit
        '
        Me.btnQuit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuit.Location = New System.Drawing.Point(632, -20)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(4, 20)
        Me.btnQuit.TabIndex = 15
        Me.btnQuit.Text = "&q"
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(0, 0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(48, 30)
        Me.Button6.TabIndex = 17
        Me.Button6.TabStop = False
        Me.Button6.Text = "Viewer off"
        '
        'btnStopRecording
        '
        Me.btnStopRecording.Location = New System.Drawing.Point(166, 2)
        Me.btnStopRecording.Name = "btnStopRecording"
        Me.btnStopRecording.Size = New System.Drawing.Size(61, 26)
        Me.btnStopRecording.TabIndex = 20
        Me.btnStopRecording.TabStop = False
        Me.btnStopRecording.Text = "DONE"
        Me.btnStopRecording.Visible = False
        '
        'BtnStopPlay
        '
        Me.BtnStopPlay.Location = New System.Drawing.Point(104, 458)
        Me.BtnStopPlay.Name = "BtnStopPlay"
        Me.BtnStopPlay.Size = New System.Drawing.Size(74, 24)
        Me.BtnStopPlay.TabIndex = 22
        Me.BtnStopPlay.TabStop = False
        Me.BtnStopPlay.Text = " &STOP "
        Me.BtnStopPlay.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(52, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(66, 24)
        Me.Button2.TabIndex = 27
        Me.Button2.Text = "RECORD"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(52, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(68, 24)
        Me.Button3.TabIndex = 28
        Me.Button3.TabStop = False
        Me.Button3.Text = "ABORT"
        Me.Button3.Visible = False
        '
        'FileNumber
        '
        Me.FileNumber.BackColor = System.Drawing.Color.White
        Me.FileNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FileNumber.ForeColor = System.Drawing.Color.Red
        Me.FileNumber.Location = New System.Drawing.Point(544, -50)
        Me.FileNumber.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.FileNumber.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.FileNumber.Name = "FileNumber"
        Me.FileNumber.ReadOnly = True
        Me.FileNumber.Size = New System.Drawing.Size(34, 20)
        Me.FileNumber.TabIndex = 37
        Me.FileNumber.TabStop = False
        Me.FileNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FileNumber.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button12.Location = New System.Drawing.Point(624, 26)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(32, 24)
        Me.Button12.TabIndex = 38
        Me.Button12.TabStop = False
        Me.Button12.Text = "<"
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button13.Location = New System.Drawing.Point(658, 26)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(32, 24)
        Me.Button13.TabIndex = 39
        Me.Button13.TabStop = False
        Me.Button13.Text = ">"
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Red
        Me.Button14.Location = New System.Drawing.Point(654, 26)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(6, 24)
        Me.Button14.TabIndex = 45
        Me.Button14.TabStop = False
        Me.Button14.Visible = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 200
        '
        'btn22B
        '
        Me.btn22B.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btn22B.Location = New System.Drawing.Point(766, 378)
        Me.btn22B.Name = "btn22B"
        Me.btn22B.Size = New System.Drawing.Size(60, 48)
        Me.btn22B.TabIndex = 66
        Me.btn22B.TabStop = False
        Me.btn22B.Text = "22"
        Me.btn22B.Visible = False
        '
        'btn18B
        '
        Me.btn18B.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btn18B.Location = New System.Drawing.Point(698, 388)
        Me.btn18B.Name = "btn18B"
        Me.btn18B.Size = New System.Drawing.Size(56, 40)
        Me.btn18B.TabIndex = 65
        Me.btn18B.TabStop = False
        Me.btn18B.Text = "18"
        Me.btn18B.Visible = False
        '
        'btn16B
        '
        Me.btn16B.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btn16B.Location = New System.Drawing.Point(642, 392)
        Me.btn16B.Name = "btn16B"
        Me.btn16B.Size = New System.Drawing.Size(46, 36)
        Me.btn16B.TabIndex = 64
        Me.btn16B.TabStop = False
        Me.btn16B.Text = "16"
        Me.btn16B.Visible = False
        '
        'btnColor
        '
        Me.btnColor.BackColor = System.Drawing.Color.Green
        Me.btnColor.Location = New System.Drawing.Point(810, 2)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(8, 12)
        Me.btnColor.TabIndex = 73
        Me.btnColor.TabStop = False
        '
        'btnFontVzble
        '
        Me.btnFontVzble.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnFontVzble.Location = New System.Drawing.Point(786, 2)
        Me.btnFontVzble.Name = "btnFontVzble"
        Me.btnFontVzble.Size = New System.Drawing.Size(24, 24)
        Me.btnFontVzble.TabIndex = 74
        Me.btnFontVzble.TabStop = False
        Me.btnFontVzble.Text = "rtf"
        Me.btnFontVzble.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFontVzble.Visible = False
        '
        'GoURL
        '
        Me.GoURL.BackColor = System.Drawing.Color.Green
        Me.GoURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GoURL.Location = New System.Drawing.Point(684, 6)
        Me.GoURL.Name = "GoURL"
        Me.GoURL.Size = New System.Drawing.Size(30, 18)
        Me.GoURL.TabIndex = 76
        Me.GoURL.TabStop = False
        Me.GoURL.Text = "GO"
        '
        'AxWebBrowser1
        '
        Me.AxWebBrowser1.Enabled = True
        Me.AxWebBrowser1.Location = New System.Drawing.Point(0, 50)
        Me.AxWebBrowser1.OcxState = CType(resources.GetObject("AxWebBrowser1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWebBrowser1.Size = New System.Drawing.Size(20, 20)
        Me.AxWebBrowser1.TabIndex = 104
        Me.AxWebBrowser1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(480, 2)
        Me.Label1.TabIndex = 139
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 439)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(480, 2)
        Me.Label2.TabIndex = 140
        Me.Label2.Text = "Label2"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(0, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(2, 360)
        Me.Label3.TabIndex = 141
        Me.Label3.Text = "Label3"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(479, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(2, 360)
        Me.Label4.TabIndex = 142
        Me.Label4.Text = "Label4"
        Me.Label4.Visible = False
        '
        'Timer9
        '
        Me.Timer9.Enabled = True
        Me.Timer9.Interval = 3000
        '
        'RichTextBox1
        '
        Me.RichTextBox1.AcceptsTab = True
        Me.RichTextBox1.AutoSize = True
        Me.RichTextBox1.AutoWordSelection = True
        Me.RichTextBox1.BackColor = System.Drawing.Color.Green
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox1.ImeMode = System.Windows.Forms.ImeMode.On
        Me.RichTextBox1.Location = New System.Drawing.Point(634, 56)
        Me.RichTextBox1.MaxLength = 100000
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(300, 308)
        Me.RichTextBox1.TabIndex = 172
        Me.RichTextBox1.TabStop = False
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button7.Location = New System.Drawing.Point(974, 88)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(76, 26)
        Me.Button7.TabIndex = 173
        Me.Button7.TabStop = False
        Me.Button7.Text = "<=picture"
        Me.Button7.Visible = False
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button8.Location = New System.Drawing.Point(978, 120)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(88, 28)
        Me.Button8.TabIndex = 174
        Me.Button8.TabStop = False
        Me.Button8.Text = "picture=>"
        Me.Button8.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.Green
        Me.btnDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDelete.Location = New System.Drawing.Point(690, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(96, 24)
        Me.btnDelete.TabIndex = 176
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "Print  picture"
        Me.btnDelete.Visible = False
        '
        'btnDeleteMovie
        '
        Me.btnDeleteMovie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDeleteMovie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnDeleteMovie.Location = New System.Drawing.Point(956, 152)
        Me.btnDeleteMovie.Name = "btnDeleteMovie"
        Me.btnDeleteMovie.Size = New System.Drawing.Size(78, 32)
        Me.btnDeleteMovie.TabIndex = 177
        Me.btnDeleteMovie.TabStop = False
        Me.btnDeleteMovie.Text = "delete all"
        Me.btnDeleteMovie.Visible = False
        '
        'Timer5
        '
        Me.Timer5.Interval = 3000
        '
        'Wsize
        '
        Me.Wsize.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Wsize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Wsize.ForeColor = System.Drawing.Color.Yellow
        Me.Wsize.Location = New System.Drawing.Point(228, -4)
        Me.Wsize.Maximum = New Decimal(New Integer() {1400, 0, 0, 0})
        Me.Wsize.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Wsize.Name = "Wsize"
        Me.Wsize.ReadOnly = True
        Me.Wsize.Size = New System.Drawing.Size(56, 20)
        Me.Wsize.TabIndex = 192
        Me.Wsize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Wsize.Value = New Decimal(New Integer() {480, 0, 0, 0})
        Me.Wsize.Visible = False
        '
        'Hsize
        '
        Me.Hsize.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Hsize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Hsize.ForeColor = System.Drawing.Color.Yellow
        Me.Hsize.Location = New System.Drawing.Point(228, 12)
        Me.Hsize.Maximum = New Decimal(New Integer() {900, 0, 0, 0})
        Me.Hsize.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Hsize.Name = "Hsize"
        Me.Hsize.ReadOnly = True
        Me.Hsize.Size = New System.Drawing.Size(56, 20)
        Me.Hsize.TabIndex = 193
        Me.Hsize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Hsize.Value = New Decimal(New Integer() {360, 0, 0, 0})
        Me.Hsize.Visible = False
        '
        'ButtonCapture
        '
        Me.ButtonCapture.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ButtonCapture.Location = New System.Drawing.Point(98, 2)
        Me.ButtonCapture.Name = "ButtonCapture"
        Me.ButtonCapture.Size = New System.Drawing.Size(68, 26)
        Me.ButtonCapture.TabIndex = 194
        Me.ButtonCapture.Text = "Capture"
        Me.ButtonCapture.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 24)
        Me.Label5.TabIndex = 195
        Me.Label5.Text = "captured:"
        Me.Label5.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(58, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 28)
        Me.Label6.TabIndex = 196
        Me.Label6.Visible = False
        '
        'ButtonPlus
        '
        Me.ButtonPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ButtonPlus.Location = New System.Drawing.Point(762, 26)
        Me.ButtonPlus.Name = "ButtonPlus"
        Me.ButtonPlus.Size = New System.Drawing.Size(24, 24)
        Me.ButtonPlus.TabIndex = 197
        Me.ButtonPlus.Text = "+"
        Me.ButtonPlus.Visible = False
        '
        'ButtonMinus
        '
        Me.ButtonMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ButtonMinus.Location = New System.Drawing.Point(786, 26)
        Me.ButtonMinus.Name = "ButtonMinus"
        Me.ButtonMinus.Size = New System.Drawing.Size(24, 24)
        Me.ButtonMinus.TabIndex = 198
        Me.ButtonMinus.Text = "-"
        Me.ButtonMinus.Visible = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(109, 348)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'btnBoxMOVE
        '
        Me.btnBoxMOVE.Image = CType(resources.GetObject("btnBoxMOVE.Image"), System.Drawing.Image)
        Me.btnBoxMOVE.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnBoxMOVE.Location = New System.Drawing.Point(2, 80)
        Me.btnBoxMOVE.Name = "btnBoxMOVE"
        Me.btnBoxMOVE.Size = New System.Drawing.Size(30, 30)
        Me.btnBoxMOVE.TabIndex = 199
        Me.btnBoxMOVE.Visible = False
        '
        'btnBoxRESIZE
        '
        Me.btnBoxRESIZE.Image = CType(resources.GetObject("btnBoxRESIZE.Image"), System.Drawing.Image)
        Me.btnBoxRESIZE.Location = New System.Drawing.Point(440, 398)
        Me.btnBoxRESIZE.Name = "btnBoxRESIZE"
        Me.btnBoxRESIZE.Size = New System.Drawing.Size(40, 42)
        Me.btnBoxRESIZE.TabIndex = 200
        Me.btnBoxRESIZE.Visible = False
        '
        'Timer11
        '
        Me.Timer11.Interval = 10
        '
        'Timer12
        '
        Me.Timer12.Interval = 10
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(266, -4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 34)
        Me.Label7.TabIndex = 201
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button1.Location = New System.Drawing.Point(690, 26)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 24)
        Me.Button1.TabIndex = 202
        Me.Button1.Text = "rotate 90"
        Me.Button1.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(494, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(194, 23)
        Me.ComboBox1.TabIndex = 203
        Me.ComboBox1.Text = " type URL or use this DDList  =>"
        '
        'AddURL
        '
        Me.AddURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.AddURL.Location = New System.Drawing.Point(498, 28)
        Me.AddURL.Name = "AddURL"
        Me.AddURL.Size = New System.Drawing.Size(60, 22)
        Me.AddURL.TabIndex = 204
        Me.AddURL.Text = "Add URL"
        '
        'RemoveURL
        '
        Me.RemoveURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RemoveURL.Location = New System.Drawing.Point(556, 28)
        Me.RemoveURL.Name = "RemoveURL"
        Me.RemoveURL.Size = New System.Drawing.Size(54, 22)
        Me.RemoveURL.TabIndex = 205
        Me.RemoveURL.Text = "Remove"
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button9.Location = New System.Drawing.Point(992, 188)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(74, 36)
        Me.Button9.TabIndex = 208
        Me.Button9.TabStop = False
        Me.Button9.Text = "delete  pic"
        Me.Button9.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownWidth = 210
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox2.Location = New System.Drawing.Point(284, 22)
        Me.ComboBox2.MaxDropDownItems = 50
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox2.Sorted = True
        Me.ComboBox2.TabIndex = 209
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button10.Location = New System.Drawing.Point(266, 24)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(18, 22)
        Me.Button10.TabIndex = 210
        Me.Button10.Text = "Rename  FILE"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(288, 58)
        Me.TextBox1.MaxLength = 33
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(186, 21)
        Me.TextBox1.TabIndex = 212
        Me.TextBox1.Text = "Type new FILE name here"
        Me.TextBox1.Visible = False
        '
        'btnSaveFileName
        '
        Me.btnSaveFileName.Location = New System.Drawing.Point(296, 90)
        Me.btnSaveFileName.Name = "btnSaveFileName"
        Me.btnSaveFileName.Size = New System.Drawing.Size(66, 34)
        Me.btnSaveFileName.TabIndex = 213
        Me.btnSaveFileName.Text = "SAVE"
        Me.btnSaveFileName.Visible = False
        '
        'btnAbortFileRNM
        '
        Me.btnAbortFileRNM.Location = New System.Drawing.Point(374, 90)
        Me.btnAbortFileRNM.Name = "btnAbortFileRNM"
        Me.btnAbortFileRNM.Size = New System.Drawing.Size(66, 34)
        Me.btnAbortFileRNM.TabIndex = 214
        Me.btnAbortFileRNM.Text = "ABORT"
        Me.btnAbortFileRNM.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.Location = New System.Drawing.Point(284, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(190, 24)
        Me.Label9.TabIndex = 215
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(854, 378)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(76, 46)
        Me.Button15.TabIndex = 217
        Me.Button15.TabStop = False
        Me.Button15.Text = "Add/Edit "
        Me.Button15.Visible = False
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(854, 426)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(76, 46)
        Me.Button16.TabIndex = 218
        Me.Button16.TabStop = False
        Me.Button16.Text = "SAVE"
        Me.Button16.Visible = False
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(754, 428)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(98, 44)
        Me.Button11.TabIndex = 219
        Me.Button11.Text = "PASTE  Text "
        Me.Button11.Visible = False
        '
        'btnMinus10
        '
        Me.btnMinus10.Location = New System.Drawing.Point(54, 6)
        Me.btnMinus10.Name = "btnMinus10"
        Me.btnMinus10.Size = New System.Drawing.Size(36, 20)
        Me.btnMinus10.TabIndex = 220
        Me.btnMinus10.Text = "- 10"
        Me.btnMinus10.Visible = False
        '
        'btnPlus10
        '
        Me.btnPlus10.Location = New System.Drawing.Point(230, 6)
        Me.btnPlus10.Name = "btnPlus10"
        Me.btnPlus10.Size = New System.Drawing.Size(36, 20)
        Me.btnPlus10.TabIndex = 221
        Me.btnPlus10.Text = "+10"
        Me.btnPlus10.Visible = False
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownWidth = 210
        Me.ComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox3.Location = New System.Drawing.Point(284, 0)
        Me.ComboBox3.MaxDropDownItems = 50
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox3.Sorted = True
        Me.ComboBox3.TabIndex = 222
        '
        'Button17
        '
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button17.Location = New System.Drawing.Point(266, 0)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(18, 24)
        Me.Button17.TabIndex = 223
        Me.Button17.Text = "Rename  FOLDER"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblCB3
        '
        Me.lblCB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCB3.Location = New System.Drawing.Point(284, -2)
        Me.lblCB3.Name = "lblCB3"
        Me.lblCB3.Size = New System.Drawing.Size(190, 24)
        Me.lblCB3.TabIndex = 224
        Me.lblCB3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'FolderNumber
        '
        Me.FolderNumber.BackColor = System.Drawing.Color.White
        Me.FolderNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FolderNumber.ForeColor = System.Drawing.Color.Red
        Me.FolderNumber.Location = New System.Drawing.Point(598, -50)
        Me.FolderNumber.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.FolderNumber.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.FolderNumber.Name = "FolderNumber"
        Me.FolderNumber.ReadOnly = True
        Me.FolderNumber.Size = New System.Drawing.Size(34, 20)
        Me.FolderNumber.TabIndex = 225
        Me.FolderNumber.TabStop = False
        Me.FolderNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FolderNumber.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Green
        Me.PictureBox1.Location = New System.Drawing.Point(6, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(496, 382)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 226
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'btnSaveFolder
        '
        Me.btnSaveFolder.Location = New System.Drawing.Point(296, 90)
        Me.btnSaveFolder.Name = "btnSaveFolder"
        Me.btnSaveFolder.Size = New System.Drawing.Size(66, 34)
        Me.btnSaveFolder.TabIndex = 227
        Me.btnSaveFolder.Text = "SAVE"
        Me.btnSaveFolder.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(3, 52)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1, 1)
        Me.PictureBox2.TabIndex = 229
        Me.PictureBox2.TabStop = False
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button18.Location = New System.Drawing.Point(66, 30)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(66, 20)
        Me.Button18.TabIndex = 230
        Me.Button18.Text = "Save"
        '
        'btnPreview
        '
        Me.btnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(0, 30)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(66, 20)
        Me.btnPreview.TabIndex = 231
        Me.btnPreview.Text = "Preview"
        '
        'Button19
        '
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button19.Location = New System.Drawing.Point(132, 30)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(66, 20)
        Me.Button19.TabIndex = 232
        Me.Button19.Text = "Cancel"
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.Green
        Me.Button21.Location = New System.Drawing.Point(810, 14)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(8, 12)
        Me.Button21.TabIndex = 234
        Me.Button21.TabStop = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.Green
        Me.Button22.Location = New System.Drawing.Point(810, 26)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(8, 12)
        Me.Button22.TabIndex = 235
        Me.Button22.TabStop = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Green
        Me.Button23.Location = New System.Drawing.Point(810, 38)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(8, 12)
        Me.Button23.TabIndex = 236
        Me.Button23.TabStop = False
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button5.Location = New System.Drawing.Point(198, 30)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(66, 20)
        Me.Button5.TabIndex = 237
        Me.Button5.Text = "HELP?"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(0, 50)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(56, 32)
        Me.Button20.TabIndex = 238
        Me.Button20.Text = "Get full version!"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.Green
        Me.ClientSize = New System.Drawing.Size(1432, 874)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btnSaveFolder)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.FolderNumber)
        Me.Controls.Add(Me.lblCB3)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.btnPlus10)
        Me.Controls.Add(Me.btnMinus10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnAbortFileRNM)
        Me.Controls.Add(Me.btnSaveFileName)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.RemoveURL)
        Me.Controls.Add(Me.AddURL)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnBoxRESIZE)
        Me.Controls.Add(Me.btnBoxMOVE)
        Me.Controls.Add(Me.ButtonMinus)
        Me.Controls.Add(Me.ButtonPlus)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ButtonCapture)
        Me.Controls.Add(Me.Hsize)
        Me.Controls.Add(Me.Wsize)
        Me.Controls.Add(Me.btnDeleteMovie)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AxWebBrowser1)
        Me.Controls.Add(Me.GoURL)
        Me.Controls.Add(Me.btnFontVzble)
        Me.Controls.Add(Me.btnColor)
        Me.Controls.Add(Me.btn22B)
        Me.Controls.Add(Me.btn18B)
        Me.Controls.Add(Me.btn16B)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.FileNumber)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.BtnStopPlay)
        Me.Controls.Add(Me.btnStopRecording)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.btnQuit)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ForeColor = System.Drawing.Color.Yellow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(930, 600)
        Me.Name = "Form1"
        Me.Text = "Screen Photografer   recorder/player                                                                                       " & _
        "      author@mail.example"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.FileNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWebBrowser1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wsize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Hsize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
