Partial Class FrmBloodIn
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer7 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmBloodIn))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.cmbBloodType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbUnit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmbDanwi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cmbABORhTyping = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.txtValDd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtValMm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtValYy = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.txtTsSs = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTsMin = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTsHh = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTsDd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTsMm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTsYy = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.cmbTester = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.cmbOuter = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.txtOutDd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOutMm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOutYy = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.cmbDisused = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.txtDuDd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDuMm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDuYy = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX()
        Me.cmbDisuser = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.txtBloodID = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDisusedCause = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.txtInSs = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtInMin = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtInHh = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtInDd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtInMm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtInYy = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New Panel()
        Me.Splitter1 = New Splitter()
        Me.sprBloodList = New FarPoint.Win.Spread.FpSpread()
        Me.sprBloodList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter2 = New Splitter()
        Me.sprBloodList1 = New FarPoint.Win.Spread.FpSpread()
        Me.sprBloodList1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtOutHh = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOutMin = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOutSs = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.sprBloodList, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBloodList_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBloodList1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBloodList1_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnhancedRowHeaderRenderer1
        '
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.PictureZoomEffect = False
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer1.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer2
        '
        EnhancedRowHeaderRenderer2.BackColor = SystemColors.Control
        EnhancedRowHeaderRenderer2.Font = New Font("굴림", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = SystemColors.ControlText
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.PictureZoomEffect = False
        EnhancedRowHeaderRenderer2.RightToLeft = RightToLeft.No
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer2.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer3
        '
        EnhancedRowHeaderRenderer3.BackColor = SystemColors.Control
        EnhancedRowHeaderRenderer3.Font = New Font("굴림", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = SystemColors.ControlText
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer3"
        EnhancedRowHeaderRenderer3.PictureZoomEffect = False
        EnhancedRowHeaderRenderer3.RightToLeft = RightToLeft.No
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer3.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer4
        '
        EnhancedRowHeaderRenderer4.BackColor = SystemColors.Control
        EnhancedRowHeaderRenderer4.Font = New Font("굴림", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer4.ForeColor = SystemColors.ControlText
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer4"
        EnhancedRowHeaderRenderer4.PictureZoomEffect = False
        EnhancedRowHeaderRenderer4.RightToLeft = RightToLeft.No
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer4.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer5
        '
        EnhancedRowHeaderRenderer5.BackColor = SystemColors.Control
        EnhancedRowHeaderRenderer5.Font = New Font("굴림", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer5.ForeColor = SystemColors.ControlText
        EnhancedRowHeaderRenderer5.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer5.PictureZoomEffect = False
        EnhancedRowHeaderRenderer5.RightToLeft = RightToLeft.No
        EnhancedRowHeaderRenderer5.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer5.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer6
        '
        EnhancedRowHeaderRenderer6.BackColor = SystemColors.Control
        EnhancedRowHeaderRenderer6.Font = New Font("굴림", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer6.ForeColor = SystemColors.ControlText
        EnhancedRowHeaderRenderer6.Name = "EnhancedRowHeaderRenderer6"
        EnhancedRowHeaderRenderer6.PictureZoomEffect = False
        EnhancedRowHeaderRenderer6.RightToLeft = RightToLeft.No
        EnhancedRowHeaderRenderer6.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer6.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer7
        '
        EnhancedRowHeaderRenderer7.BackColor = SystemColors.Control
        EnhancedRowHeaderRenderer7.Font = New Font("굴림", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer7.ForeColor = SystemColors.ControlText
        EnhancedRowHeaderRenderer7.Name = "EnhancedRowHeaderRenderer7"
        EnhancedRowHeaderRenderer7.PictureZoomEffect = False
        EnhancedRowHeaderRenderer7.RightToLeft = RightToLeft.No
        EnhancedRowHeaderRenderer7.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer7.ZoomFactor = 1.0!
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(Color.White, Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New Point(331, 14)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New Size(10, 22)
        Me.LabelX8.TabIndex = 242
        Me.LabelX8.Text = "ː"
        Me.LabelX8.TextAlignment = StringAlignment.Center
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.Location = New Point(284, 14)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New Size(10, 22)
        Me.LabelX10.TabIndex = 241
        Me.LabelX10.Text = "ː"
        Me.LabelX10.TextAlignment = StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New Point(191, 14)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New Size(10, 22)
        Me.LabelX4.TabIndex = 240
        Me.LabelX4.Text = "―"
        Me.LabelX4.TextAlignment = StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New Point(144, 14)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New Size(10, 22)
        Me.LabelX6.TabIndex = 239
        Me.LabelX6.Text = "―"
        Me.LabelX6.TextAlignment = StringAlignment.Center
        '
        'LabelX19
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX19.Location = New Point(13, 14)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New Size(75, 22)
        Me.LabelX19.TabIndex = 232
        Me.LabelX19.Text = "입고일자"
        Me.LabelX19.TextAlignment = StringAlignment.Far
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New Point(13, 42)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New Size(75, 23)
        Me.LabelX1.TabIndex = 243
        Me.LabelX1.Text = "혈액번호"
        Me.LabelX1.TextAlignment = StringAlignment.Far
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New Point(13, 71)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New Size(75, 23)
        Me.LabelX7.TabIndex = 245
        Me.LabelX7.Text = "혈액종류"
        Me.LabelX7.TextAlignment = StringAlignment.Far
        '
        'cmbBloodType
        '
        Me.cmbBloodType.DisplayMember = "Text"
        Me.cmbBloodType.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmbBloodType.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBloodType.FormattingEnabled = True
        Me.cmbBloodType.ItemHeight = 17
        Me.cmbBloodType.Location = New Point(94, 71)
        Me.cmbBloodType.Name = "cmbBloodType"
        Me.cmbBloodType.Size = New Size(200, 23)
        Me.cmbBloodType.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbBloodType.TabIndex = 246
        '
        'cmbUnit
        '
        Me.cmbUnit.DisplayMember = "Text"
        Me.cmbUnit.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmbUnit.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.ItemHeight = 17
        Me.cmbUnit.Location = New Point(94, 100)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New Size(143, 23)
        Me.cmbUnit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbUnit.TabIndex = 248
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New Point(13, 100)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New Size(75, 23)
        Me.LabelX2.TabIndex = 247
        Me.LabelX2.Text = "용량"
        Me.LabelX2.TextAlignment = StringAlignment.Far
        '
        'cmbDanwi
        '
        Me.cmbDanwi.DisplayMember = "Text"
        Me.cmbDanwi.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmbDanwi.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.cmbDanwi.FormattingEnabled = True
        Me.cmbDanwi.ItemHeight = 17
        Me.cmbDanwi.Location = New Point(94, 129)
        Me.cmbDanwi.Name = "cmbDanwi"
        Me.cmbDanwi.Size = New Size(96, 23)
        Me.cmbDanwi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbDanwi.TabIndex = 250
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New Point(13, 129)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New Size(75, 23)
        Me.LabelX3.TabIndex = 249
        Me.LabelX3.Text = "단위"
        Me.LabelX3.TextAlignment = StringAlignment.Far
        '
        'cmbABORhTyping
        '
        Me.cmbABORhTyping.DisplayMember = "Text"
        Me.cmbABORhTyping.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmbABORhTyping.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.cmbABORhTyping.FormattingEnabled = True
        Me.cmbABORhTyping.ItemHeight = 17
        Me.cmbABORhTyping.Location = New Point(94, 158)
        Me.cmbABORhTyping.Name = "cmbABORhTyping"
        Me.cmbABORhTyping.Size = New Size(60, 23)
        Me.cmbABORhTyping.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbABORhTyping.TabIndex = 252
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New Point(13, 158)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New Size(75, 23)
        Me.LabelX5.TabIndex = 251
        Me.LabelX5.Text = "혈액형"
        Me.LabelX5.TextAlignment = StringAlignment.Far
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.Location = New Point(191, 187)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New Size(10, 22)
        Me.LabelX9.TabIndex = 258
        Me.LabelX9.Text = "―"
        Me.LabelX9.TextAlignment = StringAlignment.Center
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.Location = New Point(144, 187)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New Size(10, 22)
        Me.LabelX11.TabIndex = 257
        Me.LabelX11.Text = "―"
        Me.LabelX11.TextAlignment = StringAlignment.Center
        '
        'txtValDd
        '
        Me.txtValDd.Border.Class = "TextBoxBorder"
        Me.txtValDd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtValDd.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtValDd.ForeColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtValDd.Location = New Point(202, 187)
        Me.txtValDd.Name = "txtValDd"
        Me.txtValDd.PreventEnterBeep = True
        Me.txtValDd.Size = New Size(35, 22)
        Me.txtValDd.TabIndex = 256
        '
        'txtValMm
        '
        Me.txtValMm.Border.Class = "TextBoxBorder"
        Me.txtValMm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtValMm.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtValMm.ForeColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtValMm.Location = New Point(155, 187)
        Me.txtValMm.Name = "txtValMm"
        Me.txtValMm.PreventEnterBeep = True
        Me.txtValMm.Size = New Size(35, 22)
        Me.txtValMm.TabIndex = 255
        '
        'txtValYy
        '
        Me.txtValYy.Border.Class = "TextBoxBorder"
        Me.txtValYy.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtValYy.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtValYy.ForeColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtValYy.Location = New Point(94, 187)
        Me.txtValYy.Name = "txtValYy"
        Me.txtValYy.PreventEnterBeep = True
        Me.txtValYy.Size = New Size(49, 22)
        Me.txtValYy.TabIndex = 254
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.ForeColor = Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX12.Location = New Point(13, 187)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New Size(75, 22)
        Me.LabelX12.TabIndex = 253
        Me.LabelX12.Text = "유효기간"
        Me.LabelX12.TextAlignment = StringAlignment.Far
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.BackColor = Color.Blue
        Me.LabelX17.BackgroundStyle.BackColor2 = Color.White
        Me.LabelX17.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX17.BackgroundStyle.BorderColor = Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.LabelX17.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX17.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX17.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Location = New Point(7, 215)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New Size(435, 10)
        Me.LabelX17.TabIndex = 259
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.Location = New Point(331, 231)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New Size(10, 22)
        Me.LabelX13.TabIndex = 270
        Me.LabelX13.Text = "ː"
        Me.LabelX13.TextAlignment = StringAlignment.Center
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.Location = New Point(284, 231)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New Size(10, 22)
        Me.LabelX14.TabIndex = 269
        Me.LabelX14.Text = "ː"
        Me.LabelX14.TextAlignment = StringAlignment.Center
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX15.Location = New Point(191, 231)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New Size(10, 22)
        Me.LabelX15.TabIndex = 268
        Me.LabelX15.Text = "―"
        Me.LabelX15.TextAlignment = StringAlignment.Center
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX16.Location = New Point(144, 231)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New Size(10, 22)
        Me.LabelX16.TabIndex = 267
        Me.LabelX16.Text = "―"
        Me.LabelX16.TextAlignment = StringAlignment.Center
        '
        'txtTsSs
        '
        Me.txtTsSs.Border.Class = "TextBoxBorder"
        Me.txtTsSs.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTsSs.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtTsSs.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTsSs.Location = New Point(342, 231)
        Me.txtTsSs.Name = "txtTsSs"
        Me.txtTsSs.PreventEnterBeep = True
        Me.txtTsSs.Size = New Size(35, 22)
        Me.txtTsSs.TabIndex = 266
        '
        'txtTsMin
        '
        Me.txtTsMin.Border.Class = "TextBoxBorder"
        Me.txtTsMin.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTsMin.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtTsMin.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTsMin.Location = New Point(295, 231)
        Me.txtTsMin.Name = "txtTsMin"
        Me.txtTsMin.PreventEnterBeep = True
        Me.txtTsMin.Size = New Size(35, 22)
        Me.txtTsMin.TabIndex = 265
        '
        'txtTsHh
        '
        Me.txtTsHh.Border.Class = "TextBoxBorder"
        Me.txtTsHh.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTsHh.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtTsHh.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTsHh.Location = New Point(248, 231)
        Me.txtTsHh.Name = "txtTsHh"
        Me.txtTsHh.PreventEnterBeep = True
        Me.txtTsHh.Size = New Size(35, 22)
        Me.txtTsHh.TabIndex = 264
        '
        'txtTsDd
        '
        Me.txtTsDd.Border.Class = "TextBoxBorder"
        Me.txtTsDd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTsDd.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtTsDd.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTsDd.Location = New Point(202, 231)
        Me.txtTsDd.Name = "txtTsDd"
        Me.txtTsDd.PreventEnterBeep = True
        Me.txtTsDd.Size = New Size(35, 22)
        Me.txtTsDd.TabIndex = 263
        '
        'txtTsMm
        '
        Me.txtTsMm.Border.Class = "TextBoxBorder"
        Me.txtTsMm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTsMm.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtTsMm.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTsMm.Location = New Point(155, 231)
        Me.txtTsMm.Name = "txtTsMm"
        Me.txtTsMm.PreventEnterBeep = True
        Me.txtTsMm.Size = New Size(35, 22)
        Me.txtTsMm.TabIndex = 262
        '
        'txtTsYy
        '
        Me.txtTsYy.Border.Class = "TextBoxBorder"
        Me.txtTsYy.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTsYy.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtTsYy.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTsYy.Location = New Point(94, 231)
        Me.txtTsYy.Name = "txtTsYy"
        Me.txtTsYy.PreventEnterBeep = True
        Me.txtTsYy.Size = New Size(49, 22)
        Me.txtTsYy.TabIndex = 261
        '
        'LabelX18
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX18.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX18.Location = New Point(13, 231)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New Size(75, 22)
        Me.LabelX18.TabIndex = 260
        Me.LabelX18.Text = "검사일자"
        Me.LabelX18.TextAlignment = StringAlignment.Far
        '
        'cmbTester
        '
        Me.cmbTester.DisplayMember = "Text"
        Me.cmbTester.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmbTester.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.cmbTester.FormattingEnabled = True
        Me.cmbTester.ItemHeight = 17
        Me.cmbTester.Location = New Point(94, 259)
        Me.cmbTester.Name = "cmbTester"
        Me.cmbTester.Size = New Size(96, 23)
        Me.cmbTester.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbTester.TabIndex = 272
        '
        'LabelX20
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX20.Location = New Point(13, 259)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New Size(75, 23)
        Me.LabelX20.TabIndex = 271
        Me.LabelX20.Text = "검사자"
        Me.LabelX20.TextAlignment = StringAlignment.Far
        '
        'cmbOuter
        '
        Me.cmbOuter.DisplayMember = "Text"
        Me.cmbOuter.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmbOuter.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.cmbOuter.FormattingEnabled = True
        Me.cmbOuter.ItemHeight = 17
        Me.cmbOuter.Location = New Point(94, 332)
        Me.cmbOuter.Name = "cmbOuter"
        Me.cmbOuter.Size = New Size(96, 23)
        Me.cmbOuter.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbOuter.TabIndex = 286
        '
        'LabelX21
        '
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX21.Location = New Point(13, 332)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New Size(75, 23)
        Me.LabelX21.TabIndex = 285
        Me.LabelX21.Text = "출고자"
        Me.LabelX21.TextAlignment = StringAlignment.Far
        '
        'LabelX24
        '
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX24.Location = New Point(191, 304)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New Size(10, 22)
        Me.LabelX24.TabIndex = 282
        Me.LabelX24.Text = "―"
        Me.LabelX24.TextAlignment = StringAlignment.Center
        '
        'LabelX25
        '
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX25.Location = New Point(144, 304)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New Size(10, 22)
        Me.LabelX25.TabIndex = 281
        Me.LabelX25.Text = "―"
        Me.LabelX25.TextAlignment = StringAlignment.Center
        '
        'txtOutDd
        '
        Me.txtOutDd.Border.Class = "TextBoxBorder"
        Me.txtOutDd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOutDd.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutDd.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtOutDd.Location = New Point(202, 304)
        Me.txtOutDd.Name = "txtOutDd"
        Me.txtOutDd.PreventEnterBeep = True
        Me.txtOutDd.Size = New Size(35, 22)
        Me.txtOutDd.TabIndex = 277
        '
        'txtOutMm
        '
        Me.txtOutMm.Border.Class = "TextBoxBorder"
        Me.txtOutMm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOutMm.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutMm.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtOutMm.Location = New Point(155, 304)
        Me.txtOutMm.Name = "txtOutMm"
        Me.txtOutMm.PreventEnterBeep = True
        Me.txtOutMm.Size = New Size(35, 22)
        Me.txtOutMm.TabIndex = 276
        '
        'txtOutYy
        '
        Me.txtOutYy.Border.Class = "TextBoxBorder"
        Me.txtOutYy.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOutYy.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutYy.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtOutYy.Location = New Point(94, 304)
        Me.txtOutYy.Name = "txtOutYy"
        Me.txtOutYy.PreventEnterBeep = True
        Me.txtOutYy.Size = New Size(49, 22)
        Me.txtOutYy.TabIndex = 275
        '
        'LabelX26
        '
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX26.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX26.Location = New Point(13, 304)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New Size(75, 22)
        Me.LabelX26.TabIndex = 274
        Me.LabelX26.Text = "출고일자"
        Me.LabelX26.TextAlignment = StringAlignment.Far
        '
        'LabelX27
        '
        Me.LabelX27.BackgroundStyle.BackColor = Color.Blue
        Me.LabelX27.BackgroundStyle.BackColor2 = Color.White
        Me.LabelX27.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX27.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX27.BackgroundStyle.BorderColor = Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.LabelX27.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX27.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX27.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX27.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX27.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX27.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.Location = New Point(7, 288)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New Size(435, 10)
        Me.LabelX27.TabIndex = 273
        '
        'cmbDisused
        '
        Me.cmbDisused.DisplayMember = "Text"
        Me.cmbDisused.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmbDisused.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.cmbDisused.FormattingEnabled = True
        Me.cmbDisused.ItemHeight = 17
        Me.cmbDisused.Location = New Point(94, 377)
        Me.cmbDisused.Name = "cmbDisused"
        Me.cmbDisused.Size = New Size(96, 23)
        Me.cmbDisused.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbDisused.TabIndex = 300
        '
        'LabelX22
        '
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX22.Location = New Point(13, 377)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New Size(75, 23)
        Me.LabelX22.TabIndex = 299
        Me.LabelX22.Text = "폐기여부"
        Me.LabelX22.TextAlignment = StringAlignment.Far
        '
        'LabelX29
        '
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX29.Location = New Point(191, 406)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New Size(10, 22)
        Me.LabelX29.TabIndex = 296
        Me.LabelX29.Text = "―"
        Me.LabelX29.TextAlignment = StringAlignment.Center
        '
        'LabelX30
        '
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX30.Location = New Point(144, 406)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New Size(10, 22)
        Me.LabelX30.TabIndex = 295
        Me.LabelX30.Text = "―"
        Me.LabelX30.TextAlignment = StringAlignment.Center
        '
        'txtDuDd
        '
        Me.txtDuDd.Border.Class = "TextBoxBorder"
        Me.txtDuDd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDuDd.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtDuDd.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDuDd.Location = New Point(202, 406)
        Me.txtDuDd.Name = "txtDuDd"
        Me.txtDuDd.PreventEnterBeep = True
        Me.txtDuDd.Size = New Size(35, 22)
        Me.txtDuDd.TabIndex = 291
        '
        'txtDuMm
        '
        Me.txtDuMm.Border.Class = "TextBoxBorder"
        Me.txtDuMm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDuMm.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtDuMm.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDuMm.Location = New Point(155, 406)
        Me.txtDuMm.Name = "txtDuMm"
        Me.txtDuMm.PreventEnterBeep = True
        Me.txtDuMm.Size = New Size(35, 22)
        Me.txtDuMm.TabIndex = 290
        '
        'txtDuYy
        '
        Me.txtDuYy.Border.Class = "TextBoxBorder"
        Me.txtDuYy.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDuYy.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtDuYy.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDuYy.Location = New Point(94, 406)
        Me.txtDuYy.Name = "txtDuYy"
        Me.txtDuYy.PreventEnterBeep = True
        Me.txtDuYy.Size = New Size(49, 22)
        Me.txtDuYy.TabIndex = 289
        '
        'LabelX31
        '
        Me.LabelX31.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX31.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX31.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX31.Location = New Point(13, 406)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New Size(75, 22)
        Me.LabelX31.TabIndex = 288
        Me.LabelX31.Text = "폐기일자"
        Me.LabelX31.TextAlignment = StringAlignment.Far
        '
        'LabelX32
        '
        Me.LabelX32.BackgroundStyle.BackColor = Color.Blue
        Me.LabelX32.BackgroundStyle.BackColor2 = Color.White
        Me.LabelX32.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX32.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX32.BackgroundStyle.BorderColor = Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.LabelX32.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX32.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX32.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX32.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX32.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX32.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX32.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX32.Location = New Point(7, 361)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New Size(435, 10)
        Me.LabelX32.TabIndex = 287
        '
        'cmbDisuser
        '
        Me.cmbDisuser.DisplayMember = "Text"
        Me.cmbDisuser.DrawMode = DrawMode.OwnerDrawFixed
        Me.cmbDisuser.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.cmbDisuser.FormattingEnabled = True
        Me.cmbDisuser.ItemHeight = 17
        Me.cmbDisuser.Location = New Point(94, 434)
        Me.cmbDisuser.Name = "cmbDisuser"
        Me.cmbDisuser.Size = New Size(96, 23)
        Me.cmbDisuser.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbDisuser.TabIndex = 302
        '
        'LabelX23
        '
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX23.Location = New Point(13, 434)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New Size(75, 23)
        Me.LabelX23.TabIndex = 301
        Me.LabelX23.Text = "폐기자"
        Me.LabelX23.TextAlignment = StringAlignment.Far
        '
        'LabelX33
        '
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX33.Location = New Point(13, 463)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New Size(75, 23)
        Me.LabelX33.TabIndex = 303
        Me.LabelX33.Text = "폐기사유"
        Me.LabelX33.TextAlignment = StringAlignment.Far
        '
        'txtBloodID
        '
        Me.txtBloodID.Border.Class = "TextBoxBorder"
        Me.txtBloodID.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBloodID.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtBloodID.Location = New Point(94, 42)
        Me.txtBloodID.Name = "txtBloodID"
        Me.txtBloodID.PreventEnterBeep = True
        Me.txtBloodID.Size = New Size(200, 22)
        Me.txtBloodID.TabIndex = 304
        '
        'txtDisusedCause
        '
        Me.txtDisusedCause.Border.Class = "TextBoxBorder"
        Me.txtDisusedCause.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDisusedCause.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtDisusedCause.Location = New Point(94, 463)
        Me.txtDisusedCause.Multiline = True
        Me.txtDisusedCause.Name = "txtDisusedCause"
        Me.txtDisusedCause.PreventEnterBeep = True
        Me.txtDisusedCause.ScrollBars = ScrollBars.Vertical
        Me.txtDisusedCause.Size = New Size(283, 48)
        Me.txtDisusedCause.TabIndex = 305
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = AccessibleRole.PushButton
        Me.cmdExit.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New Point(767, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New Size(76, 34)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 309
        Me.cmdExit.Text = "종료&X"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = AccessibleRole.PushButton
        Me.cmdCancel.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New Point(688, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdCancel.Size = New Size(76, 34)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 308
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = AccessibleRole.PushButton
        Me.cmdDelete.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDelete.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New Point(609, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdDelete.Size = New Size(76, 34)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdDelete.Symbol = ChrW(&HF014)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 307
        Me.cmdDelete.Text = "삭제&D"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = AccessibleRole.PushButton
        Me.cmdSave.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New Point(530, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdSave.Size = New Size(76, 34)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 306
        Me.cmdSave.Text = "저장&S"
        '
        'txtInSs
        '
        Me.txtInSs.Border.Class = "TextBoxBorder"
        Me.txtInSs.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtInSs.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtInSs.Location = New Point(342, 14)
        Me.txtInSs.Name = "txtInSs"
        Me.txtInSs.PreventEnterBeep = True
        Me.txtInSs.Size = New Size(35, 22)
        Me.txtInSs.TabIndex = 317
        '
        'txtInMin
        '
        Me.txtInMin.Border.Class = "TextBoxBorder"
        Me.txtInMin.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtInMin.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtInMin.Location = New Point(295, 14)
        Me.txtInMin.Name = "txtInMin"
        Me.txtInMin.PreventEnterBeep = True
        Me.txtInMin.Size = New Size(35, 22)
        Me.txtInMin.TabIndex = 316
        '
        'txtInHh
        '
        Me.txtInHh.Border.Class = "TextBoxBorder"
        Me.txtInHh.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtInHh.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtInHh.Location = New Point(248, 14)
        Me.txtInHh.Name = "txtInHh"
        Me.txtInHh.PreventEnterBeep = True
        Me.txtInHh.Size = New Size(35, 22)
        Me.txtInHh.TabIndex = 315
        '
        'txtInDd
        '
        Me.txtInDd.Border.Class = "TextBoxBorder"
        Me.txtInDd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtInDd.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtInDd.Location = New Point(202, 14)
        Me.txtInDd.Name = "txtInDd"
        Me.txtInDd.PreventEnterBeep = True
        Me.txtInDd.Size = New Size(35, 22)
        Me.txtInDd.TabIndex = 314
        '
        'txtInMm
        '
        Me.txtInMm.Border.Class = "TextBoxBorder"
        Me.txtInMm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtInMm.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtInMm.Location = New Point(155, 14)
        Me.txtInMm.Name = "txtInMm"
        Me.txtInMm.PreventEnterBeep = True
        Me.txtInMm.Size = New Size(35, 22)
        Me.txtInMm.TabIndex = 313
        '
        'txtInYy
        '
        Me.txtInYy.Border.Class = "TextBoxBorder"
        Me.txtInYy.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtInYy.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtInYy.Location = New Point(94, 14)
        Me.txtInYy.Name = "txtInYy"
        Me.txtInYy.PreventEnterBeep = True
        Me.txtInYy.Size = New Size(49, 22)
        Me.txtInYy.TabIndex = 312
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.Controls.Add(Me.cmdDelete)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.DisabledBackColor = Color.Empty
        Me.PanelEx1.Dock = DockStyle.Top
        Me.PanelEx1.Location = New Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New Size(849, 40)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New Font("굴림", 14.25!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 10
        Me.PanelEx1.TabIndex = 318
        Me.PanelEx1.Text = "혈액입고관리"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtOutHh)
        Me.Panel1.Controls.Add(Me.txtOutMin)
        Me.Panel1.Controls.Add(Me.txtOutSs)
        Me.Panel1.Controls.Add(Me.LabelX28)
        Me.Panel1.Controls.Add(Me.LabelX34)
        Me.Panel1.Controls.Add(Me.LabelX19)
        Me.Panel1.Controls.Add(Me.LabelX6)
        Me.Panel1.Controls.Add(Me.txtInSs)
        Me.Panel1.Controls.Add(Me.LabelX4)
        Me.Panel1.Controls.Add(Me.txtInMin)
        Me.Panel1.Controls.Add(Me.LabelX10)
        Me.Panel1.Controls.Add(Me.txtInHh)
        Me.Panel1.Controls.Add(Me.LabelX8)
        Me.Panel1.Controls.Add(Me.txtInDd)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.txtInMm)
        Me.Panel1.Controls.Add(Me.LabelX7)
        Me.Panel1.Controls.Add(Me.txtInYy)
        Me.Panel1.Controls.Add(Me.cmbBloodType)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.txtDisusedCause)
        Me.Panel1.Controls.Add(Me.cmbUnit)
        Me.Panel1.Controls.Add(Me.txtBloodID)
        Me.Panel1.Controls.Add(Me.LabelX3)
        Me.Panel1.Controls.Add(Me.LabelX33)
        Me.Panel1.Controls.Add(Me.cmbDanwi)
        Me.Panel1.Controls.Add(Me.cmbDisuser)
        Me.Panel1.Controls.Add(Me.LabelX5)
        Me.Panel1.Controls.Add(Me.LabelX23)
        Me.Panel1.Controls.Add(Me.cmbABORhTyping)
        Me.Panel1.Controls.Add(Me.cmbDisused)
        Me.Panel1.Controls.Add(Me.LabelX12)
        Me.Panel1.Controls.Add(Me.LabelX22)
        Me.Panel1.Controls.Add(Me.txtValYy)
        Me.Panel1.Controls.Add(Me.LabelX29)
        Me.Panel1.Controls.Add(Me.txtValMm)
        Me.Panel1.Controls.Add(Me.LabelX30)
        Me.Panel1.Controls.Add(Me.txtValDd)
        Me.Panel1.Controls.Add(Me.txtDuDd)
        Me.Panel1.Controls.Add(Me.LabelX11)
        Me.Panel1.Controls.Add(Me.txtDuMm)
        Me.Panel1.Controls.Add(Me.LabelX9)
        Me.Panel1.Controls.Add(Me.txtDuYy)
        Me.Panel1.Controls.Add(Me.LabelX17)
        Me.Panel1.Controls.Add(Me.LabelX31)
        Me.Panel1.Controls.Add(Me.LabelX18)
        Me.Panel1.Controls.Add(Me.LabelX32)
        Me.Panel1.Controls.Add(Me.txtTsYy)
        Me.Panel1.Controls.Add(Me.cmbOuter)
        Me.Panel1.Controls.Add(Me.txtTsMm)
        Me.Panel1.Controls.Add(Me.LabelX21)
        Me.Panel1.Controls.Add(Me.txtTsDd)
        Me.Panel1.Controls.Add(Me.LabelX24)
        Me.Panel1.Controls.Add(Me.txtTsHh)
        Me.Panel1.Controls.Add(Me.LabelX25)
        Me.Panel1.Controls.Add(Me.txtTsMin)
        Me.Panel1.Controls.Add(Me.txtOutDd)
        Me.Panel1.Controls.Add(Me.txtTsSs)
        Me.Panel1.Controls.Add(Me.txtOutMm)
        Me.Panel1.Controls.Add(Me.LabelX16)
        Me.Panel1.Controls.Add(Me.txtOutYy)
        Me.Panel1.Controls.Add(Me.LabelX15)
        Me.Panel1.Controls.Add(Me.LabelX26)
        Me.Panel1.Controls.Add(Me.LabelX14)
        Me.Panel1.Controls.Add(Me.LabelX27)
        Me.Panel1.Controls.Add(Me.LabelX13)
        Me.Panel1.Controls.Add(Me.cmbTester)
        Me.Panel1.Controls.Add(Me.LabelX20)
        Me.Panel1.Dock = DockStyle.Right
        Me.Panel1.Location = New Point(401, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New Size(448, 677)
        Me.Panel1.TabIndex = 322
        '
        'Splitter1
        '
        Me.Splitter1.Dock = DockStyle.Right
        Me.Splitter1.Location = New Point(398, 40)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New Size(3, 677)
        Me.Splitter1.TabIndex = 323
        Me.Splitter1.TabStop = False
        '
        'sprBloodList
        '
        Me.sprBloodList.AccessibleDescription = ""
        Me.sprBloodList.Dock = DockStyle.Top
        Me.sprBloodList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprBloodList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodList.HorizontalScrollBar.Name = ""
        Me.sprBloodList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprBloodList.HorizontalScrollBar.TabIndex = 9
        Me.sprBloodList.Location = New Point(0, 40)
        Me.sprBloodList.Name = "sprBloodList"
        Me.sprBloodList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBloodList_Sheet1})
        Me.sprBloodList.Size = New Size(398, 241)
        Me.sprBloodList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprBloodList.TabIndex = 325
        Me.sprBloodList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodList.VerticalScrollBar.Name = ""
        Me.sprBloodList.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprBloodList.VerticalScrollBar.TabIndex = 10
        '
        'sprBloodList_Sheet1
        '
        Me.sprBloodList_Sheet1.Reset()
        Me.sprBloodList_Sheet1.SheetName = "Sheet1"
        Me.sprBloodList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBloodList_Sheet1.ColumnCount = 2
        Me.sprBloodList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBloodList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "혈액종류"
        Me.sprBloodList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprBloodList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBloodList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList_Sheet1.Columns.Get(0).Label = "혈액종류"
        Me.sprBloodList_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprBloodList_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprBloodList_Sheet1.Columns.Get(1).Width = 250.0!
        Me.sprBloodList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBloodList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.BackColor = Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.ForeColor = SystemColors.ControlText
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer6
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBloodList_Sheet1.GrayAreaBackColor = Color.White
        Me.sprBloodList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprBloodList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBloodList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprBloodList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBloodList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList_Sheet1.SheetCornerStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter2
        '
        Me.Splitter2.Dock = DockStyle.Top
        Me.Splitter2.Location = New Point(0, 281)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New Size(398, 3)
        Me.Splitter2.TabIndex = 326
        Me.Splitter2.TabStop = False
        '
        'sprBloodList1
        '
        Me.sprBloodList1.AccessibleDescription = ""
        Me.sprBloodList1.Dock = DockStyle.Fill
        Me.sprBloodList1.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprBloodList1.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodList1.HorizontalScrollBar.Name = ""
        Me.sprBloodList1.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprBloodList1.HorizontalScrollBar.TabIndex = 9
        Me.sprBloodList1.Location = New Point(0, 284)
        Me.sprBloodList1.Name = "sprBloodList1"
        Me.sprBloodList1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBloodList1_Sheet1})
        Me.sprBloodList1.Size = New Size(398, 433)
        Me.sprBloodList1.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprBloodList1.TabIndex = 327
        Me.sprBloodList1.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodList1.VerticalScrollBar.Name = ""
        Me.sprBloodList1.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.sprBloodList1.VerticalScrollBar.TabIndex = 10
        '
        'sprBloodList1_Sheet1
        '
        Me.sprBloodList1_Sheet1.Reset()
        Me.sprBloodList1_Sheet1.SheetName = "Sheet1"
        Me.sprBloodList1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBloodList1_Sheet1.ColumnCount = 8
        Me.sprBloodList1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBloodList1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodList1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "혈액번호"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "혈액형"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "용량"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "단위"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "입고일시"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "유효기간"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "검사일시"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "검사자"
        Me.sprBloodList1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBloodList1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList1_Sheet1.Columns.Get(0).Label = "혈액번호"
        Me.sprBloodList1_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprBloodList1_Sheet1.Columns.Get(1).Label = "혈액형"
        Me.sprBloodList1_Sheet1.Columns.Get(1).Width = 50.0!
        Me.sprBloodList1_Sheet1.Columns.Get(2).Label = "용량"
        Me.sprBloodList1_Sheet1.Columns.Get(2).Width = 50.0!
        Me.sprBloodList1_Sheet1.Columns.Get(3).Label = "단위"
        Me.sprBloodList1_Sheet1.Columns.Get(3).Width = 50.0!
        Me.sprBloodList1_Sheet1.Columns.Get(4).Label = "입고일시"
        Me.sprBloodList1_Sheet1.Columns.Get(4).Width = 150.0!
        Me.sprBloodList1_Sheet1.Columns.Get(5).Label = "유효기간"
        Me.sprBloodList1_Sheet1.Columns.Get(5).Width = 150.0!
        Me.sprBloodList1_Sheet1.Columns.Get(6).Label = "검사일시"
        Me.sprBloodList1_Sheet1.Columns.Get(6).Width = 150.0!
        Me.sprBloodList1_Sheet1.Columns.Get(7).Label = "검사자"
        Me.sprBloodList1_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprBloodList1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList1_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBloodList1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.BackColor = Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.ForeColor = SystemColors.ControlText
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer7
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBloodList1_Sheet1.GrayAreaBackColor = Color.White
        Me.sprBloodList1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprBloodList1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBloodList1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodList1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList1_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.sprBloodList1_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBloodList1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList1_Sheet1.SheetCornerStyle.NoteIndicatorColor = Color.Red
        Me.sprBloodList1_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodList1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtOutHh
        '
        Me.txtOutHh.Border.Class = "TextBoxBorder"
        Me.txtOutHh.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOutHh.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutHh.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtOutHh.Location = New Point(248, 304)
        Me.txtOutHh.Name = "txtOutHh"
        Me.txtOutHh.PreventEnterBeep = True
        Me.txtOutHh.Size = New Size(35, 22)
        Me.txtOutHh.TabIndex = 318
        '
        'txtOutMin
        '
        Me.txtOutMin.Border.Class = "TextBoxBorder"
        Me.txtOutMin.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOutMin.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutMin.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtOutMin.Location = New Point(295, 304)
        Me.txtOutMin.Name = "txtOutMin"
        Me.txtOutMin.PreventEnterBeep = True
        Me.txtOutMin.Size = New Size(35, 22)
        Me.txtOutMin.TabIndex = 319
        '
        'txtOutSs
        '
        Me.txtOutSs.Border.Class = "TextBoxBorder"
        Me.txtOutSs.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOutSs.Font = New Font("돋움", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutSs.ForeColor = Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtOutSs.Location = New Point(342, 304)
        Me.txtOutSs.Name = "txtOutSs"
        Me.txtOutSs.PreventEnterBeep = True
        Me.txtOutSs.Size = New Size(35, 22)
        Me.txtOutSs.TabIndex = 320
        '
        'LabelX28
        '
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX28.Location = New Point(284, 304)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New Size(10, 22)
        Me.LabelX28.TabIndex = 321
        Me.LabelX28.Text = "ː"
        Me.LabelX28.TextAlignment = StringAlignment.Center
        '
        'LabelX34
        '
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.Font = New Font("돋움", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX34.Location = New Point(331, 304)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New Size(10, 22)
        Me.LabelX34.TabIndex = 322
        Me.LabelX34.Text = "ː"
        Me.LabelX34.TextAlignment = StringAlignment.Center
        '
        'FrmBloodIn
        '
        Me.BackColor = Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New Size(849, 717)
        Me.Controls.Add(Me.sprBloodList1)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.sprBloodList)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Me.MaximumSize = New Size(2500, 1500)
        Me.Name = "FrmBloodIn"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "혈액입고관리"
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprBloodList, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBloodList_Sheet1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBloodList1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBloodList1_Sheet1, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
