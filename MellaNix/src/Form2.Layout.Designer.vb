Partial Class Form2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnConnectGSM = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnApply = New System.Windows.Forms.ToolStripButton()
        Me.BaudRate = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TIZM_nud = New System.Windows.Forms.NumericUpDown()
        Me.ADRESSRADIO_NUD = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblDevice = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.D_RB = New System.Windows.Forms.RadioButton()
        Me.F_RB = New System.Windows.Forms.RadioButton()
        Me.pnlTizm = New System.Windows.Forms.Panel()
        Me.lblType = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnMore = New System.Windows.Forms.Button()
        Me.gbCC1101_ = New System.Windows.Forms.GroupBox()
        Me.btnCC1101default = New System.Windows.Forms.Button()
        Me.R35 = New System.Windows.Forms.NumericUpDown()
        Me.R23 = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.R52 = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.R41 = New System.Windows.Forms.NumericUpDown()
        Me.R29 = New System.Windows.Forms.NumericUpDown()
        Me.R17 = New System.Windows.Forms.NumericUpDown()
        Me.R44 = New System.Windows.Forms.NumericUpDown()
        Me.R32 = New System.Windows.Forms.NumericUpDown()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.R20 = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.R46 = New System.Windows.Forms.NumericUpDown()
        Me.R34 = New System.Windows.Forms.NumericUpDown()
        Me.R49 = New System.Windows.Forms.NumericUpDown()
        Me.R22 = New System.Windows.Forms.NumericUpDown()
        Me.R38 = New System.Windows.Forms.NumericUpDown()
        Me.R26 = New System.Windows.Forms.NumericUpDown()
        Me.R14 = New System.Windows.Forms.NumericUpDown()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.R51 = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.R40 = New System.Windows.Forms.NumericUpDown()
        Me.R28 = New System.Windows.Forms.NumericUpDown()
        Me.R16 = New System.Windows.Forms.NumericUpDown()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.R54 = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.R43 = New System.Windows.Forms.NumericUpDown()
        Me.R31 = New System.Windows.Forms.NumericUpDown()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.R19 = New System.Windows.Forms.NumericUpDown()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.R45 = New System.Windows.Forms.NumericUpDown()
        Me.R33 = New System.Windows.Forms.NumericUpDown()
        Me.R48 = New System.Windows.Forms.NumericUpDown()
        Me.R21 = New System.Windows.Forms.NumericUpDown()
        Me.R37 = New System.Windows.Forms.NumericUpDown()
        Me.R25 = New System.Windows.Forms.NumericUpDown()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.R13 = New System.Windows.Forms.NumericUpDown()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.R50 = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.R39 = New System.Windows.Forms.NumericUpDown()
        Me.R27 = New System.Windows.Forms.NumericUpDown()
        Me.R15 = New System.Windows.Forms.NumericUpDown()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.R53 = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.R42 = New System.Windows.Forms.NumericUpDown()
        Me.R30 = New System.Windows.Forms.NumericUpDown()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.R18 = New System.Windows.Forms.NumericUpDown()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.R47 = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.R36 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.R24 = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.R12 = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.R11 = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.R5 = New System.Windows.Forms.NumericUpDown()
        Me.R8 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.R10 = New System.Windows.Forms.NumericUpDown()
        Me.R2 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.R4 = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.R7 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.R9 = New System.Windows.Forms.NumericUpDown()
        Me.R1 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.R3 = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.R6 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.R0 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.TIZM_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ADRESSRADIO_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlTizm.SuspendLayout()
        Me.gbCC1101_.SuspendLayout()
        CType(Me.R35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'ToolStrip1
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnConnectGSM, Me.ToolStripSeparator1, Me.btnApply})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.ShowItemToolTips = False
        Me.ToolStrip1.Size = New System.Drawing.Size(651, 36)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        'btnConnectGSM
        Me.btnConnectGSM.AutoToolTip = False
        Me.btnConnectGSM.Image = CType(resources.GetObject("btnConnectGSM.Image"), System.Drawing.Image)
        Me.btnConnectGSM.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnConnectGSM.Name = "btnConnectGSM"
        Me.btnConnectGSM.Size = New System.Drawing.Size(76, 33)
        Me.btnConnectGSM.Text = "Подключить"
        Me.btnConnectGSM.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnConnectGSM.ToolTipText = "GSM соединение c устройством"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        'btnApply
        Me.btnApply.Enabled = False
        Me.btnApply.Image = CType(resources.GetObject("btnApply.Image"), System.Drawing.Image)
        Me.btnApply.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(58, 33)
        Me.btnApply.Text = "Записать"
        Me.btnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnApply.ToolTipText = "Запись в устройство всех введеных в текущем сеансе работы программы настроек"
        'BaudRate
        Me.BaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BaudRate.FormattingEnabled = True
        Me.BaudRate.Items.AddRange(New Object() {"4800", "9600", "14400", "19200", "38400", "57600", "115200"})
        Me.BaudRate.Location = New System.Drawing.Point(158, 135)
        Me.BaudRate.Name = "BaudRate"
        Me.BaudRate.Size = New System.Drawing.Size(139, 21)
        Me.BaudRate.TabIndex = 28
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 138)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Скорость (бит/c)"
        'TIZM_nud
        Me.TIZM_nud.Location = New System.Drawing.Point(148, 5)
        Me.TIZM_nud.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TIZM_nud.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TIZM_nud.Name = "TIZM_nud"
        Me.TIZM_nud.Size = New System.Drawing.Size(139, 20)
        Me.TIZM_nud.TabIndex = 27
        Me.TIZM_nud.Value = New Decimal(New Integer() {2, 0, 0, 0})
        'ADRESSRADIO_NUD
        Me.ADRESSRADIO_NUD.Location = New System.Drawing.Point(158, 79)
        Me.ADRESSRADIO_NUD.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.ADRESSRADIO_NUD.Name = "ADRESSRADIO_NUD"
        Me.ADRESSRADIO_NUD.Size = New System.Drawing.Size(139, 20)
        Me.ADRESSRADIO_NUD.TabIndex = 26
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(2, 7)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(111, 13)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "Время измерения, с"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Адрес для радиообмена"
        'StatusStrip1
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblDevice, Me.lblInfo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 635)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(651, 22)
        Me.StatusStrip1.TabIndex = 30
        Me.StatusStrip1.Text = "StatusStrip1"
        'lblDevice
        Me.lblDevice.AutoSize = False
        Me.lblDevice.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lblDevice.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.lblDevice.Name = "lblDevice"
        Me.lblDevice.Size = New System.Drawing.Size(180, 17)
        Me.lblDevice.Text = "Устройство не обнаружено"
        Me.lblDevice.ToolTipText = "Тип и адрес текущего устройства"
        'lblInfo
        Me.lblInfo.AutoSize = False
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(456, 17)
        Me.lblInfo.Spring = True
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfo.ToolTipText = "Строка информационных сообщений"
        'CheckBox1
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(391, 88)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(224, 17)
        Me.CheckBox1.TabIndex = 31
        Me.CheckBox1.Text = "Поиск устройства по текущему адресу"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.D_RB)
        Me.GroupBox1.Controls.Add(Me.F_RB)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 165)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(282, 72)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Режим работы частотного входа"
        'D_RB
        Me.D_RB.AutoSize = True
        Me.D_RB.Location = New System.Drawing.Point(155, 31)
        Me.D_RB.Name = "D_RB"
        Me.D_RB.Size = New System.Drawing.Size(115, 17)
        Me.D_RB.TabIndex = 1
        Me.D_RB.Text = "Дискретный вход"
        Me.D_RB.UseVisualStyleBackColor = True
        'F_RB
        Me.F_RB.AutoSize = True
        Me.F_RB.Checked = True
        Me.F_RB.Location = New System.Drawing.Point(15, 31)
        Me.F_RB.Name = "F_RB"
        Me.F_RB.Size = New System.Drawing.Size(127, 17)
        Me.F_RB.TabIndex = 0
        Me.F_RB.TabStop = True
        Me.F_RB.Text = "Измерение частоты"
        Me.F_RB.UseVisualStyleBackColor = True
        'pnlTizm
        Me.pnlTizm.Controls.Add(Me.TIZM_nud)
        Me.pnlTizm.Controls.Add(Me.Label16)
        Me.pnlTizm.Location = New System.Drawing.Point(10, 101)
        Me.pnlTizm.Name = "pnlTizm"
        Me.pnlTizm.Size = New System.Drawing.Size(299, 29)
        Me.pnlTizm.TabIndex = 33
        'lblType
        Me.lblType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblType.Location = New System.Drawing.Point(158, 53)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(138, 17)
        Me.lblType.TabIndex = 35
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Тип устройства"
        'btnMore
        Me.btnMore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnMore.Location = New System.Drawing.Point(614, 611)
        Me.btnMore.Name = "btnMore"
        Me.btnMore.Size = New System.Drawing.Size(31, 21)
        Me.btnMore.TabIndex = 36
        Me.btnMore.Text = ">>"
        Me.btnMore.UseVisualStyleBackColor = True
        'gbCC1101_
        Me.gbCC1101_.Controls.Add(Me.btnCC1101default)
        Me.gbCC1101_.Controls.Add(Me.R35)
        Me.gbCC1101_.Controls.Add(Me.R23)
        Me.gbCC1101_.Controls.Add(Me.Label41)
        Me.gbCC1101_.Controls.Add(Me.R52)
        Me.gbCC1101_.Controls.Add(Me.Label18)
        Me.gbCC1101_.Controls.Add(Me.R41)
        Me.gbCC1101_.Controls.Add(Me.R29)
        Me.gbCC1101_.Controls.Add(Me.R17)
        Me.gbCC1101_.Controls.Add(Me.R44)
        Me.gbCC1101_.Controls.Add(Me.R32)
        Me.gbCC1101_.Controls.Add(Me.Label64)
        Me.gbCC1101_.Controls.Add(Me.R20)
        Me.gbCC1101_.Controls.Add(Me.Label52)
        Me.gbCC1101_.Controls.Add(Me.Label40)
        Me.gbCC1101_.Controls.Add(Me.Label19)
        Me.gbCC1101_.Controls.Add(Me.R46)
        Me.gbCC1101_.Controls.Add(Me.R34)
        Me.gbCC1101_.Controls.Add(Me.R49)
        Me.gbCC1101_.Controls.Add(Me.R22)
        Me.gbCC1101_.Controls.Add(Me.R38)
        Me.gbCC1101_.Controls.Add(Me.R26)
        Me.gbCC1101_.Controls.Add(Me.R14)
        Me.gbCC1101_.Controls.Add(Me.Label51)
        Me.gbCC1101_.Controls.Add(Me.Label39)
        Me.gbCC1101_.Controls.Add(Me.R51)
        Me.gbCC1101_.Controls.Add(Me.Label20)
        Me.gbCC1101_.Controls.Add(Me.R40)
        Me.gbCC1101_.Controls.Add(Me.R28)
        Me.gbCC1101_.Controls.Add(Me.R16)
        Me.gbCC1101_.Controls.Add(Me.Label50)
        Me.gbCC1101_.Controls.Add(Me.Label38)
        Me.gbCC1101_.Controls.Add(Me.Label61)
        Me.gbCC1101_.Controls.Add(Me.Label21)
        Me.gbCC1101_.Controls.Add(Me.Label49)
        Me.gbCC1101_.Controls.Add(Me.Label37)
        Me.gbCC1101_.Controls.Add(Me.R54)
        Me.gbCC1101_.Controls.Add(Me.Label22)
        Me.gbCC1101_.Controls.Add(Me.R43)
        Me.gbCC1101_.Controls.Add(Me.R31)
        Me.gbCC1101_.Controls.Add(Me.Label60)
        Me.gbCC1101_.Controls.Add(Me.R19)
        Me.gbCC1101_.Controls.Add(Me.Label48)
        Me.gbCC1101_.Controls.Add(Me.Label36)
        Me.gbCC1101_.Controls.Add(Me.Label23)
        Me.gbCC1101_.Controls.Add(Me.R45)
        Me.gbCC1101_.Controls.Add(Me.R33)
        Me.gbCC1101_.Controls.Add(Me.R48)
        Me.gbCC1101_.Controls.Add(Me.R21)
        Me.gbCC1101_.Controls.Add(Me.R37)
        Me.gbCC1101_.Controls.Add(Me.R25)
        Me.gbCC1101_.Controls.Add(Me.Label59)
        Me.gbCC1101_.Controls.Add(Me.R13)
        Me.gbCC1101_.Controls.Add(Me.Label47)
        Me.gbCC1101_.Controls.Add(Me.Label35)
        Me.gbCC1101_.Controls.Add(Me.R50)
        Me.gbCC1101_.Controls.Add(Me.Label24)
        Me.gbCC1101_.Controls.Add(Me.R39)
        Me.gbCC1101_.Controls.Add(Me.R27)
        Me.gbCC1101_.Controls.Add(Me.R15)
        Me.gbCC1101_.Controls.Add(Me.Label46)
        Me.gbCC1101_.Controls.Add(Me.Label34)
        Me.gbCC1101_.Controls.Add(Me.Label57)
        Me.gbCC1101_.Controls.Add(Me.Label25)
        Me.gbCC1101_.Controls.Add(Me.Label45)
        Me.gbCC1101_.Controls.Add(Me.Label33)
        Me.gbCC1101_.Controls.Add(Me.R53)
        Me.gbCC1101_.Controls.Add(Me.Label26)
        Me.gbCC1101_.Controls.Add(Me.R42)
        Me.gbCC1101_.Controls.Add(Me.R30)
        Me.gbCC1101_.Controls.Add(Me.Label56)
        Me.gbCC1101_.Controls.Add(Me.R18)
        Me.gbCC1101_.Controls.Add(Me.Label55)
        Me.gbCC1101_.Controls.Add(Me.Label44)
        Me.gbCC1101_.Controls.Add(Me.Label43)
        Me.gbCC1101_.Controls.Add(Me.Label32)
        Me.gbCC1101_.Controls.Add(Me.R47)
        Me.gbCC1101_.Controls.Add(Me.Label31)
        Me.gbCC1101_.Controls.Add(Me.R36)
        Me.gbCC1101_.Controls.Add(Me.Label27)
        Me.gbCC1101_.Controls.Add(Me.Label54)
        Me.gbCC1101_.Controls.Add(Me.R24)
        Me.gbCC1101_.Controls.Add(Me.Label42)
        Me.gbCC1101_.Controls.Add(Me.Label28)
        Me.gbCC1101_.Controls.Add(Me.Label30)
        Me.gbCC1101_.Controls.Add(Me.R12)
        Me.gbCC1101_.Controls.Add(Me.Label29)
        Me.gbCC1101_.Controls.Add(Me.R11)
        Me.gbCC1101_.Controls.Add(Me.Label17)
        Me.gbCC1101_.Controls.Add(Me.R5)
        Me.gbCC1101_.Controls.Add(Me.R8)
        Me.gbCC1101_.Controls.Add(Me.Label10)
        Me.gbCC1101_.Controls.Add(Me.R10)
        Me.gbCC1101_.Controls.Add(Me.R2)
        Me.gbCC1101_.Controls.Add(Me.Label15)
        Me.gbCC1101_.Controls.Add(Me.R4)
        Me.gbCC1101_.Controls.Add(Me.Label14)
        Me.gbCC1101_.Controls.Add(Me.Label7)
        Me.gbCC1101_.Controls.Add(Me.R7)
        Me.gbCC1101_.Controls.Add(Me.Label9)
        Me.gbCC1101_.Controls.Add(Me.R9)
        Me.gbCC1101_.Controls.Add(Me.R1)
        Me.gbCC1101_.Controls.Add(Me.Label13)
        Me.gbCC1101_.Controls.Add(Me.R3)
        Me.gbCC1101_.Controls.Add(Me.Label12)
        Me.gbCC1101_.Controls.Add(Me.Label6)
        Me.gbCC1101_.Controls.Add(Me.R6)
        Me.gbCC1101_.Controls.Add(Me.Label8)
        Me.gbCC1101_.Controls.Add(Me.Label11)
        Me.gbCC1101_.Controls.Add(Me.R0)
        Me.gbCC1101_.Controls.Add(Me.Label5)
        Me.gbCC1101_.Location = New System.Drawing.Point(19, 313)
        Me.gbCC1101_.Name = "gbCC1101_"
        Me.gbCC1101_.Size = New System.Drawing.Size(617, 290)
        Me.gbCC1101_.TabIndex = 37
        Me.gbCC1101_.TabStop = False
        Me.gbCC1101_.Text = "Регистры CC1101"
        'btnCC1101default
        Me.btnCC1101default.Location = New System.Drawing.Point(506, 259)
        Me.btnCC1101default.Name = "btnCC1101default"
        Me.btnCC1101default.Size = New System.Drawing.Size(100, 23)
        Me.btnCC1101default.TabIndex = 26
        Me.btnCC1101default.Text = "По умолчанию"
        Me.btnCC1101default.UseVisualStyleBackColor = True
        'R35
        Me.R35.Location = New System.Drawing.Point(319, 261)
        Me.R35.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R35.Name = "R35"
        Me.R35.Size = New System.Drawing.Size(51, 20)
        Me.R35.TabIndex = 17
        'R23
        Me.R23.Location = New System.Drawing.Point(199, 262)
        Me.R23.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R23.Name = "R23"
        Me.R23.Size = New System.Drawing.Size(51, 20)
        Me.R23.TabIndex = 17
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label41.Location = New System.Drawing.Point(249, 263)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(52, 13)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = "FSCAL3"
        'R52
        Me.R52.Location = New System.Drawing.Point(554, 132)
        Me.R52.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R52.Name = "R52"
        Me.R52.Size = New System.Drawing.Size(51, 20)
        Me.R52.TabIndex = 20
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.Location = New System.Drawing.Point(132, 264)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 13)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "MCSM1"
        'R41
        Me.R41.Location = New System.Drawing.Point(435, 134)
        Me.R41.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R41.Name = "R41"
        Me.R41.Size = New System.Drawing.Size(51, 20)
        Me.R41.TabIndex = 20
        'R29
        Me.R29.Location = New System.Drawing.Point(319, 135)
        Me.R29.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R29.Name = "R29"
        Me.R29.Size = New System.Drawing.Size(51, 20)
        Me.R29.TabIndex = 20
        'R17
        Me.R17.Location = New System.Drawing.Point(199, 136)
        Me.R17.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R17.Name = "R17"
        Me.R17.Size = New System.Drawing.Size(51, 20)
        Me.R17.TabIndex = 20
        'R44
        Me.R44.Location = New System.Drawing.Point(435, 197)
        Me.R44.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R44.Name = "R44"
        Me.R44.Size = New System.Drawing.Size(51, 20)
        Me.R44.TabIndex = 21
        'R32
        Me.R32.Location = New System.Drawing.Point(319, 198)
        Me.R32.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R32.Name = "R32"
        Me.R32.Size = New System.Drawing.Size(51, 20)
        Me.R32.TabIndex = 21
        'Label64
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label64.Location = New System.Drawing.Point(486, 134)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(69, 13)
        Me.Label64.TabIndex = 9
        Me.Label64.Text = "PATABLE5"
        'R20
        Me.R20.Location = New System.Drawing.Point(199, 199)
        Me.R20.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R20.Name = "R20"
        Me.R20.Size = New System.Drawing.Size(51, 20)
        Me.R20.TabIndex = 21
        'Label52
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label52.Location = New System.Drawing.Point(369, 136)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(54, 13)
        Me.Label52.TabIndex = 9
        Me.Label52.Text = "FSTEST"
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label40.Location = New System.Drawing.Point(249, 137)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(71, 13)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = "AGCCTRL0"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.Location = New System.Drawing.Point(132, 138)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "MDMCFG3"
        'R46
        Me.R46.Location = New System.Drawing.Point(435, 239)
        Me.R46.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R46.Name = "R46"
        Me.R46.Size = New System.Drawing.Size(51, 20)
        Me.R46.TabIndex = 18
        'R34
        Me.R34.Location = New System.Drawing.Point(319, 240)
        Me.R34.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R34.Name = "R34"
        Me.R34.Size = New System.Drawing.Size(51, 20)
        Me.R34.TabIndex = 18
        'R49
        Me.R49.Location = New System.Drawing.Point(554, 69)
        Me.R49.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R49.Name = "R49"
        Me.R49.Size = New System.Drawing.Size(51, 20)
        Me.R49.TabIndex = 19
        'R22
        Me.R22.Location = New System.Drawing.Point(199, 241)
        Me.R22.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R22.Name = "R22"
        Me.R22.Size = New System.Drawing.Size(51, 20)
        Me.R22.TabIndex = 18
        'R38
        Me.R38.Location = New System.Drawing.Point(435, 71)
        Me.R38.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R38.Name = "R38"
        Me.R38.Size = New System.Drawing.Size(51, 20)
        Me.R38.TabIndex = 19
        'R26
        Me.R26.Location = New System.Drawing.Point(319, 72)
        Me.R26.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R26.Name = "R26"
        Me.R26.Size = New System.Drawing.Size(51, 20)
        Me.R26.TabIndex = 19
        'R14
        Me.R14.Location = New System.Drawing.Point(199, 73)
        Me.R14.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R14.Name = "R14"
        Me.R14.Size = New System.Drawing.Size(51, 20)
        Me.R14.TabIndex = 19
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label51.Location = New System.Drawing.Point(369, 199)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(46, 13)
        Me.Label51.TabIndex = 4
        Me.Label51.Text = "TEST2"
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label39.Location = New System.Drawing.Point(249, 200)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(69, 13)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "WORCTRL"
        'R51
        Me.R51.Location = New System.Drawing.Point(554, 111)
        Me.R51.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R51.Name = "R51"
        Me.R51.Size = New System.Drawing.Size(51, 20)
        Me.R51.TabIndex = 24
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label20.Location = New System.Drawing.Point(132, 201)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "MDMCFG0"
        'R40
        Me.R40.Location = New System.Drawing.Point(435, 113)
        Me.R40.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R40.Name = "R40"
        Me.R40.Size = New System.Drawing.Size(51, 20)
        Me.R40.TabIndex = 24
        'R28
        Me.R28.Location = New System.Drawing.Point(319, 114)
        Me.R28.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R28.Name = "R28"
        Me.R28.Size = New System.Drawing.Size(51, 20)
        Me.R28.TabIndex = 24
        'R16
        Me.R16.Location = New System.Drawing.Point(199, 115)
        Me.R16.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R16.Name = "R16"
        Me.R16.Size = New System.Drawing.Size(51, 20)
        Me.R16.TabIndex = 24
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label50.Location = New System.Drawing.Point(369, 241)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(46, 13)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "TEST0"
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label38.Location = New System.Drawing.Point(249, 242)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(56, 13)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "FREND0"
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label61.Location = New System.Drawing.Point(486, 71)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(69, 13)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "PATABLE2"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label21.Location = New System.Drawing.Point(132, 243)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 13)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "MCSM2"
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label49.Location = New System.Drawing.Point(369, 73)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(52, 13)
        Me.Label49.TabIndex = 2
        Me.Label49.Text = "FSCAL0"
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label37.Location = New System.Drawing.Point(249, 74)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(47, 13)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "BSCFG"
        'R54
        Me.R54.Location = New System.Drawing.Point(554, 174)
        Me.R54.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R54.Name = "R54"
        Me.R54.Size = New System.Drawing.Size(51, 20)
        Me.R54.TabIndex = 25
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label22.Location = New System.Drawing.Point(132, 75)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "FREQ1"
        'R43
        Me.R43.Location = New System.Drawing.Point(435, 176)
        Me.R43.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R43.Name = "R43"
        Me.R43.Size = New System.Drawing.Size(51, 20)
        Me.R43.TabIndex = 25
        'R31
        Me.R31.Location = New System.Drawing.Point(319, 177)
        Me.R31.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R31.Name = "R31"
        Me.R31.Size = New System.Drawing.Size(51, 20)
        Me.R31.TabIndex = 25
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label60.Location = New System.Drawing.Point(486, 113)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(69, 13)
        Me.Label60.TabIndex = 8
        Me.Label60.Text = "PATABLE4"
        'R19
        Me.R19.Location = New System.Drawing.Point(199, 178)
        Me.R19.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R19.Name = "R19"
        Me.R19.Size = New System.Drawing.Size(51, 20)
        Me.R19.TabIndex = 25
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label48.Location = New System.Drawing.Point(369, 115)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(63, 13)
        Me.Label48.TabIndex = 8
        Me.Label48.Text = "RCCTRL0"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label36.Location = New System.Drawing.Point(249, 116)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(71, 13)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "AGCCTRL1"
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label23.Location = New System.Drawing.Point(132, 117)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 13)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "MDMCFG4"
        'R45
        Me.R45.Location = New System.Drawing.Point(435, 218)
        Me.R45.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R45.Name = "R45"
        Me.R45.Size = New System.Drawing.Size(51, 20)
        Me.R45.TabIndex = 22
        'R33
        Me.R33.Location = New System.Drawing.Point(319, 219)
        Me.R33.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R33.Name = "R33"
        Me.R33.Size = New System.Drawing.Size(51, 20)
        Me.R33.TabIndex = 22
        'R48
        Me.R48.Location = New System.Drawing.Point(554, 48)
        Me.R48.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R48.Name = "R48"
        Me.R48.Size = New System.Drawing.Size(51, 20)
        Me.R48.TabIndex = 23
        'R21
        Me.R21.Location = New System.Drawing.Point(199, 220)
        Me.R21.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R21.Name = "R21"
        Me.R21.Size = New System.Drawing.Size(51, 20)
        Me.R21.TabIndex = 22
        'R37
        Me.R37.Location = New System.Drawing.Point(435, 50)
        Me.R37.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R37.Name = "R37"
        Me.R37.Size = New System.Drawing.Size(51, 20)
        Me.R37.TabIndex = 23
        'R25
        Me.R25.Location = New System.Drawing.Point(319, 51)
        Me.R25.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R25.Name = "R25"
        Me.R25.Size = New System.Drawing.Size(51, 20)
        Me.R25.TabIndex = 23
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label59.Location = New System.Drawing.Point(486, 176)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(69, 13)
        Me.Label59.TabIndex = 6
        Me.Label59.Text = "PATABLE7"
        'R13
        Me.R13.Location = New System.Drawing.Point(199, 52)
        Me.R13.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R13.Name = "R13"
        Me.R13.Size = New System.Drawing.Size(51, 20)
        Me.R13.TabIndex = 23
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label47.Location = New System.Drawing.Point(369, 178)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(64, 13)
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "AGCTEST"
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label35.Location = New System.Drawing.Point(249, 179)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(68, 13)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "WOREVT0"
        'R50
        Me.R50.Location = New System.Drawing.Point(554, 90)
        Me.R50.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R50.Name = "R50"
        Me.R50.Size = New System.Drawing.Size(51, 20)
        Me.R50.TabIndex = 15
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.Location = New System.Drawing.Point(132, 180)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 13)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "MDMCFG1"
        'R39
        Me.R39.Location = New System.Drawing.Point(435, 92)
        Me.R39.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R39.Name = "R39"
        Me.R39.Size = New System.Drawing.Size(51, 20)
        Me.R39.TabIndex = 15
        'R27
        Me.R27.Location = New System.Drawing.Point(319, 93)
        Me.R27.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R27.Name = "R27"
        Me.R27.Size = New System.Drawing.Size(51, 20)
        Me.R27.TabIndex = 15
        'R15
        Me.R15.Location = New System.Drawing.Point(199, 94)
        Me.R15.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R15.Name = "R15"
        Me.R15.Size = New System.Drawing.Size(51, 20)
        Me.R15.TabIndex = 15
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label46.Location = New System.Drawing.Point(369, 220)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(46, 13)
        Me.Label46.TabIndex = 7
        Me.Label46.Text = "TEST1"
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label34.Location = New System.Drawing.Point(249, 221)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 13)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "FREND1"
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label57.Location = New System.Drawing.Point(486, 50)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(69, 13)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "PATABLE1"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label25.Location = New System.Drawing.Point(132, 222)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 13)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "DEVIATN"
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label45.Location = New System.Drawing.Point(369, 52)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(52, 13)
        Me.Label45.TabIndex = 5
        Me.Label45.Text = "FSCAL1"
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label33.Location = New System.Drawing.Point(249, 53)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(55, 13)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "FOCCFG"
        'R53
        Me.R53.Location = New System.Drawing.Point(554, 153)
        Me.R53.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R53.Name = "R53"
        Me.R53.Size = New System.Drawing.Size(51, 20)
        Me.R53.TabIndex = 16
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label26.Location = New System.Drawing.Point(132, 54)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(47, 13)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "FREQ2"
        'R42
        Me.R42.Location = New System.Drawing.Point(435, 155)
        Me.R42.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R42.Name = "R42"
        Me.R42.Size = New System.Drawing.Size(51, 20)
        Me.R42.TabIndex = 16
        'R30
        Me.R30.Location = New System.Drawing.Point(319, 156)
        Me.R30.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R30.Name = "R30"
        Me.R30.Size = New System.Drawing.Size(51, 20)
        Me.R30.TabIndex = 16
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label56.Location = New System.Drawing.Point(486, 92)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(69, 13)
        Me.Label56.TabIndex = 12
        Me.Label56.Text = "PATABLE3"
        'R18
        Me.R18.Location = New System.Drawing.Point(199, 157)
        Me.R18.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R18.Name = "R18"
        Me.R18.Size = New System.Drawing.Size(51, 20)
        Me.R18.TabIndex = 16
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label55.Location = New System.Drawing.Point(486, 155)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(69, 13)
        Me.Label55.TabIndex = 13
        Me.Label55.Text = "PATABLE6"
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label44.Location = New System.Drawing.Point(369, 94)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(63, 13)
        Me.Label44.TabIndex = 12
        Me.Label44.Text = "RCCTRL1"
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label43.Location = New System.Drawing.Point(369, 157)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(47, 13)
        Me.Label43.TabIndex = 13
        Me.Label43.Text = "PTEST"
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label32.Location = New System.Drawing.Point(249, 95)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(71, 13)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "AGCCTRL2"
        'R47
        Me.R47.Location = New System.Drawing.Point(554, 27)
        Me.R47.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R47.Name = "R47"
        Me.R47.Size = New System.Drawing.Size(51, 20)
        Me.R47.TabIndex = 14
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label31.Location = New System.Drawing.Point(249, 158)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(68, 13)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "WOREVT1"
        'R36
        Me.R36.Location = New System.Drawing.Point(435, 29)
        Me.R36.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R36.Name = "R36"
        Me.R36.Size = New System.Drawing.Size(51, 20)
        Me.R36.TabIndex = 14
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label27.Location = New System.Drawing.Point(132, 96)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 13)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "FREQ0"
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label54.Location = New System.Drawing.Point(486, 30)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(69, 13)
        Me.Label54.TabIndex = 10
        Me.Label54.Text = "PATABLE0"
        'R24
        Me.R24.Location = New System.Drawing.Point(319, 30)
        Me.R24.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R24.Name = "R24"
        Me.R24.Size = New System.Drawing.Size(51, 20)
        Me.R24.TabIndex = 14
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label42.Location = New System.Drawing.Point(369, 32)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(52, 13)
        Me.Label42.TabIndex = 10
        Me.Label42.Text = "FSCAL2"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label28.Location = New System.Drawing.Point(132, 159)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 13)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "MDMCFG2"
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label30.Location = New System.Drawing.Point(249, 33)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(50, 13)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "MCSM0"
        'R12
        Me.R12.Location = New System.Drawing.Point(199, 31)
        Me.R12.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R12.Name = "R12"
        Me.R12.Size = New System.Drawing.Size(51, 20)
        Me.R12.TabIndex = 14
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label29.Location = New System.Drawing.Point(132, 34)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(61, 13)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "FSCTRL0"
        'R11
        Me.R11.Location = New System.Drawing.Point(82, 262)
        Me.R11.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R11.Name = "R11"
        Me.R11.Size = New System.Drawing.Size(51, 20)
        Me.R11.TabIndex = 1
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.Location = New System.Drawing.Point(13, 264)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "FSCTRL1"
        'R5
        Me.R5.Location = New System.Drawing.Point(82, 136)
        Me.R5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R5.Name = "R5"
        Me.R5.Size = New System.Drawing.Size(51, 20)
        Me.R5.TabIndex = 1
        'R8
        Me.R8.Location = New System.Drawing.Point(82, 199)
        Me.R8.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R8.Name = "R8"
        Me.R8.Size = New System.Drawing.Size(51, 20)
        Me.R8.TabIndex = 1
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "SYNC0"
        'R10
        Me.R10.Location = New System.Drawing.Point(82, 241)
        Me.R10.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R10.Name = "R10"
        Me.R10.Size = New System.Drawing.Size(51, 20)
        Me.R10.TabIndex = 1
        'R2
        Me.R2.Location = New System.Drawing.Point(82, 73)
        Me.R2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R2.Name = "R2"
        Me.R2.Size = New System.Drawing.Size(51, 20)
        Me.R2.TabIndex = 1
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label15.Location = New System.Drawing.Point(13, 201)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "PKTCTRL0"
        'R4
        Me.R4.Location = New System.Drawing.Point(82, 115)
        Me.R4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R4.Name = "R4"
        Me.R4.Size = New System.Drawing.Size(51, 20)
        Me.R4.TabIndex = 1
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.Location = New System.Drawing.Point(13, 243)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "CHANNR"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "IOCFG0"
        'R7
        Me.R7.Location = New System.Drawing.Point(82, 178)
        Me.R7.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R7.Name = "R7"
        Me.R7.Size = New System.Drawing.Size(51, 20)
        Me.R7.TabIndex = 1
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "SYNC1"
        'R9
        Me.R9.Location = New System.Drawing.Point(82, 220)
        Me.R9.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R9.Name = "R9"
        Me.R9.Size = New System.Drawing.Size(51, 20)
        Me.R9.TabIndex = 1
        'R1
        Me.R1.Location = New System.Drawing.Point(82, 52)
        Me.R1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R1.Name = "R1"
        Me.R1.Size = New System.Drawing.Size(51, 20)
        Me.R1.TabIndex = 1
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(13, 180)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "PKTCTRL1"
        'R3
        Me.R3.Location = New System.Drawing.Point(82, 94)
        Me.R3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R3.Name = "R3"
        Me.R3.Size = New System.Drawing.Size(51, 20)
        Me.R3.TabIndex = 1
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.Location = New System.Drawing.Point(13, 222)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "ADDR"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "IOCFG1"
        'R6
        Me.R6.Location = New System.Drawing.Point(82, 157)
        Me.R6.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R6.Name = "R6"
        Me.R6.Size = New System.Drawing.Size(51, 20)
        Me.R6.TabIndex = 1
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "FIFOTHR"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 159)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "PKTLEN"
        'R0
        Me.R0.Location = New System.Drawing.Point(82, 31)
        Me.R0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R0.Name = "R0"
        Me.R0.Size = New System.Drawing.Size(51, 20)
        Me.R0.TabIndex = 1
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "IOCFG2"
        'Form2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(651, 657)
        Me.Controls.Add(Me.gbCC1101_)
        Me.Controls.Add(Me.btnMore)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pnlTizm)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.BaudRate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ADRESSRADIO_NUD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Конфигуратор удаленного устройства"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.TIZM_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ADRESSRADIO_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlTizm.ResumeLayout(False)
        Me.pnlTizm.PerformLayout()
        Me.gbCC1101_.ResumeLayout(False)
        Me.gbCC1101_.PerformLayout()
        CType(Me.R35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
