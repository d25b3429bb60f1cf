<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmPtOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPtOrder))
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim GcTextBoxCellType1 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPtPatientSchedule = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.dtpYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpLymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.dtpDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtYuhyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtByungsil = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.sprOrder = New FarPoint.Win.Spread.FpSpread()
        Me.sprOrder_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.cmdAdd = New DevComponents.DotNetBar.ButtonX()
        Me.mskSickDate = New DevComponents.DotNetBar.Controls.MaskedTextBoxAdv()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkShowAllCodes = New DevExpress.XtraEditors.CheckEdit()
        Me.sprSeek = New FarPoint.Win.Spread.FpSpread()
        Me.sprSeek_코드조회 = New FarPoint.Win.Spread.SheetView()
        Me.sprSeek_내용조회 = New FarPoint.Win.Spread.SheetView()
        Me.tabOrder = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabNavigationPage1 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.TabNavigationPage2 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtProgress = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOrder_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.chkShowAllCodes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSeek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSeek_코드조회, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSeek_내용조회, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOrder.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(890, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSave.Size = New System.Drawing.Size(64, 34)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 138
        Me.cmdSave.Text = "저장"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(956, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdDelete.Size = New System.Drawing.Size(64, 34)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdDelete.Symbol = ChrW(&HF00D)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 135
        Me.cmdDelete.Text = "삭제"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1124, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(64, 34)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 137
        Me.cmdExit.Text = "종료"
        '
        'cmdPtPatientSchedule
        '
        Me.cmdPtPatientSchedule.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPtPatientSchedule.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPtPatientSchedule.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPtPatientSchedule.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPtPatientSchedule.Location = New System.Drawing.Point(1022, 3)
        Me.cmdPtPatientSchedule.Name = "cmdPtPatientSchedule"
        Me.cmdPtPatientSchedule.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPtPatientSchedule.Size = New System.Drawing.Size(100, 34)
        Me.cmdPtPatientSchedule.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPtPatientSchedule.Symbol = ChrW(&HF007)
        Me.cmdPtPatientSchedule.SymbolSize = 15.0!
        Me.cmdPtPatientSchedule.TabIndex = 136
        Me.cmdPtPatientSchedule.Text = "스케줄현황"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(65, 22)
        Me.LabelX1.TabIndex = 8
        Me.LabelX1.Text = "등록일자"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtpYmd
        '
        '
        '
        '
        Me.dtpYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpYmd.ButtonDropDown.Visible = True
        Me.dtpYmd.Enabled = False
        Me.dtpYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpYmd.IsPopupCalendarOpen = False
        Me.dtpYmd.Location = New System.Drawing.Point(74, 3)
        '
        '
        '
        Me.dtpYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpYmd.MonthCalendar.ClearButtonVisible = True
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpYmd.MonthCalendar.DisplayMonth = New Date(2017, 4, 1, 0, 0, 0, 0)
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Size = New System.Drawing.Size(127, 22)
        Me.dtpYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpYmd.TabIndex = 9
        Me.dtpYmd.Value = New Date(2017, 4, 24, 17, 4, 45, 0)
        '
        'dtpLymd
        '
        '
        '
        '
        Me.dtpLymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpLymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpLymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpLymd.ButtonDropDown.Visible = True
        Me.dtpLymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpLymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpLymd.IsPopupCalendarOpen = False
        Me.dtpLymd.Location = New System.Drawing.Point(278, 3)
        '
        '
        '
        Me.dtpLymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpLymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpLymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpLymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpLymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpLymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpLymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpLymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpLymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpLymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpLymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpLymd.MonthCalendar.DisplayMonth = New Date(2017, 4, 1, 0, 0, 0, 0)
        Me.dtpLymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpLymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpLymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpLymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpLymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpLymd.Name = "dtpLymd"
        Me.dtpLymd.Size = New System.Drawing.Size(127, 22)
        Me.dtpLymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpLymd.TabIndex = 11
        Me.dtpLymd.Value = New Date(2017, 4, 24, 17, 4, 45, 0)
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(207, 3)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(65, 22)
        Me.LabelX2.TabIndex = 10
        Me.LabelX2.Text = "종료일자"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtpDate
        '
        '
        '
        '
        Me.dtpDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpDate.ButtonDropDown.Visible = True
        Me.dtpDate.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpDate.IsPopupCalendarOpen = False
        Me.dtpDate.Location = New System.Drawing.Point(482, 3)
        '
        '
        '
        Me.dtpDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpDate.MonthCalendar.ClearButtonVisible = True
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDate.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpDate.MonthCalendar.DisplayMonth = New Date(2017, 4, 1, 0, 0, 0, 0)
        Me.dtpDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDate.MonthCalendar.TodayButtonVisible = True
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(127, 22)
        Me.dtpDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpDate.TabIndex = 13
        Me.dtpDate.Value = New Date(2017, 4, 24, 17, 4, 45, 0)
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(411, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(65, 22)
        Me.LabelX3.TabIndex = 12
        Me.LabelX3.Text = "입력일자"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(615, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(65, 22)
        Me.LabelX4.TabIndex = 14
        Me.LabelX4.Text = "발병일자"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtChart.Location = New System.Drawing.Point(74, 31)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.ReadOnly = True
        Me.txtChart.Size = New System.Drawing.Size(83, 22)
        Me.txtChart.TabIndex = 17
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(3, 31)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(65, 22)
        Me.LabelX5.TabIndex = 16
        Me.LabelX5.Text = "차트번호"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtYuhyung
        '
        '
        '
        '
        Me.txtYuhyung.Border.Class = "TextBoxBorder"
        Me.txtYuhyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYuhyung.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtYuhyung.Location = New System.Drawing.Point(163, 31)
        Me.txtYuhyung.Name = "txtYuhyung"
        Me.txtYuhyung.PreventEnterBeep = True
        Me.txtYuhyung.ReadOnly = True
        Me.txtYuhyung.Size = New System.Drawing.Size(38, 22)
        Me.txtYuhyung.TabIndex = 18
        '
        'txtSuname
        '
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSuname.Location = New System.Drawing.Point(278, 31)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(101, 22)
        Me.txtSuname.TabIndex = 20
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(207, 31)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(65, 22)
        Me.LabelX6.TabIndex = 19
        Me.LabelX6.Text = "수진자명"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtSex
        '
        '
        '
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSex.Location = New System.Drawing.Point(482, 32)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.ReadOnly = True
        Me.txtSex.Size = New System.Drawing.Size(57, 22)
        Me.txtSex.TabIndex = 22
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(411, 31)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(65, 22)
        Me.LabelX7.TabIndex = 21
        Me.LabelX7.Text = "성/나이"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtByungsil
        '
        '
        '
        '
        Me.txtByungsil.Border.Class = "TextBoxBorder"
        Me.txtByungsil.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtByungsil.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtByungsil.Location = New System.Drawing.Point(686, 32)
        Me.txtByungsil.Name = "txtByungsil"
        Me.txtByungsil.PreventEnterBeep = True
        Me.txtByungsil.ReadOnly = True
        Me.txtByungsil.Size = New System.Drawing.Size(100, 22)
        Me.txtByungsil.TabIndex = 24
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(615, 31)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(65, 22)
        Me.LabelX8.TabIndex = 23
        Me.LabelX8.Text = "병실"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'sprOrder
        '
        Me.sprOrder.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprOrder.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.sprOrder.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprOrder.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprOrder.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprOrder.HorizontalScrollBar.Name = ""
        Me.sprOrder.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprOrder.Location = New System.Drawing.Point(0, 543)
        Me.sprOrder.Name = "sprOrder"
        Me.sprOrder.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOrder_Sheet1})
        Me.sprOrder.Size = New System.Drawing.Size(376, 246)
        Me.sprOrder.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprOrder.TabIndex = 26
        '
        'sprOrder_Sheet1
        '
        Me.sprOrder_Sheet1.Reset()
        Me.sprOrder_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprOrder_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprOrder_Sheet1.ColumnCount = 8
        Me.sprOrder_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprOrder_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "외/입"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "진료실"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "시작일자"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "종료일자"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Auto"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "지시내용"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "User"
        Me.sprOrder_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.Columns.Get(0).Label = "외/입"
        Me.sprOrder_Sheet1.Columns.Get(0).Visible = False
        Me.sprOrder_Sheet1.Columns.Get(0).Width = 40.0!
        Me.sprOrder_Sheet1.Columns.Get(1).Label = "유형"
        Me.sprOrder_Sheet1.Columns.Get(1).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(1).Width = 53.0!
        Me.sprOrder_Sheet1.Columns.Get(2).Label = "진료실"
        Me.sprOrder_Sheet1.Columns.Get(2).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(2).Width = 126.0!
        Me.sprOrder_Sheet1.Columns.Get(3).Label = "시작일자"
        Me.sprOrder_Sheet1.Columns.Get(3).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprOrder_Sheet1.Columns.Get(4).Label = "종료일자"
        Me.sprOrder_Sheet1.Columns.Get(4).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprOrder_Sheet1.Columns.Get(5).Label = "Auto"
        Me.sprOrder_Sheet1.Columns.Get(5).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprOrder_Sheet1.Columns.Get(6).Label = "지시내용"
        Me.sprOrder_Sheet1.Columns.Get(6).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(6).Width = 250.0!
        Me.sprOrder_Sheet1.Columns.Get(7).Label = "User"
        Me.sprOrder_Sheet1.Columns.Get(7).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(7).Width = 50.0!
        Me.sprOrder_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer21"
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprOrder_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprOrder_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.RowHeader.Visible = False
        Me.sprOrder_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.SheetCornerStyle.Locked = False
        Me.sprOrder_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprOrder_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprOrder_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(3, 3)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(65, 22)
        Me.LabelX9.TabIndex = 34
        Me.LabelX9.Text = "지시내용"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdAdd
        '
        Me.cmdAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdAdd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(3, 31)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(65, 29)
        Me.cmdAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdAdd.Symbol = ChrW(&HF01D)
        Me.cmdAdd.SymbolSize = 15.0!
        Me.cmdAdd.TabIndex = 35
        Me.cmdAdd.Text = "추가"
        '
        'mskSickDate
        '
        Me.mskSickDate.BackgroundStyle.Class = "TextBoxBorder"
        Me.mskSickDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.mskSickDate.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.mskSickDate.Location = New System.Drawing.Point(686, 4)
        Me.mskSickDate.Mask = "0000-90-90"
        Me.mskSickDate.Name = "mskSickDate"
        Me.mskSickDate.Size = New System.Drawing.Size(99, 20)
        Me.mskSickDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.mskSickDate.TabIndex = 144
        Me.mskSickDate.Text = ""
        Me.mskSickDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.Controls.Add(Me.cmdPtPatientSchedule)
        Me.PanelEx1.Controls.Add(Me.cmdDelete)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1192, 40)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 10
        Me.PanelEx1.TabIndex = 152
        Me.PanelEx1.Text = "지시오더등록"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkShowAllCodes)
        Me.Panel1.Controls.Add(Me.sprSeek)
        Me.Panel1.Controls.Add(Me.tabOrder)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.sprOrder)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(376, 789)
        Me.Panel1.TabIndex = 153
        '
        'chkShowAllCodes
        '
        Me.chkShowAllCodes.Location = New System.Drawing.Point(298, 6)
        Me.chkShowAllCodes.Name = "chkShowAllCodes"
        Me.chkShowAllCodes.Properties.Caption = "전체보기"
        Me.chkShowAllCodes.Size = New System.Drawing.Size(75, 19)
        Me.chkShowAllCodes.TabIndex = 29
        '
        'sprSeek
        '
        Me.sprSeek.AccessibleDescription = "sprSeek, 코드조회, Row 0, Column 0, "
        Me.sprSeek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSeek.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprSeek.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSeek.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSeek.HorizontalScrollBar.Name = ""
        Me.sprSeek.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprSeek.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSeek.Location = New System.Drawing.Point(0, 32)
        Me.sprSeek.Name = "sprSeek"
        Me.sprSeek.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSeek_코드조회, Me.sprSeek_내용조회})
        Me.sprSeek.Size = New System.Drawing.Size(376, 508)
        Me.sprSeek.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprSeek.TabIndex = 28
        Me.sprSeek.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.ShowScroll
        Me.sprSeek.TabStripInsertTab = False
        '
        'sprSeek_코드조회
        '
        Me.sprSeek_코드조회.Reset()
        Me.sprSeek_코드조회.SheetName = "코드조회"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSeek_코드조회.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSeek_코드조회.ColumnCount = 7
        Me.sprSeek_코드조회.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSeek_코드조회.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_코드조회.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSeek_코드조회.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSeek_코드조회.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSeek_코드조회.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprSeek_코드조회.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_코드조회.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_코드조회.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSeek_코드조회.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSeek_코드조회.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSeek_코드조회.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprSeek_코드조회.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_코드조회.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprSeek_코드조회.ColumnHeader.Cells.Get(0, 1).Value = "분류"
        Me.sprSeek_코드조회.ColumnHeader.Cells.Get(0, 2).Value = "종류"
        Me.sprSeek_코드조회.ColumnHeader.Cells.Get(0, 3).Value = "코드"
        Me.sprSeek_코드조회.ColumnHeader.Cells.Get(0, 4).Value = "분류코드"
        Me.sprSeek_코드조회.ColumnHeader.Cells.Get(0, 5).Value = "분류명칭"
        Me.sprSeek_코드조회.ColumnHeader.Cells.Get(0, 6).Value = " "
        Me.sprSeek_코드조회.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_코드조회.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSeek_코드조회.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSeek_코드조회.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSeek_코드조회.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprSeek_코드조회.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_코드조회.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.Center
        Me.sprSeek_코드조회.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprSeek_코드조회.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek_코드조회.Columns.Get(0).Label = " "
        Me.sprSeek_코드조회.Columns.Get(0).Locked = False
        Me.sprSeek_코드조회.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_코드조회.Columns.Get(0).Width = 25.0!
        Me.sprSeek_코드조회.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek_코드조회.Columns.Get(1).Label = "분류"
        Me.sprSeek_코드조회.Columns.Get(1).Locked = True
        Me.sprSeek_코드조회.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_코드조회.Columns.Get(1).Width = 70.0!
        Me.sprSeek_코드조회.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek_코드조회.Columns.Get(2).Label = "종류"
        Me.sprSeek_코드조회.Columns.Get(2).Locked = True
        Me.sprSeek_코드조회.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_코드조회.Columns.Get(2).Width = 200.0!
        Me.sprSeek_코드조회.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek_코드조회.Columns.Get(3).Label = "코드"
        Me.sprSeek_코드조회.Columns.Get(3).Locked = True
        Me.sprSeek_코드조회.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_코드조회.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek_코드조회.Columns.Get(4).Label = "분류코드"
        Me.sprSeek_코드조회.Columns.Get(4).Locked = True
        Me.sprSeek_코드조회.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_코드조회.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek_코드조회.Columns.Get(5).Label = "분류명칭"
        Me.sprSeek_코드조회.Columns.Get(5).Locked = True
        Me.sprSeek_코드조회.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_코드조회.Columns.Get(5).Width = 130.0!
        Me.sprSeek_코드조회.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek_코드조회.Columns.Get(6).Label = " "
        Me.sprSeek_코드조회.Columns.Get(6).Locked = True
        Me.sprSeek_코드조회.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_코드조회.Columns.Get(6).Width = 40.0!
        Me.sprSeek_코드조회.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.DefaultStyle.Locked = False
        Me.sprSeek_코드조회.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSeek_코드조회.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSeek_코드조회.FilterBar.DefaultStyle.Locked = False
        Me.sprSeek_코드조회.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSeek_코드조회.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprSeek_코드조회.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_코드조회.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprSeek_코드조회.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprSeek_코드조회.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek_코드조회.FilterBarHeaderStyle.Locked = False
        Me.sprSeek_코드조회.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer16"
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprSeek_코드조회.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprSeek_코드조회.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_코드조회.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_코드조회.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSeek_코드조회.RowHeader.Columns.Default.Resizable = False
        Me.sprSeek_코드조회.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_코드조회.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSeek_코드조회.RowHeader.DefaultStyle.Locked = False
        Me.sprSeek_코드조회.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSeek_코드조회.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprSeek_코드조회.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_코드조회.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_코드조회.RowHeader.Visible = False
        Me.sprSeek_코드조회.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_코드조회.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSeek_코드조회.SheetCornerStyle.Locked = False
        Me.sprSeek_코드조회.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSeek_코드조회.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprSeek_코드조회.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_코드조회.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprSeek_내용조회
        '
        Me.sprSeek_내용조회.Reset()
        Me.sprSeek_내용조회.SheetName = "내용조회"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSeek_내용조회.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSeek_내용조회.ColumnCount = 4
        Me.sprSeek_내용조회.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSeek_내용조회.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_내용조회.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSeek_내용조회.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSeek_내용조회.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSeek_내용조회.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprSeek_내용조회.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_내용조회.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_내용조회.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSeek_내용조회.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSeek_내용조회.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSeek_내용조회.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprSeek_내용조회.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_내용조회.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprSeek_내용조회.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprSeek_내용조회.ColumnHeader.Cells.Get(0, 2).Value = "내용"
        Me.sprSeek_내용조회.ColumnHeader.Cells.Get(0, 3).Value = "Row"
        Me.sprSeek_내용조회.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_내용조회.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSeek_내용조회.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSeek_내용조회.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSeek_내용조회.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprSeek_내용조회.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_내용조회.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        CheckBoxCellType2.Picture.False = CType(resources.GetObject("resource.False1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.True = CType(resources.GetObject("resource.True1"), System.Drawing.Image)
        Me.sprSeek_내용조회.Columns.Get(0).CellType = CheckBoxCellType2
        Me.sprSeek_내용조회.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek_내용조회.Columns.Get(0).Label = " "
        Me.sprSeek_내용조회.Columns.Get(0).Locked = False
        Me.sprSeek_내용조회.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_내용조회.Columns.Get(0).Width = 30.0!
        Me.sprSeek_내용조회.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek_내용조회.Columns.Get(1).Label = "코드"
        Me.sprSeek_내용조회.Columns.Get(1).Locked = True
        Me.sprSeek_내용조회.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_내용조회.Columns.Get(1).Width = 70.0!
        Me.sprSeek_내용조회.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSeek_내용조회.Columns.Get(2).Label = "내용"
        Me.sprSeek_내용조회.Columns.Get(2).Locked = True
        Me.sprSeek_내용조회.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_내용조회.Columns.Get(2).Width = 200.0!
        Me.sprSeek_내용조회.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek_내용조회.Columns.Get(3).Label = "Row"
        Me.sprSeek_내용조회.Columns.Get(3).Locked = True
        Me.sprSeek_내용조회.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_내용조회.Columns.Get(3).Width = 40.0!
        Me.sprSeek_내용조회.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.DefaultStyle.Locked = False
        Me.sprSeek_내용조회.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSeek_내용조회.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSeek_내용조회.FilterBar.DefaultStyle.Locked = False
        Me.sprSeek_내용조회.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSeek_내용조회.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprSeek_내용조회.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_내용조회.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprSeek_내용조회.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprSeek_내용조회.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSeek_내용조회.FilterBarHeaderStyle.Locked = False
        Me.sprSeek_내용조회.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer3.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer17"
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer3.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprSeek_내용조회.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer3
        Me.sprSeek_내용조회.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSeek_내용조회.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_내용조회.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSeek_내용조회.RowHeader.Columns.Default.Resizable = False
        Me.sprSeek_내용조회.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_내용조회.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSeek_내용조회.RowHeader.DefaultStyle.Locked = False
        Me.sprSeek_내용조회.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSeek_내용조회.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprSeek_내용조회.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_내용조회.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_내용조회.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSeek_내용조회.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSeek_내용조회.SheetCornerStyle.Locked = False
        Me.sprSeek_내용조회.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSeek_내용조회.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprSeek_내용조회.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSeek_내용조회.Visible = False
        Me.sprSeek_내용조회.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabOrder
        '
        Me.tabOrder.Controls.Add(Me.TabNavigationPage1)
        Me.tabOrder.Controls.Add(Me.TabNavigationPage2)
        Me.tabOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabOrder.Location = New System.Drawing.Point(0, 0)
        Me.tabOrder.Name = "tabOrder"
        Me.tabOrder.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabNavigationPage1, Me.TabNavigationPage2})
        Me.tabOrder.RegularSize = New System.Drawing.Size(376, 32)
        Me.tabOrder.SelectedPage = Me.TabNavigationPage1
        Me.tabOrder.Size = New System.Drawing.Size(376, 32)
        Me.tabOrder.TabIndex = 30
        Me.tabOrder.Text = "TabPane1"
        '
        'TabNavigationPage1
        '
        Me.TabNavigationPage1.Caption = "코드조회"
        Me.TabNavigationPage1.Name = "TabNavigationPage1"
        Me.TabNavigationPage1.Size = New System.Drawing.Size(376, 4)
        '
        'TabNavigationPage2
        '
        Me.TabNavigationPage2.Caption = "내용조회"
        Me.TabNavigationPage2.Name = "TabNavigationPage2"
        Me.TabNavigationPage2.Size = New System.Drawing.Size(300, 120)
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 540)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(376, 3)
        Me.Splitter1.TabIndex = 27
        Me.Splitter1.TabStop = False
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Splitter2.Location = New System.Drawing.Point(376, 40)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 789)
        Me.Splitter2.TabIndex = 154
        Me.Splitter2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.sprList)
        Me.Panel2.Controls.Add(Me.Splitter3)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(379, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(813, 789)
        Me.Panel2.TabIndex = 155
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0"
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.EditModeReplace = True
        Me.sprList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprList.Location = New System.Drawing.Point(0, 58)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(813, 482)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprList.TabIndex = 148
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 12
        Me.sprList_Sheet1.RowCount = 499
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "종류"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "일투"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "지시내용"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "등록일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "종료일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "분류코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "분류명칭"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "Auto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "pIlto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "pChamgo"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "pl_ymd"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(0).Label = "종류"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 180.0!
        Me.sprList_Sheet1.Columns.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(238, Byte), Integer))
        NumberCellType1.DecimalPlaces = 4
        NumberCellType1.FixedPoint = False
        NumberCellType1.MaximumValue = 999.99R
        NumberCellType1.MinimumValue = 0R
        Me.sprList_Sheet1.Columns.Get(1).CellType = NumberCellType1
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(1).Label = "일투"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 50.0!
        Me.sprList_Sheet1.Columns.Get(2).BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(238, Byte), Integer))
        GcTextBoxCellType1.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType1.ClearCollection = True
        GcTextBoxCellType1.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprList_Sheet1.Columns.Get(2).CellType = GcTextBoxCellType1
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(2).Label = "지시내용"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 200.0!
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.MinimumDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        DateTimeCellType1.TimeDefault = New Date(2022, 8, 18, 11, 51, 48, 0)
        Me.sprList_Sheet1.Columns.Get(3).CellType = DateTimeCellType1
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "등록일자"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(238, Byte), Integer))
        DateTimeCellType2.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.MinimumDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        DateTimeCellType2.TimeDefault = New Date(2022, 8, 18, 11, 51, 48, 0)
        Me.sprList_Sheet1.Columns.Get(4).CellType = DateTimeCellType2
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "종료일자"
        Me.sprList_Sheet1.Columns.Get(4).Tag = "종료일자"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(5).Label = "코드"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(6).Label = "분류코드"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(7).Label = "분류명칭"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 150.0!
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Label = "Auto"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Label = "pIlto"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Label = "pChamgo"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Label = "pl_ymd"
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.Font = Nothing
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer4.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.Name = Nothing
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer4.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer4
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
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter3
        '
        Me.Splitter3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter3.Location = New System.Drawing.Point(0, 540)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(813, 3)
        Me.Splitter3.TabIndex = 147
        Me.Splitter3.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtProgress)
        Me.Panel4.Controls.Add(Me.LabelX9)
        Me.Panel4.Controls.Add(Me.cmdAdd)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 543)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(813, 246)
        Me.Panel4.TabIndex = 146
        '
        'txtProgress
        '
        Me.txtProgress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtProgress.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtProgress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtProgress.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtProgress.Location = New System.Drawing.Point(70, 0)
        Me.txtProgress.Name = "txtProgress"
        Me.txtProgress.Rtf = resources.GetString("txtProgress.Rtf")
        Me.txtProgress.Size = New System.Drawing.Size(743, 246)
        Me.txtProgress.TabIndex = 31
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LabelX1)
        Me.Panel3.Controls.Add(Me.txtSuname)
        Me.Panel3.Controls.Add(Me.dtpYmd)
        Me.Panel3.Controls.Add(Me.LabelX7)
        Me.Panel3.Controls.Add(Me.LabelX2)
        Me.Panel3.Controls.Add(Me.LabelX6)
        Me.Panel3.Controls.Add(Me.mskSickDate)
        Me.Panel3.Controls.Add(Me.txtSex)
        Me.Panel3.Controls.Add(Me.dtpLymd)
        Me.Panel3.Controls.Add(Me.txtYuhyung)
        Me.Panel3.Controls.Add(Me.LabelX8)
        Me.Panel3.Controls.Add(Me.LabelX3)
        Me.Panel3.Controls.Add(Me.txtChart)
        Me.Panel3.Controls.Add(Me.txtByungsil)
        Me.Panel3.Controls.Add(Me.dtpDate)
        Me.Panel3.Controls.Add(Me.LabelX5)
        Me.Panel3.Controls.Add(Me.LabelX4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(813, 58)
        Me.Panel3.TabIndex = 145
        '
        'FrmPtOrder
        '
        Me.ClientSize = New System.Drawing.Size(1192, 829)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject("FrmPtOrder.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2506, 1506)
        Me.Name = "FrmPtOrder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "지시오더등록"
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOrder_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkShowAllCodes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSeek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSeek_코드조회, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSeek_내용조회, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOrder.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
