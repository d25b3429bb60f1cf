Partial Class FrmPtBase
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer7 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer8 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer9 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer10 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer11 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer12 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer13 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer14 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer15 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer16 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer17 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer18 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer19 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer20 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPtBase))
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType9 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.chkNotSchedule = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkClassEnable = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtClassName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtClass = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtClassName4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtClass4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.clpColor = New DevComponents.DotNetBar.ColorPickerButton()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.cmbCenter = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.cmbBase3 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbOperator = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.cmbBase2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtBigo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.chkClassEnable2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.cmbExBase = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkBatch = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNotDuplicate3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNotDuplicate2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNotDuplicate1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbBase1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtClass1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.chkNotDuplicate = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkClassEnable1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtClassName1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.tabBase = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.dtiEtime = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiStime = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.sprBase = New FarPoint.Win.Spread.FpSpread()
        Me.sprBase_분류 = New FarPoint.Win.Spread.SheetView()
        Me.sprBase_종류 = New FarPoint.Win.Spread.SheetView()
        Me.sprBase_실시시간 = New FarPoint.Win.Spread.SheetView()
        Me.sprBase_담당자설정 = New FarPoint.Win.Spread.SheetView()
        Me.sprBase_치료사별 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx3.SuspendLayout()
        CType(Me.tabBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBase.SuspendLayout()
        Me.SuperTabControlPanel4.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        CType(Me.dtiEtime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiStime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel5.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.sprBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBase_분류, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBase_종류, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBase_실시시간, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBase_담당자설정, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBase_치료사별, System.ComponentModel.ISupportInitialize).BeginInit()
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
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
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
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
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
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer3.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer4
        '
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer4"
        EnhancedRowHeaderRenderer4.PictureZoomEffect = False
        EnhancedRowHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer4.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer5
        '
        EnhancedRowHeaderRenderer5.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer5.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer5.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer5.PictureZoomEffect = False
        EnhancedRowHeaderRenderer5.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer5.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer5.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer6
        '
        EnhancedRowHeaderRenderer6.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer6.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer6.Name = "EnhancedRowHeaderRenderer6"
        EnhancedRowHeaderRenderer6.PictureZoomEffect = False
        EnhancedRowHeaderRenderer6.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer6.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer6.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer7
        '
        EnhancedRowHeaderRenderer7.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer7.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer7.Name = "EnhancedRowHeaderRenderer7"
        EnhancedRowHeaderRenderer7.PictureZoomEffect = False
        EnhancedRowHeaderRenderer7.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer7.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer7.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer8
        '
        EnhancedRowHeaderRenderer8.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer8.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer8.Name = "EnhancedRowHeaderRenderer8"
        EnhancedRowHeaderRenderer8.PictureZoomEffect = False
        EnhancedRowHeaderRenderer8.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer8.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer8.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer9
        '
        EnhancedRowHeaderRenderer9.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer9.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer9.Name = "EnhancedRowHeaderRenderer9"
        EnhancedRowHeaderRenderer9.PictureZoomEffect = False
        EnhancedRowHeaderRenderer9.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer9.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer9.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer10
        '
        EnhancedRowHeaderRenderer10.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer10.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer10.Name = "EnhancedRowHeaderRenderer10"
        EnhancedRowHeaderRenderer10.PictureZoomEffect = False
        EnhancedRowHeaderRenderer10.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer10.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer10.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer11
        '
        EnhancedRowHeaderRenderer11.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer11.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer11.Name = "EnhancedRowHeaderRenderer11"
        EnhancedRowHeaderRenderer11.PictureZoomEffect = False
        EnhancedRowHeaderRenderer11.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer11.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer11.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer12
        '
        EnhancedRowHeaderRenderer12.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer12.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer12.Name = "EnhancedRowHeaderRenderer12"
        EnhancedRowHeaderRenderer12.PictureZoomEffect = False
        EnhancedRowHeaderRenderer12.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer12.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer12.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer13
        '
        EnhancedRowHeaderRenderer13.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer13.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer13.Name = "EnhancedRowHeaderRenderer13"
        EnhancedRowHeaderRenderer13.PictureZoomEffect = False
        EnhancedRowHeaderRenderer13.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer13.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer13.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer14
        '
        EnhancedRowHeaderRenderer14.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer14.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer14.Name = "EnhancedRowHeaderRenderer14"
        EnhancedRowHeaderRenderer14.PictureZoomEffect = False
        EnhancedRowHeaderRenderer14.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer14.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer14.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer15
        '
        EnhancedRowHeaderRenderer15.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer15.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer15.Name = "EnhancedRowHeaderRenderer15"
        EnhancedRowHeaderRenderer15.PictureZoomEffect = False
        EnhancedRowHeaderRenderer15.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer15.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer15.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer16
        '
        EnhancedRowHeaderRenderer16.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer16.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer16.Name = "EnhancedRowHeaderRenderer16"
        EnhancedRowHeaderRenderer16.PictureZoomEffect = False
        EnhancedRowHeaderRenderer16.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer16.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer16.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer17
        '
        EnhancedRowHeaderRenderer17.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer17.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer17.Name = "EnhancedRowHeaderRenderer17"
        EnhancedRowHeaderRenderer17.PictureZoomEffect = False
        EnhancedRowHeaderRenderer17.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer17.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer17.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer18
        '
        EnhancedRowHeaderRenderer18.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer18.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer18.Name = "EnhancedRowHeaderRenderer18"
        EnhancedRowHeaderRenderer18.PictureZoomEffect = False
        EnhancedRowHeaderRenderer18.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer18.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer18.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer19
        '
        EnhancedRowHeaderRenderer19.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer19.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer19.Name = "EnhancedRowHeaderRenderer19"
        EnhancedRowHeaderRenderer19.PictureZoomEffect = False
        EnhancedRowHeaderRenderer19.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer19.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer19.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer20
        '
        EnhancedRowHeaderRenderer20.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer20.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer20.Name = "EnhancedRowHeaderRenderer20"
        EnhancedRowHeaderRenderer20.PictureZoomEffect = False
        EnhancedRowHeaderRenderer20.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer20.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer20.ZoomFactor = 1.0!
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'chkNotSchedule
        '
        Me.chkNotSchedule.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkNotSchedule.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNotSchedule.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkNotSchedule.Location = New System.Drawing.Point(280, 8)
        Me.chkNotSchedule.Name = "chkNotSchedule"
        Me.chkNotSchedule.Size = New System.Drawing.Size(93, 23)
        Me.chkNotSchedule.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkNotSchedule.TabIndex = 5
        Me.chkNotSchedule.Text = "오더만전송"
        Me.chkNotSchedule.TextColor = System.Drawing.Color.Blue
        '
        'chkClassEnable
        '
        Me.chkClassEnable.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkClassEnable.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkClassEnable.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkClassEnable.Location = New System.Drawing.Point(190, 8)
        Me.chkClassEnable.Name = "chkClassEnable"
        Me.chkClassEnable.Size = New System.Drawing.Size(84, 23)
        Me.chkClassEnable.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkClassEnable.TabIndex = 4
        Me.chkClassEnable.Text = "사용안함"
        Me.chkClassEnable.TextColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'txtClassName
        '
        Me.txtClassName.Border.Class = "TextBoxBorder"
        Me.txtClassName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtClassName.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtClassName.Location = New System.Drawing.Point(84, 37)
        Me.txtClassName.Name = "txtClassName"
        Me.txtClassName.PreventEnterBeep = True
        Me.txtClassName.Size = New System.Drawing.Size(380, 25)
        Me.txtClassName.TabIndex = 3
        '
        'txtClass
        '
        Me.txtClass.Border.Class = "TextBoxBorder"
        Me.txtClass.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtClass.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtClass.Location = New System.Drawing.Point(84, 6)
        Me.txtClass.Name = "txtClass"
        Me.txtClass.PreventEnterBeep = True
        Me.txtClass.Size = New System.Drawing.Size(100, 25)
        Me.txtClass.TabIndex = 2
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Blue
        Me.LabelX2.Location = New System.Drawing.Point(3, 37)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 25)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "명칭"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Blue
        Me.LabelX1.Location = New System.Drawing.Point(3, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 25)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "분류코드"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtClassName4
        '
        Me.txtClassName4.Border.Class = "TextBoxBorder"
        Me.txtClassName4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtClassName4.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtClassName4.Location = New System.Drawing.Point(84, 37)
        Me.txtClassName4.Name = "txtClassName4"
        Me.txtClassName4.PreventEnterBeep = True
        Me.txtClassName4.Size = New System.Drawing.Size(380, 25)
        Me.txtClassName4.TabIndex = 9
        '
        'txtClass4
        '
        Me.txtClass4.Border.Class = "TextBoxBorder"
        Me.txtClass4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtClass4.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtClass4.Location = New System.Drawing.Point(84, 6)
        Me.txtClass4.Name = "txtClass4"
        Me.txtClass4.PreventEnterBeep = True
        Me.txtClass4.Size = New System.Drawing.Size(51, 25)
        Me.txtClass4.TabIndex = 8
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.ForeColor = System.Drawing.Color.Blue
        Me.LabelX13.Location = New System.Drawing.Point(3, 37)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(75, 25)
        Me.LabelX13.TabIndex = 7
        Me.LabelX13.Text = "명칭"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX14
        '
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.ForeColor = System.Drawing.Color.Blue
        Me.LabelX14.Location = New System.Drawing.Point(3, 6)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(75, 25)
        Me.LabelX14.TabIndex = 6
        Me.LabelX14.Text = "치료센터"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'clpColor
        '
        Me.clpColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.clpColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.clpColor.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.clpColor.Image = CType(resources.GetObject("clpColor.Image"), System.Drawing.Image)
        Me.clpColor.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.clpColor.Location = New System.Drawing.Point(417, 38)
        Me.clpColor.Name = "clpColor"
        Me.clpColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.clpColor.Size = New System.Drawing.Size(151, 26)
        Me.clpColor.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.clpColor.SubItemsExpandWidth = 15
        Me.clpColor.TabIndex = 28
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.ForeColor = System.Drawing.Color.Blue
        Me.LabelX12.Location = New System.Drawing.Point(336, 38)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(75, 26)
        Me.LabelX12.TabIndex = 27
        Me.LabelX12.Text = "색지정"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbCenter
        '
        Me.cmbCenter.DisplayMember = "Text"
        Me.cmbCenter.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCenter.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbCenter.FormattingEnabled = True
        Me.cmbCenter.ItemHeight = 20
        Me.cmbCenter.Location = New System.Drawing.Point(417, 6)
        Me.cmbCenter.Name = "cmbCenter"
        Me.cmbCenter.Size = New System.Drawing.Size(151, 26)
        Me.cmbCenter.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbCenter.TabIndex = 26
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.Blue
        Me.LabelX9.Location = New System.Drawing.Point(336, 6)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(75, 26)
        Me.LabelX9.TabIndex = 25
        Me.LabelX9.Text = "치료센터"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbBase3
        '
        Me.cmbBase3.DisplayMember = "Text"
        Me.cmbBase3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBase3.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBase3.FormattingEnabled = True
        Me.cmbBase3.ItemHeight = 20
        Me.cmbBase3.Location = New System.Drawing.Point(84, 38)
        Me.cmbBase3.Name = "cmbBase3"
        Me.cmbBase3.Size = New System.Drawing.Size(212, 26)
        Me.cmbBase3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbBase3.TabIndex = 24
        Me.cmbBase3.Visible = False
        '
        'cmbOperator
        '
        Me.cmbOperator.DisplayMember = "Text"
        Me.cmbOperator.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOperator.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbOperator.FormattingEnabled = True
        Me.cmbOperator.ItemHeight = 20
        Me.cmbOperator.Location = New System.Drawing.Point(84, 6)
        Me.cmbOperator.Name = "cmbOperator"
        Me.cmbOperator.Size = New System.Drawing.Size(212, 26)
        Me.cmbOperator.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbOperator.TabIndex = 23
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.ForeColor = System.Drawing.Color.Blue
        Me.LabelX10.Location = New System.Drawing.Point(3, 38)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(75, 26)
        Me.LabelX10.TabIndex = 18
        Me.LabelX10.Text = "분류코드"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX10.Visible = False
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.ForeColor = System.Drawing.Color.Blue
        Me.LabelX11.Location = New System.Drawing.Point(3, 6)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(75, 25)
        Me.LabelX11.TabIndex = 17
        Me.LabelX11.Text = "담당자"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbBase2
        '
        Me.cmbBase2.DisplayMember = "Text"
        Me.cmbBase2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBase2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBase2.FormattingEnabled = True
        Me.cmbBase2.ItemHeight = 20
        Me.cmbBase2.Location = New System.Drawing.Point(84, 6)
        Me.cmbBase2.Name = "cmbBase2"
        Me.cmbBase2.Size = New System.Drawing.Size(212, 26)
        Me.cmbBase2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbBase2.TabIndex = 16
        '
        'txtBigo
        '
        Me.txtBigo.Border.Class = "TextBoxBorder"
        Me.txtBigo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBigo.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBigo.Location = New System.Drawing.Point(280, 37)
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.PreventEnterBeep = True
        Me.txtBigo.Size = New System.Drawing.Size(202, 25)
        Me.txtBigo.TabIndex = 15
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Blue
        Me.LabelX8.Location = New System.Drawing.Point(226, 37)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(48, 25)
        Me.LabelX8.TabIndex = 14
        Me.LabelX8.Text = "비고"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'chkClassEnable2
        '
        Me.chkClassEnable2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkClassEnable2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkClassEnable2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkClassEnable2.Location = New System.Drawing.Point(488, 37)
        Me.chkClassEnable2.Name = "chkClassEnable2"
        Me.chkClassEnable2.Size = New System.Drawing.Size(84, 23)
        Me.chkClassEnable2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkClassEnable2.TabIndex = 10
        Me.chkClassEnable2.Text = "실시안함"
        Me.chkClassEnable2.TextColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Blue
        Me.LabelX6.Location = New System.Drawing.Point(3, 37)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(75, 25)
        Me.LabelX6.TabIndex = 7
        Me.LabelX6.Text = "실시시간"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Blue
        Me.LabelX7.Location = New System.Drawing.Point(3, 6)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(75, 25)
        Me.LabelX7.TabIndex = 6
        Me.LabelX7.Text = "분류코드"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbExBase
        '
        Me.cmbExBase.DisplayMember = "Text"
        Me.cmbExBase.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbExBase.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbExBase.FormattingEnabled = True
        Me.cmbExBase.ItemHeight = 20
        Me.cmbExBase.Location = New System.Drawing.Point(388, 65)
        Me.cmbExBase.Name = "cmbExBase"
        Me.cmbExBase.Size = New System.Drawing.Size(161, 26)
        Me.cmbExBase.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbExBase.TabIndex = 19
        '
        'chkBatch
        '
        Me.chkBatch.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkBatch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkBatch.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkBatch.Location = New System.Drawing.Point(259, 36)
        Me.chkBatch.Name = "chkBatch"
        Me.chkBatch.Size = New System.Drawing.Size(84, 23)
        Me.chkBatch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkBatch.TabIndex = 18
        Me.chkBatch.Text = "집단처리"
        Me.chkBatch.TextColor = System.Drawing.Color.Blue
        '
        'chkNotDuplicate3
        '
        Me.chkNotDuplicate3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkNotDuplicate3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNotDuplicate3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkNotDuplicate3.Location = New System.Drawing.Point(388, 44)
        Me.chkNotDuplicate3.Name = "chkNotDuplicate3"
        Me.chkNotDuplicate3.Size = New System.Drawing.Size(143, 23)
        Me.chkNotDuplicate3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkNotDuplicate3.TabIndex = 17
        Me.chkNotDuplicate3.Text = "다른치료 중복불가"
        Me.chkNotDuplicate3.TextColor = System.Drawing.Color.Blue
        '
        'chkNotDuplicate2
        '
        Me.chkNotDuplicate2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkNotDuplicate2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNotDuplicate2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkNotDuplicate2.Location = New System.Drawing.Point(388, 26)
        Me.chkNotDuplicate2.Name = "chkNotDuplicate2"
        Me.chkNotDuplicate2.Size = New System.Drawing.Size(143, 23)
        Me.chkNotDuplicate2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkNotDuplicate2.TabIndex = 16
        Me.chkNotDuplicate2.Text = "모든치료 중복불가"
        Me.chkNotDuplicate2.TextColor = System.Drawing.Color.Red
        '
        'chkNotDuplicate1
        '
        Me.chkNotDuplicate1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkNotDuplicate1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNotDuplicate1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkNotDuplicate1.Location = New System.Drawing.Point(388, 9)
        Me.chkNotDuplicate1.Name = "chkNotDuplicate1"
        Me.chkNotDuplicate1.Size = New System.Drawing.Size(143, 23)
        Me.chkNotDuplicate1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkNotDuplicate1.TabIndex = 15
        Me.chkNotDuplicate1.Text = "치료사별 중복가능"
        Me.chkNotDuplicate1.TextColor = System.Drawing.Color.Blue
        '
        'cmbBase1
        '
        Me.cmbBase1.DisplayMember = "Text"
        Me.cmbBase1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBase1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBase1.FormattingEnabled = True
        Me.cmbBase1.ItemHeight = 20
        Me.cmbBase1.Location = New System.Drawing.Point(84, 6)
        Me.cmbBase1.Name = "cmbBase1"
        Me.cmbBase1.Size = New System.Drawing.Size(169, 26)
        Me.cmbBase1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbBase1.TabIndex = 14
        '
        'txtClass1
        '
        Me.txtClass1.Border.Class = "TextBoxBorder"
        Me.txtClass1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtClass1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtClass1.Location = New System.Drawing.Point(84, 36)
        Me.txtClass1.Name = "txtClass1"
        Me.txtClass1.PreventEnterBeep = True
        Me.txtClass1.Size = New System.Drawing.Size(79, 25)
        Me.txtClass1.TabIndex = 13
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Blue
        Me.LabelX5.Location = New System.Drawing.Point(3, 36)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(75, 25)
        Me.LabelX5.TabIndex = 12
        Me.LabelX5.Text = "종류코드"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'chkNotDuplicate
        '
        Me.chkNotDuplicate.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkNotDuplicate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNotDuplicate.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkNotDuplicate.Location = New System.Drawing.Point(259, 8)
        Me.chkNotDuplicate.Name = "chkNotDuplicate"
        Me.chkNotDuplicate.Size = New System.Drawing.Size(123, 23)
        Me.chkNotDuplicate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkNotDuplicate.TabIndex = 11
        Me.chkNotDuplicate.Text = "환자별중복가능"
        Me.chkNotDuplicate.TextColor = System.Drawing.Color.Blue
        '
        'chkClassEnable1
        '
        Me.chkClassEnable1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkClassEnable1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkClassEnable1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkClassEnable1.Location = New System.Drawing.Point(169, 36)
        Me.chkClassEnable1.Name = "chkClassEnable1"
        Me.chkClassEnable1.Size = New System.Drawing.Size(84, 23)
        Me.chkClassEnable1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkClassEnable1.TabIndex = 10
        Me.chkClassEnable1.Text = "사용안함"
        Me.chkClassEnable1.TextColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'txtClassName1
        '
        Me.txtClassName1.Border.Class = "TextBoxBorder"
        Me.txtClassName1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtClassName1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtClassName1.Location = New System.Drawing.Point(84, 66)
        Me.txtClassName1.Name = "txtClassName1"
        Me.txtClassName1.PreventEnterBeep = True
        Me.txtClassName1.Size = New System.Drawing.Size(298, 25)
        Me.txtClassName1.TabIndex = 9
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Blue
        Me.LabelX3.Location = New System.Drawing.Point(3, 66)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(75, 25)
        Me.LabelX3.TabIndex = 7
        Me.LabelX3.Text = "명칭"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Blue
        Me.LabelX4.Location = New System.Drawing.Point(3, 6)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 25)
        Me.LabelX4.TabIndex = 6
        Me.LabelX4.Text = "분류코드"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(433, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(71, 31)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 209
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(285, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSave.Size = New System.Drawing.Size(71, 31)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 207
        Me.cmdSave.Text = "저장&S"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(507, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(71, 31)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 210
        Me.cmdExit.Text = "종료&X"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(359, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdDelete.Size = New System.Drawing.Size(71, 31)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdDelete.Symbol = ChrW(&HF014)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 208
        Me.cmdDelete.Text = "삭제&D"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.cmdSave)
        Me.PanelEx3.Controls.Add(Me.cmdExit)
        Me.PanelEx3.Controls.Add(Me.cmdDelete)
        Me.PanelEx3.Controls.Add(Me.cmdCancel)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(581, 37)
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.MarginLeft = 10
        Me.PanelEx3.TabIndex = 243
        Me.PanelEx3.Text = "물리치료기초등록"
        '
        'tabBase
        '
        '
        '
        '
        '
        '
        '
        Me.tabBase.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tabBase.ControlBox.MenuBox.Name = ""
        Me.tabBase.ControlBox.MenuBox.Visible = False
        Me.tabBase.ControlBox.Name = ""
        Me.tabBase.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabBase.ControlBox.MenuBox, Me.tabBase.ControlBox.CloseBox})
        Me.tabBase.Controls.Add(Me.SuperTabControlPanel2)
        Me.tabBase.Controls.Add(Me.SuperTabControlPanel3)
        Me.tabBase.Controls.Add(Me.SuperTabControlPanel1)
        Me.tabBase.Controls.Add(Me.SuperTabControlPanel4)
        Me.tabBase.Controls.Add(Me.SuperTabControlPanel5)
        Me.tabBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabBase.Location = New System.Drawing.Point(0, 37)
        Me.tabBase.Name = "tabBase"
        Me.tabBase.ReorderTabsEnabled = False
        Me.tabBase.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabBase.SelectedTabIndex = 0
        Me.tabBase.Size = New System.Drawing.Size(581, 126)
        Me.tabBase.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabBase.TabIndex = 244
        Me.tabBase.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3, Me.SuperTabItem4, Me.SuperTabItem5})
        Me.tabBase.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.tabBase.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Controls.Add(Me.clpColor)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX11)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX12)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX10)
        Me.SuperTabControlPanel4.Controls.Add(Me.cmbCenter)
        Me.SuperTabControlPanel4.Controls.Add(Me.cmbOperator)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX9)
        Me.SuperTabControlPanel4.Controls.Add(Me.cmbBase3)
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(581, 100)
        Me.SuperTabControlPanel4.TabIndex = 0
        Me.SuperTabControlPanel4.TabItem = Me.SuperTabItem4
        '
        'SuperTabItem4
        '
        Me.SuperTabItem4.AttachedControl = Me.SuperTabControlPanel4
        Me.SuperTabItem4.GlobalItem = False
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "담당자설정"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.chkNotSchedule)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX1)
        Me.SuperTabControlPanel1.Controls.Add(Me.chkClassEnable)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX2)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtClassName)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtClass)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(581, 100)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "분류"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.dtiEtime)
        Me.SuperTabControlPanel3.Controls.Add(Me.dtiStime)
        Me.SuperTabControlPanel3.Controls.Add(Me.cmbBase2)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX7)
        Me.SuperTabControlPanel3.Controls.Add(Me.txtBigo)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX6)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX8)
        Me.SuperTabControlPanel3.Controls.Add(Me.chkClassEnable2)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(581, 100)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        '
        'dtiEtime
        '
        Me.dtiEtime.AllowEmptyState = False
        Me.dtiEtime.AutoAdvance = True
        '
        '
        '
        Me.dtiEtime.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEtime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEtime.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEtime.CustomFormat = "HH:mm"
        Me.dtiEtime.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiEtime.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiEtime.IsPopupCalendarOpen = False
        Me.dtiEtime.Location = New System.Drawing.Point(155, 39)
        '
        '
        '
        '
        '
        '
        Me.dtiEtime.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEtime.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEtime.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEtime.MonthCalendar.DisplayMonth = New Date(2018, 7, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiEtime.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEtime.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEtime.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEtime.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEtime.MonthCalendar.TodayButtonVisible = True
        Me.dtiEtime.Name = "dtiEtime"
        Me.dtiEtime.Size = New System.Drawing.Size(65, 21)
        Me.dtiEtime.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiEtime.TabIndex = 18
        '
        'dtiStime
        '
        Me.dtiStime.AllowEmptyState = False
        Me.dtiStime.AutoAdvance = True
        '
        '
        '
        Me.dtiStime.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiStime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiStime.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiStime.CustomFormat = "HH:mm"
        Me.dtiStime.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiStime.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiStime.IsPopupCalendarOpen = False
        Me.dtiStime.Location = New System.Drawing.Point(84, 39)
        '
        '
        '
        '
        '
        '
        Me.dtiStime.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiStime.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiStime.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiStime.MonthCalendar.DisplayMonth = New Date(2018, 7, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiStime.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiStime.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiStime.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiStime.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiStime.MonthCalendar.TodayButtonVisible = True
        Me.dtiStime.Name = "dtiStime"
        Me.dtiStime.Size = New System.Drawing.Size(65, 21)
        Me.dtiStime.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiStime.TabIndex = 17
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "실시시간"
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Controls.Add(Me.txtClassName4)
        Me.SuperTabControlPanel5.Controls.Add(Me.LabelX14)
        Me.SuperTabControlPanel5.Controls.Add(Me.txtClass4)
        Me.SuperTabControlPanel5.Controls.Add(Me.LabelX13)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(0, 23)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(581, 103)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItem5
        '
        'SuperTabItem5
        '
        Me.SuperTabItem5.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabItem5.GlobalItem = False
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "치료센터"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.cmbExBase)
        Me.SuperTabControlPanel2.Controls.Add(Me.LabelX4)
        Me.SuperTabControlPanel2.Controls.Add(Me.chkBatch)
        Me.SuperTabControlPanel2.Controls.Add(Me.LabelX3)
        Me.SuperTabControlPanel2.Controls.Add(Me.chkNotDuplicate3)
        Me.SuperTabControlPanel2.Controls.Add(Me.txtClassName1)
        Me.SuperTabControlPanel2.Controls.Add(Me.chkNotDuplicate2)
        Me.SuperTabControlPanel2.Controls.Add(Me.chkClassEnable1)
        Me.SuperTabControlPanel2.Controls.Add(Me.chkNotDuplicate1)
        Me.SuperTabControlPanel2.Controls.Add(Me.chkNotDuplicate)
        Me.SuperTabControlPanel2.Controls.Add(Me.cmbBase1)
        Me.SuperTabControlPanel2.Controls.Add(Me.LabelX5)
        Me.SuperTabControlPanel2.Controls.Add(Me.txtClass1)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(581, 100)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "종류"
        '
        'sprBase
        '
        Me.sprBase.AccessibleDescription = "sprBase, 실시시간, Row 0, Column 0, "
        Me.sprBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprBase.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprBase.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprBase.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBase.HorizontalScrollBar.Name = ""
        Me.sprBase.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprBase.HorizontalScrollBar.TabIndex = 5
        Me.sprBase.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprBase.Location = New System.Drawing.Point(0, 163)
        Me.sprBase.Name = "sprBase"
        Me.sprBase.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBase_분류, Me.sprBase_종류, Me.sprBase_실시시간, Me.sprBase_담당자설정, Me.sprBase_치료사별})
        Me.sprBase.Size = New System.Drawing.Size(581, 292)
        Me.sprBase.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprBase.TabIndex = 245
        Me.sprBase.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.ShowAll
        Me.sprBase.TabStripInsertTab = False
        Me.sprBase.TabStripRatio = 0.62440570522979396R
        Me.sprBase.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBase.VerticalScrollBar.Name = ""
        Me.sprBase.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprBase.VerticalScrollBar.TabIndex = 6
        Me.sprBase.SetActiveViewport(1, -1, -1)
        Me.sprBase.SetActiveViewport(2, -1, -1)
        Me.sprBase.SetActiveViewport(3, -1, -1)
        Me.sprBase.SetActiveViewport(4, -1, -1)
        '
        'sprBase_분류
        '
        Me.sprBase_분류.Reset()
        Me.sprBase_분류.SheetName = "분류"
        Me.sprBase_분류.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBase_분류.ColumnCount = 4
        Me.sprBase_분류.RowCount = 0
        Me.sprBase_분류.RowHeader.ColumnCount = 0
        Me.sprBase_분류.ActiveColumnIndex = -1
        Me.sprBase_분류.ActiveRowIndex = -1
        Me.sprBase_분류.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_분류.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_분류.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBase_분류.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_분류.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_분류.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_분류.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBase_분류.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_분류.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_분류.ColumnHeader.Cells.Get(0, 0).Value = "분류"
        Me.sprBase_분류.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_분류.ColumnHeader.Cells.Get(0, 1).Value = "분류명칭"
        Me.sprBase_분류.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_분류.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_분류.ColumnHeader.Cells.Get(0, 3).Value = "N"
        Me.sprBase_분류.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_분류.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_분류.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBase_분류.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_분류.Columns.Get(0).Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.sprBase_분류.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_분류.Columns.Get(0).Label = "분류"
        Me.sprBase_분류.Columns.Get(0).Locked = True
        Me.sprBase_분류.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_분류.Columns.Get(0).Width = 120.0!
        Me.sprBase_분류.Columns.Get(1).Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.sprBase_분류.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_분류.Columns.Get(1).Label = "분류명칭"
        Me.sprBase_분류.Columns.Get(1).Locked = True
        Me.sprBase_분류.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_분류.Columns.Get(1).Width = 370.0!
        CheckBoxCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.Center
        Me.sprBase_분류.Columns.Get(2).CellType = CheckBoxCellType1
        Me.sprBase_분류.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_분류.Columns.Get(2).Locked = True
        Me.sprBase_분류.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_분류.Columns.Get(2).Width = 35.0!
        CheckBoxCellType2.TextAlign = FarPoint.Win.ButtonTextAlign.Center
        Me.sprBase_분류.Columns.Get(3).CellType = CheckBoxCellType2
        Me.sprBase_분류.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_분류.Columns.Get(3).Label = "N"
        Me.sprBase_분류.Columns.Get(3).Locked = True
        Me.sprBase_분류.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_분류.Columns.Get(3).Width = 35.0!
        Me.sprBase_분류.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_분류.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_분류.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBase_분류.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_분류.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBase_분류.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprBase_분류.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_분류.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_분류.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprBase_분류.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer16
        Me.sprBase_분류.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_분류.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBase_분류.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprBase_분류.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprBase_분류.RowHeader.Columns.Default.Resizable = False
        Me.sprBase_분류.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_분류.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_분류.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBase_분류.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_분류.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprBase_분류.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBase_분류.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_분류.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_분류.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBase_분류.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_분류.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprBase_종류
        '
        Me.sprBase_종류.Reset()
        Me.sprBase_종류.SheetName = "종류"
        Me.sprBase_종류.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBase_종류.ColumnCount = 9
        Me.sprBase_종류.RowCount = 0
        Me.sprBase_종류.RowHeader.ColumnCount = 0
        Me.sprBase_종류.ActiveColumnIndex = -1
        Me.sprBase_종류.ActiveRowIndex = -1
        Me.sprBase_종류.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_종류.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_종류.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBase_종류.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_종류.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_종류.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_종류.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBase_종류.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 0).Value = "종류"
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 1).Value = "종류명칭"
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 3).Value = "환자"
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 4).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 4).Value = "치료사"
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 5).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 5).Value = "불가"
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 6).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 6).Value = "종류"
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 7).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 7).Value = "예외종류"
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 8).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_종류.ColumnHeader.Cells.Get(0, 8).Value = "집단"
        Me.sprBase_종류.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_종류.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_종류.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBase_종류.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_종류.Columns.Get(0).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_종류.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_종류.Columns.Get(0).Label = "종류"
        Me.sprBase_종류.Columns.Get(0).Locked = True
        Me.sprBase_종류.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_종류.Columns.Get(0).Width = 80.0!
        Me.sprBase_종류.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_종류.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_종류.Columns.Get(1).Label = "종류명칭"
        Me.sprBase_종류.Columns.Get(1).Locked = True
        Me.sprBase_종류.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_종류.Columns.Get(1).Width = 210.0!
        CheckBoxCellType3.TextAlign = FarPoint.Win.ButtonTextAlign.Center
        Me.sprBase_종류.Columns.Get(2).CellType = CheckBoxCellType3
        Me.sprBase_종류.Columns.Get(2).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_종류.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_종류.Columns.Get(2).Locked = True
        Me.sprBase_종류.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_종류.Columns.Get(2).Width = 30.0!
        CheckBoxCellType4.TextAlign = FarPoint.Win.ButtonTextAlign.Center
        Me.sprBase_종류.Columns.Get(3).CellType = CheckBoxCellType4
        Me.sprBase_종류.Columns.Get(3).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_종류.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_종류.Columns.Get(3).Label = "환자"
        Me.sprBase_종류.Columns.Get(3).Locked = True
        Me.sprBase_종류.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_종류.Columns.Get(3).Width = 40.0!
        CheckBoxCellType5.TextAlign = FarPoint.Win.ButtonTextAlign.Center
        Me.sprBase_종류.Columns.Get(4).CellType = CheckBoxCellType5
        Me.sprBase_종류.Columns.Get(4).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_종류.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_종류.Columns.Get(4).Label = "치료사"
        Me.sprBase_종류.Columns.Get(4).Locked = True
        Me.sprBase_종류.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_종류.Columns.Get(4).Width = 40.0!
        CheckBoxCellType6.TextAlign = FarPoint.Win.ButtonTextAlign.Center
        Me.sprBase_종류.Columns.Get(5).CellType = CheckBoxCellType6
        Me.sprBase_종류.Columns.Get(5).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_종류.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_종류.Columns.Get(5).Label = "불가"
        Me.sprBase_종류.Columns.Get(5).Locked = True
        Me.sprBase_종류.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_종류.Columns.Get(5).Width = 40.0!
        CheckBoxCellType7.TextAlign = FarPoint.Win.ButtonTextAlign.Center
        Me.sprBase_종류.Columns.Get(6).CellType = CheckBoxCellType7
        Me.sprBase_종류.Columns.Get(6).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_종류.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_종류.Columns.Get(6).Label = "종류"
        Me.sprBase_종류.Columns.Get(6).Locked = True
        Me.sprBase_종류.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_종류.Columns.Get(6).Width = 40.0!
        Me.sprBase_종류.Columns.Get(7).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_종류.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_종류.Columns.Get(7).Label = "예외종류"
        Me.sprBase_종류.Columns.Get(7).Locked = True
        Me.sprBase_종류.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_종류.Columns.Get(7).Width = 80.0!
        CheckBoxCellType8.TextAlign = FarPoint.Win.ButtonTextAlign.Center
        Me.sprBase_종류.Columns.Get(8).CellType = CheckBoxCellType8
        Me.sprBase_종류.Columns.Get(8).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_종류.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_종류.Columns.Get(8).Label = "집단"
        Me.sprBase_종류.Columns.Get(8).Locked = True
        Me.sprBase_종류.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_종류.Columns.Get(8).Width = 40.0!
        Me.sprBase_종류.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_종류.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_종류.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBase_종류.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_종류.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBase_종류.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprBase_종류.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_종류.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_종류.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprBase_종류.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer17
        Me.sprBase_종류.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_종류.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBase_종류.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprBase_종류.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprBase_종류.RowHeader.Columns.Default.Resizable = False
        Me.sprBase_종류.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_종류.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_종류.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBase_종류.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_종류.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprBase_종류.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBase_종류.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_종류.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_종류.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBase_종류.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_종류.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprBase_실시시간
        '
        Me.sprBase_실시시간.Reset()
        Me.sprBase_실시시간.SheetName = "실시시간"
        Me.sprBase_실시시간.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBase_실시시간.ColumnCount = 5
        Me.sprBase_실시시간.RowCount = 0
        Me.sprBase_실시시간.RowHeader.ColumnCount = 0
        Me.sprBase_실시시간.ActiveColumnIndex = -1
        Me.sprBase_실시시간.ActiveRowIndex = -1
        Me.sprBase_실시시간.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_실시시간.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_실시시간.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBase_실시시간.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_실시시간.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_실시시간.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_실시시간.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBase_실시시간.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_실시시간.ColumnHeader.Cells.Get(0, 0).Value = "시작시간"
        Me.sprBase_실시시간.ColumnHeader.Cells.Get(0, 1).Value = "종료시간"
        Me.sprBase_실시시간.ColumnHeader.Cells.Get(0, 2).Value = "비고"
        Me.sprBase_실시시간.ColumnHeader.Cells.Get(0, 3).Value = "C"
        Me.sprBase_실시시간.ColumnHeader.Cells.Get(0, 4).Value = "코드"
        Me.sprBase_실시시간.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_실시시간.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_실시시간.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBase_실시시간.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_실시시간.Columns.Get(0).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_실시시간.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_실시시간.Columns.Get(0).Label = "시작시간"
        Me.sprBase_실시시간.Columns.Get(0).Locked = True
        Me.sprBase_실시시간.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_실시시간.Columns.Get(0).Width = 90.0!
        Me.sprBase_실시시간.Columns.Get(1).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_실시시간.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_실시시간.Columns.Get(1).Label = "종료시간"
        Me.sprBase_실시시간.Columns.Get(1).Locked = True
        Me.sprBase_실시시간.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_실시시간.Columns.Get(1).Width = 90.0!
        Me.sprBase_실시시간.Columns.Get(2).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_실시시간.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_실시시간.Columns.Get(2).Label = "비고"
        Me.sprBase_실시시간.Columns.Get(2).Locked = True
        Me.sprBase_실시시간.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_실시시간.Columns.Get(2).Width = 350.0!
        CheckBoxCellType9.TextAlign = FarPoint.Win.ButtonTextAlign.Center
        Me.sprBase_실시시간.Columns.Get(3).CellType = CheckBoxCellType9
        Me.sprBase_실시시간.Columns.Get(3).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_실시시간.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_실시시간.Columns.Get(3).Label = "C"
        Me.sprBase_실시시간.Columns.Get(3).Locked = True
        Me.sprBase_실시시간.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_실시시간.Columns.Get(3).Width = 30.0!
        Me.sprBase_실시시간.Columns.Get(4).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.sprBase_실시시간.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_실시시간.Columns.Get(4).Label = "코드"
        Me.sprBase_실시시간.Columns.Get(4).Locked = True
        Me.sprBase_실시시간.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_실시시간.Columns.Get(4).Width = 90.0!
        Me.sprBase_실시시간.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_실시시간.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_실시시간.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBase_실시시간.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_실시시간.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBase_실시시간.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprBase_실시시간.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_실시시간.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_실시시간.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprBase_실시시간.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer18
        Me.sprBase_실시시간.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_실시시간.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBase_실시시간.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprBase_실시시간.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprBase_실시시간.RowHeader.Columns.Default.Resizable = False
        Me.sprBase_실시시간.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_실시시간.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_실시시간.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBase_실시시간.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_실시시간.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprBase_실시시간.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBase_실시시간.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_실시시간.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_실시시간.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBase_실시시간.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_실시시간.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprBase_담당자설정
        '
        Me.sprBase_담당자설정.Reset()
        Me.sprBase_담당자설정.SheetName = "담당자설정"
        Me.sprBase_담당자설정.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBase_담당자설정.ColumnCount = 6
        Me.sprBase_담당자설정.RowCount = 0
        Me.sprBase_담당자설정.RowHeader.ColumnCount = 0
        Me.sprBase_담당자설정.ActiveColumnIndex = -1
        Me.sprBase_담당자설정.ActiveRowIndex = -1
        Me.sprBase_담당자설정.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_담당자설정.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_담당자설정.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBase_담당자설정.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_담당자설정.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_담당자설정.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_담당자설정.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBase_담당자설정.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_담당자설정.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_담당자설정.ColumnHeader.Cells.Get(0, 0).Value = "아이디"
        Me.sprBase_담당자설정.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_담당자설정.ColumnHeader.Cells.Get(0, 1).Value = "담당자"
        Me.sprBase_담당자설정.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_담당자설정.ColumnHeader.Cells.Get(0, 2).Value = "치료센터"
        Me.sprBase_담당자설정.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_담당자설정.ColumnHeader.Cells.Get(0, 3).Value = "분류"
        Me.sprBase_담당자설정.ColumnHeader.Cells.Get(0, 4).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_담당자설정.ColumnHeader.Cells.Get(0, 4).Value = "색"
        Me.sprBase_담당자설정.ColumnHeader.Cells.Get(0, 5).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_담당자설정.ColumnHeader.Cells.Get(0, 5).Value = "칼라코드"
        Me.sprBase_담당자설정.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_담당자설정.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_담당자설정.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBase_담당자설정.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_담당자설정.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_담당자설정.Columns.Get(0).Label = "아이디"
        Me.sprBase_담당자설정.Columns.Get(0).Locked = True
        Me.sprBase_담당자설정.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_담당자설정.Columns.Get(0).Width = 130.0!
        Me.sprBase_담당자설정.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_담당자설정.Columns.Get(1).Label = "담당자"
        Me.sprBase_담당자설정.Columns.Get(1).Locked = True
        Me.sprBase_담당자설정.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_담당자설정.Columns.Get(1).Width = 130.0!
        Me.sprBase_담당자설정.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_담당자설정.Columns.Get(2).Label = "치료센터"
        Me.sprBase_담당자설정.Columns.Get(2).Locked = True
        Me.sprBase_담당자설정.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_담당자설정.Columns.Get(2).Width = 130.0!
        Me.sprBase_담당자설정.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_담당자설정.Columns.Get(3).Label = "분류"
        Me.sprBase_담당자설정.Columns.Get(3).Locked = True
        Me.sprBase_담당자설정.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_담당자설정.Columns.Get(3).Width = 130.0!
        Me.sprBase_담당자설정.Columns.Get(4).Label = "색"
        Me.sprBase_담당자설정.Columns.Get(4).Locked = True
        Me.sprBase_담당자설정.Columns.Get(4).Width = 40.0!
        Me.sprBase_담당자설정.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_담당자설정.Columns.Get(5).Label = "칼라코드"
        Me.sprBase_담당자설정.Columns.Get(5).Locked = True
        Me.sprBase_담당자설정.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_담당자설정.Columns.Get(5).Width = 100.0!
        Me.sprBase_담당자설정.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_담당자설정.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_담당자설정.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBase_담당자설정.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_담당자설정.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBase_담당자설정.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprBase_담당자설정.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_담당자설정.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_담당자설정.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprBase_담당자설정.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer19
        Me.sprBase_담당자설정.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_담당자설정.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBase_담당자설정.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprBase_담당자설정.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprBase_담당자설정.RowHeader.Columns.Default.Resizable = False
        Me.sprBase_담당자설정.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_담당자설정.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_담당자설정.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBase_담당자설정.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_담당자설정.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprBase_담당자설정.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBase_담당자설정.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_담당자설정.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_담당자설정.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBase_담당자설정.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_담당자설정.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprBase_치료사별
        '
        Me.sprBase_치료사별.Reset()
        Me.sprBase_치료사별.SheetName = "치료사별"
        Me.sprBase_치료사별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBase_치료사별.ColumnCount = 2
        Me.sprBase_치료사별.RowCount = 0
        Me.sprBase_치료사별.RowHeader.ColumnCount = 0
        Me.sprBase_치료사별.ActiveColumnIndex = -1
        Me.sprBase_치료사별.ActiveRowIndex = -1
        Me.sprBase_치료사별.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_치료사별.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_치료사별.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBase_치료사별.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_치료사별.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_치료사별.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_치료사별.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBase_치료사별.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_치료사별.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_치료사별.ColumnHeader.Cells.Get(0, 0).Value = "치료센터"
        Me.sprBase_치료사별.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprBase_치료사별.ColumnHeader.Cells.Get(0, 1).Value = "센터명칭"
        Me.sprBase_치료사별.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_치료사별.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_치료사별.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBase_치료사별.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_치료사별.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_치료사별.Columns.Get(0).Label = "치료센터"
        Me.sprBase_치료사별.Columns.Get(0).Locked = True
        Me.sprBase_치료사별.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_치료사별.Columns.Get(0).Width = 120.0!
        Me.sprBase_치료사별.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBase_치료사별.Columns.Get(1).Label = "센터명칭"
        Me.sprBase_치료사별.Columns.Get(1).Locked = True
        Me.sprBase_치료사별.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_치료사별.Columns.Get(1).Width = 430.0!
        Me.sprBase_치료사별.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_치료사별.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_치료사별.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBase_치료사별.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_치료사별.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBase_치료사별.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprBase_치료사별.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBase_치료사별.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_치료사별.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprBase_치료사별.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer20
        Me.sprBase_치료사별.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBase_치료사별.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBase_치료사별.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprBase_치료사별.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprBase_치료사별.RowHeader.Columns.Default.Resizable = False
        Me.sprBase_치료사별.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_치료사별.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_치료사별.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBase_치료사별.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_치료사별.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprBase_치료사별.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBase_치료사별.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBase_치료사별.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBase_치료사별.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBase_치료사별.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBase_치료사별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FrmPtBase
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(581, 455)
        Me.Controls.Add(Me.sprBase)
        Me.Controls.Add(Me.tabBase)
        Me.Controls.Add(Me.PanelEx3)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmPtBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "물리치료기초등록"
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.tabBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBase.ResumeLayout(False)
        Me.SuperTabControlPanel4.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        CType(Me.dtiEtime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiStime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel5.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.sprBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBase_분류, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBase_종류, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBase_실시시간, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBase_담당자설정, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBase_치료사별, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
