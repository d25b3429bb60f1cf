Partial Class FrmOutLab
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOutLab))
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Me.lblProcess = New DevComponents.DotNetBar.LabelX()
        Me.optEnding2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbSutakKiho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.optEnding1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblInfo = New DevComponents.DotNetBar.LabelX()
        Me.optEnding = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.dtpsYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSaup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblSaup = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdSearch = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDownLoad = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSetup = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSutakSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlProcess = New System.Windows.Forms.Panel()
        Me.sTabOutLab = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprExcel = New FarPoint.Win.Spread.FpSpread()
        Me.sprExcel_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprOutLab = New FarPoint.Win.Spread.FpSpread()
        Me.sprOutLab_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btnFind = New DevComponents.DotNetBar.ButtonX()
        Me.lblFileName = New DevComponents.DotNetBar.LabelX()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.WebOutLab = New System.Windows.Forms.WebBrowser()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ctmsWetak = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.기본으로설정ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dtpeYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lbymdbar = New DevComponents.DotNetBar.LabelX()
        CType(Me.dtpsYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlProcess.SuspendLayout()
        CType(Me.sTabOutLab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTabOutLab.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.sprExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprExcel_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOutLab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOutLab_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.ctmsWetak.SuspendLayout()
        CType(Me.dtpeYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblProcess
        '
        Me.lblProcess.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblProcess.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblProcess.Location = New System.Drawing.Point(4, 6)
        Me.lblProcess.Name = "lblProcess"
        Me.lblProcess.Size = New System.Drawing.Size(70, 23)
        Me.lblProcess.TabIndex = 222
        Me.lblProcess.Text = "처리구분"
        Me.lblProcess.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'optEnding2
        '
        Me.optEnding2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optEnding2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEnding2.Location = New System.Drawing.Point(125, 0)
        Me.optEnding2.Name = "optEnding2"
        Me.optEnding2.Size = New System.Drawing.Size(50, 20)
        Me.optEnding2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.optEnding2.TabIndex = 2
        Me.optEnding2.Text = "전체"
        '
        'cmbSutakKiho
        '
        Me.cmbSutakKiho.DisplayMember = "Text"
        Me.cmbSutakKiho.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSutakKiho.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSutakKiho.FormattingEnabled = True
        Me.cmbSutakKiho.ItemHeight = 17
        Me.cmbSutakKiho.Location = New System.Drawing.Point(555, 6)
        Me.cmbSutakKiho.Name = "cmbSutakKiho"
        Me.cmbSutakKiho.Size = New System.Drawing.Size(248, 23)
        Me.cmbSutakKiho.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbSutakKiho.TabIndex = 219
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(429, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(120, 23)
        Me.LabelX3.TabIndex = 221
        Me.LabelX3.Text = "위탁검사의뢰기관"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'optEnding1
        '
        Me.optEnding1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optEnding1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEnding1.Location = New System.Drawing.Point(69, 0)
        Me.optEnding1.Name = "optEnding1"
        Me.optEnding1.Size = New System.Drawing.Size(50, 20)
        Me.optEnding1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.optEnding1.TabIndex = 1
        Me.optEnding1.Text = "처리"
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.White
        Me.lblInfo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblInfo.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.lblInfo.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderLeftWidth = 1
        Me.lblInfo.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderRightWidth = 1
        Me.lblInfo.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderTopWidth = 1
        Me.lblInfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInfo.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(4, 796)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(1270, 30)
        Me.lblInfo.TabIndex = 240
        '
        'optEnding
        '
        Me.optEnding.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optEnding.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEnding.Checked = True
        Me.optEnding.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optEnding.CheckValue = "Y"
        Me.optEnding.Location = New System.Drawing.Point(3, 0)
        Me.optEnding.Name = "optEnding"
        Me.optEnding.Size = New System.Drawing.Size(60, 20)
        Me.optEnding.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.optEnding.TabIndex = 0
        Me.optEnding.Text = "미처리"
        '
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Location = New System.Drawing.Point(4, 828)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1270, 23)
        Me.Bar.TabIndex = 239
        Me.Bar.Text = "ProgressBarX1"
        '
        'dtpsYmd
        '
        Me.dtpsYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpsYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpsYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpsYmd.ButtonDropDown.Visible = True
        Me.dtpsYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpsYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpsYmd.IsPopupCalendarOpen = False
        Me.dtpsYmd.Location = New System.Drawing.Point(899, 6)
        Me.dtpsYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpsYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpsYmd.MonthCalendar.ClearButtonVisible = True
        Me.dtpsYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpsYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpsYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpsYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpsYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpsYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpsYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpsYmd.MonthCalendar.DisplayMonth = New Date(2017, 9, 1, 0, 0, 0, 0)
        Me.dtpsYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpsYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpsYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpsYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpsYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpsYmd.Name = "dtpsYmd"
        Me.dtpsYmd.Size = New System.Drawing.Size(135, 22)
        Me.dtpsYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dtpsYmd.TabIndex = 229
        Me.dtpsYmd.Value = New Date(2017, 9, 29, 10, 18, 3, 0)
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(834, 6)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(70, 23)
        Me.LabelX5.TabIndex = 227
        Me.LabelX5.Text = "조회일자"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbSaup
        '
        Me.cmbSaup.DisplayMember = "Text"
        Me.cmbSaup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSaup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSaup.FormattingEnabled = True
        Me.cmbSaup.ItemHeight = 17
        Me.cmbSaup.Location = New System.Drawing.Point(333, 6)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Size = New System.Drawing.Size(90, 23)
        Me.cmbSaup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbSaup.TabIndex = 236
        '
        'lblSaup
        '
        Me.lblSaup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSaup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSaup.Location = New System.Drawing.Point(275, 6)
        Me.lblSaup.Name = "lblSaup"
        Me.lblSaup.Size = New System.Drawing.Size(60, 23)
        Me.lblSaup.TabIndex = 235
        Me.lblSaup.Text = "사업자"
        Me.lblSaup.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.cmdSearch)
        Me.PanelEx3.Controls.Add(Me.cmdDownLoad)
        Me.PanelEx3.Controls.Add(Me.cmdPrint)
        Me.PanelEx3.Controls.Add(Me.cmdSetup)
        Me.PanelEx3.Controls.Add(Me.cmdExit)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1204, 37)
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.MarginLeft = 10
        Me.PanelEx3.TabIndex = 260
        Me.PanelEx3.Text = "위탁검사결과조회"
        '
        'cmdSearch
        '
        Me.cmdSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdSearch.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(869, 3)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSearch.Size = New System.Drawing.Size(65, 31)
        Me.cmdSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdSearch.Symbol = ChrW(&HF05A)
        Me.cmdSearch.SymbolSize = 15.0!
        Me.cmdSearch.TabIndex = 233
        Me.cmdSearch.Text = "조회"
        '
        'cmdDownLoad
        '
        Me.cmdDownLoad.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDownLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDownLoad.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdDownLoad.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDownLoad.Location = New System.Drawing.Point(935, 3)
        Me.cmdDownLoad.Name = "cmdDownLoad"
        Me.cmdDownLoad.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdDownLoad.Size = New System.Drawing.Size(65, 31)
        Me.cmdDownLoad.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdDownLoad.Symbol = ChrW(&HF0C7)
        Me.cmdDownLoad.SymbolSize = 15.0!
        Me.cmdDownLoad.TabIndex = 229
        Me.cmdDownLoad.Text = "저장"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1001, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(65, 31)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 230
        Me.cmdPrint.Text = "출력"
        '
        'cmdSetup
        '
        Me.cmdSetup.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSetup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSetup.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdSetup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSetup.Location = New System.Drawing.Point(1067, 3)
        Me.cmdSetup.Name = "cmdSetup"
        Me.cmdSetup.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSetup.Size = New System.Drawing.Size(65, 31)
        Me.cmdSetup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdSetup.Symbol = ChrW(&HF013)
        Me.cmdSetup.SymbolSize = 15.0!
        Me.cmdSetup.TabIndex = 231
        Me.cmdSetup.Text = "설정"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1133, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(65, 31)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 232
        Me.cmdExit.Text = "종료"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dtpeYmd)
        Me.Panel1.Controls.Add(Me.btnSutakSetting)
        Me.Panel1.Controls.Add(Me.cmbSutakKiho)
        Me.Panel1.Controls.Add(Me.pnlProcess)
        Me.Panel1.Controls.Add(Me.dtpsYmd)
        Me.Panel1.Controls.Add(Me.lblProcess)
        Me.Panel1.Controls.Add(Me.LabelX5)
        Me.Panel1.Controls.Add(Me.cmbSaup)
        Me.Panel1.Controls.Add(Me.lblSaup)
        Me.Panel1.Controls.Add(Me.LabelX3)
        Me.Panel1.Controls.Add(Me.lbymdbar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1204, 35)
        Me.Panel1.TabIndex = 261
        '
        'btnSutakSetting
        '
        Me.btnSutakSetting.ImageOptions.Image = CType(resources.GetObject("btnSutakSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSutakSetting.Location = New System.Drawing.Point(804, 6)
        Me.btnSutakSetting.Name = "btnSutakSetting"
        Me.btnSutakSetting.Size = New System.Drawing.Size(24, 23)
        Me.btnSutakSetting.TabIndex = 10
        '
        'pnlProcess
        '
        Me.pnlProcess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlProcess.Controls.Add(Me.optEnding2)
        Me.pnlProcess.Controls.Add(Me.optEnding)
        Me.pnlProcess.Controls.Add(Me.optEnding1)
        Me.pnlProcess.Location = New System.Drawing.Point(80, 6)
        Me.pnlProcess.Name = "pnlProcess"
        Me.pnlProcess.Size = New System.Drawing.Size(181, 23)
        Me.pnlProcess.TabIndex = 237
        '
        'sTabOutLab
        '
        Me.sTabOutLab.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.sTabOutLab.CanReorderTabs = True
        Me.sTabOutLab.Controls.Add(Me.TabControlPanel1)
        Me.sTabOutLab.Controls.Add(Me.TabControlPanel2)
        Me.sTabOutLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTabOutLab.Location = New System.Drawing.Point(0, 72)
        Me.sTabOutLab.Name = "sTabOutLab"
        Me.sTabOutLab.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTabOutLab.SelectedTabIndex = 0
        Me.sTabOutLab.Size = New System.Drawing.Size(1204, 779)
        Me.sTabOutLab.TabIndex = 266
        Me.sTabOutLab.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.sTabOutLab.Tabs.Add(Me.TabItem1)
        Me.sTabOutLab.Tabs.Add(Me.TabItem2)
        Me.sTabOutLab.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.sprExcel)
        Me.TabControlPanel1.Controls.Add(Me.sprOutLab)
        Me.TabControlPanel1.Controls.Add(Me.Panel2)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(1204, 753)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'sprExcel
        '
        Me.sprExcel.AccessibleDescription = ""
        Me.sprExcel.FocusRenderer = EnhancedFocusIndicatorRenderer1
        '
        'sprExcel.HorizontalScrollBar
        '
        Me.sprExcel.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprExcel.HorizontalScrollBar.Name = ""
        Me.sprExcel.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprExcel.Location = New System.Drawing.Point(103, 69)
        Me.sprExcel.Name = "sprExcel"
        Me.sprExcel.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprExcel_Sheet1})
        Me.sprExcel.Size = New System.Drawing.Size(200, 100)
        Me.sprExcel.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprExcel.TabIndex = 7
        Me.sprExcel.Visible = False
        '
        'sprExcel_Sheet1
        '
        Me.sprExcel_Sheet1.Reset()
        Me.sprExcel_Sheet1.SheetName = "Sheet1"
        Me.sprExcel_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprExcel_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprExcel_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExcel_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprExcel_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprExcel_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExcel_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExcel_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExcel_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprExcel_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprExcel_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExcel_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.DefaultStyle.Locked = False
        Me.sprExcel_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprExcel_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExcel_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprExcel_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprExcel_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExcel_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = Nothing
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.[Default]
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.[Default]
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprExcel_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprExcel_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExcel_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprExcel_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprExcel_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExcel_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprExcel_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprExcel_Sheet1.SheetCornerStyle.Locked = False
        Me.sprExcel_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprExcel_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprExcel_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprExcel_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprOutLab
        '
        Me.sprOutLab.AccessibleDescription = "sprOutLab, Sheet1, Row 0, Column 0"
        Me.sprOutLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprOutLab.FocusRenderer = EnhancedFocusIndicatorRenderer1
        '
        'sprOutLab.HorizontalScrollBar
        '
        Me.sprOutLab.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprOutLab.HorizontalScrollBar.Name = ""
        Me.sprOutLab.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprOutLab.Location = New System.Drawing.Point(1, 34)
        Me.sprOutLab.Name = "sprOutLab"
        Me.sprOutLab.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOutLab_Sheet1})
        Me.sprOutLab.Size = New System.Drawing.Size(1202, 718)
        Me.sprOutLab.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprOutLab.TabIndex = 9
        '
        'sprOutLab_Sheet1
        '
        Me.sprOutLab_Sheet1.Reset()
        Me.sprOutLab_Sheet1.SheetName = "Sheet1"
        Me.sprOutLab_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprOutLab_Sheet1.ColumnCount = 15
        Me.sprOutLab_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprOutLab_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "S"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "처방일자"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "일련번호"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "검사코드"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "검사명칭"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "서브코드"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "서브명칭"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "검사결과"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "단위"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "정상범위"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "완료일자"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "수탁기호"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "Dup"
        Me.sprOutLab_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.Center
        Me.sprOutLab_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprOutLab_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(0).Label = "S"
        Me.sprOutLab_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(0).Width = 25.0!
        Me.sprOutLab_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.sprOutLab_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(1).Label = "처방일자"
        Me.sprOutLab_Sheet1.Columns.Get(1).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprOutLab_Sheet1.Columns.Get(2).CellType = TextCellType2
        Me.sprOutLab_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(2).Label = "차트번호"
        Me.sprOutLab_Sheet1.Columns.Get(2).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(3).CellType = TextCellType3
        Me.sprOutLab_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(3).Label = "수진자"
        Me.sprOutLab_Sheet1.Columns.Get(3).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(4).CellType = TextCellType4
        Me.sprOutLab_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(4).Label = "일련번호"
        Me.sprOutLab_Sheet1.Columns.Get(4).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(5).CellType = TextCellType5
        Me.sprOutLab_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(5).Label = "검사코드"
        Me.sprOutLab_Sheet1.Columns.Get(5).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(6).CellType = TextCellType6
        Me.sprOutLab_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(6).Label = "검사명칭"
        Me.sprOutLab_Sheet1.Columns.Get(6).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(6).Width = 180.0!
        Me.sprOutLab_Sheet1.Columns.Get(7).CellType = TextCellType7
        Me.sprOutLab_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(7).Label = "서브코드"
        Me.sprOutLab_Sheet1.Columns.Get(7).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(8).CellType = TextCellType8
        Me.sprOutLab_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(8).Label = "서브명칭"
        Me.sprOutLab_Sheet1.Columns.Get(8).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(8).Width = 130.0!
        TextCellType9.Multiline = True
        TextCellType9.ReadOnly = True
        TextCellType9.WordWrap = True
        Me.sprOutLab_Sheet1.Columns.Get(9).CellType = TextCellType9
        Me.sprOutLab_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(9).Label = "검사결과"
        Me.sprOutLab_Sheet1.Columns.Get(9).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(9).Width = 300.0!
        Me.sprOutLab_Sheet1.Columns.Get(10).CellType = TextCellType10
        Me.sprOutLab_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(10).Label = "단위"
        Me.sprOutLab_Sheet1.Columns.Get(10).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(10).Width = 50.0!
        Me.sprOutLab_Sheet1.Columns.Get(11).CellType = TextCellType11
        Me.sprOutLab_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(11).Label = "정상범위"
        Me.sprOutLab_Sheet1.Columns.Get(11).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(11).Width = 100.0!
        Me.sprOutLab_Sheet1.Columns.Get(12).CellType = TextCellType12
        Me.sprOutLab_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(12).Label = "완료일자"
        Me.sprOutLab_Sheet1.Columns.Get(12).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(13).CellType = TextCellType13
        Me.sprOutLab_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(13).Label = "수탁기호"
        Me.sprOutLab_Sheet1.Columns.Get(13).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(14).CellType = TextCellType14
        Me.sprOutLab_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOutLab_Sheet1.Columns.Get(14).Label = "Dup"
        Me.sprOutLab_Sheet1.Columns.Get(14).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(14).Width = 40.0!
        Me.sprOutLab_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.DefaultStyle.Locked = False
        Me.sprOutLab_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.[Default]
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.[Default]
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprOutLab_Sheet1.Protect = True
        Me.sprOutLab_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprOutLab_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOutLab_Sheet1.SheetCornerStyle.Locked = False
        Me.sprOutLab_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprOutLab_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOutLab_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LabelX1)
        Me.Panel2.Controls.Add(Me.btnFind)
        Me.Panel2.Controls.Add(Me.lblFileName)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1202, 33)
        Me.Panel2.TabIndex = 8
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.ForeColor = System.Drawing.Color.Blue
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(80, 25)
        Me.LabelX1.TabIndex = 2
        Me.LabelX1.Text = "엑셀파일경로"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnFind
        '
        Me.btnFind.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFind.BackColor = System.Drawing.Color.Transparent
        Me.btnFind.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnFind.Location = New System.Drawing.Point(873, 3)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnFind.Size = New System.Drawing.Size(60, 25)
        Me.btnFind.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnFind.Symbol = ChrW(&HF0C6)
        Me.btnFind.SymbolSize = 15.0!
        Me.btnFind.TabIndex = 4
        Me.btnFind.Text = "찾기"
        '
        'lblFileName
        '
        Me.lblFileName.BackColor = System.Drawing.Color.White
        Me.lblFileName.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFileName.BackgroundStyle.BorderBottomWidth = 1
        Me.lblFileName.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.lblFileName.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFileName.BackgroundStyle.BorderLeftWidth = 1
        Me.lblFileName.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFileName.BackgroundStyle.BorderRightWidth = 1
        Me.lblFileName.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblFileName.BackgroundStyle.BorderTopWidth = 1
        Me.lblFileName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblFileName.Location = New System.Drawing.Point(89, 3)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(778, 25)
        Me.lblFileName.TabIndex = 3
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "리스트"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.WebOutLab)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(1204, 753)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'WebOutLab
        '
        Me.WebOutLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebOutLab.Location = New System.Drawing.Point(1, 1)
        Me.WebOutLab.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebOutLab.Name = "WebOutLab"
        Me.WebOutLab.ScriptErrorsSuppressed = True
        Me.WebOutLab.Size = New System.Drawing.Size(1202, 751)
        Me.WebOutLab.TabIndex = 1
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "전송화면"
        '
        'ctmsWetak
        '
        Me.ctmsWetak.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.기본으로설정ToolStripMenuItem})
        Me.ctmsWetak.Name = "ctmsWetak"
        Me.ctmsWetak.Size = New System.Drawing.Size(203, 26)
        '
        '기본으로설정ToolStripMenuItem
        '
        Me.기본으로설정ToolStripMenuItem.Name = "기본으로설정ToolStripMenuItem"
        Me.기본으로설정ToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.기본으로설정ToolStripMenuItem.Text = "기본 의뢰기관으로 설정"
        '
        'dtpeYmd
        '
        Me.dtpeYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpeYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpeYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpeYmd.ButtonDropDown.Visible = True
        Me.dtpeYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpeYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpeYmd.IsPopupCalendarOpen = False
        Me.dtpeYmd.Location = New System.Drawing.Point(1053, 6)
        Me.dtpeYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpeYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpeYmd.MonthCalendar.ClearButtonVisible = True
        Me.dtpeYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpeYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpeYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpeYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpeYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpeYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpeYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpeYmd.MonthCalendar.DisplayMonth = New Date(2017, 9, 1, 0, 0, 0, 0)
        Me.dtpeYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpeYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpeYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpeYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpeYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpeYmd.Name = "dtpeYmd"
        Me.dtpeYmd.Size = New System.Drawing.Size(135, 22)
        Me.dtpeYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dtpeYmd.TabIndex = 239
        Me.dtpeYmd.Value = New Date(2017, 9, 29, 10, 18, 3, 0)
        Me.dtpeYmd.Visible = False
        '
        'lbymdbar
        '
        Me.lbymdbar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbymdbar.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbymdbar.Location = New System.Drawing.Point(1032, 6)
        Me.lbymdbar.Name = "lbymdbar"
        Me.lbymdbar.Size = New System.Drawing.Size(22, 23)
        Me.lbymdbar.TabIndex = 238
        Me.lbymdbar.Text = "-"
        Me.lbymdbar.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbymdbar.Visible = False
        '
        'FrmOutLab
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1204, 851)
        Me.Controls.Add(Me.sTabOutLab)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.Bar)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmOutLab"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "위탁검사결과조회"
        CType(Me.dtpsYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlProcess.ResumeLayout(False)
        CType(Me.sTabOutLab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTabOutLab.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.sprExcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprExcel_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOutLab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOutLab_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.ctmsWetak.ResumeLayout(False)
        CType(Me.dtpeYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
