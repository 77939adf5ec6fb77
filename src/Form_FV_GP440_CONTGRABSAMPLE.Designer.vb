<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_FV_GP440_CONTGRABSAMPLE
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CFviDisplay1 As FVIL.GDI.CFviDisplay = New FVIL.GDI.CFviDisplay()
        Dim CFviGdiBrush1 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush()
        Dim CFviDrawAscope1 As FVIL.GDI.CFviDrawAscope = New FVIL.GDI.CFviDrawAscope()
        Dim CFviDrawGrid1 As FVIL.GDI.CFviDrawGrid = New FVIL.GDI.CFviDrawGrid()
        Dim CFviDrawPatternModify1 As FVIL.GDI.CFviDrawPatternModify = New FVIL.GDI.CFviDrawPatternModify()
        Dim CFviDrawPatternRegist1 As FVIL.GDI.CFviDrawPatternRegist = New FVIL.GDI.CFviDrawPatternRegist()
        Dim CFviGdiPoint1 As FVIL.GDI.CFviGdiPoint = New FVIL.GDI.CFviGdiPoint()
        Dim CFviGdiBrush2 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush()
        Dim CFviGdiPen1 As FVIL.GDI.CFviGdiPen = New FVIL.GDI.CFviGdiPen()
        Dim CFviGdiRectangle1 As FVIL.GDI.CFviGdiRectangle = New FVIL.GDI.CFviGdiRectangle()
        Dim CFviGdiBrush3 As FVIL.GDI.CFviGdiBrush = New FVIL.GDI.CFviGdiBrush()
        Dim CFviGdiPen2 As FVIL.GDI.CFviGdiPen = New FVIL.GDI.CFviGdiPen()
        Dim CFviDrawProcarea2 As FVIL.GDI.CFviDrawProcarea = New FVIL.GDI.CFviDrawProcarea()
        Me.CFviImageView1 = New FVIL.Forms.CFviImageView()
        Me.TextBoxTime = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonGrabOne = New System.Windows.Forms.Button()
        Me.ButtonGrabContinue = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NumericUpDownThreshold = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumericUpDownExposure = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxTrigger = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ButtonMinus = New System.Windows.Forms.Button()
        Me.ButtonPlus = New System.Windows.Forms.Button()
        Me.ButtonFit = New System.Windows.Forms.Button()
        Me.ButtonMag1 = New System.Windows.Forms.Button()
        Me.CheckBoxAscope = New System.Windows.Forms.CheckBox()
        Me.ButtonReLoadIni = New System.Windows.Forms.Button()
        Me.ButtonSaveImage = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxBinarize = New System.Windows.Forms.ComboBox()
        Me.TextBoxBufImgIndex = New System.Windows.Forms.TextBox()
        Me.ButtonRight = New System.Windows.Forms.Button()
        Me.ButtonLeft = New System.Windows.Forms.Button()
        Me.NumericUpDownLockImgNum = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxCaptureNumber = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxFrame = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownExposure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDownLockImgNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CFviImageView1
        '
        Me.CFviImageView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CFviDisplay1.AllocateOption = CType(0, Byte)
        CFviDisplay1.BackBufferMode = CType(0, FVIL.GDI.BackBufferMode)
        CFviDisplay1.BackBufferSize = New System.Drawing.Size(0, 0)
        CFviGdiBrush1.AllocateOption = CType(0, Byte)
        CFviGdiBrush1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush1.DenyDisposeBody = True
        CFviGdiBrush1.ErrorCode = CType(0, UInteger)
        CFviGdiBrush1.Hatch = CType(0, FVIL.GDI.HatchStyle)
        CFviGdiBrush1.Style = CType(1, FVIL.GDI.BrushStyle)
        CFviDisplay1.Background = CFviGdiBrush1
        CFviDisplay1.BkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CFviDisplay1.BkMode = CType(2, FVIL.GDI.BkMode)
        CFviDisplay1.DenyDisposeBody = False
        CFviDisplay1.DisplayChannel = 0
        CFviDisplay1.DisplayRect = New System.Drawing.Rectangle(0, 0, 674, 634)
        CFviDisplay1.ErrorCode = CType(0, UInteger)
        CFviDisplay1.EssentialMaskColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDisplay1.EssentialMaskEnable = False
        CFviDisplay1.HalftoneMode = False
        CFviDisplay1.ImageSize = New System.Drawing.Size(640, 480)
        CFviDisplay1.Magnification = 1
        CFviDisplay1.MaskAlpha = CType(127, Byte)
        CFviDisplay1.MaskColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDisplay1.MaskEnable = False
        CFviDrawAscope1.Active = False
        CFviDrawAscope1.AllocateOption = CType(0, Byte)
        CFviDrawAscope1.DenyDisposeBody = False
        CFviDrawAscope1.Enable = False
        CFviDrawAscope1.ErrorCode = CType(0, UInteger)
        CFviDrawAscope1.Scaling = False
        CFviDrawAscope1.ScalingMode = CType(1, FVIL.GDI.ScalingMode)
        CFviDisplay1.OverlayAscope = CFviDrawAscope1
        CFviDrawGrid1.Active = False
        CFviDrawGrid1.AllocateOption = CType(0, Byte)
        CFviDrawGrid1.DenyDisposeBody = False
        CFviDrawGrid1.Enable = False
        CFviDrawGrid1.ErrorCode = CType(0, UInteger)
        CFviDrawGrid1.Scaling = False
        CFviDrawGrid1.ScalingMode = CType(0, FVIL.GDI.ScalingMode)
        CFviDisplay1.OverlayGrid = CFviDrawGrid1
        CFviDrawPatternModify1.Active = False
        CFviDrawPatternModify1.AllocateOption = CType(0, Byte)
        CFviDrawPatternModify1.ColorEssential = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDrawPatternModify1.ColorMask = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviDrawPatternModify1.DenyDisposeBody = False
        CFviDrawPatternModify1.Enable = False
        CFviDrawPatternModify1.ErrorCode = CType(0, UInteger)
        CFviDrawPatternModify1.MaskBit = CType(1, FVIL.Data.Pattern.MaskBit)
        CFviDrawPatternModify1.MaskCursorMode = CType(0, FVIL.GDI.MaskCursorMode)
        CFviDrawPatternModify1.MaskCursorSize = New System.Drawing.Size(1, 1)
        CFviDrawPatternModify1.Scaling = True
        CFviDrawPatternModify1.ScalingMode = CType(0, FVIL.GDI.ScalingMode)
        CFviDisplay1.OverlayPatternModify = CFviDrawPatternModify1
        CFviDrawPatternRegist1.Active = False
        CFviDrawPatternRegist1.AllocateOption = CType(0, Byte)
        CFviGdiPoint1.AllocateOption = CType(0, Byte)
        CFviGdiPoint1.BkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPoint1.BkMode = CType(1, FVIL.GDI.BkMode)
        CFviGdiBrush2.AllocateOption = CType(0, Byte)
        CFviGdiBrush2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush2.DenyDisposeBody = True
        CFviGdiBrush2.ErrorCode = CType(0, UInteger)
        CFviGdiBrush2.Hatch = CType(0, FVIL.GDI.HatchStyle)
        CFviGdiBrush2.Style = CType(1, FVIL.GDI.BrushStyle)
        CFviGdiPoint1.Brush = CFviGdiBrush2
        CFviGdiPoint1.DenyDisposeBody = False
        CFviGdiPoint1.Enable = True
        CFviGdiPoint1.ErrorCode = CType(0, UInteger)
        CFviGdiPen1.AllocateOption = CType(0, Byte)
        CFviGdiPen1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPen1.DenyDisposeBody = True
        CFviGdiPen1.ErrorCode = CType(0, UInteger)
        CFviGdiPen1.Style = CType(0, FVIL.GDI.PenStyle)
        CFviGdiPen1.Width = CType(1, UInteger)
        CFviGdiPoint1.Pen = CFviGdiPen1
        CFviGdiPoint1.Select = False
        CFviGdiPoint1.Size = New System.Drawing.Size(10, 10)
        CFviGdiPoint1.Style = CType(2, FVIL.GDI.FigureStyle)
        CFviGdiPoint1.X = 10
        CFviGdiPoint1.Y = 10
        CFviDrawPatternRegist1.CenterMark = CFviGdiPoint1
        CFviDrawPatternRegist1.DenyDisposeBody = False
        CFviDrawPatternRegist1.Enable = False
        CFviDrawPatternRegist1.ErrorCode = CType(0, UInteger)
        CFviGdiRectangle1.AllocateOption = CType(0, Byte)
        CFviGdiRectangle1.BkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiRectangle1.BkMode = CType(1, FVIL.GDI.BkMode)
        CFviGdiRectangle1.Bottom = 100
        CFviGdiBrush3.AllocateOption = CType(0, Byte)
        CFviGdiBrush3.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiBrush3.DenyDisposeBody = True
        CFviGdiBrush3.ErrorCode = CType(0, UInteger)
        CFviGdiBrush3.Hatch = CType(0, FVIL.GDI.HatchStyle)
        CFviGdiBrush3.Style = CType(1, FVIL.GDI.BrushStyle)
        CFviGdiRectangle1.Brush = CFviGdiBrush3
        CFviGdiRectangle1.DenyDisposeBody = False
        CFviGdiRectangle1.Enable = True
        CFviGdiRectangle1.ErrorCode = CType(0, UInteger)
        CFviGdiRectangle1.FillAlpha = CType(63, Byte)
        CFviGdiRectangle1.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiRectangle1.FillEnable = True
        CFviGdiRectangle1.Left = 10
        CFviGdiPen2.AllocateOption = CType(0, Byte)
        CFviGdiPen2.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CFviGdiPen2.DenyDisposeBody = True
        CFviGdiPen2.ErrorCode = CType(0, UInteger)
        CFviGdiPen2.Style = CType(0, FVIL.GDI.PenStyle)
        CFviGdiPen2.Width = CType(1, UInteger)
        CFviGdiRectangle1.Pen = CFviGdiPen2
        CFviGdiRectangle1.Right = 100
        CFviGdiRectangle1.RoundSize = New System.Drawing.Size(0, 0)
        CFviGdiRectangle1.Select = False
        CFviGdiRectangle1.Top = 10
        CFviDrawPatternRegist1.RegistRect = CFviGdiRectangle1
        CFviDrawPatternRegist1.Scaling = True
        CFviDrawPatternRegist1.ScalingMode = CType(1, FVIL.GDI.ScalingMode)
        CFviDisplay1.OverlayPatternRegist = CFviDrawPatternRegist1
        CFviDrawProcarea2.Active = False
        CFviDrawProcarea2.AllocateOption = CType(0, Byte)
        CFviDrawProcarea2.DenyDisposeBody = False
        CFviDrawProcarea2.Enable = False
        CFviDrawProcarea2.ErrorCode = CType(0, UInteger)
        CFviDrawProcarea2.Scaling = False
        CFviDrawProcarea2.ScalingMode = CType(0, FVIL.GDI.ScalingMode)
        CFviDisplay1.OverlayProcarea = CFviDrawProcarea2
        CFviDisplay1.PixelMode = CType(0, FVIL.PixelMode)
        Me.CFviImageView1.Display = CFviDisplay1
        Me.CFviImageView1.EnableMouseGrip = False
        Me.CFviImageView1.EnableScrollBar = True
        Me.CFviImageView1.FocusMode = CType(0, FVIL.Forms.FocusMode)
        Me.CFviImageView1.Image = Nothing
        Me.CFviImageView1.Location = New System.Drawing.Point(3, 3)
        Me.CFviImageView1.Name = "CFviImageView1"
        Me.CFviImageView1.Size = New System.Drawing.Size(674, 634)
        Me.CFviImageView1.TabIndex = 0
        '
        'TextBoxTime
        '
        Me.TextBoxTime.Location = New System.Drawing.Point(67, 15)
        Me.TextBoxTime.Name = "TextBoxTime"
        Me.TextBoxTime.ReadOnly = True
        Me.TextBoxTime.Size = New System.Drawing.Size(70, 19)
        Me.TextBoxTime.TabIndex = 0
        Me.TextBoxTime.Text = "0"
        Me.TextBoxTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(138, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "ms"
        '
        'ButtonGrabOne
        '
        Me.ButtonGrabOne.Location = New System.Drawing.Point(166, 12)
        Me.ButtonGrabOne.Name = "ButtonGrabOne"
        Me.ButtonGrabOne.Size = New System.Drawing.Size(90, 25)
        Me.ButtonGrabOne.TabIndex = 1
        Me.ButtonGrabOne.Text = "Grab One"
        Me.ButtonGrabOne.UseVisualStyleBackColor = True
        '
        'ButtonGrabContinue
        '
        Me.ButtonGrabContinue.Location = New System.Drawing.Point(166, 43)
        Me.ButtonGrabContinue.Name = "ButtonGrabContinue"
        Me.ButtonGrabContinue.Size = New System.Drawing.Size(90, 25)
        Me.ButtonGrabContinue.TabIndex = 2
        Me.ButtonGrabContinue.Text = "Grab Continue"
        Me.ButtonGrabContinue.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownThreshold)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownExposure)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTrigger)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 273)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(252, 131)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Trigger"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(192, 107)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 12)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "(0～255)"
        '
        'NumericUpDownThreshold
        '
        Me.NumericUpDownThreshold.Location = New System.Drawing.Point(107, 85)
        Me.NumericUpDownThreshold.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownThreshold.Name = "NumericUpDownThreshold"
        Me.NumericUpDownThreshold.Size = New System.Drawing.Size(133, 19)
        Me.NumericUpDownThreshold.TabIndex = 15
        Me.NumericUpDownThreshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownThreshold.ThousandsSeparator = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 12)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Bin Threshold："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(228, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "us"
        '
        'NumericUpDownExposure
        '
        Me.NumericUpDownExposure.Location = New System.Drawing.Point(106, 53)
        Me.NumericUpDownExposure.Maximum = New Decimal(New Integer() {64424509, 0, 0, 0})
        Me.NumericUpDownExposure.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownExposure.Name = "NumericUpDownExposure"
        Me.NumericUpDownExposure.Size = New System.Drawing.Size(120, 19)
        Me.NumericUpDownExposure.TabIndex = 2
        Me.NumericUpDownExposure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownExposure.ThousandsSeparator = True
        Me.NumericUpDownExposure.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Video Exposure："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Trigger Mode："
        '
        'ComboBoxTrigger
        '
        Me.ComboBoxTrigger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger.FormattingEnabled = True
        Me.ComboBoxTrigger.Location = New System.Drawing.Point(106, 20)
        Me.ComboBoxTrigger.Name = "ComboBoxTrigger"
        Me.ComboBoxTrigger.Size = New System.Drawing.Size(134, 20)
        Me.ComboBoxTrigger.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonMinus)
        Me.GroupBox3.Controls.Add(Me.ButtonPlus)
        Me.GroupBox3.Controls.Add(Me.ButtonFit)
        Me.GroupBox3.Controls.Add(Me.ButtonMag1)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 499)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(252, 64)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Display Size"
        '
        'ButtonMinus
        '
        Me.ButtonMinus.Location = New System.Drawing.Point(189, 21)
        Me.ButtonMinus.Name = "ButtonMinus"
        Me.ButtonMinus.Size = New System.Drawing.Size(47, 31)
        Me.ButtonMinus.TabIndex = 3
        Me.ButtonMinus.Text = "－"
        Me.ButtonMinus.UseVisualStyleBackColor = True
        '
        'ButtonPlus
        '
        Me.ButtonPlus.Location = New System.Drawing.Point(131, 21)
        Me.ButtonPlus.Name = "ButtonPlus"
        Me.ButtonPlus.Size = New System.Drawing.Size(47, 31)
        Me.ButtonPlus.TabIndex = 2
        Me.ButtonPlus.Text = "＋"
        Me.ButtonPlus.UseVisualStyleBackColor = True
        '
        'ButtonFit
        '
        Me.ButtonFit.Location = New System.Drawing.Point(75, 21)
        Me.ButtonFit.Name = "ButtonFit"
        Me.ButtonFit.Size = New System.Drawing.Size(47, 31)
        Me.ButtonFit.TabIndex = 1
        Me.ButtonFit.Text = "Fit"
        Me.ButtonFit.UseVisualStyleBackColor = True
        '
        'ButtonMag1
        '
        Me.ButtonMag1.Location = New System.Drawing.Point(18, 21)
        Me.ButtonMag1.Name = "ButtonMag1"
        Me.ButtonMag1.Size = New System.Drawing.Size(47, 31)
        Me.ButtonMag1.TabIndex = 0
        Me.ButtonMag1.Text = "x１"
        Me.ButtonMag1.UseVisualStyleBackColor = True
        '
        'CheckBoxAscope
        '
        Me.CheckBoxAscope.AutoSize = True
        Me.CheckBoxAscope.Location = New System.Drawing.Point(194, 569)
        Me.CheckBoxAscope.Name = "CheckBoxAscope"
        Me.CheckBoxAscope.Size = New System.Drawing.Size(62, 16)
        Me.CheckBoxAscope.TabIndex = 8
        Me.CheckBoxAscope.Text = "Ascope"
        Me.CheckBoxAscope.UseVisualStyleBackColor = True
        '
        'ButtonReLoadIni
        '
        Me.ButtonReLoadIni.Location = New System.Drawing.Point(30, 600)
        Me.ButtonReLoadIni.Name = "ButtonReLoadIni"
        Me.ButtonReLoadIni.Size = New System.Drawing.Size(100, 30)
        Me.ButtonReLoadIni.TabIndex = 9
        Me.ButtonReLoadIni.Text = "ReLoad Ini File"
        Me.ButtonReLoadIni.UseVisualStyleBackColor = True
        '
        'ButtonSaveImage
        '
        Me.ButtonSaveImage.Location = New System.Drawing.Point(148, 600)
        Me.ButtonSaveImage.Name = "ButtonSaveImage"
        Me.ButtonSaveImage.Size = New System.Drawing.Size(100, 30)
        Me.ButtonSaveImage.TabIndex = 10
        Me.ButtonSaveImage.Text = "Save Image"
        Me.ButtonSaveImage.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBoxCaptureNumber)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBoxFrame)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonSaveImage)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBoxTime)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonReLoadIni)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CheckBoxAscope)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonGrabOne)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonGrabContinue)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.CFviImageView1)
        Me.SplitContainer1.Size = New System.Drawing.Size(965, 640)
        Me.SplitContainer1.SplitterDistance = 279
        Me.SplitContainer1.TabIndex = 11
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.ComboBoxBinarize)
        Me.GroupBox2.Controls.Add(Me.TextBoxBufImgIndex)
        Me.GroupBox2.Controls.Add(Me.ButtonRight)
        Me.GroupBox2.Controls.Add(Me.ButtonLeft)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownLockImgNum)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 131)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(252, 120)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Lock Image"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(34, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 12)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Binarize Mode："
        '
        'ComboBoxBinarize
        '
        Me.ComboBoxBinarize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBinarize.FormattingEnabled = True
        Me.ComboBoxBinarize.Location = New System.Drawing.Point(123, 20)
        Me.ComboBoxBinarize.Name = "ComboBoxBinarize"
        Me.ComboBoxBinarize.Size = New System.Drawing.Size(120, 20)
        Me.ComboBoxBinarize.TabIndex = 11
        '
        'TextBoxBufImgIndex
        '
        Me.TextBoxBufImgIndex.Location = New System.Drawing.Point(153, 84)
        Me.TextBoxBufImgIndex.Name = "TextBoxBufImgIndex"
        Me.TextBoxBufImgIndex.ReadOnly = True
        Me.TextBoxBufImgIndex.Size = New System.Drawing.Size(90, 19)
        Me.TextBoxBufImgIndex.TabIndex = 7
        Me.TextBoxBufImgIndex.Text = "0"
        Me.TextBoxBufImgIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonRight
        '
        Me.ButtonRight.Location = New System.Drawing.Point(79, 83)
        Me.ButtonRight.Name = "ButtonRight"
        Me.ButtonRight.Size = New System.Drawing.Size(60, 20)
        Me.ButtonRight.TabIndex = 6
        Me.ButtonRight.Text = "->"
        Me.ButtonRight.UseVisualStyleBackColor = True
        '
        'ButtonLeft
        '
        Me.ButtonLeft.Location = New System.Drawing.Point(10, 82)
        Me.ButtonLeft.Name = "ButtonLeft"
        Me.ButtonLeft.Size = New System.Drawing.Size(60, 20)
        Me.ButtonLeft.TabIndex = 5
        Me.ButtonLeft.Text = "<-"
        Me.ButtonLeft.UseVisualStyleBackColor = True
        '
        'NumericUpDownLockImgNum
        '
        Me.NumericUpDownLockImgNum.Location = New System.Drawing.Point(123, 51)
        Me.NumericUpDownLockImgNum.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.NumericUpDownLockImgNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownLockImgNum.Name = "NumericUpDownLockImgNum"
        Me.NumericUpDownLockImgNum.Size = New System.Drawing.Size(120, 19)
        Me.NumericUpDownLockImgNum.TabIndex = 2
        Me.NumericUpDownLockImgNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownLockImgNum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Lock Image Number："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(159, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 12)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "(0～4,294,967,295)"
        '
        'TextBoxCaptureNumber
        '
        Me.TextBoxCaptureNumber.Location = New System.Drawing.Point(135, 83)
        Me.TextBoxCaptureNumber.Name = "TextBoxCaptureNumber"
        Me.TextBoxCaptureNumber.Size = New System.Drawing.Size(120, 19)
        Me.TextBoxCaptureNumber.TabIndex = 15
        Me.TextBoxCaptureNumber.Text = "10"
        Me.TextBoxCaptureNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 12)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Set Capture Number："
        '
        'TextBoxFrame
        '
        Me.TextBoxFrame.Location = New System.Drawing.Point(67, 46)
        Me.TextBoxFrame.Name = "TextBoxFrame"
        Me.TextBoxFrame.ReadOnly = True
        Me.TextBoxFrame.Size = New System.Drawing.Size(70, 19)
        Me.TextBoxFrame.TabIndex = 13
        Me.TextBoxFrame.Text = "0"
        Me.TextBoxFrame.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 12)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Frame："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 12)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Time："
        '
        'Form_FV_GP440_CONTGRABSAMPLE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(965, 640)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "Form_FV_GP440_CONTGRABSAMPLE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FV-GP440 Continue Grab Sample"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDownThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownExposure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDownLockImgNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CFviImageView1 As FVIL.Forms.CFviImageView
    Friend WithEvents TextBoxTime As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonGrabOne As System.Windows.Forms.Button
    Friend WithEvents ButtonGrabContinue As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTrigger As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownExposure As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonMinus As System.Windows.Forms.Button
    Friend WithEvents ButtonPlus As System.Windows.Forms.Button
    Friend WithEvents ButtonFit As System.Windows.Forms.Button
    Friend WithEvents ButtonMag1 As System.Windows.Forms.Button
    Friend WithEvents CheckBoxAscope As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonReLoadIni As System.Windows.Forms.Button
    Friend WithEvents ButtonSaveImage As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFrame As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCaptureNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ButtonRight As System.Windows.Forms.Button
    Friend WithEvents ButtonLeft As System.Windows.Forms.Button
    Friend WithEvents TextBoxBufImgIndex As System.Windows.Forms.TextBox
    Private WithEvents NumericUpDownLockImgNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBinarize As System.Windows.Forms.ComboBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label

End Class
