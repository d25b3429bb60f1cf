Partial Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnLOGIN = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLOGOUT = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
        Me.DatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.lblChong = New DevComponents.DotNetBar.LabelX()
        Me.BLabel = New DevComponents.DotNetBar.LabelX()
        Me.LLabel = New DevComponents.DotNetBar.LabelX()
        Me.DLabel = New DevComponents.DotNetBar.LabelX()
        Me.KLabel = New DevComponents.DotNetBar.LabelX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.lblLabel = New DevComponents.DotNetBar.LabelX()
        Me.cmbLabel = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.tmrFood = New System.Windows.Forms.Timer(Me.components)
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.sdlgExcel = New System.Windows.Forms.SaveFileDialog()
        Me.txtBarcode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkChart = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.DotNetBarManager1 = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.DockSite4 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite1 = New DevComponents.DotNetBar.DockSite()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.PanelDockContainer1 = New DevComponents.DotNetBar.PanelDockContainer()
        Me.ExplorerBar1 = New DevComponents.DotNetBar.ExplorerBar()
        Me.cmbBixPrinter = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ExplorerBarGroupItem1 = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        Me.btnDemon = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFoodManagement = New DevComponents.DotNetBar.ButtonItem()
        Me.ExplorerBarGroupItem2 = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        Me.btnNewCount = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCount = New DevComponents.DotNetBar.ButtonItem()
        Me.ExplorerBarGroupItem3 = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        Me.btnLabelPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLabel3x6 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLabel2x6 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLabelPrintBixolon = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.ControlContainerItem2 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.lblMargin = New DevComponents.DotNetBar.LabelItem()
        Me.cmbMargin = New DevComponents.DotNetBar.ComboBoxItem()
        Me.chkPreview = New DevComponents.DotNetBar.CheckBoxItem()
        Me.grpForm = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        Me.btnForm = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFormList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFormScan = New DevComponents.DotNetBar.ButtonItem()
        Me.ExplorerBarGroupItem4 = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.chk출력시합계표시안함 = New DevComponents.DotNetBar.CheckBoxItem()
        Me.ExplorerBarGroupItem5 = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        Me.btn환자체크리스트 = New DevComponents.DotNetBar.ButtonItem()
        Me.DockContainerItem1 = New DevComponents.DotNetBar.DockContainerItem()
        Me.DockSite2 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite5 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite6 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite7 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite3 = New DevComponents.DotNetBar.DockSite()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdMeditong = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.btn미배식조회 = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.mnuCountPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.집계출력 = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuEnding = New DevComponents.DotNetBar.ButtonItem()
        Me.처리완료 = New DevComponents.DotNetBar.ButtonItem()
        Me.배식완료취소 = New DevComponents.DotNetBar.ButtonItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.WardComboBox = New cspControls.ComboCheckList()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cchkSiki = New cspControls.ComboCheckList()
        Me.lblSiki = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.pnlNewEat = New DevComponents.DotNetBar.PanelEx()
        Me.sprFood = New FarPoint.Win.Spread.FpSpread()
        Me.sprFood_병실별 = New FarPoint.Win.Spread.SheetView()
        Me.sprFood_미배식 = New FarPoint.Win.Spread.SheetView()
        Me.sprFood_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprFood_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprFood_Sheet3 = New FarPoint.Win.Spread.SheetView()
        Me.sprFood_Sheet4 = New FarPoint.Win.Spread.SheetView()
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.sprFoodAll = New FarPoint.Win.Spread.FpSpread()
        Me.sprFoodAll_병동별 = New FarPoint.Win.Spread.SheetView()
        Me.sprFoodAll_병실별 = New FarPoint.Win.Spread.SheetView()
        Me.sprFoodAll_식사별 = New FarPoint.Win.Spread.SheetView()
        Me.sprFoodAll_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprFoodAll_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprFoodAll_Sheet3 = New FarPoint.Win.Spread.SheetView()
        Me.tabFood = New DevComponents.DotNetBar.SuperTabStrip()
        Me.cmbFontSize = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.아침 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        CType(Me.DatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockSite1.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar1.SuspendLayout()
        Me.PanelDockContainer1.SuspendLayout()
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExplorerBar1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlNewEat.SuspendLayout()
        CType(Me.sprFood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFood_병실별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFood_미배식, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFood_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFood_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFood_Sheet3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFood_Sheet4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFoodAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFoodAll_병동별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFoodAll_병실별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFoodAll_식사별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFoodAll_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFoodAll_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFoodAll_Sheet3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFood, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFood.SuspendLayout()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Windows7Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer)))
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(795, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSave.Size = New System.Drawing.Size(85, 35)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 6
        Me.cmdSave.Text = "저장"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(882, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(85, 35)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "취소"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1143, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(85, 35)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnLOGIN, Me.btnLOGOUT})
        Me.cmdExit.SubItemsExpandWidth = 15
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 8
        Me.cmdExit.Text = "종료"
        '
        'btnLOGIN
        '
        Me.btnLOGIN.GlobalItem = False
        Me.btnLOGIN.Name = "btnLOGIN"
        Me.btnLOGIN.Text = "로그인"
        '
        'btnLOGOUT
        '
        Me.btnLOGOUT.GlobalItem = False
        Me.btnLOGOUT.Name = "btnLOGOUT"
        Me.btnLOGOUT.Text = "로그아웃"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(969, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(85, 35)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 9
        Me.cmdPrint.Text = "출력"
        '
        'cmdExcel
        '
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(1056, 3)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExcel.Size = New System.Drawing.Size(85, 35)
        Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExcel.Symbol = ChrW(&HF022)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 10
        Me.cmdExcel.Text = "엑셀"
        '
        'DatePicker
        '
        '
        '
        '
        Me.DatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DatePicker.ButtonDropDown.Visible = True
        Me.DatePicker.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.DatePicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.DatePicker.IsPopupCalendarOpen = False
        Me.DatePicker.Location = New System.Drawing.Point(70, 3)
        '
        '
        '
        Me.DatePicker.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DatePicker.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DatePicker.MonthCalendar.DateTimeInputMonthControl = Me.DatePicker
        Me.DatePicker.MonthCalendar.DayHeaderFont = New System.Drawing.Font("돋움", 7.5!)
        Me.DatePicker.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.DatePicker.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.DatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DatePicker.MonthCalendar.TodayButtonVisible = True
        Me.DatePicker.Name = "dtpYmd"
        Me.DatePicker.Size = New System.Drawing.Size(168, 23)
        Me.DatePicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DatePicker.TabIndex = 21
        Me.DatePicker.Value = New Date(2017, 1, 6, 11, 20, 32, 0)
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX3.FontBold = True
        Me.LabelX3.Location = New System.Drawing.Point(244, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(67, 19)
        Me.LabelX3.TabIndex = 22
        Me.LabelX3.Text = "총 인원수"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX4.FontBold = True
        Me.LabelX4.Location = New System.Drawing.Point(374, 6)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(62, 19)
        Me.LabelX4.TabIndex = 23
        Me.LabelX4.Text = "아침식사"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX5.FontBold = True
        Me.LabelX5.Location = New System.Drawing.Point(499, 6)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(62, 19)
        Me.LabelX5.TabIndex = 24
        Me.LabelX5.Text = "점심식사"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX6.FontBold = True
        Me.LabelX6.Location = New System.Drawing.Point(624, 6)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(62, 19)
        Me.LabelX6.TabIndex = 25
        Me.LabelX6.Text = "저녁식사"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX7.FontBold = True
        Me.LabelX7.Location = New System.Drawing.Point(747, 6)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(62, 19)
        Me.LabelX7.TabIndex = 26
        Me.LabelX7.Text = "기타식사"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblChong
        '
        Me.lblChong.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblChong.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChong.BackgroundStyle.BorderBottomWidth = 1
        Me.lblChong.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.lblChong.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChong.BackgroundStyle.BorderLeftWidth = 1
        Me.lblChong.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChong.BackgroundStyle.BorderRightWidth = 1
        Me.lblChong.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChong.BackgroundStyle.BorderTopWidth = 1
        Me.lblChong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblChong.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far
        Me.lblChong.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.lblChong.ForeColor = System.Drawing.Color.Black
        Me.lblChong.Location = New System.Drawing.Point(313, 3)
        Me.lblChong.Name = "lblChong"
        Me.lblChong.Size = New System.Drawing.Size(55, 23)
        Me.lblChong.TabIndex = 30
        Me.lblChong.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'BLabel
        '
        Me.BLabel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.BLabel.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.BLabel.BackgroundStyle.BorderBottomWidth = 1
        Me.BLabel.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.BLabel.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.BLabel.BackgroundStyle.BorderLeftWidth = 1
        Me.BLabel.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.BLabel.BackgroundStyle.BorderRightWidth = 1
        Me.BLabel.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.BLabel.BackgroundStyle.BorderTopWidth = 1
        Me.BLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.BLabel.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far
        Me.BLabel.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.BLabel.ForeColor = System.Drawing.Color.Black
        Me.BLabel.Location = New System.Drawing.Point(438, 3)
        Me.BLabel.Name = "lblB"
        Me.BLabel.Size = New System.Drawing.Size(55, 23)
        Me.BLabel.TabIndex = 31
        Me.BLabel.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LLabel
        '
        Me.LLabel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LLabel.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LLabel.BackgroundStyle.BorderBottomWidth = 1
        Me.LLabel.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.LLabel.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LLabel.BackgroundStyle.BorderLeftWidth = 1
        Me.LLabel.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LLabel.BackgroundStyle.BorderRightWidth = 1
        Me.LLabel.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LLabel.BackgroundStyle.BorderTopWidth = 1
        Me.LLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LLabel.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far
        Me.LLabel.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LLabel.ForeColor = System.Drawing.Color.Black
        Me.LLabel.Location = New System.Drawing.Point(563, 3)
        Me.LLabel.Name = "lblL"
        Me.LLabel.Size = New System.Drawing.Size(55, 23)
        Me.LLabel.TabIndex = 32
        Me.LLabel.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'DLabel
        '
        Me.DLabel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.DLabel.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DLabel.BackgroundStyle.BorderBottomWidth = 1
        Me.DLabel.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.DLabel.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DLabel.BackgroundStyle.BorderLeftWidth = 1
        Me.DLabel.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DLabel.BackgroundStyle.BorderRightWidth = 1
        Me.DLabel.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DLabel.BackgroundStyle.BorderTopWidth = 1
        Me.DLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DLabel.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far
        Me.DLabel.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.DLabel.ForeColor = System.Drawing.Color.Black
        Me.DLabel.Location = New System.Drawing.Point(686, 3)
        Me.DLabel.Name = "lblD"
        Me.DLabel.Size = New System.Drawing.Size(55, 23)
        Me.DLabel.TabIndex = 33
        Me.DLabel.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'KLabel
        '
        Me.KLabel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.KLabel.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.KLabel.BackgroundStyle.BorderBottomWidth = 1
        Me.KLabel.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.KLabel.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.KLabel.BackgroundStyle.BorderLeftWidth = 1
        Me.KLabel.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.KLabel.BackgroundStyle.BorderRightWidth = 1
        Me.KLabel.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.KLabel.BackgroundStyle.BorderTopWidth = 1
        Me.KLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.KLabel.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far
        Me.KLabel.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.KLabel.ForeColor = System.Drawing.Color.Black
        Me.KLabel.Location = New System.Drawing.Point(811, 3)
        Me.KLabel.Name = "lblK"
        Me.KLabel.Size = New System.Drawing.Size(55, 23)
        Me.KLabel.TabIndex = 34
        Me.KLabel.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.txtChart.Location = New System.Drawing.Point(70, 31)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(71, 23)
        Me.txtChart.TabIndex = 35
        Me.txtChart.WatermarkText = "차트번호"
        '
        'txtSuname
        '
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.txtSuname.Location = New System.Drawing.Point(144, 31)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.Size = New System.Drawing.Size(94, 23)
        Me.txtSuname.TabIndex = 36
        Me.txtSuname.WatermarkText = "수진자명"
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX12.FontBold = True
        Me.LabelX12.Location = New System.Drawing.Point(249, 34)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(62, 19)
        Me.LabelX12.TabIndex = 37
        Me.LabelX12.Text = "병실조회"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblLabel
        '
        Me.lblLabel.AutoSize = True
        '
        '
        '
        Me.lblLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblLabel.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.lblLabel.FontBold = True
        Me.lblLabel.Location = New System.Drawing.Point(1029, 9)
        Me.lblLabel.Name = "lblLabel"
        Me.lblLabel.Size = New System.Drawing.Size(90, 19)
        Me.lblLabel.TabIndex = 39
        Me.lblLabel.Text = "라벨출력구분"
        Me.lblLabel.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbLabel
        '
        Me.cmbLabel.DisplayMember = "Text"
        Me.cmbLabel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLabel.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.cmbLabel.FormattingEnabled = True
        Me.cmbLabel.ItemHeight = 18
        Me.cmbLabel.Location = New System.Drawing.Point(1121, 5)
        Me.cmbLabel.Name = "cmbLabel"
        Me.cmbLabel.Size = New System.Drawing.Size(100, 24)
        Me.cmbLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbLabel.TabIndex = 40
        '
        'tmrFood
        '
        Me.tmrFood.Interval = 15000
        '
        'TabItem4
        '
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "기 타"
        '
        'TabItem3
        '
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "저 녁"
        '
        'TabItem2
        '
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "점 심"
        '
        'TabItem1
        '
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "아 침"
        '
        'txtBarcode
        '
        Me.txtBarcode.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(248, Byte), Integer))
        '
        '
        '
        Me.txtBarcode.Border.Class = "TextBoxBorder"
        Me.txtBarcode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBarcode.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.txtBarcode.Location = New System.Drawing.Point(527, 31)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.PreventEnterBeep = True
        Me.txtBarcode.Size = New System.Drawing.Size(100, 23)
        Me.txtBarcode.TabIndex = 0
        '
        'chkChart
        '
        Me.chkChart.AutoSize = True
        '
        '
        '
        Me.chkChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkChart.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.chkChart.Location = New System.Drawing.Point(632, 30)
        Me.chkChart.Name = "chkChart"
        Me.chkChart.Size = New System.Drawing.Size(54, 35)
        Me.chkChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkChart.TabIndex = 67
        Me.chkChart.Text = "차트" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "출력"
        '
        'DotNetBarManager1
        '
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlY)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.DotNetBarManager1.BottomDockSite = Me.DockSite4
        Me.DotNetBarManager1.EnableFullSizeDock = False
        Me.DotNetBarManager1.LeftDockSite = Me.DockSite1
        Me.DotNetBarManager1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.DotNetBarManager1.ParentForm = Me
        Me.DotNetBarManager1.RightDockSite = Me.DockSite2
        Me.DotNetBarManager1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DotNetBarManager1.ToolbarBottomDockSite = Me.DockSite8
        Me.DotNetBarManager1.ToolbarLeftDockSite = Me.DockSite5
        Me.DotNetBarManager1.ToolbarRightDockSite = Me.DockSite6
        Me.DotNetBarManager1.ToolbarTopDockSite = Me.DockSite7
        Me.DotNetBarManager1.TopDockSite = Me.DockSite3
        '
        'DockSite4
        '
        Me.DockSite4.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite4.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite4.Location = New System.Drawing.Point(0, 900)
        Me.DockSite4.Name = "DockSite4"
        Me.DockSite4.Size = New System.Drawing.Size(1415, 0)
        Me.DockSite4.TabIndex = 78
        Me.DockSite4.TabStop = False
        '
        'DockSite1
        '
        Me.DockSite1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite1.Controls.Add(Me.Bar1)
        Me.DockSite1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite1.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer(New DevComponents.DotNetBar.DocumentBaseContainer() {New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar1, 180, 900)}, DevComponents.DotNetBar.eOrientation.Horizontal)
        Me.DockSite1.Location = New System.Drawing.Point(0, 0)
        Me.DockSite1.Name = "DockSite1"
        Me.DockSite1.Size = New System.Drawing.Size(183, 900)
        Me.DockSite1.TabIndex = 75
        Me.DockSite1.TabStop = False
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "DotNetBar Bar (Bar1)"
        Me.Bar1.AccessibleName = "DotNetBar Bar"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.Bar1.AutoHide = True
        Me.Bar1.AutoSyncBarCaption = True
        Me.Bar1.CloseSingleTab = True
        Me.Bar1.Controls.Add(Me.PanelDockContainer1)
        Me.Bar1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Bar1.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Caption
        Me.Bar1.IsMaximized = False
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem1})
        Me.Bar1.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(180, 900)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 0
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "기타메뉴"
        '
        'PanelDockContainer1
        '
        Me.PanelDockContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelDockContainer1.Controls.Add(Me.ExplorerBar1)
        Me.PanelDockContainer1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelDockContainer1.Location = New System.Drawing.Point(3, 10)
        Me.PanelDockContainer1.Name = "PanelDockContainer1"
        Me.PanelDockContainer1.Size = New System.Drawing.Size(174, 887)
        Me.PanelDockContainer1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer1.Style.GradientAngle = 90
        Me.PanelDockContainer1.TabIndex = 0
        '
        'ExplorerBar1
        '
        Me.ExplorerBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.ExplorerBar1.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.ExplorerBar1.BackStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ExplorerBarBackground2
        Me.ExplorerBar1.BackStyle.BackColorGradientAngle = 90
        Me.ExplorerBar1.BackStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ExplorerBarBackground
        Me.ExplorerBar1.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBar1.Controls.Add(Me.cmbBixPrinter)
        Me.ExplorerBar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExplorerBar1.GroupImages = Nothing
        Me.ExplorerBar1.Groups.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ExplorerBarGroupItem1, Me.ExplorerBarGroupItem2, Me.ExplorerBarGroupItem3, Me.grpForm, Me.ExplorerBarGroupItem4, Me.ExplorerBarGroupItem5})
        Me.ExplorerBar1.Images = Nothing
        Me.ExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.ExplorerBar1.Name = "ExplorerBar1"
        Me.ExplorerBar1.Size = New System.Drawing.Size(174, 887)
        Me.ExplorerBar1.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Office2016
        Me.ExplorerBar1.TabIndex = 8
        Me.ExplorerBar1.Text = "ExplorerBar1"
        '
        'cmbBixPrinter
        '
        Me.cmbBixPrinter.DisplayMember = "Text"
        Me.cmbBixPrinter.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBixPrinter.DropDownWidth = 200
        Me.cmbBixPrinter.FormattingEnabled = True
        Me.cmbBixPrinter.ItemHeight = 16
        Me.cmbBixPrinter.Location = New System.Drawing.Point(17, 303)
        Me.cmbBixPrinter.Name = "cmbBixPrinter"
        Me.cmbBixPrinter.Size = New System.Drawing.Size(139, 22)
        Me.cmbBixPrinter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBixPrinter.TabIndex = 90
        '
        'ExplorerBarGroupItem1
        '
        Me.ExplorerBarGroupItem1.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem1.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderBottomWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.BorderColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem1.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderLeftWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderRightWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBarGroupItem1.Expanded = True
        Me.ExplorerBarGroupItem1.Name = "ExplorerBarGroupItem1"
        Me.ExplorerBarGroupItem1.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Office2016
        Me.ExplorerBarGroupItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDemon, Me.btnFoodManagement})
        Me.ExplorerBarGroupItem1.Text = "기타"
        Me.ExplorerBarGroupItem1.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem1.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem1.TitleHotStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem1.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem1.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem1.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.TitleStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem1.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem1.TitleStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem1.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem1.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'btnDemon
        '
        Me.btnDemon.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnDemon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDemon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnDemon.HotFontUnderline = True
        Me.btnDemon.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDemon.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnDemon.Name = "btnDemon"
        Me.btnDemon.Text = "쪽지"
        '
        'btnFoodManagement
        '
        Me.btnFoodManagement.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnFoodManagement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFoodManagement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnFoodManagement.HotFontUnderline = True
        Me.btnFoodManagement.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnFoodManagement.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.btnFoodManagement.Name = "btnFoodManagement"
        Me.btnFoodManagement.Text = "치료식영양관리"
        Me.btnFoodManagement.Visible = False
        '
        'ExplorerBarGroupItem2
        '
        Me.ExplorerBarGroupItem2.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem2.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem2.BackStyle.BorderBottomWidth = 1
        Me.ExplorerBarGroupItem2.BackStyle.BorderColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem2.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem2.BackStyle.BorderLeftWidth = 1
        Me.ExplorerBarGroupItem2.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem2.BackStyle.BorderRightWidth = 1
        Me.ExplorerBarGroupItem2.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBarGroupItem2.Expanded = True
        Me.ExplorerBarGroupItem2.Name = "ExplorerBarGroupItem2"
        Me.ExplorerBarGroupItem2.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Office2016
        Me.ExplorerBarGroupItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnNewCount, Me.btnCount})
        Me.ExplorerBarGroupItem2.Text = "집계"
        Me.ExplorerBarGroupItem2.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem2.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem2.TitleHotStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem2.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem2.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem2.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.TitleStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem2.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
