Partial Class FrmNewBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim EnhancedFocusIndicatorRenderer3 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.dtpPDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdStart = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrinter = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmbSaup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.chkYuhyung5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkYuhyung4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkYuhyung3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkYuhyung2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkYuhyung1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkYuhyung0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.sdlgFood = New System.Windows.Forms.SaveFileDialog()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chk중복표시 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkCmbWard = New cspControls.ComboCheckList()
        Me.sprWard = New FarPoint.Win.Spread.FpSpread()
        Me.sprWard_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.chkBD = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.pnlYuhyung = New System.Windows.Forms.Panel()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.tabFood = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_일자별 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_차트별 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_병동별 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprListCount = New FarPoint.Win.Spread.FpSpread()
        Me.sprListCount_일자별 = New FarPoint.Win.Spread.SheetView()
        Me.sprListCount_유형별 = New FarPoint.Win.Spread.SheetView()
        Me.sprListCount_병동별 = New FarPoint.Win.Spread.SheetView()
        Me.sprListCount_식이구분별 = New FarPoint.Win.Spread.SheetView()
        Me.sprListCount_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.sprListCount_Sheet2 = New FarPoint.Win.Spread.SheetView()
        CType(Me.dtpPDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.sprWard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprWard_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlYuhyung.SuspendLayout()
        CType(Me.tabFood, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFood.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_일자별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_차트별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_병동별, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.sprListCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprListCount_일자별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprListCount_유형별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprListCount_병동별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprListCount_식이구분별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprListCount_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprListCount_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtpPDate
        '
        '
        '
        '
        Me.dtpPDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpPDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpPDate.ButtonDropDown.Visible = True
        Me.dtpPDate.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpPDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpPDate.IsPopupCalendarOpen = False
        Me.dtpPDate.Location = New System.Drawing.Point(73, 5)
        '
        '
        '
        Me.dtpPDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpPDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpPDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpPDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpPDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpPDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpPDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpPDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpPDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpPDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPDate.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpPDate.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpPDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpPDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpPDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpPDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpPDate.MonthCalendar.TodayButtonVisible = True
        Me.dtpPDate.Name = "dtpPDate"
        Me.dtpPDate.Size = New System.Drawing.Size(125, 22)
        Me.dtpPDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpPDate.TabIndex = 69
        Me.dtpPDate.Value = New Date(2017, 1, 11, 10, 32, 11, 0)
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(8, 6)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(61, 21)
        Me.LabelX6.TabIndex = 60
        Me.LabelX6.Text = "출력일자"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdExcel
        '
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(1102, 4)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExcel.Size = New System.Drawing.Size(75, 35)
        Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExcel.Symbol = ChrW(&HF022)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 44
        Me.cmdExcel.Text = "엑셀"
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStart.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdStart.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(871, 4)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdStart.Size = New System.Drawing.Size(75, 35)
        Me.cmdStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdStart.Symbol = ChrW(&HF01D)
        Me.cmdStart.SymbolSize = 15.0!
        Me.cmdStart.TabIndex = 2
        Me.cmdStart.Text = "조회"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(948, 4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(75, 35)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.Text = "출력"
        '
        'cmdPrinter
        '
        Me.cmdPrinter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrinter.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrinter.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrinter.Location = New System.Drawing.Point(1025, 4)
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrinter.Size = New System.Drawing.Size(75, 35)
        Me.cmdPrinter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrinter.Symbol = ChrW(&HF013)
        Me.cmdPrinter.SymbolSize = 15.0!
        Me.cmdPrinter.TabIndex = 4
        Me.cmdPrinter.Text = "설정"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1179, 4)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(75, 35)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 5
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
        'cmbSaup
        '
        Me.cmbSaup.DisplayMember = "Text"
        Me.cmbSaup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSaup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSaup.FormattingEnabled = True
        Me.cmbSaup.ItemHeight = 17
        Me.cmbSaup.Location = New System.Drawing.Point(73, 32)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Size = New System.Drawing.Size(126, 23)
        Me.cmbSaup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSaup.TabIndex = 61
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(19, 33)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(50, 23)
        Me.LabelX1.TabIndex = 59
        Me.LabelX1.Text = "사업자"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'chkYuhyung5
        '
        Me.chkYuhyung5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkYuhyung5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYuhyung5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkYuhyung5.Location = New System.Drawing.Point(309, -1)
        Me.chkYuhyung5.Name = "chkYuhyung5"
        Me.chkYuhyung5.Size = New System.Drawing.Size(55, 23)
        Me.chkYuhyung5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkYuhyung5.TabIndex = 69
        Me.chkYuhyung5.Text = "100%"
        '
        'chkYuhyung4
        '
        Me.chkYuhyung4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkYuhyung4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYuhyung4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkYuhyung4.Location = New System.Drawing.Point(259, -1)
        Me.chkYuhyung4.Name = "chkYuhyung4"
        Me.chkYuhyung4.Size = New System.Drawing.Size(48, 23)
        Me.chkYuhyung4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkYuhyung4.TabIndex = 68
        Me.chkYuhyung4.Text = "산재"
        '
        'chkYuhyung3
        '
        Me.chkYuhyung3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkYuhyung3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYuhyung3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkYuhyung3.Location = New System.Drawing.Point(208, -1)
        Me.chkYuhyung3.Name = "chkYuhyung3"
        Me.chkYuhyung3.Size = New System.Drawing.Size(48, 23)
        Me.chkYuhyung3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkYuhyung3.TabIndex = 67
        Me.chkYuhyung3.Text = "자보"
        '
        'chkYuhyung2
        '
        Me.chkYuhyung2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkYuhyung2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYuhyung2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkYuhyung2.Location = New System.Drawing.Point(157, -1)
        Me.chkYuhyung2.Name = "chkYuhyung2"
        Me.chkYuhyung2.Size = New System.Drawing.Size(48, 23)
        Me.chkYuhyung2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkYuhyung2.TabIndex = 67
        Me.chkYuhyung2.Text = "일반"
        '
        'chkYuhyung1
        '
        Me.chkYuhyung1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkYuhyung1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYuhyung1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkYuhyung1.Location = New System.Drawing.Point(106, -1)
        Me.chkYuhyung1.Name = "chkYuhyung1"
        Me.chkYuhyung1.Size = New System.Drawing.Size(48, 23)
        Me.chkYuhyung1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkYuhyung1.TabIndex = 67
        Me.chkYuhyung1.Text = "의급"
        '
        'chkYuhyung0
        '
        Me.chkYuhyung0.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkYuhyung0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYuhyung0.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkYuhyung0.Location = New System.Drawing.Point(55, -1)
        Me.chkYuhyung0.Name = "chkYuhyung0"
        Me.chkYuhyung0.Size = New System.Drawing.Size(48, 23)
        Me.chkYuhyung0.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkYuhyung0.TabIndex = 66
        Me.chkYuhyung0.Text = "보험"
        '
        'chkAll
        '
        Me.chkAll.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAll.Checked = True
        Me.chkAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAll.CheckValue = "Y"
        Me.chkAll.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkAll.Location = New System.Drawing.Point(3, 3)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(55, 15)
        Me.chkAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkAll.TabIndex = 66
        Me.chkAll.Text = "전체"
        Me.chkAll.TextColor = System.Drawing.Color.Blue
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(963, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(36, 21)
        Me.LabelX3.TabIndex = 67
        Me.LabelX3.Text = "기간"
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
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(1002, 6)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(125, 21)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpSymd.TabIndex = 68
        Me.dtpSymd.Value = New Date(2017, 1, 11, 10, 32, 11, 0)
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
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(1129, 6)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(125, 21)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEymd.TabIndex = 69
        Me.dtpEymd.Value = New Date(2017, 1, 11, 10, 32, 11, 0)
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.cmdPrint)
        Me.PanelEx1.Controls.Add(Me.cmdExcel)
        Me.PanelEx1.Controls.Add(Me.cmdPrinter)
        Me.PanelEx1.Controls.Add(Me.cmdStart)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1257, 43)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 10
        Me.PanelEx1.TabIndex = 88
        Me.PanelEx1.Text = "배식집계"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chk중복표시)
        Me.Panel1.Controls.Add(Me.chkCmbWard)
        Me.Panel1.Controls.Add(Me.sprWard)
        Me.Panel1.Controls.Add(Me.chkBD)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.txtChart)
        Me.Panel1.Controls.Add(Me.pnlYuhyung)
        Me.Panel1.Controls.Add(Me.LabelX6)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.dtpPDate)
        Me.Panel1.Controls.Add(Me.cmbSaup)
        Me.Panel1.Controls.Add(Me.dtpEymd)
        Me.Panel1.Controls.Add(Me.LabelX3)
        Me.Panel1.Controls.Add(Me.dtpSymd)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1257, 61)
        Me.Panel1.TabIndex = 92
        '
        'chk중복표시
        '
        Me.chk중복표시.AutoSize = True
        Me.chk중복표시.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk중복표시.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk중복표시.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk중복표시.Location = New System.Drawing.Point(575, 35)
        Me.chk중복표시.Name = "chk중복표시"
        Me.chk중복표시.Size = New System.Drawing.Size(76, 18)
        Me.chk중복표시.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk중복표시.TabIndex = 242
        Me.chk중복표시.Text = "중복표시"
        '
        'chkCmbWard
        '
        '
        '
        '
        Me.chkCmbWard.BackColor = System.Drawing.Color.White
        Me.chkCmbWard.BackgroundStyle.Class = "TextBoxBorder"
        Me.chkCmbWard.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.chkCmbWard.ButtonClear.Visible = True
        '
        '
        '
        Me.chkCmbWard.ButtonDropDown.Visible = True
        Me.chkCmbWard.Location = New System.Drawing.Point(655, 6)
        Me.chkCmbWard.Name = "chkCmbWard"
        Me.chkCmbWard.ReadOnly = True
        Me.chkCmbWard.Set_AutoText = cspControls.ComboCheckList.Set_AutoTextValues.First
        Me.chkCmbWard.Size = New System.Drawing.Size(192, 20)
        Me.chkCmbWard.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkCmbWard.TabIndex = 241
        Me.chkCmbWard.Text = ""
        Me.chkCmbWard.Visible = False
        '
        'sprWard
        '
        Me.sprWard.AccessibleDescription = "sprWard, Sheet1, Row 0, Column 0, "
        Me.sprWard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprWard.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprWard.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprWard.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprWard.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprWard.Location = New System.Drawing.Point(773, 11)
        Me.sprWard.Name = "sprWard"
        Me.sprWard.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprWard_Sheet1})
        Me.sprWard.Size = New System.Drawing.Size(288, 50)
        Me.sprWard.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprWard.TabIndex = 238
        Me.sprWard.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprWard.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprWard.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprWard.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprWard.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprWard.Visible = False
        '
        'sprWard_Sheet1
        '
        Me.sprWard_Sheet1.Reset()
        Me.sprWard_Sheet1.SheetName = "Sheet1"
        '
        'Formulas and custom names must be loaded with R1C1 reference style
        '
        Me.sprWard_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprWard_Sheet1.ColumnCount = 3
        Me.sprWard_Sheet1.ColumnHeader.RowCount = 0
        Me.sprWard_Sheet1.RowCount = 2
        Me.sprWard_Sheet1.RowHeader.ColumnCount = 0
        '
        '
        '
        Me.sprWard_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprWard_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWard_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprWard_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprWard_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWard_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWard_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprWard_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprWard_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWard_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWard_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprWard_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprWard_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWard_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.Columns.Get(0).Width = 95.0!
        Me.sprWard_Sheet1.Columns.Get(1).Width = 95.0!
        Me.sprWard_Sheet1.Columns.Get(2).Width = 95.0!
        Me.sprWard_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.DefaultStyle.Locked = False
        Me.sprWard_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprWard_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWard_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprWard_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprWard_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWard_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWard_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprWard_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprWard_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWard_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprWard_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWard_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprWard_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprWard_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWard_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.Rows.Default.Height = 24.0!
        Me.sprWard_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWard_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWard_Sheet1.SheetCornerStyle.Locked = False
        Me.sprWard_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprWard_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWard_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWard_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat)
        Me.sprWard_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'chkBD
        '
        Me.chkBD.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkBD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkBD.Checked = True
        Me.chkBD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBD.CheckValue = "Y"
        Me.chkBD.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkBD.Location = New System.Drawing.Point(575, 8)
        Me.chkBD.Name = "chkBD"
        Me.chkBD.Size = New System.Drawing.Size(83, 15)
        Me.chkBD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkBD.TabIndex = 239
        Me.chkBD.Text = "병동전체"
        Me.chkBD.TextColor = System.Drawing.Color.Blue
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(204, 32)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(69, 23)
        Me.LabelX2.TabIndex = 237
        Me.LabelX2.Text = "차트번호"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.ButtonCustom.Text = "ALL"
        Me.txtChart.ButtonCustom.Visible = True
        Me.txtChart.ButtonCustom2.Symbol = ChrW(&HF002)
        Me.txtChart.ButtonCustom2.Visible = True
        Me.txtChart.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtChart.Location = New System.Drawing.Point(279, 33)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(177, 21)
        Me.txtChart.TabIndex = 236
        Me.txtChart.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonFocused
        Me.txtChart.WatermarkText = "전체 조회"
        '
        'pnlYuhyung
        '
        Me.pnlYuhyung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlYuhyung.Controls.Add(Me.chkYuhyung5)
        Me.pnlYuhyung.Controls.Add(Me.chkYuhyung0)
        Me.pnlYuhyung.Controls.Add(Me.chkYuhyung4)
        Me.pnlYuhyung.Controls.Add(Me.chkYuhyung1)
        Me.pnlYuhyung.Controls.Add(Me.chkYuhyung3)
        Me.pnlYuhyung.Controls.Add(Me.chkAll)
        Me.pnlYuhyung.Controls.Add(Me.chkYuhyung2)
        Me.pnlYuhyung.Location = New System.Drawing.Point(204, 4)
        Me.pnlYuhyung.Name = "pnlYuhyung"
        Me.pnlYuhyung.Size = New System.Drawing.Size(363, 23)
        Me.pnlYuhyung.TabIndex = 70
        '
        'Bar
        '
        '
        '
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 738)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1257, 23)
        Me.Bar.TabIndex = 240
        Me.Bar.TextVisible = True
        '
        'tabFood
        '
        '
        '
        '
        Me.tabFood.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tabFood.ControlBox.MenuBox.Name = ""
        Me.tabFood.ControlBox.Name = ""
        Me.tabFood.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabFood.ControlBox.MenuBox, Me.tabFood.ControlBox.CloseBox})
        Me.tabFood.ControlBox.Visible = False
        Me.tabFood.Controls.Add(Me.SuperTabControlPanel2)
        Me.tabFood.Controls.Add(Me.SuperTabControlPanel1)
        Me.tabFood.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabFood.Location = New System.Drawing.Point(0, 104)
        Me.tabFood.Name = "tabFood"
        Me.tabFood.ReorderTabsEnabled = False
        Me.tabFood.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabFood.SelectedTabIndex = 0
        Me.tabFood.Size = New System.Drawing.Size(1257, 634)
        Me.tabFood.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabFood.TabIndex = 241
        Me.tabFood.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.tabFood.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.OfficeOnTab
        Me.tabFood.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.sprList)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(1257, 608)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, 일자별, Row 0, Column 0"
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = EnhancedFocusIndicatorRenderer3
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_일자별, Me.sprList_차트별, Me.sprList_병동별})
        Me.sprList.Size = New System.Drawing.Size(1257, 608)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprList.TabIndex = 1
        Me.sprList.TabStripInsertTab = False
        Me.sprList.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.sprList.SetViewportLeftColumn(0, 0, 2)
        '
        'sprList_일자별
        '
        Me.sprList_일자별.Reset()
        Me.sprList_일자별.SheetName = "일자별"
        '
        'Formulas and custom names must be loaded with R1C1 reference style
        '
        Me.sprList_일자별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_일자별.ColumnCount = 25
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
