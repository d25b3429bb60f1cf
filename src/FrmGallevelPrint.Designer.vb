Partial Class FrmGallevelPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGallevelPrint))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.lblSaup = New DevComponents.DotNetBar.LabelX()
        Me.cmdOk = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrinter = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmbWeibgu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbProcess = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSutak = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cmdEnd = New DevComponents.DotNetBar.ButtonX()
        Me.cmdStart = New DevComponents.DotNetBar.ButtonX()
        Me.txtEnd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtStart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.chkChart = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkBs = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbEbs = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbSbs = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.chkDC = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkOrderDay = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.chkExcel = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmbGallevel = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblGallevel = New DevComponents.DotNetBar.LabelX()
        Me.optJinchal = New System.Windows.Forms.RadioButton()
        Me.optSaup = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GbRange = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.optChart = New System.Windows.Forms.RadioButton()
        Me.gbExceptSebu = New System.Windows.Forms.GroupBox()
        Me.ccExceptSebu = New cspControls.ComboCheckList()
        Me.chkTat = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.sprShow = New FarPoint.Win.Spread.FpSpread()
        Me.sprShow_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GbRange.SuspendLayout()
        Me.gbExceptSebu.SuspendLayout()
        CType(Me.sprShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprShow_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = CType(5, DevComponents.DotNetBar.eStyle)
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.Cyan)
        '
        'lblSaup
        '
        '
        '
        '
        Me.lblSaup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSaup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSaup.Location = New System.Drawing.Point(3, 54)
        Me.lblSaup.Name = "lblSaup"
        Me.lblSaup.Size = New System.Drawing.Size(70, 23)
        Me.lblSaup.TabIndex = 4
        Me.lblSaup.Text = "사업자"
        Me.lblSaup.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdOk
        '
        Me.cmdOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdOk.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(916, 3)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdOk.Size = New System.Drawing.Size(70, 34)
        Me.cmdOk.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdOk.SubItemsExpandWidth = 15
        Me.cmdOk.Symbol = ChrW(61469)
        Me.cmdOk.SymbolSize = 15.0!
        Me.cmdOk.TabIndex = 127
        Me.cmdOk.Text = "조회"
        '
        'cmdExcel
        '
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExcel.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(987, 3)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExcel.Size = New System.Drawing.Size(70, 34)
        Me.cmdExcel.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdExcel.SubItemsExpandWidth = 15
        Me.cmdExcel.Symbol = ChrW(61474)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 126
        Me.cmdExcel.Text = "엑셀"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1058, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(70, 34)
        Me.cmdPrint.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdPrint.SubItemsExpandWidth = 15
        Me.cmdPrint.Symbol = ChrW(61487)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 125
        Me.cmdPrint.Text = "출력"
        '
        'cmdPrinter
        '
        Me.cmdPrinter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrinter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrinter.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdPrinter.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrinter.Location = New System.Drawing.Point(1129, 3)
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrinter.Size = New System.Drawing.Size(70, 34)
        Me.cmdPrinter.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdPrinter.SubItemsExpandWidth = 15
        Me.cmdPrinter.Symbol = ChrW(61459)
        Me.cmdPrinter.SymbolSize = 15.0!
        Me.cmdPrinter.TabIndex = 124
        Me.cmdPrinter.Text = "설정"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1200, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(77, 34)
        Me.cmdExit.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.SubItemsExpandWidth = 15
        Me.cmdExit.Symbol = ChrW(61457)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 123
        Me.cmdExit.Text = "종료"
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 17
        Me.cmbJinchal.Location = New System.Drawing.Point(74, 54)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(152, 23)
        Me.cmbJinchal.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbJinchal.TabIndex = 9
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(3, 83)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(70, 23)
        Me.LabelX2.TabIndex = 10
        Me.LabelX2.Text = "외/입"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbWeibgu
        '
        Me.cmbWeibgu.DisplayMember = "Text"
        Me.cmbWeibgu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWeibgu.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbWeibgu.FormattingEnabled = True
        Me.cmbWeibgu.ItemHeight = 17
        Me.cmbWeibgu.Location = New System.Drawing.Point(74, 83)
        Me.cmbWeibgu.Name = "cmbWeibgu"
        Me.cmbWeibgu.Size = New System.Drawing.Size(152, 23)
        Me.cmbWeibgu.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbWeibgu.TabIndex = 11
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(3, 112)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(70, 23)
        Me.LabelX3.TabIndex = 12
        Me.LabelX3.Text = "시작일자"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtpSymd
        '
        '
        '
        '
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.InputHorizontalAlignment = CType(1, DevComponents.Editors.eHorizontalAlignment)
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(74, 112)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 2, 1, 0, 0, 0, 0)
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(152, 22)
        Me.dtpSymd.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpSymd.TabIndex = 13
        Me.dtpSymd.Value = New Date(2017, 5, 23, 0, 0, 0, 0)
        '
        'dtpEymd
        '
        '
        '
        '
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.InputHorizontalAlignment = CType(1, DevComponents.Editors.eHorizontalAlignment)
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(74, 141)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 2, 1, 0, 0, 0, 0)
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(152, 22)
        Me.dtpEymd.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpEymd.TabIndex = 15
        Me.dtpEymd.Value = New Date(2017, 5, 23, 0, 0, 0, 0)
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(3, 141)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(70, 23)
        Me.LabelX4.TabIndex = 14
        Me.LabelX4.Text = "종료일자"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbProcess
        '
        Me.cmbProcess.DisplayMember = "Text"
        Me.cmbProcess.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbProcess.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbProcess.FormattingEnabled = True
        Me.cmbProcess.ItemHeight = 17
        Me.cmbProcess.Location = New System.Drawing.Point(74, 170)
        Me.cmbProcess.Name = "cmbProcess"
        Me.cmbProcess.Size = New System.Drawing.Size(152, 23)
        Me.cmbProcess.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbProcess.TabIndex = 17
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(3, 170)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(70, 23)
        Me.LabelX5.TabIndex = 16
        Me.LabelX5.Text = "처리구분"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbSutak
        '
        Me.cmbSutak.DisplayMember = "Text"
        Me.cmbSutak.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSutak.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSutak.FormattingEnabled = True
        Me.cmbSutak.ItemHeight = 17
        Me.cmbSutak.Location = New System.Drawing.Point(74, 199)
        Me.cmbSutak.Name = "cmbSutak"
        Me.cmbSutak.Size = New System.Drawing.Size(152, 23)
        Me.cmbSutak.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbSutak.TabIndex = 19
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(3, 199)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(70, 23)
        Me.LabelX6.TabIndex = 18
        Me.LabelX6.Text = "원내구분"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdEnd
        '
        Me.cmdEnd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEnd.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdEnd.Enabled = False
        Me.cmdEnd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdEnd.Location = New System.Drawing.Point(176, 56)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.Size = New System.Drawing.Size(50, 22)
        Me.cmdEnd.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdEnd.TabIndex = 35
        Me.cmdEnd.Text = "조회"
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStart.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdStart.Enabled = False
        Me.cmdStart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(176, 28)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(50, 22)
        Me.cmdStart.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdStart.TabIndex = 32
        Me.cmdStart.Text = "조회"
        '
        'txtEnd
        '
        '
        '
        '
        Me.txtEnd.Border.Class = "TextBoxBorder"
        Me.txtEnd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEnd.Enabled = False
        Me.txtEnd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtEnd.Location = New System.Drawing.Point(74, 56)
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.PreventEnterBeep = True
        Me.txtEnd.Size = New System.Drawing.Size(100, 22)
        Me.txtEnd.TabIndex = 34
        '
        'txtStart
        '
        '
        '
        '
        Me.txtStart.Border.Class = "TextBoxBorder"
        Me.txtStart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtStart.Enabled = False
        Me.txtStart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtStart.Location = New System.Drawing.Point(74, 28)
        Me.txtStart.Name = "txtStart"
        Me.txtStart.PreventEnterBeep = True
        Me.txtStart.Size = New System.Drawing.Size(100, 22)
        Me.txtStart.TabIndex = 32
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(3, 56)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(65, 22)
        Me.LabelX8.TabIndex = 33
        Me.LabelX8.Text = "종료차트"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(3, 28)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(65, 22)
        Me.LabelX7.TabIndex = 32
        Me.LabelX7.Text = "시작차트"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'chkChart
        '
        '
        '
        '
        Me.chkChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkChart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkChart.Location = New System.Drawing.Point(3, -1)
        Me.chkChart.Name = "chkChart"
        Me.chkChart.Size = New System.Drawing.Size(93, 23)
        Me.chkChart.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkChart.TabIndex = 31
        Me.chkChart.Text = "차트번호별"
        '
        'chkBs
        '
        '
        '
        '
        Me.chkBs.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkBs.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkBs.Location = New System.Drawing.Point(3, 3)
        Me.chkBs.Name = "chkBs"
        Me.chkBs.Size = New System.Drawing.Size(70, 23)
        Me.chkBs.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkBs.TabIndex = 33
        Me.chkBs.Text = "병실별"
        '
        'cmbEbs
        '
        Me.cmbEbs.DisplayMember = "Text"
        Me.cmbEbs.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEbs.Enabled = False
        Me.cmbEbs.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbEbs.FormattingEnabled = True
        Me.cmbEbs.ItemHeight = 17
        Me.cmbEbs.Location = New System.Drawing.Point(74, 59)
        Me.cmbEbs.Name = "cmbEbs"
        Me.cmbEbs.Size = New System.Drawing.Size(152, 23)
        Me.cmbEbs.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbEbs.TabIndex = 37
        '
        'cmbSbs
        '
        Me.cmbSbs.DisplayMember = "Text"
        Me.cmbSbs.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSbs.Enabled = False
        Me.cmbSbs.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSbs.FormattingEnabled = True
        Me.cmbSbs.ItemHeight = 17
        Me.cmbSbs.Location = New System.Drawing.Point(74, 32)
        Me.cmbSbs.Name = "cmbSbs"
        Me.cmbSbs.Size = New System.Drawing.Size(152, 23)
        Me.cmbSbs.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbSbs.TabIndex = 36
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(3, 59)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(65, 23)
        Me.LabelX9.TabIndex = 35
        Me.LabelX9.Text = "종료병실"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(3, 32)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(65, 23)
        Me.LabelX10.TabIndex = 34
        Me.LabelX10.Text = "시작병실"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'chkDC
        '
        '
        '
        '
        Me.chkDC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDC.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkDC.Location = New System.Drawing.Point(8, 20)
        Me.chkDC.Name = "chkDC"
        Me.chkDC.Size = New System.Drawing.Size(93, 23)
        Me.chkDC.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkDC.TabIndex = 34
        Me.chkDC.Text = "DC포함"
        '
        'chkOrderDay
        '
        '
        '
        '
        Me.chkOrderDay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOrderDay.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkOrderDay.Location = New System.Drawing.Point(103, 20)
        Me.chkOrderDay.Name = "chkOrderDay"
        Me.chkOrderDay.Size = New System.Drawing.Size(93, 23)
        Me.chkOrderDay.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkOrderDay.TabIndex = 35
        Me.chkOrderDay.Text = "처방일자별"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.chkExcel)
        Me.PanelEx1.Controls.Add(Me.cmdOk)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.cmdExcel)
        Me.PanelEx1.Controls.Add(Me.cmdPrinter)
        Me.PanelEx1.Controls.Add(Me.cmdPrint)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1280, 40)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 10
        Me.PanelEx1.TabIndex = 132
        Me.PanelEx1.Text = "지원실출력"
        '
        'chkExcel
        '
        '
        '
        '
        Me.chkExcel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkExcel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkExcel.Location = New System.Drawing.Point(679, 12)
        Me.chkExcel.Name = "chkExcel"
        Me.chkExcel.Size = New System.Drawing.Size(100, 16)
        Me.chkExcel.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkExcel.TabIndex = 128
        Me.chkExcel.Text = "중복표시"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(245, 845)
        Me.Panel1.TabIndex = 133
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox2)
        Me.FlowLayoutPanel1.Controls.Add(Me.GbRange)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbExceptSebu)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkTat)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(245, 845)
        Me.FlowLayoutPanel1.TabIndex = 140
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.cmbGallevel)
        Me.Panel4.Controls.Add(Me.lblGallevel)
        Me.Panel4.Controls.Add(Me.optJinchal)
        Me.Panel4.Controls.Add(Me.LabelX6)
        Me.Panel4.Controls.Add(Me.cmbSutak)
        Me.Panel4.Controls.Add(Me.cmbProcess)
        Me.Panel4.Controls.Add(Me.optSaup)
        Me.Panel4.Controls.Add(Me.LabelX5)
        Me.Panel4.Controls.Add(Me.cmbJinchal)
        Me.Panel4.Controls.Add(Me.dtpEymd)
        Me.Panel4.Controls.Add(Me.lblSaup)
        Me.Panel4.Controls.Add(Me.LabelX4)
        Me.Panel4.Controls.Add(Me.LabelX2)
        Me.Panel4.Controls.Add(Me.dtpSymd)
        Me.Panel4.Controls.Add(Me.cmbWeibgu)
        Me.Panel4.Controls.Add(Me.LabelX3)
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(235, 231)
        Me.Panel4.TabIndex = 139
        '
        'cmbGallevel
        '
        Me.cmbGallevel.DisplayMember = "Text"
        Me.cmbGallevel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGallevel.Enabled = False
        Me.cmbGallevel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbGallevel.FormattingEnabled = True
        Me.cmbGallevel.ItemHeight = 17
        Me.cmbGallevel.Location = New System.Drawing.Point(74, 25)
        Me.cmbGallevel.Name = "cmbGallevel"
        Me.cmbGallevel.Size = New System.Drawing.Size(152, 23)
        Me.cmbGallevel.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbGallevel.TabIndex = 137
        '
        'lblGallevel
        '
        '
        '
        '
        Me.lblGallevel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGallevel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblGallevel.Location = New System.Drawing.Point(3, 25)
        Me.lblGallevel.Name = "lblGallevel"
        Me.lblGallevel.Size = New System.Drawing.Size(70, 23)
        Me.lblGallevel.TabIndex = 136
        Me.lblGallevel.Text = "지원실"
        Me.lblGallevel.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'optJinchal
        '
        Me.optJinchal.AutoSize = True
        Me.optJinchal.Location = New System.Drawing.Point(167, 4)
        Me.optJinchal.Name = "optJinchal"
        Me.optJinchal.Size = New System.Drawing.Size(59, 16)
        Me.optJinchal.TabIndex = 135
        Me.optJinchal.Text = "진료실"
        Me.optJinchal.UseVisualStyleBackColor = True
        '
        'optSaup
        '
        Me.optSaup.AutoSize = True
        Me.optSaup.Checked = True
        Me.optSaup.Location = New System.Drawing.Point(102, 4)
        Me.optSaup.Name = "optSaup"
        Me.optSaup.Size = New System.Drawing.Size(59, 16)
        Me.optSaup.TabIndex = 134
        Me.optSaup.TabStop = True
        Me.optSaup.Text = "사업자"
        Me.optSaup.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmdEnd)
        Me.Panel2.Controls.Add(Me.chkChart)
        Me.Panel2.Controls.Add(Me.cmdStart)
        Me.Panel2.Controls.Add(Me.LabelX7)
        Me.Panel2.Controls.Add(Me.txtEnd)
        Me.Panel2.Controls.Add(Me.LabelX8)
        Me.Panel2.Controls.Add(Me.txtStart)
        Me.Panel2.Location = New System.Drawing.Point(3, 240)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(235, 89)
        Me.Panel2.TabIndex = 136
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.cmbEbs)
        Me.Panel3.Controls.Add(Me.chkBs)
        Me.Panel3.Controls.Add(Me.cmbSbs)
        Me.Panel3.Controls.Add(Me.LabelX9)
        Me.Panel3.Controls.Add(Me.LabelX10)
        Me.Panel3.Location = New System.Drawing.Point(3, 335)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(235, 89)
        Me.Panel3.TabIndex = 137
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkDC)
        Me.GroupBox2.Controls.Add(Me.chkOrderDay)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 430)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(235, 62)
        Me.GroupBox2.TabIndex = 139
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "기타"
        '
        'GbRange
        '
        Me.GbRange.Controls.Add(Me.RadioButton1)
        Me.GbRange.Controls.Add(Me.optChart)
        Me.GbRange.Location = New System.Drawing.Point(3, 498)
        Me.GbRange.Name = "GbRange"
        Me.GbRange.Size = New System.Drawing.Size(235, 43)
        Me.GbRange.TabIndex = 138
        Me.GbRange.TabStop = False
        Me.GbRange.Text = "정렬"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(103, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 141
        Me.RadioButton1.Text = "병동"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'optChart
        '
        Me.optChart.AutoSize = True
        Me.optChart.Checked = True
        Me.optChart.Location = New System.Drawing.Point(8, 20)
        Me.optChart.Name = "optChart"
        Me.optChart.Size = New System.Drawing.Size(71, 16)
        Me.optChart.TabIndex = 140
        Me.optChart.TabStop = True
        Me.optChart.Text = "차트번호"
        Me.optChart.UseVisualStyleBackColor = True
        '
        'gbExceptSebu
        '
        Me.gbExceptSebu.Controls.Add(Me.ccExceptSebu)
        Me.gbExceptSebu.Location = New System.Drawing.Point(3, 547)
        Me.gbExceptSebu.Name = "gbExceptSebu"
        Me.gbExceptSebu.Size = New System.Drawing.Size(235, 51)
        Me.gbExceptSebu.TabIndex = 140
        Me.gbExceptSebu.TabStop = False
        Me.gbExceptSebu.Text = "제외 부서"
        '
        'ccExceptSebu
        '
        Me.ccExceptSebu.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.ccExceptSebu.BackgroundStyle.Class = "TextBoxBorder"
        Me.ccExceptSebu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ccExceptSebu.ButtonDropDown.Visible = True
        Me.ccExceptSebu.Location = New System.Drawing.Point(9, 20)
        Me.ccExceptSebu.Name = "ccExceptSebu"
        Me.ccExceptSebu.ReadOnly = True
        Me.ccExceptSebu.Set_AutoText = cspControls.ComboCheckList.Set_AutoTextValues.N_A
        Me.ccExceptSebu.Size = New System.Drawing.Size(218, 20)
        Me.ccExceptSebu.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ccExceptSebu.TabIndex = 141
        Me.ccExceptSebu.Text = ""
        '
        'chkTat
        '
        '
        '
        '
        Me.chkTat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTat.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkTat.Location = New System.Drawing.Point(3, 604)
        Me.chkTat.Name = "chkTat"
        Me.chkTat.Size = New System.Drawing.Size(150, 23)
        Me.chkTat.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkTat.TabIndex = 141
        Me.chkTat.Text = "TAT관리대장출력"
        '
        'Bar
        '
        '
        '
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(245, 862)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1035, 23)
        Me.Bar.TabIndex = 134
        Me.Bar.TextVisible = True
        Me.Bar.Visible = False
        '
        'sprShow
        '
        Me.sprShow.AccessibleDescription = "sprShow, Sheet1, Row 0, Column 0, "
        Me.sprShow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprShow.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprShow.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprShow.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprShow.HorizontalScrollBar.Name = ""
        Me.sprShow.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprShow.Location = New System.Drawing.Point(245, 40)
        Me.sprShow.Name = "sprShow"
        Me.sprShow.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprShow_Sheet1})
        Me.sprShow.Size = New System.Drawing.Size(1035, 822)
        Me.sprShow.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprShow.TabIndex = 135
        Me.sprShow.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprShow.VerticalScrollBar.Name = ""
        Me.sprShow.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        '
        'sprShow_Sheet1
        '
        Me.sprShow_Sheet1.Reset()
        Me.sprShow_Sheet1.SheetName = "출력"
        Me.sprShow_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprShow_Sheet1.ColumnCount = 25
        Me.sprShow_Sheet1.RowCount = 5
        Me.sprShow_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprShow_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprShow_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprShow_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprShow_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprShow_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprShow_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprShow_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprShow_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprShow_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "검사일자"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "진"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "과목"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수진자"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "C"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "DC"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "코드"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "명칭"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "일투"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "D"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "총투"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "향정"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "용법"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "위탁"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "요양기호"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "의뢰기관명칭"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "접수시간"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "보고시간"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "소요시간"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "판독시간"
        Me.sprShow_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "소요시간"
        Me.sprShow_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprShow_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprShow_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprShow_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprShow_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.ColumnHeader.Rows.Get(0).Height = 24.0!
        Me.sprShow_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(0).Label = "검사일자"
        Me.sprShow_Sheet1.Columns.Get(0).Locked = True
        Me.sprShow_Sheet1.Columns.Get(0).Tag = "검사일자"
        Me.sprShow_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprShow_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(1).Label = "진"
        Me.sprShow_Sheet1.Columns.Get(1).Locked = True
        Me.sprShow_Sheet1.Columns.Get(1).Tag = "진"
        Me.sprShow_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(1).Width = 27.0!
        Me.sprShow_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprShow_Sheet1.Columns.Get(2).Label = "과목"
        Me.sprShow_Sheet1.Columns.Get(2).Locked = True
        Me.sprShow_Sheet1.Columns.Get(2).Tag = "과목"
        Me.sprShow_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprShow_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(3).Label = "차트번호"
        Me.sprShow_Sheet1.Columns.Get(3).Locked = True
        Me.sprShow_Sheet1.Columns.Get(3).Tag = "차트번호"
        Me.sprShow_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprShow_Sheet1.Columns.Get(4).Label = "수진자"
        Me.sprShow_Sheet1.Columns.Get(4).Locked = True
        Me.sprShow_Sheet1.Columns.Get(4).Tag = "수진자"
        Me.sprShow_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(5).Label = "성"
        Me.sprShow_Sheet1.Columns.Get(5).Tag = "성"
        Me.sprShow_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(5).Width = 23.0!
        Me.sprShow_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(6).Label = "나이"
        Me.sprShow_Sheet1.Columns.Get(6).Tag = "나이"
        Me.sprShow_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(6).Width = 36.0!
        Me.sprShow_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(7).Label = "병실"
        Me.sprShow_Sheet1.Columns.Get(7).Locked = True
        Me.sprShow_Sheet1.Columns.Get(7).Tag = "병실"
        Me.sprShow_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(7).Width = 95.0!
        CheckBoxCellType1.TextAlign = CType(2, FarPoint.Win.ButtonTextAlign)
        Me.sprShow_Sheet1.Columns.Get(8).CellType = CheckBoxCellType1
        Me.sprShow_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(8).Label = "C"
        Me.sprShow_Sheet1.Columns.Get(8).Locked = True
        Me.sprShow_Sheet1.Columns.Get(8).Tag = "C"
        Me.sprShow_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(8).Width = 25.0!
        Me.sprShow_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(9).Label = "DC"
        Me.sprShow_Sheet1.Columns.Get(9).Locked = True
        Me.sprShow_Sheet1.Columns.Get(9).Tag = "DC"
        Me.sprShow_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(9).Width = 30.0!
        Me.sprShow_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprShow_Sheet1.Columns.Get(10).Label = "코드"
        Me.sprShow_Sheet1.Columns.Get(10).Locked = True
        Me.sprShow_Sheet1.Columns.Get(10).Tag = "코드"
        Me.sprShow_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprShow_Sheet1.Columns.Get(11).Label = "명칭"
        Me.sprShow_Sheet1.Columns.Get(11).Locked = True
        Me.sprShow_Sheet1.Columns.Get(11).Tag = "명칭"
        Me.sprShow_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(11).Width = 200.0!
        Me.sprShow_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprShow_Sheet1.Columns.Get(12).Label = "일투"
        Me.sprShow_Sheet1.Columns.Get(12).Locked = True
        Me.sprShow_Sheet1.Columns.Get(12).Tag = "일투"
        Me.sprShow_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(12).Width = 47.0!
        Me.sprShow_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprShow_Sheet1.Columns.Get(13).Label = "D"
        Me.sprShow_Sheet1.Columns.Get(13).Locked = True
        Me.sprShow_Sheet1.Columns.Get(13).Tag = "D"
        Me.sprShow_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(13).Width = 18.0!
        Me.sprShow_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprShow_Sheet1.Columns.Get(14).Label = "총투"
        Me.sprShow_Sheet1.Columns.Get(14).Locked = True
        Me.sprShow_Sheet1.Columns.Get(14).Tag = "총투"
        Me.sprShow_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(14).Width = 35.0!
        Me.sprShow_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(15).Label = "향정"
        Me.sprShow_Sheet1.Columns.Get(15).Locked = True
        Me.sprShow_Sheet1.Columns.Get(15).Tag = "향정"
        Me.sprShow_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(15).Width = 40.0!
        Me.sprShow_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprShow_Sheet1.Columns.Get(16).Label = "용법"
        Me.sprShow_Sheet1.Columns.Get(16).Locked = True
        Me.sprShow_Sheet1.Columns.Get(16).Tag = "용법"
        Me.sprShow_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(16).Width = 111.0!
        Me.sprShow_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(17).Label = "위탁"
        Me.sprShow_Sheet1.Columns.Get(17).Locked = True
        Me.sprShow_Sheet1.Columns.Get(17).Tag = "위탁"
        Me.sprShow_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(17).Width = 34.0!
        Me.sprShow_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(18).Label = "요양기호"
        Me.sprShow_Sheet1.Columns.Get(18).Locked = True
        Me.sprShow_Sheet1.Columns.Get(18).Tag = "요양기호"
        Me.sprShow_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(18).Width = 70.0!
        Me.sprShow_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprShow_Sheet1.Columns.Get(19).Label = "의뢰기관명칭"
        Me.sprShow_Sheet1.Columns.Get(19).Locked = True
        Me.sprShow_Sheet1.Columns.Get(19).Tag = "의뢰기관명칭"
        Me.sprShow_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(19).Width = 110.0!
        Me.sprShow_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(20).Label = "접수시간"
        Me.sprShow_Sheet1.Columns.Get(20).Locked = True
        Me.sprShow_Sheet1.Columns.Get(20).Tag = "접수시간"
        Me.sprShow_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(20).Width = 110.0!
        Me.sprShow_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(21).Label = "보고시간"
        Me.sprShow_Sheet1.Columns.Get(21).Locked = True
        Me.sprShow_Sheet1.Columns.Get(21).Tag = "보고시간"
        Me.sprShow_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(21).Width = 110.0!
        Me.sprShow_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(22).Label = "소요시간"
        Me.sprShow_Sheet1.Columns.Get(22).Locked = True
        Me.sprShow_Sheet1.Columns.Get(22).Tag = "소요시간"
        Me.sprShow_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(23).Label = "판독시간"
        Me.sprShow_Sheet1.Columns.Get(23).Locked = True
        Me.sprShow_Sheet1.Columns.Get(23).Tag = "판독시간"
        Me.sprShow_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(23).Width = 110.0!
        Me.sprShow_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.Columns.Get(24).Label = "소요시간"
        Me.sprShow_Sheet1.Columns.Get(24).Locked = True
        Me.sprShow_Sheet1.Columns.Get(24).Tag = "판독소요시간"
        Me.sprShow_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.DefaultStyle.Locked = False
        Me.sprShow_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprShow_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprShow_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprShow_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprShow_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprShow_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprShow_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprShow_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprShow_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprShow_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = CType(0, FarPoint.Win.HorizontalAlignment)
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = CType(0, FarPoint.Win.VerticalAlignment)
        Me.sprShow_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprShow_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprShow_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprShow_Sheet1.Protect = True
        Me.sprShow_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprShow_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprShow_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprShow_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprShow_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprShow_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprShow_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprShow_Sheet1.SheetCornerStyle.Locked = False
        Me.sprShow_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprShow_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprShow_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprShow_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btn화면저장
        '
        Me.btn화면저장.GlobalItem = False
        Me.btn화면저장.Name = "btn화면저장"
        Me.btn화면저장.Text = "화면저장"
        '
        'btn화면초기화
        '
        Me.btn화면초기화.GlobalItem = False
        Me.btn화면초기화.Name = "btn화면초기화"
        Me.btn화면초기화.Text = "화면초기화"
        '
        'FrmGallevelPrint
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 885)
        Me.Controls.Add(Me.sprShow)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmGallevelPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "지원실출력"
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GbRange.ResumeLayout(False)
        Me.GbRange.PerformLayout()
        Me.gbExceptSebu.ResumeLayout(False)
        CType(Me.sprShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprShow_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
