Partial Class FrmBangCount
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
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
        Dim EnhancedRowHeaderRenderer21 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer22 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer23 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer24 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer25 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer5 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer6 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer7 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBangCount))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.ChartSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprYs_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprCode = New FarPoint.Win.Spread.FpSpread()
        Me.sprCode_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.chkAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optWe = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optIb = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optMonthJip = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optDayJip = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optMyung = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbJangbi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cmbSJangbi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbBuwi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkJinchal = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdOk = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrinter = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.ListSpread = New FarPoint.Win.Spread.FpSpread()
        Me.spr_명부 = New FarPoint.Win.Spread.SheetView()
        Me.spr_일자별집계 = New FarPoint.Win.Spread.SheetView()
        Me.spr_월별집계 = New FarPoint.Win.Spread.SheetView()
        CType(Me.ChartSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCode_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ListSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_명부, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_일자별집계, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_월별집계, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'EnhancedRowHeaderRenderer2
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.PictureZoomEffect = False
        EnhancedRowHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer1
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.PictureZoomEffect = False
        EnhancedRowHeaderRenderer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer5
        EnhancedRowHeaderRenderer5.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer5.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer5.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer5.PictureZoomEffect = False
        EnhancedRowHeaderRenderer5.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer5.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer5.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer3
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer3"
        EnhancedRowHeaderRenderer3.PictureZoomEffect = False
        EnhancedRowHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer3.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer4
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer4"
        EnhancedRowHeaderRenderer4.PictureZoomEffect = False
        EnhancedRowHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer4.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer6
        EnhancedRowHeaderRenderer6.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer6.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer6.Name = "EnhancedRowHeaderRenderer6"
        EnhancedRowHeaderRenderer6.PictureZoomEffect = False
        EnhancedRowHeaderRenderer6.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer6.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer6.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer7
        EnhancedRowHeaderRenderer7.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer7.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer7.Name = "EnhancedRowHeaderRenderer7"
        EnhancedRowHeaderRenderer7.PictureZoomEffect = False
        EnhancedRowHeaderRenderer7.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer7.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer7.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer8
        EnhancedRowHeaderRenderer8.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer8.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer8.Name = "EnhancedRowHeaderRenderer8"
        EnhancedRowHeaderRenderer8.PictureZoomEffect = False
        EnhancedRowHeaderRenderer8.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer8.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer8.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer9
        EnhancedRowHeaderRenderer9.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer9.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer9.Name = "EnhancedRowHeaderRenderer9"
        EnhancedRowHeaderRenderer9.PictureZoomEffect = False
        EnhancedRowHeaderRenderer9.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer9.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer9.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer10
        EnhancedRowHeaderRenderer10.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer10.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer10.Name = "EnhancedRowHeaderRenderer10"
        EnhancedRowHeaderRenderer10.PictureZoomEffect = False
        EnhancedRowHeaderRenderer10.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer10.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer10.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer11
        EnhancedRowHeaderRenderer11.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer11.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer11.Name = "EnhancedRowHeaderRenderer11"
        EnhancedRowHeaderRenderer11.PictureZoomEffect = False
        EnhancedRowHeaderRenderer11.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer11.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer11.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer12
        EnhancedRowHeaderRenderer12.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer12.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer12.Name = "EnhancedRowHeaderRenderer12"
        EnhancedRowHeaderRenderer12.PictureZoomEffect = False
        EnhancedRowHeaderRenderer12.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer12.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer12.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer13
        EnhancedRowHeaderRenderer13.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer13.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer13.Name = "EnhancedRowHeaderRenderer13"
        EnhancedRowHeaderRenderer13.PictureZoomEffect = False
        EnhancedRowHeaderRenderer13.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer13.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer13.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer14
        EnhancedRowHeaderRenderer14.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer14.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer14.Name = "EnhancedRowHeaderRenderer14"
        EnhancedRowHeaderRenderer14.PictureZoomEffect = False
        EnhancedRowHeaderRenderer14.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer14.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer14.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer15
        EnhancedRowHeaderRenderer15.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer15.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer15.Name = "EnhancedRowHeaderRenderer15"
        EnhancedRowHeaderRenderer15.PictureZoomEffect = False
        EnhancedRowHeaderRenderer15.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer15.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer15.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer16
        EnhancedRowHeaderRenderer16.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer16.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer16.Name = "EnhancedRowHeaderRenderer16"
        EnhancedRowHeaderRenderer16.PictureZoomEffect = False
        EnhancedRowHeaderRenderer16.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer16.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer16.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer17
        EnhancedRowHeaderRenderer17.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer17.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer17.Name = "EnhancedRowHeaderRenderer17"
        EnhancedRowHeaderRenderer17.PictureZoomEffect = False
        EnhancedRowHeaderRenderer17.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer17.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer17.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer18
        EnhancedRowHeaderRenderer18.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer18.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer18.Name = "EnhancedRowHeaderRenderer18"
        EnhancedRowHeaderRenderer18.PictureZoomEffect = False
        EnhancedRowHeaderRenderer18.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer18.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer18.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer19
        EnhancedRowHeaderRenderer19.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer19.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer19.Name = "EnhancedRowHeaderRenderer19"
        EnhancedRowHeaderRenderer19.PictureZoomEffect = False
        EnhancedRowHeaderRenderer19.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer19.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer19.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer20
        EnhancedRowHeaderRenderer20.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer20.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer20.Name = "EnhancedRowHeaderRenderer20"
        EnhancedRowHeaderRenderer20.PictureZoomEffect = False
        EnhancedRowHeaderRenderer20.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer20.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer20.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer21
        EnhancedRowHeaderRenderer21.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer21.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer21.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer21.Name = "EnhancedRowHeaderRenderer21"
        EnhancedRowHeaderRenderer21.PictureZoomEffect = False
        EnhancedRowHeaderRenderer21.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer21.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer21.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer22
        EnhancedRowHeaderRenderer22.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer22.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer22.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer22.Name = "EnhancedRowHeaderRenderer22"
        EnhancedRowHeaderRenderer22.PictureZoomEffect = False
        EnhancedRowHeaderRenderer22.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer22.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer22.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer23
        EnhancedRowHeaderRenderer23.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer23.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer23.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer23.Name = "EnhancedRowHeaderRenderer23"
        EnhancedRowHeaderRenderer23.PictureZoomEffect = False
        EnhancedRowHeaderRenderer23.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer23.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer23.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer24
        EnhancedRowHeaderRenderer24.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer24.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer24.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer24.Name = "EnhancedRowHeaderRenderer24"
        EnhancedRowHeaderRenderer24.PictureZoomEffect = False
        EnhancedRowHeaderRenderer24.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer24.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer24.ZoomFactor = 1.0!
        'EnhancedRowHeaderRenderer25
        EnhancedRowHeaderRenderer25.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer25.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer25.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer25.Name = "EnhancedRowHeaderRenderer25"
        EnhancedRowHeaderRenderer25.PictureZoomEffect = False
        EnhancedRowHeaderRenderer25.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer25.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer25.ZoomFactor = 1.0!
        'StyleManager1
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.Cyan)
        'LabelX1
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(66, 23)
        Me.LabelX1.TabIndex = 16
        Me.LabelX1.Text = "외래/입원"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX2
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(3, 35)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(66, 23)
        Me.LabelX2.TabIndex = 17
        Me.LabelX2.Text = "세부부서"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX3
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(3, 64)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(66, 23)
        Me.LabelX3.TabIndex = 18
        Me.LabelX3.Text = "부위코드"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX4
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(3, 92)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(66, 23)
        Me.LabelX4.TabIndex = 19
        Me.LabelX4.Text = "집계구분"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX5
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(250, 6)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(65, 23)
        Me.LabelX5.TabIndex = 20
        Me.LabelX5.Text = "진료실"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX6
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(250, 35)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(65, 23)
        Me.LabelX6.TabIndex = 21
        Me.LabelX6.Text = "장비코드"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX7
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(250, 65)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(65, 22)
        Me.LabelX7.TabIndex = 22
        Me.LabelX7.Text = "시작일자"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX8
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(462, 35)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(65, 23)
        Me.LabelX8.TabIndex = 23
        Me.LabelX8.Text = "세부장비"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX9
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(462, 65)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(65, 23)
        Me.LabelX9.TabIndex = 24
        Me.LabelX9.Text = "종료일자"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        'ChartSpread
        Me.ChartSpread.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.ChartSpread.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.ChartSpread.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ChartSpread.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.ChartSpread.HorizontalScrollBar.Name = ""
        Me.ChartSpread.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.ChartSpread.HorizontalScrollBar.TabIndex = 18
        Me.ChartSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.ChartSpread.Location = New System.Drawing.Point(754, 2)
        Me.ChartSpread.Name = "ChartSpread"
        Me.ChartSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYs_Sheet1})
        Me.ChartSpread.Size = New System.Drawing.Size(232, 117)
        Me.ChartSpread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.ChartSpread.TabIndex = 25
        Me.ChartSpread.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.ChartSpread.VerticalScrollBar.Name = ""
        Me.ChartSpread.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.ChartSpread.VerticalScrollBar.TabIndex = 19
        Me.ChartSpread.SetActiveViewport(0, -1, -1)
        'sprYs_Sheet1
        Me.sprYs_Sheet1.Reset()
        Me.sprYs_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprYs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprYs_Sheet1.ColumnCount = 4
        Me.sprYs_Sheet1.RowCount = 0
        Me.sprYs_Sheet1.RowHeader.ColumnCount = 0
        Me.sprYs_Sheet1.ActiveColumnIndex = -1
        Me.sprYs_Sheet1.ActiveRowIndex = -1
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprYs_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprYs_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "부위"
        Me.sprYs_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "장비"
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprYs_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprYs_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprYs_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprYs_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYs_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprYs_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(1).Width = 150.0!
        Me.sprYs_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprYs_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(2).Label = "부위"
        Me.sprYs_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(2).Width = 40.0!
        Me.sprYs_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprYs_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(3).Label = "장비"
        Me.sprYs_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.Columns.Get(3).Width = 50.0!
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprYs_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprYs_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprYs_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYs_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYs_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprYs_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer18
        Me.sprYs_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYs_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprYs_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprYs_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        CType(Me.sprYs_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprYs_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprYs_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprYs_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYs_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYs_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprYs_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYs_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'sprCode
        Me.sprCode.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprCode.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprCode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCode.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCode.HorizontalScrollBar.Name = ""
        Me.sprCode.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.sprCode.HorizontalScrollBar.TabIndex = 18
        Me.sprCode.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprCode.Location = New System.Drawing.Point(1045, 2)
        Me.sprCode.Name = "sprCode"
        Me.sprCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCode_Sheet1})
        Me.sprCode.Size = New System.Drawing.Size(232, 117)
        Me.sprCode.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprCode.TabIndex = 26
        Me.sprCode.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCode.VerticalScrollBar.Name = ""
        Me.sprCode.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer5
        Me.sprCode.VerticalScrollBar.TabIndex = 19
        Me.sprCode.SetActiveViewport(0, -1, -1)
        'sprCode_Sheet1
        Me.sprCode_Sheet1.Reset()
        Me.sprCode_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCode_Sheet1.ColumnCount = 4
        Me.sprCode_Sheet1.RowCount = 0
        Me.sprCode_Sheet1.RowHeader.ColumnCount = 0
        Me.sprCode_Sheet1.ActiveColumnIndex = -1
        Me.sprCode_Sheet1.ActiveRowIndex = -1
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "부위"
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "장비"
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprCode_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCode_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprCode_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprCode_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCode_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprCode_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(1).Width = 150.0!
        Me.sprCode_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprCode_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(2).Label = "부위"
        Me.sprCode_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(2).Width = 40.0!
        Me.sprCode_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprCode_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(3).Label = "장비"
        Me.sprCode_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(3).Width = 50.0!
        Me.sprCode_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCode_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprCode_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprCode_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprCode_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCode_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCode_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprCode_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer19
        Me.sprCode_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCode_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprCode_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        CType(Me.sprCode_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprCode_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprCode_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCode_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCode_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'chkAll
        Me.chkAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAll.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.chkAll.Checked = True
        Me.chkAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAll.CheckValue = "Y"
        Me.chkAll.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkAll.Location = New System.Drawing.Point(997, 28)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(37, 39)
        Me.chkAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkAll.TabIndex = 27
        Me.chkAll.Text = "전" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "체"
        'optAll
        Me.optAll.BackColor = System.Drawing.Color.Transparent
        Me.optAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optAll.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAll.Checked = True
        Me.optAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optAll.CheckValue = "Y"
        Me.optAll.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optAll.Location = New System.Drawing.Point(117, 3)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(50, 16)
        Me.optAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optAll.TabIndex = 34
        Me.optAll.Text = "전체"
        'optWe
        Me.optWe.BackColor = System.Drawing.Color.Transparent
        Me.optWe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optWe.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optWe.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optWe.Location = New System.Drawing.Point(61, 3)
        Me.optWe.Name = "optWe"
        Me.optWe.Size = New System.Drawing.Size(50, 16)
        Me.optWe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optWe.TabIndex = 33
        Me.optWe.Text = "외래"
        'optIb
        Me.optIb.BackColor = System.Drawing.Color.Transparent
        Me.optIb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optIb.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optIb.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optIb.Location = New System.Drawing.Point(5, 3)
        Me.optIb.Name = "optIb"
        Me.optIb.Size = New System.Drawing.Size(50, 16)
        Me.optIb.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optIb.TabIndex = 32
        Me.optIb.Text = "입원"
        'optMonthJip
        Me.optMonthJip.BackColor = System.Drawing.Color.Transparent
        Me.optMonthJip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optMonthJip.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optMonthJip.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optMonthJip.Location = New System.Drawing.Point(156, 3)
        Me.optMonthJip.Name = "optMonthJip"
        Me.optMonthJip.Size = New System.Drawing.Size(80, 16)
        Me.optMonthJip.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optMonthJip.TabIndex = 34
        Me.optMonthJip.Text = "월별집계"
        'optDayJip
        Me.optDayJip.BackColor = System.Drawing.Color.Transparent
        Me.optDayJip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optDayJip.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optDayJip.Checked = True
        Me.optDayJip.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optDayJip.CheckValue = "Y"
        Me.optDayJip.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optDayJip.Location = New System.Drawing.Point(60, 3)
        Me.optDayJip.Name = "optDayJip"
        Me.optDayJip.Size = New System.Drawing.Size(90, 16)
        Me.optDayJip.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optDayJip.TabIndex = 33
        Me.optDayJip.Text = "일자별집계"
        'optMyung
        Me.optMyung.BackColor = System.Drawing.Color.Transparent
        Me.optMyung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optMyung.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optMyung.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optMyung.Location = New System.Drawing.Point(4, 3)
        Me.optMyung.Name = "optMyung"
        Me.optMyung.Size = New System.Drawing.Size(50, 16)
        Me.optMyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optMyung.TabIndex = 32
        Me.optMyung.Text = "명부"
        'cmbJinchal
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 17
        Me.cmbJinchal.Location = New System.Drawing.Point(316, 6)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(140, 23)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 35
        'cmbJangbi
        Me.cmbJangbi.DisplayMember = "Text"
        Me.cmbJangbi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJangbi.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJangbi.FormattingEnabled = True
        Me.cmbJangbi.ItemHeight = 17
        Me.cmbJangbi.Location = New System.Drawing.Point(316, 35)
        Me.cmbJangbi.Name = "cmbJangbi"
        Me.cmbJangbi.Size = New System.Drawing.Size(140, 23)
        Me.cmbJangbi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJangbi.TabIndex = 36
        'dtpSymd
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(316, 65)
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 2, 1, 0, 0, 0, 0)
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(140, 22)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpSymd.TabIndex = 37
        Me.dtpSymd.Value = New Date(2017, 2, 23, 19, 35, 32, 0)
        'dtpEymd
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(528, 66)
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 2, 1, 0, 0, 0, 0)
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(140, 22)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEymd.TabIndex = 38
        Me.dtpEymd.Value = New Date(2017, 2, 23, 19, 35, 32, 0)
        'cmbSJangbi
        Me.cmbSJangbi.DisplayMember = "Text"
        Me.cmbSJangbi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSJangbi.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSJangbi.FormattingEnabled = True
        Me.cmbSJangbi.ItemHeight = 17
        Me.cmbSJangbi.Location = New System.Drawing.Point(528, 35)
        Me.cmbSJangbi.Name = "cmbSJangbi"
        Me.cmbSJangbi.Size = New System.Drawing.Size(140, 23)
        Me.cmbSJangbi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSJangbi.TabIndex = 39
        'cmbGubun
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 17
        Me.cmbGubun.Location = New System.Drawing.Point(70, 35)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(174, 23)
        Me.cmbGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbGubun.TabIndex = 40
        'cmbBuwi
        Me.cmbBuwi.DisplayMember = "Text"
        Me.cmbBuwi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBuwi.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBuwi.FormattingEnabled = True
        Me.cmbBuwi.ItemHeight = 17
        Me.cmbBuwi.Location = New System.Drawing.Point(70, 63)
        Me.cmbBuwi.Name = "cmbBuwi"
        Me.cmbBuwi.Size = New System.Drawing.Size(174, 23)
        Me.cmbBuwi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBuwi.TabIndex = 41
        'chkJinchal
        Me.chkJinchal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkJinchal.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkJinchal.Location = New System.Drawing.Point(311, 92)
        Me.chkJinchal.Name = "chkJinchal"
        Me.chkJinchal.Size = New System.Drawing.Size(80, 23)
        Me.chkJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkJinchal.TabIndex = 44
        Me.chkJinchal.Text = "진료실별"
        Me.chkJinchal.TextColor = System.Drawing.Color.Blue
        'txtCode
        Me.txtCode.Border.Class = "TextBoxBorder"
        Me.txtCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCode.Location = New System.Drawing.Point(755, 3)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.PreventEnterBeep = True
        Me.txtCode.Size = New System.Drawing.Size(60, 21)
        Me.txtCode.TabIndex = 48
        Me.txtCode.Visible = False
        'txtMyung
        Me.txtMyung.Border.Class = "TextBoxBorder"
        Me.txtMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMyung.Location = New System.Drawing.Point(814, 3)
        Me.txtMyung.Name = "txtMyung"
        Me.txtMyung.PreventEnterBeep = True
        Me.txtMyung.Size = New System.Drawing.Size(151, 21)
        Me.txtMyung.TabIndex = 49
        Me.txtMyung.Visible = False
        'cmdExcel
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(1135, 3)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExcel.Size = New System.Drawing.Size(70, 31)
        Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExcel.Symbol = ChrW(&HF022)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 129
        Me.cmdExcel.Text = "엑셀"
        'cmdOk
        Me.cmdOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdOk.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(919, 3)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdOk.Size = New System.Drawing.Size(70, 31)
        Me.cmdOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdOk.Symbol = ChrW(&HF01D)
        Me.cmdOk.SymbolSize = 15.0!
        Me.cmdOk.TabIndex = 126
        Me.cmdOk.Text = "시작"
        'cmdPrint
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(990, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(70, 31)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 127
        Me.cmdPrint.Text = "출력"
        'cmdExit
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1207, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(70, 31)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.SubItemsExpandWidth = 15
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 128
        Me.cmdExit.Text = "종료"
        'cmdPrinter
        Me.cmdPrinter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrinter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrinter.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrinter.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrinter.Location = New System.Drawing.Point(1062, 3)
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrinter.Size = New System.Drawing.Size(70, 31)
        Me.cmdPrinter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrinter.Symbol = ChrW(&HF013)
        Me.cmdPrinter.SymbolSize = 15.0!
        Me.cmdPrinter.TabIndex = 125
        Me.cmdPrinter.Text = "설정"
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.optAll)
        Me.PanelEx1.Controls.Add(Me.optIb)
        Me.PanelEx1.Controls.Add(Me.optWe)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(70, 6)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(174, 23)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.SystemColors.ControlDarkDark
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 131
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.optMonthJip)
        Me.PanelEx2.Controls.Add(Me.optMyung)
        Me.PanelEx2.Controls.Add(Me.optDayJip)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(70, 92)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(235, 23)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.SystemColors.ControlDarkDark
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 138
        'PanelEx3
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.cmdOk)
        Me.PanelEx3.Controls.Add(Me.cmdPrinter)
        Me.PanelEx3.Controls.Add(Me.cmdExit)
        Me.PanelEx3.Controls.Add(Me.cmdPrint)
        Me.PanelEx3.Controls.Add(Me.cmdExcel)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1280, 37)
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.MarginLeft = 10
        Me.PanelEx3.TabIndex = 255
        Me.PanelEx3.Text = "방사선집계"
        'Panel1
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.txtMyung)
        Me.Panel1.Controls.Add(Me.PanelEx2)
        Me.Panel1.Controls.Add(Me.txtCode)
        Me.Panel1.Controls.Add(Me.LabelX3)
        Me.Panel1.Controls.Add(Me.LabelX4)
        Me.Panel1.Controls.Add(Me.LabelX5)
        Me.Panel1.Controls.Add(Me.chkAll)
        Me.Panel1.Controls.Add(Me.LabelX6)
        Me.Panel1.Controls.Add(Me.sprCode)
        Me.Panel1.Controls.Add(Me.PanelEx1)
        Me.Panel1.Controls.Add(Me.ChartSpread)
        Me.Panel1.Controls.Add(Me.LabelX7)
        Me.Panel1.Controls.Add(Me.LabelX8)
        Me.Panel1.Controls.Add(Me.LabelX9)
        Me.Panel1.Controls.Add(Me.cmbJinchal)
        Me.Panel1.Controls.Add(Me.cmbJangbi)
        Me.Panel1.Controls.Add(Me.dtpSymd)
        Me.Panel1.Controls.Add(Me.chkJinchal)
        Me.Panel1.Controls.Add(Me.dtpEymd)
        Me.Panel1.Controls.Add(Me.cmbSJangbi)
        Me.Panel1.Controls.Add(Me.cmbGubun)
        Me.Panel1.Controls.Add(Me.cmbBuwi)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1280, 122)
        Me.Panel1.TabIndex = 256
        'Bar
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 877)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1280, 23)
        Me.Bar.TabIndex = 257
        Me.Bar.Text = "ProgressBarX1"
        'ListSpread
        Me.ListSpread.AccessibleDescription = "spr, 월별집계, Row 0, Column 0, "
        Me.ListSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListSpread.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.ListSpread.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ListSpread.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.ListSpread.HorizontalScrollBar.Name = ""
        Me.ListSpread.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer6
        Me.ListSpread.HorizontalScrollBar.TabIndex = 23
        Me.ListSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.ListSpread.Location = New System.Drawing.Point(0, 159)
        Me.ListSpread.Name = "ListSpread"
        Me.ListSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_명부, Me.spr_일자별집계, Me.spr_월별집계})
        Me.ListSpread.Size = New System.Drawing.Size(1280, 718)
        Me.ListSpread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.ListSpread.TabIndex = 258
        Me.ListSpread.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.HorizontalScrollBar
        Me.ListSpread.TabStripInsertTab = False
        Me.ListSpread.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.ListSpread.VerticalScrollBar.Name = ""
        Me.ListSpread.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer7
        Me.ListSpread.VerticalScrollBar.TabIndex = 24
        Me.ListSpread.ActiveSheetIndex = 2
        Me.ListSpread.SetActiveViewport(0, -1, -1)
        'spr_명부
        Me.spr_명부.Reset()
        Me.spr_명부.SheetName = "명부"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_명부.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_명부.ColumnCount = 9
        Me.spr_명부.RowCount = 0
        Me.spr_명부.RowHeader.ColumnCount = 0
        Me.spr_명부.ActiveColumnIndex = -1
        Me.spr_명부.ActiveRowIndex = -1
        Me.spr_명부.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_명부.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_명부.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_명부.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_명부.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_명부.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_명부.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_명부.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_명부.ColumnHeader.Cells.Get(0, 0).Value = "날짜"
        Me.spr_명부.ColumnHeader.Cells.Get(0, 1).Value = "진료실"
        Me.spr_명부.ColumnHeader.Cells.Get(0, 2).Value = "차트"
        Me.spr_명부.ColumnHeader.Cells.Get(0, 3).Value = "Xray NO"
        Me.spr_명부.ColumnHeader.Cells.Get(0, 4).Value = "성명"
        Me.spr_명부.ColumnHeader.Cells.Get(0, 5).Value = "성별"
        Me.spr_명부.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.spr_명부.ColumnHeader.Cells.Get(0, 7).Value = "횟수"
        Me.spr_명부.ColumnHeader.Cells.Get(0, 8).Value = "촬영부위"
        Me.spr_명부.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_명부.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_명부.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_명부.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_명부.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_명부.Columns.Get(0).Label = "날짜"
        Me.spr_명부.Columns.Get(0).Locked = True
        Me.spr_명부.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_명부.Columns.Get(0).Width = 80.0!
        Me.spr_명부.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_명부.Columns.Get(1).Label = "진료실"
        Me.spr_명부.Columns.Get(1).Locked = True
        Me.spr_명부.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_명부.Columns.Get(1).Width = 70.0!
        Me.spr_명부.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_명부.Columns.Get(2).Label = "차트"
        Me.spr_명부.Columns.Get(2).Locked = True
        Me.spr_명부.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_명부.Columns.Get(2).Width = 70.0!
        Me.spr_명부.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_명부.Columns.Get(3).Label = "Xray NO"
        Me.spr_명부.Columns.Get(3).Locked = True
        Me.spr_명부.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_명부.Columns.Get(3).Width = 100.0!
        Me.spr_명부.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_명부.Columns.Get(4).Label = "성명"
        Me.spr_명부.Columns.Get(4).Locked = True
        Me.spr_명부.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_명부.Columns.Get(4).Width = 70.0!
        Me.spr_명부.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_명부.Columns.Get(5).Label = "성별"
        Me.spr_명부.Columns.Get(5).Locked = True
        Me.spr_명부.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_명부.Columns.Get(5).Width = 40.0!
        Me.spr_명부.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_명부.Columns.Get(6).Label = "나이"
        Me.spr_명부.Columns.Get(6).Locked = True
        Me.spr_명부.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_명부.Columns.Get(6).Width = 40.0!
        Me.spr_명부.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_명부.Columns.Get(7).Label = "횟수"
        Me.spr_명부.Columns.Get(7).Locked = True
        Me.spr_명부.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_명부.Columns.Get(7).Width = 70.0!
        Me.spr_명부.Columns.Get(8).Label = "촬영부위"
        Me.spr_명부.Columns.Get(8).Locked = True
        Me.spr_명부.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_명부.Columns.Get(8).Width = 780.0!
        Me.spr_명부.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_명부.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_명부.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_명부.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_명부.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_명부.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_명부.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_명부.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_명부.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_명부.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer23
        Me.spr_명부.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_명부.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_명부.GrayAreaBackColor = System.Drawing.Color.White
        CType(Me.spr_명부.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.spr_명부.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_명부.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_명부.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_명부.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_명부.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_명부.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_명부.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_명부.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_명부.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'spr_일자별집계
        Me.spr_일자별집계.Reset()
        Me.spr_일자별집계.SheetName = "일자별집계"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_일자별집계.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_일자별집계.ColumnCount = 34
        Me.spr_일자별집계.RowHeader.ColumnCount = 0
        Me.spr_일자별집계.ActiveColumnIndex = 9
        Me.spr_일자별집계.ActiveRowIndex = 5
        Me.spr_일자별집계.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_일자별집계.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_일자별집계.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_일자별집계.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_일자별집계.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_일자별집계.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_일자별집계.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_일자별집계.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 0).Value = "진료실"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 2).Value = "1일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 3).Value = "2일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 4).Value = "3일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 5).Value = "4일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 6).Value = "5일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 7).Value = "6일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 8).Value = "7일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 9).Value = "8일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 10).Value = "9일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 11).Value = "10일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 12).Value = "11일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 13).Value = "12일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 14).Value = "13일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 15).Value = "14일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 16).Value = "15일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 17).Value = "16일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 18).Value = "17일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 19).Value = "18일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 20).Value = "19일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 21).Value = "20일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 22).Value = "21일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 23).Value = "22일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 24).Value = "23일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 25).Value = "24일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 26).Value = "25일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 27).Value = "26일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 28).Value = "27일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 29).Value = "28일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 30).Value = "29일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 31).Value = "30일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 32).Value = "31일"
        Me.spr_일자별집계.ColumnHeader.Cells.Get(0, 33).Value = "계"
        Me.spr_일자별집계.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_일자별집계.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_일자별집계.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_일자별집계.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_일자별집계.Columns.Get(0).BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.spr_일자별집계.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_일자별집계.Columns.Get(0).Label = "진료실"
        Me.spr_일자별집계.Columns.Get(0).Locked = True
        Me.spr_일자별집계.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(0).Width = 70.0!
        Me.spr_일자별집계.Columns.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.spr_일자별집계.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_일자별집계.Columns.Get(1).Label = "명칭"
        Me.spr_일자별집계.Columns.Get(1).Locked = True
        Me.spr_일자별집계.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(1).Width = 200.0!
        Me.spr_일자별집계.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(2).Label = "1일"
        Me.spr_일자별집계.Columns.Get(2).Locked = True
        Me.spr_일자별집계.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(2).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(3).Label = "2일"
        Me.spr_일자별집계.Columns.Get(3).Locked = True
        Me.spr_일자별집계.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(3).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(4).Label = "3일"
        Me.spr_일자별집계.Columns.Get(4).Locked = True
        Me.spr_일자별집계.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(4).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(5).Label = "4일"
        Me.spr_일자별집계.Columns.Get(5).Locked = True
        Me.spr_일자별집계.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(5).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(6).Label = "5일"
        Me.spr_일자별집계.Columns.Get(6).Locked = True
        Me.spr_일자별집계.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(6).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(7).Label = "6일"
        Me.spr_일자별집계.Columns.Get(7).Locked = True
        Me.spr_일자별집계.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(7).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(8).Label = "7일"
        Me.spr_일자별집계.Columns.Get(8).Locked = True
        Me.spr_일자별집계.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(8).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(9).Label = "8일"
        Me.spr_일자별집계.Columns.Get(9).Locked = True
        Me.spr_일자별집계.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(9).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(10).Label = "9일"
        Me.spr_일자별집계.Columns.Get(10).Locked = True
        Me.spr_일자별집계.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(10).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(11).Label = "10일"
        Me.spr_일자별집계.Columns.Get(11).Locked = True
        Me.spr_일자별집계.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(11).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(12).Label = "11일"
        Me.spr_일자별집계.Columns.Get(12).Locked = True
        Me.spr_일자별집계.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(12).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(13).Label = "12일"
        Me.spr_일자별집계.Columns.Get(13).Locked = True
        Me.spr_일자별집계.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(13).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(14).Label = "13일"
        Me.spr_일자별집계.Columns.Get(14).Locked = True
        Me.spr_일자별집계.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(14).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(15).Label = "14일"
        Me.spr_일자별집계.Columns.Get(15).Locked = True
        Me.spr_일자별집계.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(15).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(16).Label = "15일"
        Me.spr_일자별집계.Columns.Get(16).Locked = True
        Me.spr_일자별집계.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(16).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(17).Label = "16일"
        Me.spr_일자별집계.Columns.Get(17).Locked = True
        Me.spr_일자별집계.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(17).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(18).Label = "17일"
        Me.spr_일자별집계.Columns.Get(18).Locked = True
        Me.spr_일자별집계.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(18).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(19).Label = "18일"
        Me.spr_일자별집계.Columns.Get(19).Locked = True
        Me.spr_일자별집계.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(19).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(20).Label = "19일"
        Me.spr_일자별집계.Columns.Get(20).Locked = True
        Me.spr_일자별집계.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(20).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(21).Label = "20일"
        Me.spr_일자별집계.Columns.Get(21).Locked = True
        Me.spr_일자별집계.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(21).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(22).Label = "21일"
        Me.spr_일자별집계.Columns.Get(22).Locked = True
        Me.spr_일자별집계.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(22).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(23).Label = "22일"
        Me.spr_일자별집계.Columns.Get(23).Locked = True
        Me.spr_일자별집계.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(23).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(24).Label = "23일"
        Me.spr_일자별집계.Columns.Get(24).Locked = True
        Me.spr_일자별집계.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(24).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(25).Label = "24일"
        Me.spr_일자별집계.Columns.Get(25).Locked = True
        Me.spr_일자별집계.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(25).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(26).Label = "25일"
        Me.spr_일자별집계.Columns.Get(26).Locked = True
        Me.spr_일자별집계.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(26).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(27).Label = "26일"
        Me.spr_일자별집계.Columns.Get(27).Locked = True
        Me.spr_일자별집계.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(27).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(28).Label = "27일"
        Me.spr_일자별집계.Columns.Get(28).Locked = True
        Me.spr_일자별집계.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(28).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(29).Label = "28일"
        Me.spr_일자별집계.Columns.Get(29).Locked = True
        Me.spr_일자별집계.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(29).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(30).Label = "29일"
        Me.spr_일자별집계.Columns.Get(30).Locked = True
        Me.spr_일자별집계.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(30).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(31).Label = "30일"
        Me.spr_일자별집계.Columns.Get(31).Locked = True
        Me.spr_일자별집계.Columns.Get(31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(31).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(32).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(32).Label = "31일"
        Me.spr_일자별집계.Columns.Get(32).Locked = True
        Me.spr_일자별집계.Columns.Get(32).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(32).Width = 40.0!
        Me.spr_일자별집계.Columns.Get(33).BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.spr_일자별집계.Columns.Get(33).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_일자별집계.Columns.Get(33).Label = "계"
        Me.spr_일자별집계.Columns.Get(33).Locked = True
        Me.spr_일자별집계.Columns.Get(33).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.Columns.Get(33).Width = 50.0!
        Me.spr_일자별집계.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_일자별집계.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_일자별집계.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_일자별집계.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_일자별집계.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_일자별집계.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_일자별집계.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_일자별집계.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_일자별집계.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_일자별집계.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer24
        Me.spr_일자별집계.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_일자별집계.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_일자별집계.GrayAreaBackColor = System.Drawing.Color.White
        CType(Me.spr_일자별집계.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.spr_일자별집계.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_일자별집계.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_일자별집계.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_일자별집계.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_일자별집계.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_일자별집계.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_일자별집계.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_일자별집계.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_일자별집계.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'spr_월별집계
        Me.spr_월별집계.Reset()
        Me.spr_월별집계.SheetName = "월별집계"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_월별집계.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_월별집계.ColumnCount = 15
        Me.spr_월별집계.RowHeader.ColumnCount = 0
        Me.spr_월별집계.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_월별집계.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_월별집계.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_월별집계.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_월별집계.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_월별집계.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_월별집계.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_월별집계.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 0).Value = "진료실"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 2).Value = "1월"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 3).Value = "2월"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 4).Value = "3월"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 5).Value = "4월"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 6).Value = "5월"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 7).Value = "6월"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 8).Value = "7월"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 9).Value = "8월"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 10).Value = "9월"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 11).Value = "10월"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 12).Value = "11월"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 13).Value = "12월"
        Me.spr_월별집계.ColumnHeader.Cells.Get(0, 14).Value = "계"
        Me.spr_월별집계.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_월별집계.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_월별집계.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_월별집계.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_월별집계.Columns.Get(0).BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.spr_월별집계.Columns.Get(0).Label = "진료실"
        Me.spr_월별집계.Columns.Get(0).Locked = True
        Me.spr_월별집계.Columns.Get(0).Width = 70.0!
        Me.spr_월별집계.Columns.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.spr_월별집계.Columns.Get(1).Label = "명칭"
        Me.spr_월별집계.Columns.Get(1).Locked = True
        Me.spr_월별집계.Columns.Get(1).Width = 260.0!
        Me.spr_월별집계.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(2).Label = "1월"
        Me.spr_월별집계.Columns.Get(2).Locked = True
        Me.spr_월별집계.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(2).Width = 70.0!
        Me.spr_월별집계.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(3).Label = "2월"
        Me.spr_월별집계.Columns.Get(3).Locked = True
        Me.spr_월별집계.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(3).Width = 70.0!
        Me.spr_월별집계.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(4).Label = "3월"
        Me.spr_월별집계.Columns.Get(4).Locked = True
        Me.spr_월별집계.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(4).Width = 70.0!
        Me.spr_월별집계.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(5).Label = "4월"
        Me.spr_월별집계.Columns.Get(5).Locked = True
        Me.spr_월별집계.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(5).Width = 70.0!
        Me.spr_월별집계.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(6).Label = "5월"
        Me.spr_월별집계.Columns.Get(6).Locked = True
        Me.spr_월별집계.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(6).Width = 70.0!
        Me.spr_월별집계.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(7).Label = "6월"
        Me.spr_월별집계.Columns.Get(7).Locked = True
        Me.spr_월별집계.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(7).Width = 70.0!
        Me.spr_월별집계.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(8).Label = "7월"
        Me.spr_월별집계.Columns.Get(8).Locked = True
        Me.spr_월별집계.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(8).Width = 70.0!
        Me.spr_월별집계.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(9).Label = "8월"
        Me.spr_월별집계.Columns.Get(9).Locked = True
        Me.spr_월별집계.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(9).Width = 70.0!
        Me.spr_월별집계.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(10).Label = "9월"
        Me.spr_월별집계.Columns.Get(10).Locked = True
        Me.spr_월별집계.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(10).Width = 70.0!
        Me.spr_월별집계.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(11).Label = "10월"
        Me.spr_월별집계.Columns.Get(11).Locked = True
        Me.spr_월별집계.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(11).Width = 70.0!
        Me.spr_월별집계.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(12).Label = "11월"
        Me.spr_월별집계.Columns.Get(12).Locked = True
        Me.spr_월별집계.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(12).Width = 70.0!
        Me.spr_월별집계.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(13).Label = "12월"
        Me.spr_월별집계.Columns.Get(13).Locked = True
        Me.spr_월별집계.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(13).Width = 70.0!
        Me.spr_월별집계.Columns.Get(14).BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.spr_월별집계.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_월별집계.Columns.Get(14).Label = "계"
        Me.spr_월별집계.Columns.Get(14).Locked = True
        Me.spr_월별집계.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.Columns.Get(14).Width = 80.0!
        Me.spr_월별집계.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_월별집계.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_월별집계.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_월별집계.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_월별집계.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_월별집계.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_월별집계.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_월별집계.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_월별집계.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_월별집계.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer25
        Me.spr_월별집계.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_월별집계.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_월별집계.GrayAreaBackColor = System.Drawing.Color.White
        CType(Me.spr_월별집계.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.spr_월별집계.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_월별집계.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_월별집계.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_월별집계.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_월별집계.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_월별집계.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_월별집계.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_월별집계.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_월별집계.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'FrmBangCount
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 900)
        Me.Controls.Add(Me.ListSpread)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx3)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmBangCount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "방사선집계"
        CType(Me.ChartSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYs_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCode_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.ListSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_명부, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_일자별집계, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_월별집계, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
