<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Paint_Toolbox
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Paint_Toolbox))
        Me.btn_switch = New System.Windows.Forms.PictureBox
        Me.btn_curve = New System.Windows.Forms.PictureBox
        Me.lab_draw = New System.Windows.Forms.Label
        Me.lab_line = New System.Windows.Forms.Label
        Me.btn_line = New System.Windows.Forms.PictureBox
        Me.lab_squareNoFill = New System.Windows.Forms.Label
        Me.btn_squareNoFill = New System.Windows.Forms.PictureBox
        Me.lab_squareFill = New System.Windows.Forms.Label
        Me.btn_squareFill = New System.Windows.Forms.PictureBox
        Me.lab_circleFill = New System.Windows.Forms.Label
        Me.btn_circleFill = New System.Windows.Forms.PictureBox
        Me.lab_circleNoFill = New System.Windows.Forms.Label
        Me.btn_circleNoFill = New System.Windows.Forms.PictureBox
        Me.break1 = New System.Windows.Forms.Label
        Me.lab_penWidth = New System.Windows.Forms.Label
        Me.btn_penWidth = New System.Windows.Forms.NumericUpDown
        Me.lab_penColor = New System.Windows.Forms.Label
        Me.btn_penColor = New System.Windows.Forms.Label
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.break2 = New System.Windows.Forms.Label
        Me.lab_clear = New System.Windows.Forms.Label
        Me.btn_clear = New System.Windows.Forms.PictureBox
        Me.lab_saveBg = New System.Windows.Forms.Label
        Me.btn_saveBg = New System.Windows.Forms.PictureBox
        Me.lab_saveScreen = New System.Windows.Forms.Label
        Me.btn_saveScreen = New System.Windows.Forms.PictureBox
        Me.lab_openBg = New System.Windows.Forms.Label
        Me.btn_openBg = New System.Windows.Forms.PictureBox
        Me.lab_about = New System.Windows.Forms.Label
        Me.btn_about = New System.Windows.Forms.PictureBox
        Me.break3 = New System.Windows.Forms.Label
        Me.lab_exit = New System.Windows.Forms.Label
        Me.btn_exit = New System.Windows.Forms.PictureBox
        Me.lab_bgColor = New System.Windows.Forms.Label
        Me.btn_bgColor = New System.Windows.Forms.Label
        Me.btn_bgTrans = New System.Windows.Forms.Label
        Me.btn_position = New System.Windows.Forms.Label
        Me.time = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.time_sec = New System.Windows.Forms.Label
        CType(Me.btn_switch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_curve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_line, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_squareNoFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_squareFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_circleFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_circleNoFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_penWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_clear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_saveBg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_saveScreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_openBg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_about, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_switch
        '
        Me.btn_switch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_switch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_switch.Image = CType(resources.GetObject("btn_switch.Image"), System.Drawing.Image)
        Me.btn_switch.Location = New System.Drawing.Point(0, 5)
        Me.btn_switch.Name = "btn_switch"
        Me.btn_switch.Size = New System.Drawing.Size(30, 30)
        Me.btn_switch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_switch.TabIndex = 0
        Me.btn_switch.TabStop = False
        '
        'btn_curve
        '
        Me.btn_curve.BackColor = System.Drawing.Color.White
        Me.btn_curve.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_curve.Image = CType(resources.GetObject("btn_curve.Image"), System.Drawing.Image)
        Me.btn_curve.Location = New System.Drawing.Point(36, 5)
        Me.btn_curve.Name = "btn_curve"
        Me.btn_curve.Size = New System.Drawing.Size(30, 30)
        Me.btn_curve.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_curve.TabIndex = 2
        Me.btn_curve.TabStop = False
        '
        'lab_draw
        '
        Me.lab_draw.Location = New System.Drawing.Point(36, 35)
        Me.lab_draw.Name = "lab_draw"
        Me.lab_draw.Size = New System.Drawing.Size(30, 15)
        Me.lab_draw.TabIndex = 0
        Me.lab_draw.Text = "曲線"
        Me.lab_draw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_line
        '
        Me.lab_line.Location = New System.Drawing.Point(72, 35)
        Me.lab_line.Name = "lab_line"
        Me.lab_line.Size = New System.Drawing.Size(30, 15)
        Me.lab_line.TabIndex = 3
        Me.lab_line.Text = "直線"
        Me.lab_line.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_line
        '
        Me.btn_line.BackColor = System.Drawing.Color.White
        Me.btn_line.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_line.Image = CType(resources.GetObject("btn_line.Image"), System.Drawing.Image)
        Me.btn_line.Location = New System.Drawing.Point(72, 5)
        Me.btn_line.Name = "btn_line"
        Me.btn_line.Size = New System.Drawing.Size(30, 30)
        Me.btn_line.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_line.TabIndex = 4
        Me.btn_line.TabStop = False
        '
        'lab_squareNoFill
        '
        Me.lab_squareNoFill.Location = New System.Drawing.Point(108, 35)
        Me.lab_squareNoFill.Name = "lab_squareNoFill"
        Me.lab_squareNoFill.Size = New System.Drawing.Size(30, 15)
        Me.lab_squareNoFill.TabIndex = 5
        Me.lab_squareNoFill.Text = "矩形"
        Me.lab_squareNoFill.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_squareNoFill
        '
        Me.btn_squareNoFill.BackColor = System.Drawing.Color.White
        Me.btn_squareNoFill.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_squareNoFill.Image = CType(resources.GetObject("btn_squareNoFill.Image"), System.Drawing.Image)
        Me.btn_squareNoFill.Location = New System.Drawing.Point(108, 5)
        Me.btn_squareNoFill.Name = "btn_squareNoFill"
        Me.btn_squareNoFill.Size = New System.Drawing.Size(30, 30)
        Me.btn_squareNoFill.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_squareNoFill.TabIndex = 6
        Me.btn_squareNoFill.TabStop = False
        '
        'lab_squareFill
        '
        Me.lab_squareFill.Location = New System.Drawing.Point(144, 35)
        Me.lab_squareFill.Name = "lab_squareFill"
        Me.lab_squareFill.Size = New System.Drawing.Size(30, 15)
        Me.lab_squareFill.TabIndex = 7
        Me.lab_squareFill.Text = "矩形"
        Me.lab_squareFill.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_squareFill
        '
        Me.btn_squareFill.BackColor = System.Drawing.Color.White
        Me.btn_squareFill.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_squareFill.Image = CType(resources.GetObject("btn_squareFill.Image"), System.Drawing.Image)
        Me.btn_squareFill.Location = New System.Drawing.Point(144, 5)
        Me.btn_squareFill.Name = "btn_squareFill"
        Me.btn_squareFill.Size = New System.Drawing.Size(30, 30)
        Me.btn_squareFill.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_squareFill.TabIndex = 8
        Me.btn_squareFill.TabStop = False
        '
        'lab_circleFill
        '
        Me.lab_circleFill.Location = New System.Drawing.Point(216, 35)
        Me.lab_circleFill.Name = "lab_circleFill"
        Me.lab_circleFill.Size = New System.Drawing.Size(30, 15)
        Me.lab_circleFill.TabIndex = 11
        Me.lab_circleFill.Text = "圓形"
        Me.lab_circleFill.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_circleFill
        '
        Me.btn_circleFill.BackColor = System.Drawing.Color.White
        Me.btn_circleFill.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_circleFill.Image = CType(resources.GetObject("btn_circleFill.Image"), System.Drawing.Image)
        Me.btn_circleFill.Location = New System.Drawing.Point(216, 5)
        Me.btn_circleFill.Name = "btn_circleFill"
        Me.btn_circleFill.Size = New System.Drawing.Size(30, 30)
        Me.btn_circleFill.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_circleFill.TabIndex = 12
        Me.btn_circleFill.TabStop = False
        '
        'lab_circleNoFill
        '
        Me.lab_circleNoFill.Location = New System.Drawing.Point(180, 35)
        Me.lab_circleNoFill.Name = "lab_circleNoFill"
        Me.lab_circleNoFill.Size = New System.Drawing.Size(30, 15)
        Me.lab_circleNoFill.TabIndex = 9
        Me.lab_circleNoFill.Text = "圓形"
        Me.lab_circleNoFill.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_circleNoFill
        '
        Me.btn_circleNoFill.BackColor = System.Drawing.Color.White
        Me.btn_circleNoFill.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_circleNoFill.Image = CType(resources.GetObject("btn_circleNoFill.Image"), System.Drawing.Image)
        Me.btn_circleNoFill.Location = New System.Drawing.Point(180, 5)
        Me.btn_circleNoFill.Name = "btn_circleNoFill"
        Me.btn_circleNoFill.Size = New System.Drawing.Size(30, 30)
        Me.btn_circleNoFill.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_circleNoFill.TabIndex = 10
        Me.btn_circleNoFill.TabStop = False
        '
        'break1
        '
        Me.break1.AutoSize = True
        Me.break1.Font = New System.Drawing.Font("新細明體", 30.0!)
        Me.break1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.break1.Location = New System.Drawing.Point(248, 7)
        Me.break1.Name = "break1"
        Me.break1.Size = New System.Drawing.Size(25, 40)
        Me.break1.TabIndex = 13
        Me.break1.Text = "|"
        Me.break1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_penWidth
        '
        Me.lab_penWidth.Location = New System.Drawing.Point(274, 35)
        Me.lab_penWidth.Name = "lab_penWidth"
        Me.lab_penWidth.Size = New System.Drawing.Size(55, 15)
        Me.lab_penWidth.TabIndex = 14
        Me.lab_penWidth.Text = "筆畫大小"
        Me.lab_penWidth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_penWidth
        '
        Me.btn_penWidth.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.btn_penWidth.Location = New System.Drawing.Point(274, 9)
        Me.btn_penWidth.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.btn_penWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.btn_penWidth.Name = "btn_penWidth"
        Me.btn_penWidth.Size = New System.Drawing.Size(55, 22)
        Me.btn_penWidth.TabIndex = 16
        Me.btn_penWidth.TabStop = False
        Me.btn_penWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.btn_penWidth.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lab_penColor
        '
        Me.lab_penColor.Location = New System.Drawing.Point(335, 35)
        Me.lab_penColor.Name = "lab_penColor"
        Me.lab_penColor.Size = New System.Drawing.Size(55, 15)
        Me.lab_penColor.TabIndex = 17
        Me.lab_penColor.Text = "筆畫顏色"
        Me.lab_penColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_penColor
        '
        Me.btn_penColor.BackColor = System.Drawing.Color.Red
        Me.btn_penColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_penColor.Location = New System.Drawing.Point(335, 9)
        Me.btn_penColor.Name = "btn_penColor"
        Me.btn_penColor.Size = New System.Drawing.Size(55, 22)
        Me.btn_penColor.TabIndex = 19
        Me.btn_penColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ColorDialog1
        '
        Me.ColorDialog1.Color = System.Drawing.Color.White
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "bmp"
        Me.SaveFileDialog1.Title = "儲存檔案"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Title = "開啟檔案"
        '
        'break2
        '
        Me.break2.AutoSize = True
        Me.break2.Font = New System.Drawing.Font("新細明體", 30.0!)
        Me.break2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.break2.Location = New System.Drawing.Point(454, 7)
        Me.break2.Name = "break2"
        Me.break2.Size = New System.Drawing.Size(25, 40)
        Me.break2.TabIndex = 20
        Me.break2.Text = "|"
        Me.break2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_clear
        '
        Me.lab_clear.Location = New System.Drawing.Point(482, 35)
        Me.lab_clear.Name = "lab_clear"
        Me.lab_clear.Size = New System.Drawing.Size(55, 15)
        Me.lab_clear.TabIndex = 21
        Me.lab_clear.Text = "清除畫面"
        Me.lab_clear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_clear
        '
        Me.btn_clear.BackColor = System.Drawing.Color.White
        Me.btn_clear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_clear.Image = CType(resources.GetObject("btn_clear.Image"), System.Drawing.Image)
        Me.btn_clear.Location = New System.Drawing.Point(494, 5)
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(30, 30)
        Me.btn_clear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_clear.TabIndex = 22
        Me.btn_clear.TabStop = False
        '
        'lab_saveBg
        '
        Me.lab_saveBg.Location = New System.Drawing.Point(543, 35)
        Me.lab_saveBg.Name = "lab_saveBg"
        Me.lab_saveBg.Size = New System.Drawing.Size(55, 15)
        Me.lab_saveBg.TabIndex = 23
        Me.lab_saveBg.Text = "儲存背景"
        Me.lab_saveBg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_saveBg
        '
        Me.btn_saveBg.BackColor = System.Drawing.Color.White
        Me.btn_saveBg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_saveBg.Image = CType(resources.GetObject("btn_saveBg.Image"), System.Drawing.Image)
        Me.btn_saveBg.Location = New System.Drawing.Point(555, 5)
        Me.btn_saveBg.Name = "btn_saveBg"
        Me.btn_saveBg.Size = New System.Drawing.Size(30, 30)
        Me.btn_saveBg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_saveBg.TabIndex = 24
        Me.btn_saveBg.TabStop = False
        '
        'lab_saveScreen
        '
        Me.lab_saveScreen.Location = New System.Drawing.Point(604, 35)
        Me.lab_saveScreen.Name = "lab_saveScreen"
        Me.lab_saveScreen.Size = New System.Drawing.Size(55, 15)
        Me.lab_saveScreen.TabIndex = 25
        Me.lab_saveScreen.Text = "儲存畫面"
        Me.lab_saveScreen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_saveScreen
        '
        Me.btn_saveScreen.BackColor = System.Drawing.Color.White
        Me.btn_saveScreen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_saveScreen.Image = CType(resources.GetObject("btn_saveScreen.Image"), System.Drawing.Image)
        Me.btn_saveScreen.Location = New System.Drawing.Point(616, 5)
        Me.btn_saveScreen.Name = "btn_saveScreen"
        Me.btn_saveScreen.Size = New System.Drawing.Size(30, 30)
        Me.btn_saveScreen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_saveScreen.TabIndex = 26
        Me.btn_saveScreen.TabStop = False
        '
        'lab_openBg
        '
        Me.lab_openBg.Location = New System.Drawing.Point(665, 35)
        Me.lab_openBg.Name = "lab_openBg"
        Me.lab_openBg.Size = New System.Drawing.Size(55, 15)
        Me.lab_openBg.TabIndex = 27
        Me.lab_openBg.Text = "開啟檔案"
        Me.lab_openBg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_openBg
        '
        Me.btn_openBg.BackColor = System.Drawing.Color.White
        Me.btn_openBg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_openBg.Image = CType(resources.GetObject("btn_openBg.Image"), System.Drawing.Image)
        Me.btn_openBg.Location = New System.Drawing.Point(677, 5)
        Me.btn_openBg.Name = "btn_openBg"
        Me.btn_openBg.Size = New System.Drawing.Size(30, 30)
        Me.btn_openBg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_openBg.TabIndex = 28
        Me.btn_openBg.TabStop = False
        '
        'lab_about
        '
        Me.lab_about.Location = New System.Drawing.Point(752, 35)
        Me.lab_about.Name = "lab_about"
        Me.lab_about.Size = New System.Drawing.Size(30, 15)
        Me.lab_about.TabIndex = 29
        Me.lab_about.Text = "關於"
        Me.lab_about.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_about
        '
        Me.btn_about.BackColor = System.Drawing.Color.White
        Me.btn_about.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_about.Image = CType(resources.GetObject("btn_about.Image"), System.Drawing.Image)
        Me.btn_about.Location = New System.Drawing.Point(752, 5)
        Me.btn_about.Name = "btn_about"
        Me.btn_about.Size = New System.Drawing.Size(30, 30)
        Me.btn_about.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_about.TabIndex = 30
        Me.btn_about.TabStop = False
        '
        'break3
        '
        Me.break3.AutoSize = True
        Me.break3.Font = New System.Drawing.Font("新細明體", 30.0!)
        Me.break3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.break3.Location = New System.Drawing.Point(724, 5)
        Me.break3.Name = "break3"
        Me.break3.Size = New System.Drawing.Size(25, 40)
        Me.break3.TabIndex = 31
        Me.break3.Text = "|"
        Me.break3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_exit
        '
        Me.lab_exit.Location = New System.Drawing.Point(788, 35)
        Me.lab_exit.Name = "lab_exit"
        Me.lab_exit.Size = New System.Drawing.Size(30, 15)
        Me.lab_exit.TabIndex = 32
        Me.lab_exit.Text = "離開"
        Me.lab_exit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_exit
        '
        Me.btn_exit.BackColor = System.Drawing.Color.White
        Me.btn_exit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_exit.Image = CType(resources.GetObject("btn_exit.Image"), System.Drawing.Image)
        Me.btn_exit.Location = New System.Drawing.Point(788, 5)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(30, 30)
        Me.btn_exit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_exit.TabIndex = 33
        Me.btn_exit.TabStop = False
        '
        'lab_bgColor
        '
        Me.lab_bgColor.Location = New System.Drawing.Point(396, 33)
        Me.lab_bgColor.Name = "lab_bgColor"
        Me.lab_bgColor.Size = New System.Drawing.Size(55, 15)
        Me.lab_bgColor.TabIndex = 34
        Me.lab_bgColor.Text = "背景"
        Me.lab_bgColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_bgColor
        '
        Me.btn_bgColor.BackColor = System.Drawing.Color.White
        Me.btn_bgColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_bgColor.Location = New System.Drawing.Point(396, 11)
        Me.btn_bgColor.Name = "btn_bgColor"
        Me.btn_bgColor.Size = New System.Drawing.Size(24, 22)
        Me.btn_bgColor.TabIndex = 35
        Me.btn_bgColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_bgTrans
        '
        Me.btn_bgTrans.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_bgTrans.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_bgTrans.Font = New System.Drawing.Font("新細明體", 10.0!)
        Me.btn_bgTrans.Location = New System.Drawing.Point(423, 11)
        Me.btn_bgTrans.Name = "btn_bgTrans"
        Me.btn_bgTrans.Size = New System.Drawing.Size(25, 22)
        Me.btn_bgTrans.TabIndex = 36
        Me.btn_bgTrans.Text = "透"
        Me.btn_bgTrans.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_position
        '
        Me.btn_position.BackColor = System.Drawing.Color.Gainsboro
        Me.btn_position.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btn_position.Location = New System.Drawing.Point(0, 35)
        Me.btn_position.Name = "btn_position"
        Me.btn_position.Size = New System.Drawing.Size(30, 15)
        Me.btn_position.TabIndex = 38
        Me.btn_position.Text = "▼"
        Me.btn_position.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'time
        '
        Me.time.Font = New System.Drawing.Font("新細明體", 12.0!)
        Me.time.Location = New System.Drawing.Point(824, 19)
        Me.time.Name = "time"
        Me.time.Size = New System.Drawing.Size(57, 16)
        Me.time.TabIndex = 39
        Me.time.Text = "00：00"
        Me.time.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'time_sec
        '
        Me.time_sec.Font = New System.Drawing.Font("新細明體", 10.0!)
        Me.time_sec.Location = New System.Drawing.Point(879, 19)
        Me.time_sec.Name = "time_sec"
        Me.time_sec.Size = New System.Drawing.Size(22, 16)
        Me.time_sec.TabIndex = 0
        Me.time_sec.Text = "00"
        Me.time_sec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Paint_Toolbox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(905, 70)
        Me.Controls.Add(Me.time)
        Me.Controls.Add(Me.time_sec)
        Me.Controls.Add(Me.btn_position)
        Me.Controls.Add(Me.btn_bgTrans)
        Me.Controls.Add(Me.btn_bgColor)
        Me.Controls.Add(Me.lab_bgColor)
        Me.Controls.Add(Me.lab_exit)
        Me.Controls.Add(Me.btn_exit)
        Me.Controls.Add(Me.break3)
        Me.Controls.Add(Me.lab_about)
        Me.Controls.Add(Me.btn_about)
        Me.Controls.Add(Me.lab_openBg)
        Me.Controls.Add(Me.btn_openBg)
        Me.Controls.Add(Me.lab_saveScreen)
        Me.Controls.Add(Me.btn_saveScreen)
        Me.Controls.Add(Me.lab_saveBg)
        Me.Controls.Add(Me.btn_saveBg)
        Me.Controls.Add(Me.lab_clear)
        Me.Controls.Add(Me.btn_clear)
        Me.Controls.Add(Me.break2)
        Me.Controls.Add(Me.btn_penColor)
        Me.Controls.Add(Me.lab_penColor)
        Me.Controls.Add(Me.btn_penWidth)
        Me.Controls.Add(Me.lab_penWidth)
        Me.Controls.Add(Me.break1)
        Me.Controls.Add(Me.lab_circleFill)
        Me.Controls.Add(Me.btn_circleFill)
        Me.Controls.Add(Me.lab_circleNoFill)
        Me.Controls.Add(Me.btn_circleNoFill)
        Me.Controls.Add(Me.lab_squareFill)
        Me.Controls.Add(Me.btn_squareFill)
        Me.Controls.Add(Me.lab_squareNoFill)
        Me.Controls.Add(Me.btn_squareNoFill)
        Me.Controls.Add(Me.lab_line)
        Me.Controls.Add(Me.btn_line)
        Me.Controls.Add(Me.lab_draw)
        Me.Controls.Add(Me.btn_curve)
        Me.Controls.Add(Me.btn_switch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Paint_Toolbox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "工具箱"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.White
        CType(Me.btn_switch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_curve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_line, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_squareNoFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_squareFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_circleFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_circleNoFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_penWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_clear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_saveBg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_saveScreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_openBg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_about, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_switch As System.Windows.Forms.PictureBox
    Friend WithEvents btn_curve As System.Windows.Forms.PictureBox
    Friend WithEvents lab_draw As System.Windows.Forms.Label
    Friend WithEvents lab_line As System.Windows.Forms.Label
    Friend WithEvents btn_line As System.Windows.Forms.PictureBox
    Friend WithEvents lab_squareNoFill As System.Windows.Forms.Label
    Friend WithEvents btn_squareNoFill As System.Windows.Forms.PictureBox
    Friend WithEvents lab_squareFill As System.Windows.Forms.Label
    Friend WithEvents btn_squareFill As System.Windows.Forms.PictureBox
    Friend WithEvents lab_circleFill As System.Windows.Forms.Label
    Friend WithEvents btn_circleFill As System.Windows.Forms.PictureBox
    Friend WithEvents lab_circleNoFill As System.Windows.Forms.Label
    Friend WithEvents btn_circleNoFill As System.Windows.Forms.PictureBox
    Friend WithEvents break1 As System.Windows.Forms.Label
    Friend WithEvents lab_penWidth As System.Windows.Forms.Label
    Friend WithEvents btn_penWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents lab_penColor As System.Windows.Forms.Label
    Friend WithEvents btn_penColor As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents break2 As System.Windows.Forms.Label
    Friend WithEvents lab_clear As System.Windows.Forms.Label
    Friend WithEvents btn_clear As System.Windows.Forms.PictureBox
    Friend WithEvents lab_saveBg As System.Windows.Forms.Label
    Friend WithEvents btn_saveBg As System.Windows.Forms.PictureBox
    Friend WithEvents lab_saveScreen As System.Windows.Forms.Label
    Friend WithEvents btn_saveScreen As System.Windows.Forms.PictureBox
    Friend WithEvents lab_openBg As System.Windows.Forms.Label
    Friend WithEvents btn_openBg As System.Windows.Forms.PictureBox
    Friend WithEvents lab_about As System.Windows.Forms.Label
    Friend WithEvents btn_about As System.Windows.Forms.PictureBox
    Friend WithEvents break3 As System.Windows.Forms.Label
    Friend WithEvents lab_exit As System.Windows.Forms.Label
    Friend WithEvents btn_exit As System.Windows.Forms.PictureBox
    Friend WithEvents lab_bgColor As System.Windows.Forms.Label
    Friend WithEvents btn_bgColor As System.Windows.Forms.Label
    Friend WithEvents btn_bgTrans As System.Windows.Forms.Label
    Friend WithEvents btn_position As System.Windows.Forms.Label
    Friend WithEvents time As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents time_sec As System.Windows.Forms.Label

End Class
