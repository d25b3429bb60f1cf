Partial Class FrmFoodmanagement
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFoodmanagement))
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSaup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbWard = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.optProcess2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optProcess1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optProcess0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.EndDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.mnuFoodMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.전체선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체선택취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.선택취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.영양관리참고사항등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.sdlgExcel = New System.Windows.Forms.SaveFileDialog()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdPrinter = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdStart = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.PnlProcess = New System.Windows.Forms.Panel()
        Me.StartDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.flyPnlSetting = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.btnSettingSave = New DevComponents.DotNetBar.ButtonX()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.cmbFontSize = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.chkPrintcolor = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtPrintCnt = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        CType(Me.EndDatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuFoodMenu.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PnlProcess.SuspendLayout()
        CType(Me.StartDatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.flyPnlSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flyPnlSetting.SuspendLayout()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer)))
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(55, 23)
        Me.LabelX1.TabIndex = 51
        Me.LabelX1.Text = "사업자"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(191, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(55, 23)
        Me.LabelX2.TabIndex = 52
        Me.LabelX2.Text = "병실"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbSaup
        '
        Me.cmbSaup.DisplayMember = "Text"
        Me.cmbSaup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSaup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSaup.FormattingEnabled = True
        Me.cmbSaup.ItemHeight = 17
        Me.cmbSaup.Location = New System.Drawing.Point(64, 4)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Size = New System.Drawing.Size(121, 23)
        Me.cmbSaup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSaup.TabIndex = 297
        '
        'cmbWard
        '
        Me.cmbWard.DisplayMember = "Text"
        Me.cmbWard.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWard.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbWard.FormattingEnabled = True
        Me.cmbWard.ItemHeight = 17
        Me.cmbWard.Location = New System.Drawing.Point(240, 4)
        Me.cmbWard.Name = "cmbWard"
        Me.cmbWard.Size = New System.Drawing.Size(121, 23)
        Me.cmbWard.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbWard.TabIndex = 298
        '
        'optProcess2
        '
        Me.optProcess2.BackColor = System.Drawing.Color.Transparent
        Me.optProcess2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess2.Location = New System.Drawing.Point(130, 1)
        Me.optProcess2.Name = "optProcess2"
        Me.optProcess2.Size = New System.Drawing.Size(50, 19)
        Me.optProcess2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optProcess2.TabIndex = 304
        Me.optProcess2.Text = "전체"
        '
        'optProcess1
        '
        Me.optProcess1.BackColor = System.Drawing.Color.Transparent
        Me.optProcess1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess1.Location = New System.Drawing.Point(74, 1)
        Me.optProcess1.Name = "optProcess1"
        Me.optProcess1.Size = New System.Drawing.Size(50, 19)
        Me.optProcess1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optProcess1.TabIndex = 303
        Me.optProcess1.Text = "처리"
        '
        'optProcess0
        '
        Me.optProcess0.BackColor = System.Drawing.Color.Transparent
        Me.optProcess0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess0.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess0.Checked = True
        Me.optProcess0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optProcess0.CheckValue = "Y"
        Me.optProcess0.Location = New System.Drawing.Point(3, 1)
        Me.optProcess0.Name = "optProcess0"
        Me.optProcess0.Size = New System.Drawing.Size(65, 19)
        Me.optProcess0.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optProcess0.TabIndex = 303
        Me.optProcess0.Text = "미처리"
        '
        'LabelX3
        '
        Me.LabelX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(27, 6)
        Me.LabelX3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(37, 24)
        Me.LabelX3.TabIndex = 56
        Me.LabelX3.Text = "기간"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'EndDatePicker
        '
        Me.EndDatePicker.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.EndDatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EndDatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.EndDatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.EndDatePicker.ButtonDropDown.Visible = True
        Me.EndDatePicker.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndDatePicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.EndDatePicker.IsPopupCalendarOpen = False
        Me.EndDatePicker.Location = New System.Drawing.Point(203, 6)
        Me.EndDatePicker.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        '
        '
        '
        '
        '
        '
        Me.EndDatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.EndDatePicker.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.EndDatePicker.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.MonthCalendar.TodayButtonVisible = True
        Me.EndDatePicker.Name = "EndDatePicker"
        Me.EndDatePicker.Size = New System.Drawing.Size(127, 22)
        Me.EndDatePicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.EndDatePicker.TabIndex = 301
        Me.EndDatePicker.Value = New Date(2017, 1, 11, 10, 32, 11, 0)
        '
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 857)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1504, 23)
        Me.Bar.TabIndex = 61
        Me.Bar.Text = "ProgressBarX1"
        '
        'mnuFoodMenu
        '
        Me.mnuFoodMenu.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.mnuFoodMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.전체선택, Me.전체선택취소, Me.ToolStripSeparator1, Me.선택, Me.선택취소, Me.ToolStripSeparator2, Me.영양관리참고사항등록})
        Me.mnuFoodMenu.Name = "mnuFoodMenu"
        Me.mnuFoodMenu.Size = New System.Drawing.Size(197, 126)
        '
        '전체선택
        '
        Me.전체선택.Name = "전체선택"
        Me.전체선택.Size = New System.Drawing.Size(196, 22)
        Me.전체선택.Text = "전체선택"
        '
        '전체선택취소
        '
        Me.전체선택취소.Name = "전체선택취소"
        Me.전체선택취소.Size = New System.Drawing.Size(196, 22)
        Me.전체선택취소.Text = "전체선택취소"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(193, 6)
        '
        '선택
        '
        Me.선택.Name = "선택"
        Me.선택.Size = New System.Drawing.Size(196, 22)
        Me.선택.Text = "선택"
        '
        '선택취소
        '
        Me.선택취소.Name = "선택취소"
        Me.선택취소.Size = New System.Drawing.Size(196, 22)
        Me.선택취소.Text = "선택취소"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(193, 6)
        '
        '영양관리참고사항등록
        '
        Me.영양관리참고사항등록.Name = "영양관리참고사항등록"
        Me.영양관리참고사항등록.Size = New System.Drawing.Size(196, 22)
        Me.영양관리참고사항등록.Text = "영양관리참고사항등록"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1426, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(75, 32)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 311
        Me.cmdExit.Text = "종료"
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
        'cmdPrinter
        '
        Me.cmdPrinter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrinter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrinter.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrinter.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrinter.Location = New System.Drawing.Point(1272, 3)
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrinter.Size = New System.Drawing.Size(75, 32)
        Me.cmdPrinter.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdPrinter.Symbol = ChrW(&HF013)
        Me.cmdPrinter.SymbolSize = 15.0!
        Me.cmdPrinter.TabIndex = 309
        Me.cmdPrinter.Text = "설정"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1195, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(75, 32)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 308
        Me.cmdPrint.Text = "출력"
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStart.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdStart.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(964, 3)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdStart.Size = New System.Drawing.Size(75, 32)
        Me.cmdStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdStart.Symbol = ChrW(&HF01D)
        Me.cmdStart.SymbolSize = 15.0!
        Me.cmdStart.TabIndex = 305
        Me.cmdStart.Text = "조회"
        '
        'cmdExcel
        '
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(1349, 3)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExcel.Size = New System.Drawing.Size(75, 32)
        Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExcel.Symbol = ChrW(&HF022)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 310
        Me.cmdExcel.Text = "엑셀"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(1041, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSave.Size = New System.Drawing.Size(75, 32)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 306
        Me.cmdSave.Text = "저장"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(1118, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(75, 32)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 307
        Me.cmdCancel.Text = "취소"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.cmdStart)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdPrint)
        Me.PanelEx1.Controls.Add(Me.cmdExcel)
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.Controls.Add(Me.cmdPrinter)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1504, 38)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 10
        Me.PanelEx1.TabIndex = 211
        Me.PanelEx1.Text = "치료식 영양관리"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.txtChart)
        Me.Panel1.Controls.Add(Me.LabelX6)
        Me.Panel1.Controls.Add(Me.cmbWard)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.cmbSaup)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1504, 32)
        Me.Panel1.TabIndex = 212
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.PnlProcess)
        Me.FlowLayoutPanel1.Controls.Add(Me.EndDatePicker)
        Me.FlowLayoutPanel1.Controls.Add(Me.StartDatePicker)
        Me.FlowLayoutPanel1.Controls.Add(Me.LabelX3)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(980, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(524, 32)
        Me.FlowLayoutPanel1.TabIndex = 303
        '
        'PnlProcess
        '
        Me.PnlProcess.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlProcess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlProcess.Controls.Add(Me.optProcess2)
        Me.PnlProcess.Controls.Add(Me.optProcess0)
        Me.PnlProcess.Controls.Add(Me.optProcess1)
        Me.PnlProcess.Location = New System.Drawing.Point(336, 5)
        Me.PnlProcess.Name = "PnlProcess"
        Me.PnlProcess.Size = New System.Drawing.Size(185, 23)
        Me.PnlProcess.TabIndex = 302
        '
        'StartDatePicker
        '
        Me.StartDatePicker.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.StartDatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.StartDatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.StartDatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.StartDatePicker.ButtonDropDown.Visible = True
        Me.StartDatePicker.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartDatePicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.StartDatePicker.IsPopupCalendarOpen = False
        Me.StartDatePicker.Location = New System.Drawing.Point(70, 6)
        Me.StartDatePicker.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        '
        '
        '
        '
        '
        '
        Me.StartDatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.StartDatePicker.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDatePicker.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.StartDatePicker.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.StartDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.StartDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.StartDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.StartDatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDatePicker.MonthCalendar.TodayButtonVisible = True
        Me.StartDatePicker.Name = "StartDatePicker"
        Me.StartDatePicker.Size = New System.Drawing.Size(127, 22)
        Me.StartDatePicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.StartDatePicker.TabIndex = 300
        Me.StartDatePicker.Value = New Date(2017, 1, 11, 10, 32, 11, 0)
        '
        'txtChart
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.ButtonCustom.Text = "ALL"
        Me.txtChart.ButtonCustom.Visible = True
        Me.txtChart.ButtonCustom2.Symbol = ChrW(&HF002)
        Me.txtChart.ButtonCustom2.Visible = True
        Me.txtChart.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtChart.Location = New System.Drawing.Point(431, 4)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(177, 22)
        Me.txtChart.TabIndex = 299
        Me.txtChart.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtChart.WatermarkText = "전체 조회"
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(367, 4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(69, 23)
        Me.LabelX6.TabIndex = 237
        Me.LabelX6.Text = "차트번호"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, 일자별 리스트, Row 0, Column 0"
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1, Me.sprList_Sheet2})
        Me.sprList.Size = New System.Drawing.Size(1504, 787)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprList.TabIndex = 213
        Me.sprList.TabStripInsertTab = False
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        Me.sprList.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprList.SetActiveViewport(1, -1, -1)
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "일자별 리스트"
        '
        'Formulas
        '
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 26
        Me.sprList_Sheet1.ColumnHeader.RowCount = 2
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.ActiveColumnIndex = -1
        Me.sprList_Sheet1.ActiveRowIndex = -1
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "날짜"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Tag = "유형"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수진자명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Tag = "주치의"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "주치의"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).ColumnSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "아침"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "점심"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).ColumnSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "저녁"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 14).ColumnSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "기타"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 16).ColumnSpan = 4
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "치료식(멸균식) 영양관리"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 20).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "blAuto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 21).ColumnSpan = 4
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "이전데이터"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 25).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "MMSE"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 0).Value = "A"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "유형"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "주치의"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "식이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "식이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 12).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "식이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "식이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "내용"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "보호자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 19).Value = "사용자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 20).Value = "blAuto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 21).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 22).Value = "내용"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 23).Value = "보호자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 24).Value = "사용자"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Tag = "날짜"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Tag = "병실"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 90.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 69.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "유형"
        Me.sprList_Sheet1.Columns.Get(3).Tag = "유형"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(4).Tag = "수진자명"
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Tag = "성"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Tag = "나이"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(7).Label = "주치의"
        Me.sprList_Sheet1.Columns.Get(7).Tag = "주치의"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        Me.sprList_Sheet1.Columns.Get(8).CellType = CheckBoxCellType1
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Label = "C"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Tag = "아침C"
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(9).Label = "식이"
        Me.sprList_Sheet1.Columns.Get(9).Tag = "아침식이"
        Me.sprList_Sheet1.Columns.Get(9).Width = 70.0!
        CheckBoxCellType2.Picture.False = CType(resources.GetObject("resource.False1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.True = CType(resources.GetObject("resource.True1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed1"), System.Drawing.Image)
        Me.sprList_Sheet1.Columns.Get(10).CellType = CheckBoxCellType2
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Label = "C"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Tag = "점심C"
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(11).Label = "식이"
        Me.sprList_Sheet1.Columns.Get(11).Tag = "점심식이"
        Me.sprList_Sheet1.Columns.Get(11).Width = 70.0!
        CheckBoxCellType3.Picture.False = CType(resources.GetObject("resource.False2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.True = CType(resources.GetObject("resource.True2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed2"), System.Drawing.Image)
        Me.sprList_Sheet1.Columns.Get(12).CellType = CheckBoxCellType3
        Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Label = "C"
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).Tag = "저녁C"
        Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(13).Label = "식이"
        Me.sprList_Sheet1.Columns.Get(13).Tag = "저녁식이"
        Me.sprList_Sheet1.Columns.Get(13).Width = 70.0!
        CheckBoxCellType4.Picture.False = CType(resources.GetObject("resource.False3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.True = CType(resources.GetObject("resource.True3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed3"), System.Drawing.Image)
        Me.sprList_Sheet1.Columns.Get(14).CellType = CheckBoxCellType4
        Me.sprList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(14).Label = "C"
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        Me.sprList_Sheet1.Columns.Get(14).Tag = "기타C"
        Me.sprList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(14).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(15).Label = "식이"
        Me.sprList_Sheet1.Columns.Get(15).Tag = "기타식이"
        Me.sprList_Sheet1.Columns.Get(15).Width = 70.0!
        CheckBoxCellType5.TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictureRight
        Me.sprList_Sheet1.Columns.Get(16).CellType = CheckBoxCellType5
        Me.sprList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).Label = "C"
        Me.sprList_Sheet1.Columns.Get(16).Tag = "치료식C"
        Me.sprList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(17).Label = "내용"
        Me.sprList_Sheet1.Columns.Get(17).Tag = "치료식내용"
        Me.sprList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(17).Width = 430.0!
        Me.sprList_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(18).Label = "보호자"
        Me.sprList_Sheet1.Columns.Get(18).Tag = "치료식보호자"
        Me.sprList_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(18).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(19).Label = "사용자"
        Me.sprList_Sheet1.Columns.Get(19).Tag = "치료식사용자"
        Me.sprList_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(20).Label = "blAuto"
        Me.sprList_Sheet1.Columns.Get(20).Tag = "blAuto"
        Me.sprList_Sheet1.Columns.Get(20).Visible = False
        Me.sprList_Sheet1.Columns.Get(20).Width = 50.0!
        Me.sprList_Sheet1.Columns.Get(21).Label = "C"
        Me.sprList_Sheet1.Columns.Get(21).Tag = "이전C"
        Me.sprList_Sheet1.Columns.Get(21).Visible = False
        Me.sprList_Sheet1.Columns.Get(21).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(22).Label = "내용"
        Me.sprList_Sheet1.Columns.Get(22).Tag = "이전내용"
        Me.sprList_Sheet1.Columns.Get(22).Visible = False
        Me.sprList_Sheet1.Columns.Get(22).Width = 350.0!
        Me.sprList_Sheet1.Columns.Get(23).Label = "보호자"
        Me.sprList_Sheet1.Columns.Get(23).Tag = "이전보호자"
        Me.sprList_Sheet1.Columns.Get(23).Visible = False
        Me.sprList_Sheet1.Columns.Get(24).Label = "사용자"
        Me.sprList_Sheet1.Columns.Get(24).Tag = "이전사용자"
        Me.sprList_Sheet1.Columns.Get(24).Visible = False
        Me.sprList_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(25).Locked = True
        Me.sprList_Sheet1.Columns.Get(25).Tag = "MMSE"
        Me.sprList_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(25).Width = 50.0!
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet1.Protect = True
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_Sheet2
        '
        Me.sprList_Sheet2.Reset()
        Me.sprList_Sheet2.SheetName = "일자별 집계"
        '
        'Formulas
        '
        Me.sprList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet2.ColumnCount = 12
        Me.sprList_Sheet2.ColumnHeader.RowCount = 2
        Me.sprList_Sheet2.RowCount = 0
        Me.sprList_Sheet2.ActiveColumnIndex = -1
        Me.sprList_Sheet2.ActiveRowIndex = -1
        Me.sprList_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "식이"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 2).ColumnSpan = 2
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "아침"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 4).ColumnSpan = 2
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "점심"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 6).ColumnSpan = 2
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "저녁"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 8).ColumnSpan = 2
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 8).Value = "기타"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 2
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 10).Value = "합계"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 11).Value = "합계"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(1, 2).Value = "배식"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(1, 3).Value = "미배식"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(1, 4).Value = "배식"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(1, 5).Value = "미배식"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(1, 6).Value = "배식"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(1, 7).Value = "미배식"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(1, 8).Value = "배식"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(1, 9).Value = "미배식"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(1, 10).Value = "배식"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(1, 11).Value = "미배식"
        Me.sprList_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(0).Tag = "일자"
        Me.sprList_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(0).Width = 100.0!
        Me.sprList_Sheet2.Columns.Get(1).Tag = "식이"
        Me.sprList_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(1).Width = 335.0!
        Me.sprList_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(2).Label = "배식"
        Me.sprList_Sheet2.Columns.Get(2).Tag = "아침배식"
        Me.sprList_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(2).Width = 85.0!
        Me.sprList_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(3).Label = "미배식"
        Me.sprList_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(3).Width = 85.0!
        Me.sprList_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(4).Label = "배식"
        Me.sprList_Sheet2.Columns.Get(4).Tag = "점심배식"
        Me.sprList_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(4).Width = 85.0!
        Me.sprList_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(5).Label = "미배식"
        Me.sprList_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(5).Width = 85.0!
        Me.sprList_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(6).Label = "배식"
        Me.sprList_Sheet2.Columns.Get(6).Tag = "저녁배식"
        Me.sprList_Sheet2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(6).Width = 85.0!
        Me.sprList_Sheet2.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(7).Label = "미배식"
        Me.sprList_Sheet2.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(7).Width = 85.0!
        Me.sprList_Sheet2.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(8).Label = "배식"
        Me.sprList_Sheet2.Columns.Get(8).Tag = "기타배식"
        Me.sprList_Sheet2.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(8).Width = 85.0!
        Me.sprList_Sheet2.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(9).Label = "미배식"
        Me.sprList_Sheet2.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(9).Width = 85.0!
        Me.sprList_Sheet2.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(10).Label = "배식"
        Me.sprList_Sheet2.Columns.Get(10).Tag = "합계배식"
        Me.sprList_Sheet2.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(10).Width = 85.0!
        Me.sprList_Sheet2.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(11).Label = "미배식"
        Me.sprList_Sheet2.Columns.Get(11).Tag = "합계미배식"
        Me.sprList_Sheet2.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(11).Width = 85.0!
        Me.sprList_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.DefaultStyle.Locked = False
        Me.sprList_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = Nothing
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = Nothing
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList_Sheet2.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprList_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet2.Protect = True
        Me.sprList_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.SheetCornerStyle.Locked = False
        Me.sprList_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.flyPnlSetting)
        Me.Panel3.Controls.Add(Me.sprList)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 70)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1504, 787)
        Me.Panel3.TabIndex = 217
        '
        'flyPnlSetting
        '
        Me.flyPnlSetting.Controls.Add(Me.FlyoutPanelControl1)
        Me.flyPnlSetting.Location = New System.Drawing.Point(1238, 69)
        Me.flyPnlSetting.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.flyPnlSetting.LookAndFeel.UseDefaultLookAndFeel = False
        Me.flyPnlSetting.Name = "flyPnlSetting"
        Me.flyPnlSetting.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.flyPnlSetting.OwnerControl = Me.cmdPrinter
        Me.flyPnlSetting.Size = New System.Drawing.Size(226, 160)
        Me.flyPnlSetting.TabIndex = 707
        '
        'FlyoutPanelControl1
        '
        Me.FlyoutPanelControl1.Controls.Add(Me.btnSettingSave)
        Me.FlyoutPanelControl1.Controls.Add(Me.GroupControl1)
        Me.FlyoutPanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl1.FlyoutPanel = Me.flyPnlSetting
        Me.FlyoutPanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl1.Size = New System.Drawing.Size(226, 160)
        Me.FlyoutPanelControl1.TabIndex = 0
        '
        'btnSettingSave
        '
        Me.btnSettingSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSettingSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSettingSave.Location = New System.Drawing.Point(5, 134)
        Me.btnSettingSave.Name = "btnSettingSave"
        Me.btnSettingSave.Size = New System.Drawing.Size(216, 22)
        Me.btnSettingSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSettingSave.TabIndex = 355
        Me.btnSettingSave.Text = "저장"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelX7)
        Me.GroupControl1.Controls.Add(Me.cmbFontSize)
        Me.GroupControl1.Controls.Add(Me.LabelX5)
        Me.GroupControl1.Controls.Add(Me.chkPrintcolor)
        Me.GroupControl1.Controls.Add(Me.LabelX4)
        Me.GroupControl1.Controls.Add(Me.txtPrintCnt)
        Me.GroupControl1.Location = New System.Drawing.Point(5, 5)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(216, 124)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "출력설정"
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(10, 75)
        Me.LabelX7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(75, 24)
        Me.LabelX7.TabIndex = 356
        Me.LabelX7.Text = "폰트크기 :"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbFontSize
        '
        Me.cmbFontSize.DisplayMember = "Text"
        Me.cmbFontSize.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbFontSize.FormattingEnabled = True
        Me.cmbFontSize.ItemHeight = 17
        Me.cmbFontSize.Location = New System.Drawing.Point(87, 75)
        Me.cmbFontSize.Name = "cmbFontSize"
        Me.cmbFontSize.Size = New System.Drawing.Size(64, 23)
        Me.cmbFontSize.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbFontSize.TabIndex = 355
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(120, 49)
        Me.LabelX5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(21, 24)
        Me.LabelX5.TabIndex = 354
        Me.LabelX5.Text = "매"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'chkPrintcolor
        '
        Me.chkPrintcolor.AutoSize = True
        Me.chkPrintcolor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPrintcolor.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkPrintcolor.Location = New System.Drawing.Point(5, 26)
        Me.chkPrintcolor.Name = "chkPrintcolor"
        Me.chkPrintcolor.Size = New System.Drawing.Size(140, 19)
        Me.chkPrintcolor.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkPrintcolor.TabIndex = 352
        Me.chkPrintcolor.Text = "【출력】 컬러출력"
        Me.chkPrintcolor.TextColor = System.Drawing.Color.Blue
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(10, 50)
        Me.LabelX4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 24)
        Me.LabelX4.TabIndex = 353
        Me.LabelX4.Text = "출력매수 :"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtPrintCnt
        '
        Me.txtPrintCnt.Border.Class = "TextBoxBorder"
        Me.txtPrintCnt.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPrintCnt.Location = New System.Drawing.Point(87, 50)
        Me.txtPrintCnt.MaxLength = 2
        Me.txtPrintCnt.Name = "txtPrintCnt"
        Me.txtPrintCnt.PreventEnterBeep = True
        Me.txtPrintCnt.Size = New System.Drawing.Size(27, 22)
        Me.txtPrintCnt.TabIndex = 342
        Me.txtPrintCnt.Text = "1"
        Me.txtPrintCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelItem1
        '
        Me.LabelItem1.BeginGroup = True
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "폰트크기"
        '
        'FrmFoodmanagement
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1504, 880)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Bar)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmFoodmanagement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "치료식 영양관리"
        CType(Me.EndDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuFoodMenu.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PnlProcess.ResumeLayout(False)
        CType(Me.StartDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.flyPnlSetting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flyPnlSetting.ResumeLayout(False)
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
