Partial Class FrmEquipment
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '다음 프로시저는 Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmEquipment))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtEquipNO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.optEquipType = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optEquipType1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optEquipType2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optEquipType3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtEquipName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtConCom = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtConCom2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtConCom3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cmbPort = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSpeed = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.cmbParity = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.cmbDataBit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbStopBit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.chkRTSEnable = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.cmbReturnMode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.txtTextSize = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkNumeric = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txtEndCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.txtStartCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.txtCrLf = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSpChar = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.txtReChar = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.txtColumn = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.txtSendChar = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.cmbHostSend = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkOrderSend = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkFormat = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkBarcode = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbOrders = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbBarJust = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtBarLen = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbAutoSend = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.chkCheckSum = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtIntfFormula = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.cmbMidCode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.txtUpDir = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.txtDownDir = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.txtChamgo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.chkUsed = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkLog = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.sprEquip = New FarPoint.Win.Spread.FpSpread()
        Me.sprEquip_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprEquip, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprEquip_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnhancedRowHeaderRenderer1
        '
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.PictureZoomEffect = False
        EnhancedRowHeaderRenderer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer1.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer2
        '
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.PictureZoomEffect = False
        EnhancedRowHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer2.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer3
        '
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer3"
        EnhancedRowHeaderRenderer3.PictureZoomEffect = False
        EnhancedRowHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer3.ZoomFactor = 1.0!
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2016
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(402, 41)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(120, 23)
        Me.LabelX1.TabIndex = 2
        Me.LabelX1.Text = "일련번호"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtEquipNO
        '
        Me.txtEquipNO.Border.Class = "TextBoxBorder"
        Me.txtEquipNO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEquipNO.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtEquipNO.Location = New System.Drawing.Point(528, 41)
        Me.txtEquipNO.Name = "txtEquipNO"
        Me.txtEquipNO.PreventEnterBeep = True
        Me.txtEquipNO.Size = New System.Drawing.Size(37, 22)
        Me.txtEquipNO.TabIndex = 3
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(402, 67)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(120, 23)
        Me.LabelX2.TabIndex = 4
        Me.LabelX2.Text = "인터페이스종류"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'optEquipType
        '
        Me.optEquipType.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optEquipType.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEquipType.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optEquipType.Location = New System.Drawing.Point(528, 67)
        Me.optEquipType.Name = "optEquipType"
        Me.optEquipType.Size = New System.Drawing.Size(60, 23)
        Me.optEquipType.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.optEquipType.TabIndex = 5
        Me.optEquipType.Text = "RS232"
        '
        'optEquipType1
        '
        Me.optEquipType1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optEquipType1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEquipType1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optEquipType1.Location = New System.Drawing.Point(594, 67)
        Me.optEquipType1.Name = "optEquipType1"
        Me.optEquipType1.Size = New System.Drawing.Size(60, 23)
        Me.optEquipType1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.optEquipType1.TabIndex = 6
        Me.optEquipType1.Text = "RJ45"
        '
        'optEquipType2
        '
        Me.optEquipType2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optEquipType2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEquipType2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optEquipType2.Location = New System.Drawing.Point(660, 66)
        Me.optEquipType2.Name = "optEquipType2"
        Me.optEquipType2.Size = New System.Drawing.Size(75, 23)
        Me.optEquipType2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.optEquipType2.TabIndex = 7
        Me.optEquipType2.Text = "파일방식"
        '
        'optEquipType3
        '
        Me.optEquipType3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optEquipType3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEquipType3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optEquipType3.Location = New System.Drawing.Point(741, 67)
        Me.optEquipType3.Name = "optEquipType3"
        Me.optEquipType3.Size = New System.Drawing.Size(100, 23)
        Me.optEquipType3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.optEquipType3.TabIndex = 8
        Me.optEquipType3.Text = "데이터베이스"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(402, 93)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(120, 23)
        Me.LabelX3.TabIndex = 9
        Me.LabelX3.Text = "장비명칭"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtEquipName
        '
        Me.txtEquipName.Border.Class = "TextBoxBorder"
        Me.txtEquipName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEquipName.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtEquipName.Location = New System.Drawing.Point(528, 93)
        Me.txtEquipName.Name = "txtEquipName"
        Me.txtEquipName.PreventEnterBeep = True
        Me.txtEquipName.Size = New System.Drawing.Size(313, 22)
        Me.txtEquipName.TabIndex = 10
        '
        'txtConCom
        '
        Me.txtConCom.Border.Class = "TextBoxBorder"
        Me.txtConCom.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtConCom.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtConCom.Location = New System.Drawing.Point(528, 119)
        Me.txtConCom.Name = "txtConCom"
        Me.txtConCom.PreventEnterBeep = True
        Me.txtConCom.Size = New System.Drawing.Size(100, 22)
        Me.txtConCom.TabIndex = 11
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(402, 119)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(120, 23)
        Me.LabelX4.TabIndex = 12
        Me.LabelX4.Text = "연결컴퓨터"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtConCom2
        '
        Me.txtConCom2.Border.Class = "TextBoxBorder"
        Me.txtConCom2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtConCom2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtConCom2.Location = New System.Drawing.Point(634, 119)
        Me.txtConCom2.Name = "txtConCom2"
        Me.txtConCom2.PreventEnterBeep = True
        Me.txtConCom2.Size = New System.Drawing.Size(100, 22)
        Me.txtConCom2.TabIndex = 13
        '
        'txtConCom3
        '
        Me.txtConCom3.Border.Class = "TextBoxBorder"
        Me.txtConCom3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtConCom3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtConCom3.Location = New System.Drawing.Point(740, 119)
        Me.txtConCom3.Name = "txtConCom3"
        Me.txtConCom3.PreventEnterBeep = True
        Me.txtConCom3.Size = New System.Drawing.Size(100, 22)
        Me.txtConCom3.TabIndex = 14
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(402, 145)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(120, 23)
        Me.LabelX5.TabIndex = 15
        Me.LabelX5.Text = "연결포트"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbPort
        '
        Me.cmbPort.DisplayMember = "Text"
        Me.cmbPort.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPort.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbPort.FormattingEnabled = True
        Me.cmbPort.ItemHeight = 17
        Me.cmbPort.Location = New System.Drawing.Point(528, 145)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(121, 23)
        Me.cmbPort.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbPort.TabIndex = 16
        Me.cmbPort.Text = "cmbPort"
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(402, 171)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(120, 23)
        Me.LabelX6.TabIndex = 17
        Me.LabelX6.Text = "전송속도"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbSpeed
        '
        Me.cmbSpeed.DisplayMember = "Text"
        Me.cmbSpeed.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSpeed.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSpeed.FormattingEnabled = True
        Me.cmbSpeed.ItemHeight = 17
        Me.cmbSpeed.Location = New System.Drawing.Point(528, 171)
        Me.cmbSpeed.Name = "cmbSpeed"
        Me.cmbSpeed.Size = New System.Drawing.Size(89, 23)
        Me.cmbSpeed.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbSpeed.TabIndex = 18
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(402, 197)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(120, 23)
        Me.LabelX7.TabIndex = 19
        Me.LabelX7.Text = "패러티"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbParity
        '
        Me.cmbParity.DisplayMember = "Text"
        Me.cmbParity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbParity.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbParity.FormattingEnabled = True
        Me.cmbParity.ItemHeight = 17
        Me.cmbParity.Location = New System.Drawing.Point(528, 196)
        Me.cmbParity.Name = "cmbParity"
        Me.cmbParity.Size = New System.Drawing.Size(179, 23)
        Me.cmbParity.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbParity.TabIndex = 20
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(402, 223)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(120, 23)
        Me.LabelX8.TabIndex = 21
        Me.LabelX8.Text = "데이터비트"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbDataBit
        '
        Me.cmbDataBit.DisplayMember = "Text"
        Me.cmbDataBit.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDataBit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbDataBit.FormattingEnabled = True
        Me.cmbDataBit.ItemHeight = 17
        Me.cmbDataBit.Location = New System.Drawing.Point(528, 223)
        Me.cmbDataBit.Name = "cmbDataBit"
        Me.cmbDataBit.Size = New System.Drawing.Size(37, 23)
        Me.cmbDataBit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbDataBit.TabIndex = 22
        '
        'cmbStopBit
        '
        Me.cmbStopBit.DisplayMember = "Text"
        Me.cmbStopBit.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbStopBit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbStopBit.FormattingEnabled = True
        Me.cmbStopBit.ItemHeight = 17
        Me.cmbStopBit.Location = New System.Drawing.Point(528, 250)
        Me.cmbStopBit.Name = "cmbStopBit"
        Me.cmbStopBit.Size = New System.Drawing.Size(44, 23)
        Me.cmbStopBit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbStopBit.TabIndex = 23
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(402, 251)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(120, 23)
        Me.LabelX9.TabIndex = 24
        Me.LabelX9.Text = "정지비트"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chkRTSEnable
        '
        Me.chkRTSEnable.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkRTSEnable.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkRTSEnable.Location = New System.Drawing.Point(528, 277)
        Me.chkRTSEnable.Name = "chkRTSEnable"
        Me.chkRTSEnable.Size = New System.Drawing.Size(150, 23)
        Me.chkRTSEnable.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.chkRTSEnable.TabIndex = 25
        Me.chkRTSEnable.Text = "전송요청회선활성화"
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(402, 304)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(120, 23)
        Me.LabelX10.TabIndex = 26
        Me.LabelX10.Text = "Return Mode"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbReturnMode
        '
        Me.cmbReturnMode.DisplayMember = "Text"
        Me.cmbReturnMode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbReturnMode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbReturnMode.FormattingEnabled = True
        Me.cmbReturnMode.ItemHeight = 17
        Me.cmbReturnMode.Location = New System.Drawing.Point(528, 304)
        Me.cmbReturnMode.Name = "cmbReturnMode"
        Me.cmbReturnMode.Size = New System.Drawing.Size(126, 23)
        Me.cmbReturnMode.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbReturnMode.TabIndex = 27
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(402, 330)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(120, 23)
        Me.LabelX11.TabIndex = 28
        Me.LabelX11.Text = "텍스트Size"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtTextSize
        '
        Me.txtTextSize.Border.Class = "TextBoxBorder"
        Me.txtTextSize.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTextSize.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTextSize.Location = New System.Drawing.Point(528, 330)
        Me.txtTextSize.Name = "txtTextSize"
        Me.txtTextSize.PreventEnterBeep = True
        Me.txtTextSize.Size = New System.Drawing.Size(44, 22)
        Me.txtTextSize.TabIndex = 29
        '
        'chkNumeric
        '
        Me.chkNumeric.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNumeric.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkNumeric.Location = New System.Drawing.Point(588, 329)
        Me.chkNumeric.Name = "chkNumeric"
        Me.chkNumeric.Size = New System.Drawing.Size(180, 23)
        Me.chkNumeric.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.chkNumeric.TabIndex = 30
        Me.chkNumeric.Text = "숫자형결과값 숫자로표시"
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(402, 356)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(120, 23)
        Me.LabelX12.TabIndex = 31
        Me.LabelX12.Text = "종료코드"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtEndCode
        '
        Me.txtEndCode.Border.Class = "TextBoxBorder"
        Me.txtEndCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEndCode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtEndCode.Location = New System.Drawing.Point(528, 356)
        Me.txtEndCode.Name = "txtEndCode"
        Me.txtEndCode.PreventEnterBeep = True
        Me.txtEndCode.Size = New System.Drawing.Size(100, 22)
        Me.txtEndCode.TabIndex = 32
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(656, 358)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(110, 22)
        Me.LabelX13.TabIndex = 33
        Me.LabelX13.Text = "시작코드"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtStartCode
        '
        Me.txtStartCode.Border.Class = "TextBoxBorder"
        Me.txtStartCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtStartCode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtStartCode.Location = New System.Drawing.Point(772, 357)
        Me.txtStartCode.Name = "txtStartCode"
        Me.txtStartCode.PreventEnterBeep = True
        Me.txtStartCode.Size = New System.Drawing.Size(69, 22)
        Me.txtStartCode.TabIndex = 34
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(402, 382)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(120, 23)
        Me.LabelX14.TabIndex = 35
        Me.LabelX14.Text = "라인구분자"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCrLf
        '
        Me.txtCrLf.Border.Class = "TextBoxBorder"
        Me.txtCrLf.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCrLf.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCrLf.Location = New System.Drawing.Point(528, 382)
        Me.txtCrLf.Name = "txtCrLf"
        Me.txtCrLf.PreventEnterBeep = True
        Me.txtCrLf.Size = New System.Drawing.Size(68, 22)
        Me.txtCrLf.TabIndex = 36
        '
        'txtSpChar
        '
        Me.txtSpChar.Border.Class = "TextBoxBorder"
        Me.txtSpChar.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSpChar.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSpChar.Location = New System.Drawing.Point(772, 383)
        Me.txtSpChar.Name = "txtSpChar"
        Me.txtSpChar.PreventEnterBeep = True
        Me.txtSpChar.Size = New System.Drawing.Size(69, 22)
        Me.txtSpChar.TabIndex = 38
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(656, 383)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(110, 22)
        Me.LabelX15.TabIndex = 37
        Me.LabelX15.Text = "Space구분자"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtReChar
        '
        Me.txtReChar.Border.Class = "TextBoxBorder"
        Me.txtReChar.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtReChar.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtReChar.Location = New System.Drawing.Point(772, 409)
        Me.txtReChar.Name = "txtReChar"
        Me.txtReChar.PreventEnterBeep = True
        Me.txtReChar.Size = New System.Drawing.Size(69, 22)
        Me.txtReChar.TabIndex = 42
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX16.Location = New System.Drawing.Point(656, 409)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(110, 22)
        Me.LabelX16.TabIndex = 41
        Me.LabelX16.Text = "치환 문자열"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtColumn
        '
        Me.txtColumn.Border.Class = "TextBoxBorder"
        Me.txtColumn.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtColumn.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtColumn.Location = New System.Drawing.Point(528, 408)
        Me.txtColumn.Name = "txtColumn"
        Me.txtColumn.PreventEnterBeep = True
        Me.txtColumn.Size = New System.Drawing.Size(68, 22)
        Me.txtColumn.TabIndex = 40
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX17.Location = New System.Drawing.Point(402, 408)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(120, 23)
        Me.LabelX17.TabIndex = 39
        Me.LabelX17.Text = "칼럼구분자"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSendChar
        '
        Me.txtSendChar.Border.Class = "TextBoxBorder"
        Me.txtSendChar.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSendChar.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSendChar.Location = New System.Drawing.Point(528, 434)
        Me.txtSendChar.Name = "txtSendChar"
        Me.txtSendChar.PreventEnterBeep = True
        Me.txtSendChar.Size = New System.Drawing.Size(313, 22)
        Me.txtSendChar.TabIndex = 44
        '
        'LabelX19
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX19.Location = New System.Drawing.Point(402, 434)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(120, 23)
        Me.LabelX19.TabIndex = 43
        Me.LabelX19.Text = "전송문자"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX18
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(402, 461)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(120, 23)
        Me.LabelX18.TabIndex = 45
        Me.LabelX18.Text = "장비와통신방식"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbHostSend
        '
        Me.cmbHostSend.DisplayMember = "Text"
        Me.cmbHostSend.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHostSend.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbHostSend.FormattingEnabled = True
        Me.cmbHostSend.ItemHeight = 17
        Me.cmbHostSend.Location = New System.Drawing.Point(528, 461)
        Me.cmbHostSend.Name = "cmbHostSend"
        Me.cmbHostSend.Size = New System.Drawing.Size(218, 23)
        Me.cmbHostSend.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbHostSend.TabIndex = 46
        '
        'chkOrderSend
        '
        Me.chkOrderSend.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOrderSend.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkOrderSend.Location = New System.Drawing.Point(528, 488)
        Me.chkOrderSend.Name = "chkOrderSend"
        Me.chkOrderSend.Size = New System.Drawing.Size(135, 23)
        Me.chkOrderSend.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.chkOrderSend.TabIndex = 47
        Me.chkOrderSend.Text = "장비로 Order전송"
        '
        'chkFormat
        '
        Me.chkFormat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkFormat.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkFormat.Location = New System.Drawing.Point(688, 488)
        Me.chkFormat.Name = "chkFormat"
        Me.chkFormat.Size = New System.Drawing.Size(80, 23)
        Me.chkFormat.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.chkFormat.TabIndex = 48
        Me.chkFormat.Text = "포맷여부"
        '
        'chkBarcode
        '
        Me.chkBarcode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkBarcode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkBarcode.Location = New System.Drawing.Point(528, 515)
        Me.chkBarcode.Name = "chkBarcode"
        Me.chkBarcode.Size = New System.Drawing.Size(100, 23)
        Me.chkBarcode.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.chkBarcode.TabIndex = 49
        Me.chkBarcode.Text = "바코드 사용"
        '
        'cmbOrders
        '
        Me.cmbOrders.DisplayMember = "Text"
        Me.cmbOrders.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOrders.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbOrders.FormattingEnabled = True
        Me.cmbOrders.ItemHeight = 17
        Me.cmbOrders.Location = New System.Drawing.Point(688, 515)
        Me.cmbOrders.Name = "cmbOrders"
        Me.cmbOrders.Size = New System.Drawing.Size(107, 23)
        Me.cmbOrders.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbOrders.TabIndex = 50
        '
        'cmbBarJust
        '
        Me.cmbBarJust.DisplayMember = "Text"
        Me.cmbBarJust.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBarJust.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBarJust.FormattingEnabled = True
        Me.cmbBarJust.ItemHeight = 17
        Me.cmbBarJust.Location = New System.Drawing.Point(528, 542)
        Me.cmbBarJust.Name = "cmbBarJust"
        Me.cmbBarJust.Size = New System.Drawing.Size(100, 23)
        Me.cmbBarJust.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbBarJust.TabIndex = 51
        '
        'txtBarLen
        '
        Me.txtBarLen.Border.Class = "TextBoxBorder"
        Me.txtBarLen.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBarLen.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBarLen.Location = New System.Drawing.Point(634, 542)
        Me.txtBarLen.Name = "txtBarLen"
        Me.txtBarLen.PreventEnterBeep = True
        Me.txtBarLen.Size = New System.Drawing.Size(29, 22)
        Me.txtBarLen.TabIndex = 52
        '
        'cmbAutoSend
        '
        Me.cmbAutoSend.DisplayMember = "Text"
        Me.cmbAutoSend.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAutoSend.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbAutoSend.FormattingEnabled = True
        Me.cmbAutoSend.ItemHeight = 17
        Me.cmbAutoSend.Location = New System.Drawing.Point(528, 569)
        Me.cmbAutoSend.Name = "cmbAutoSend"
        Me.cmbAutoSend.Size = New System.Drawing.Size(218, 23)
        Me.cmbAutoSend.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbAutoSend.TabIndex = 54
        '
        'LabelX20
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX20.Location = New System.Drawing.Point(402, 569)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(120, 23)
        Me.LabelX20.TabIndex = 53
        Me.LabelX20.Text = "전송방법"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'chkCheckSum
        '
        Me.chkCheckSum.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkCheckSum.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkCheckSum.Location = New System.Drawing.Point(528, 596)
        Me.chkCheckSum.Name = "chkCheckSum"
        Me.chkCheckSum.Size = New System.Drawing.Size(155, 23)
        Me.chkCheckSum.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.chkCheckSum.TabIndex = 55
        Me.chkCheckSum.Text = "Check Sum사용여부"
        '
        'txtIntfFormula
        '
        Me.txtIntfFormula.Border.Class = "TextBoxBorder"
        Me.txtIntfFormula.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIntfFormula.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtIntfFormula.Location = New System.Drawing.Point(528, 623)
        Me.txtIntfFormula.Name = "txtIntfFormula"
        Me.txtIntfFormula.PreventEnterBeep = True
        Me.txtIntfFormula.Size = New System.Drawing.Size(313, 22)
        Me.txtIntfFormula.TabIndex = 57
        '
        'LabelX21
        '
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX21.Location = New System.Drawing.Point(402, 623)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(120, 23)
        Me.LabelX21.TabIndex = 56
        Me.LabelX21.Text = "인터페이스 식"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbMidCode
        '
        Me.cmbMidCode.DisplayMember = "Text"
        Me.cmbMidCode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMidCode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbMidCode.FormattingEnabled = True
        Me.cmbMidCode.ItemHeight = 17
        Me.cmbMidCode.Location = New System.Drawing.Point(528, 650)
        Me.cmbMidCode.Name = "cmbMidCode"
        Me.cmbMidCode.Size = New System.Drawing.Size(218, 23)
        Me.cmbMidCode.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbMidCode.TabIndex = 59
        '
        'LabelX22
        '
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(402, 650)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(120, 23)
        Me.LabelX22.TabIndex = 58
        Me.LabelX22.Text = "검사분류"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtUpDir
        '
        Me.txtUpDir.Border.Class = "TextBoxBorder"
        Me.txtUpDir.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtUpDir.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUpDir.Location = New System.Drawing.Point(528, 677)
        Me.txtUpDir.Name = "txtUpDir"
        Me.txtUpDir.PreventEnterBeep = True
        Me.txtUpDir.Size = New System.Drawing.Size(313, 22)
        Me.txtUpDir.TabIndex = 61
        '
        'LabelX23
        '
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX23.Location = New System.Drawing.Point(402, 677)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(120, 23)
        Me.LabelX23.TabIndex = 60
        Me.LabelX23.Text = "전송폴더"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtDownDir
        '
        Me.txtDownDir.Border.Class = "TextBoxBorder"
        Me.txtDownDir.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDownDir.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtDownDir.Location = New System.Drawing.Point(528, 704)
        Me.txtDownDir.Name = "txtDownDir"
        Me.txtDownDir.PreventEnterBeep = True
        Me.txtDownDir.Size = New System.Drawing.Size(313, 22)
        Me.txtDownDir.TabIndex = 63
        '
        'LabelX24
        '
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX24.Location = New System.Drawing.Point(402, 704)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(120, 23)
        Me.LabelX24.TabIndex = 62
        Me.LabelX24.Text = "다운폴더"
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtChamgo
        '
        Me.txtChamgo.Border.Class = "TextBoxBorder"
        Me.txtChamgo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChamgo.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtChamgo.Location = New System.Drawing.Point(528, 731)
        Me.txtChamgo.Multiline = True
        Me.txtChamgo.Name = "txtChamgo"
        Me.txtChamgo.PreventEnterBeep = True
        Me.txtChamgo.Size = New System.Drawing.Size(313, 41)
        Me.txtChamgo.TabIndex = 65
        '
        'LabelX25
        '
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX25.Location = New System.Drawing.Point(402, 731)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(120, 23)
        Me.LabelX25.TabIndex = 64
        Me.LabelX25.Text = "참고사항"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(643, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(50, 30)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmdSave.TabIndex = 67
        Me.cmdSave.Text = "저장"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(695, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(50, 30)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmdDelete.TabIndex = 68
        Me.cmdDelete.Text = "삭제"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(747, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(50, 30)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmdCancel.TabIndex = 69
        Me.cmdCancel.Text = "취소"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(799, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(50, 30)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmdExit.TabIndex = 70
        Me.cmdExit.Text = "종료"
        '
        'chkUsed
        '
        Me.chkUsed.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUsed.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkUsed.Location = New System.Drawing.Point(571, 41)
        Me.chkUsed.Name = "chkUsed"
        Me.chkUsed.Size = New System.Drawing.Size(80, 23)
        Me.chkUsed.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.chkUsed.TabIndex = 71
        Me.chkUsed.Text = "사용안함"
        '
        'chkLog
        '
        Me.chkLog.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkLog.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkLog.Location = New System.Drawing.Point(657, 41)
        Me.chkLog.Name = "chkLog"
        Me.chkLog.Size = New System.Drawing.Size(80, 23)
        Me.chkLog.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.chkLog.TabIndex = 72
        Me.chkLog.Text = "로그저장"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.Controls.Add(Me.cmdDelete)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(852, 37)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 10
        Me.PanelEx1.TabIndex = 231
        Me.PanelEx1.Text = "검사장비등록"
        '
        'sprEquip
        '
        Me.sprEquip.AccessibleDescription = ""
        Me.sprEquip.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprEquip.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprEquip.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprEquip.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprEquip.HorizontalScrollBar.Name = ""
        Me.sprEquip.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprEquip.HorizontalScrollBar.TabIndex = 16
        Me.sprEquip.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprEquip.Location = New System.Drawing.Point(0, 37)
        Me.sprEquip.Name = "sprEquip"
        Me.sprEquip.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprEquip_Sheet1})
        Me.sprEquip.Size = New System.Drawing.Size(391, 740)
        Me.sprEquip.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprEquip.TabIndex = 232
        Me.sprEquip.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprEquip.VerticalScrollBar.Name = ""
        Me.sprEquip.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprEquip.VerticalScrollBar.TabIndex = 17
        '
        'sprEquip_Sheet1
        '
        Me.sprEquip_Sheet1.Reset()
        Me.sprEquip_Sheet1.SheetName = "Sheet1"
        Me.sprEquip_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprEquip_Sheet1.ColumnCount = 14
        Me.sprEquip_Sheet1.RowCount = 10
        Me.sprEquip_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEquip_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEquip_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprEquip_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEquip_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEquip_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEquip_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprEquip_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "NO"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "장비명칭"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "연결컴퓨터"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "연결포트"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "전송속도"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Parity"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "DataBit"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "StopBit"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "EndCode"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "TextSize"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "RTSEnable"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "Return Mode"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "LineFeed"
        Me.sprEquip_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "참고사항"
        Me.sprEquip_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEquip_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEquip_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprEquip_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEquip_Sheet1.Columns.Get(0).Label = "NO"
        Me.sprEquip_Sheet1.Columns.Get(0).Width = 30.0!
        Me.sprEquip_Sheet1.Columns.Get(1).Label = "장비명칭"
        Me.sprEquip_Sheet1.Columns.Get(1).Width = 140.0!
        Me.sprEquip_Sheet1.Columns.Get(2).Label = "연결컴퓨터"
        Me.sprEquip_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprEquip_Sheet1.Columns.Get(5).Label = "Parity"
        Me.sprEquip_Sheet1.Columns.Get(5).Width = 45.0!
        Me.sprEquip_Sheet1.Columns.Get(6).Label = "DataBit"
        Me.sprEquip_Sheet1.Columns.Get(6).Width = 50.0!
        Me.sprEquip_Sheet1.Columns.Get(7).Label = "StopBit"
        Me.sprEquip_Sheet1.Columns.Get(7).Width = 50.0!
        Me.sprEquip_Sheet1.Columns.Get(8).Label = "EndCode"
        Me.sprEquip_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprEquip_Sheet1.Columns.Get(9).Label = "TextSize"
        Me.sprEquip_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprEquip_Sheet1.Columns.Get(10).Label = "RTSEnable"
        Me.sprEquip_Sheet1.Columns.Get(10).Width = 80.0!
        Me.sprEquip_Sheet1.Columns.Get(11).Label = "Return Mode"
        Me.sprEquip_Sheet1.Columns.Get(11).Width = 90.0!
        Me.sprEquip_Sheet1.Columns.Get(12).Label = "LineFeed"
        Me.sprEquip_Sheet1.Columns.Get(12).Width = 65.0!
        Me.sprEquip_Sheet1.Columns.Get(13).Label = "참고사항"
        Me.sprEquip_Sheet1.Columns.Get(13).Width = 230.0!
        Me.sprEquip_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEquip_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEquip_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprEquip_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEquip_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprEquip_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprEquip_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprEquip_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEquip_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprEquip_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer3
        Me.sprEquip_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEquip_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEquip_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprEquip_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprEquip_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprEquip_Sheet1.RowHeader.Columns.Get(0).Width = 34.0!
        Me.sprEquip_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEquip_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEquip_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprEquip_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEquip_Sheet1.RowHeader.Visible = False
        Me.sprEquip_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprEquip_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprEquip_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEquip_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprEquip_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprEquip_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEquip_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FrmEquipment
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(852, 777)
        Me.Controls.Add(Me.sprEquip)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.chkLog)
        Me.Controls.Add(Me.chkUsed)
        Me.Controls.Add(Me.txtChamgo)
        Me.Controls.Add(Me.LabelX25)
        Me.Controls.Add(Me.txtDownDir)
        Me.Controls.Add(Me.LabelX24)
        Me.Controls.Add(Me.txtUpDir)
        Me.Controls.Add(Me.LabelX23)
        Me.Controls.Add(Me.cmbMidCode)
        Me.Controls.Add(Me.LabelX22)
        Me.Controls.Add(Me.txtIntfFormula)
        Me.Controls.Add(Me.LabelX21)
        Me.Controls.Add(Me.chkCheckSum)
        Me.Controls.Add(Me.cmbAutoSend)
        Me.Controls.Add(Me.LabelX20)
        Me.Controls.Add(Me.txtBarLen)
        Me.Controls.Add(Me.cmbBarJust)
        Me.Controls.Add(Me.cmbOrders)
        Me.Controls.Add(Me.chkBarcode)
        Me.Controls.Add(Me.chkFormat)
        Me.Controls.Add(Me.chkOrderSend)
        Me.Controls.Add(Me.cmbHostSend)
        Me.Controls.Add(Me.LabelX18)
        Me.Controls.Add(Me.txtSendChar)
        Me.Controls.Add(Me.LabelX19)
        Me.Controls.Add(Me.txtReChar)
        Me.Controls.Add(Me.LabelX16)
        Me.Controls.Add(Me.txtColumn)
        Me.Controls.Add(Me.LabelX17)
        Me.Controls.Add(Me.txtSpChar)
        Me.Controls.Add(Me.LabelX15)
        Me.Controls.Add(Me.txtCrLf)
        Me.Controls.Add(Me.LabelX14)
        Me.Controls.Add(Me.txtStartCode)
        Me.Controls.Add(Me.LabelX13)
        Me.Controls.Add(Me.txtEndCode)
        Me.Controls.Add(Me.LabelX12)
        Me.Controls.Add(Me.chkNumeric)
        Me.Controls.Add(Me.txtTextSize)
        Me.Controls.Add(Me.LabelX11)
        Me.Controls.Add(Me.cmbReturnMode)
        Me.Controls.Add(Me.LabelX10)
        Me.Controls.Add(Me.chkRTSEnable)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.cmbStopBit)
        Me.Controls.Add(Me.cmbDataBit)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.cmbParity)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.cmbSpeed)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.cmbPort)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.txtConCom3)
        Me.Controls.Add(Me.txtConCom2)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.txtConCom)
        Me.Controls.Add(Me.txtEquipName)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.optEquipType3)
        Me.Controls.Add(Me.optEquipType2)
        Me.Controls.Add(Me.optEquipType1)
        Me.Controls.Add(Me.optEquipType)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txtEquipNO)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEquipment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "검 사 장 비 등 록"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprEquip, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprEquip_Sheet1, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
