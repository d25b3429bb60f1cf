<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPtPatientStastics
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FarPoint_Win_Spread_EnhancedFocusIndicatorRenderer As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim FarPoint_Win_Spread_EnhancedScrollBarRenderer As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim ColumnHeaderRenderer As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPtPatientStastics))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmbWeibgu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbDong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmbBase = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.optMonth = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optDay = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.optProcess3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optProcess2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optProcess1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optProcess = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cmdStart = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrinter = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
        Me.sprSchedule = New FarPoint.Win.Spread.FpSpread()
        Me.sprSchedule_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtChartH1 = New cspControls.txtChartH()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSchedule_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(40, 19)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "외/입"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbWeibgu
        '
        Me.cmbWeibgu.DisplayMember = "Text"
        Me.cmbWeibgu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWeibgu.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbWeibgu.FormattingEnabled = True
        Me.cmbWeibgu.ItemHeight = 17
        Me.cmbWeibgu.Location = New System.Drawing.Point(45, 3)
        Me.cmbWeibgu.Name = "cmbWeibgu"
        Me.cmbWeibgu.Size = New System.Drawing.Size(71, 23)
        Me.cmbWeibgu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmbWeibgu.TabIndex = 2
        '
        'cmbDong
        '
        Me.cmbDong.DisplayMember = "Text"
        Me.cmbDong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDong.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbDong.FormattingEnabled = True
        Me.cmbDong.ItemHeight = 17
        Me.cmbDong.Location = New System.Drawing.Point(159, 3)
        Me.cmbDong.Name = "cmbDong"
        Me.cmbDong.Size = New System.Drawing.Size(71, 23)
        Me.cmbDong.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmbDong.TabIndex = 4
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(122, 8)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(34, 19)
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "병동"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbBase
        '
        Me.cmbBase.DisplayMember = "Text"
        Me.cmbBase.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBase.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBase.FormattingEnabled = True
        Me.cmbBase.ItemHeight = 17
        Me.cmbBase.Location = New System.Drawing.Point(273, 3)
        Me.cmbBase.Name = "cmbBase"
        Me.cmbBase.Size = New System.Drawing.Size(173, 23)
        Me.cmbBase.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmbBase.TabIndex = 6
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(236, 8)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(34, 19)
        Me.LabelX3.TabIndex = 5
        Me.LabelX3.Text = "분류"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelEx1.Controls.Add(Me.optMonth)
        Me.PanelEx1.Controls.Add(Me.optDay)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(3, 3)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(123, 35)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 8
        '
        'optMonth
        '
        '
        '
        '
        Me.optMonth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optMonth.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optMonth.Location = New System.Drawing.Point(73, 6)
        Me.optMonth.Name = "optMonth"
        Me.optMonth.Size = New System.Drawing.Size(51, 23)
        Me.optMonth.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.optMonth.TabIndex = 13
        Me.optMonth.Text = "월별"
        '
        'optDay
        '
        '
        '
        '
        Me.optDay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optDay.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optDay.Checked = True
        Me.optDay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optDay.CheckValue = "Y"
        Me.optDay.Location = New System.Drawing.Point(3, 6)
        Me.optDay.Name = "optDay"
        Me.optDay.Size = New System.Drawing.Size(64, 23)
        Me.optDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.optDay.TabIndex = 12
        Me.optDay.Text = "일자별"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelEx2.Controls.Add(Me.optProcess3)
        Me.PanelEx2.Controls.Add(Me.optProcess2)
        Me.PanelEx2.Controls.Add(Me.optProcess1)
        Me.PanelEx2.Controls.Add(Me.optProcess)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(129, 3)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(258, 35)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 15
        '
        'optProcess3
        '
        '
        '
        '
        Me.optProcess3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess3.Location = New System.Drawing.Point(200, 6)
        Me.optProcess3.Name = "optProcess3"
        Me.optProcess3.Size = New System.Drawing.Size(51, 23)
        Me.optProcess3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.optProcess3.TabIndex = 15
        Me.optProcess3.Text = "전체"
        '
        'optProcess2
        '
        '
        '
        '
        Me.optProcess2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess2.Location = New System.Drawing.Point(130, 6)
        Me.optProcess2.Name = "optProcess2"
        Me.optProcess2.Size = New System.Drawing.Size(64, 23)
        Me.optProcess2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.optProcess2.TabIndex = 14
        Me.optProcess2.Text = "미치료"
        '
        'optProcess1
        '
        '
        '
        '
        Me.optProcess1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess1.Checked = True
        Me.optProcess1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optProcess1.CheckValue = "Y"
        Me.optProcess1.Location = New System.Drawing.Point(73, 6)
        Me.optProcess1.Name = "optProcess1"
        Me.optProcess1.Size = New System.Drawing.Size(51, 23)
        Me.optProcess1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.optProcess1.TabIndex = 13
        Me.optProcess1.Text = "치료"
        '
        'optProcess
        '
        '
        '
        '
        Me.optProcess.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess.Location = New System.Drawing.Point(3, 6)
        Me.optProcess.Name = "optProcess"
        Me.optProcess.Size = New System.Drawing.Size(64, 23)
        Me.optProcess.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.optProcess.TabIndex = 12
        Me.optProcess.Text = "미처리"
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(953, 7)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(34, 19)
        Me.LabelX4.TabIndex = 16
        Me.LabelX4.Text = "기간"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtpSymd
        '
        '
        '
        '
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        '
        '
        '
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(989, 3)
        '
        '
        '
        '
        '
        '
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
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 4, 1, 0, 0, 0, 0)
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(142, 22)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.dtpSymd.TabIndex = 17
        Me.dtpSymd.Value = New Date(2017, 4, 19, 9, 33, 10, 0)
        '
        'dtpEymd
        '
        '
        '
        '
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        '
        '
        '
        Me.dtpEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(1133, 3)
        '
        '
        '
        '
        '
        '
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
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 4, 1, 0, 0, 0, 0)
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(144, 22)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.dtpEymd.TabIndex = 19
        Me.dtpEymd.Value = New Date(2017, 4, 19, 9, 33, 10, 0)
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStart.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdStart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(949, 2)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdStart.Size = New System.Drawing.Size(64, 37)
        Me.cmdStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdStart.Symbol = ChrW(&HF01D)
        Me.cmdStart.SymbolSize = 15.0!
        Me.cmdStart.TabIndex = 129
        Me.cmdStart.Text = "조회"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1213, 2)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(64, 37)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 128
        Me.cmdExit.Text = "종료"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1015, 2)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(64, 37)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 125
        Me.cmdPrint.Text = "출력"
        '
        'cmdPrinter
        '
        Me.cmdPrinter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrinter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrinter.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdPrinter.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrinter.Location = New System.Drawing.Point(1147, 2)
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrinter.Size = New System.Drawing.Size(64, 37)
        Me.cmdPrinter.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdPrinter.Symbol = ChrW(&HF013)
        Me.cmdPrinter.SymbolSize = 15.0!
        Me.cmdPrinter.TabIndex = 127
        Me.cmdPrinter.Text = "설정"
        '
        'cmdExcel
        '
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(1081, 2)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExcel.Size = New System.Drawing.Size(64, 37)
        Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmdExcel.Symbol = ChrW(&HF022)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 126
        Me.cmdExcel.Text = "엑셀"
        '
        'sprSchedule
        '
        Me.sprSchedule.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSchedule.FocusRenderer = FarPoint_Win_Spread_EnhancedFocusIndicatorRenderer
        Me.sprSchedule.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSchedule.HorizontalScrollBar.Name = ""
        Me.sprSchedule.HorizontalScrollBar.Renderer = FarPoint_Win_Spread_EnhancedScrollBarRenderer
        Me.sprSchedule.Location = New System.Drawing.Point(0, 71)
        Me.sprSchedule.Name = "sprSchedule"
        Me.sprSchedule.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSchedule_Sheet1})
        Me.sprSchedule.Size = New System.Drawing.Size(1280, 819)
        Me.sprSchedule.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprSchedule.TabIndex = 24
        '
        'sprSchedule_Sheet1
        '
        Me.sprSchedule_Sheet1.Reset()
        Me.sprSchedule_Sheet1.SheetName = "Sheet1"
        Me.sprSchedule_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSchedule_Sheet1.ColumnCount = 36
        Me.sprSchedule_Sheet1.RowCount = 0
        Me.sprSchedule_Sheet1.ActiveColumnIndex = -1
        Me.sprSchedule_Sheet1.ActiveRowIndex = -1
        Me.sprSchedule_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSchedule_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병동"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "분류"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "종류"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 35).Value = "합계"
        Me.sprSchedule_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(0).Label = "병동"
        Me.sprSchedule_Sheet1.Columns.Get(0).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSchedule_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.sprSchedule_Sheet1.Columns.Get(1).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprSchedule_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSchedule_Sheet1.Columns.Get(2).Label = "분류"
        Me.sprSchedule_Sheet1.Columns.Get(2).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(2).Width = 100.0!
        Me.sprSchedule_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSchedule_Sheet1.Columns.Get(3).Label = "종류"
        Me.sprSchedule_Sheet1.Columns.Get(3).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(3).Width = 110.0!
        Me.sprSchedule_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(4).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(4).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(5).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(5).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(6).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(6).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(7).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(7).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(8).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(8).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(9).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(9).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(10).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(10).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(11).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(11).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(12).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(12).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(13).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(13).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(14).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(14).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(15).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(15).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(16).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(16).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(17).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(17).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(18).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(18).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(19).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(19).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(20).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(20).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(21).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(21).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(22).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(22).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(23).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(23).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(24).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(24).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(25).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(25).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(26).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(26).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(27).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(27).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(28).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(28).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(29).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(29).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(30).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(30).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(31).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(31).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(32).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(32).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(32).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(32).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(33).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(33).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(33).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(33).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(34).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(34).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(34).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(34).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(35).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(35).Label = "합계"
        Me.sprSchedule_Sheet1.Columns.Get(35).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(35).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(35).Width = 70.0!
        Me.sprSchedule_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.DefaultStyle.Locked = False
        Me.sprSchedule_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        ColumnHeaderRenderer.BackColor = System.Drawing.SystemColors.Control
        ColumnHeaderRenderer.BackColor2 = System.Drawing.Color.Empty
        ColumnHeaderRenderer.DarkColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        ColumnHeaderRenderer.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderRenderer.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        ColumnHeaderRenderer.LightColor = System.Drawing.Color.Empty
        ColumnHeaderRenderer.Name = ""
        ColumnHeaderRenderer.TextRotationAngle = 0.0R
        ColumnHeaderRenderer.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.Renderer = ColumnHeaderRenderer
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSchedule_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSchedule_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.RowHeader.Visible = False
        Me.sprSchedule_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSchedule_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSchedule_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSchedule_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Bar
        '
        '
        '
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Location = New System.Drawing.Point(5, 933)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1270, 23)
        Me.Bar.TabIndex = 36
        Me.Bar.Text = "ProgressBarX1"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.PanelEx3.Controls.Add(Me.cmdExit)
        Me.PanelEx3.Controls.Add(Me.cmdStart)
        Me.PanelEx3.Controls.Add(Me.cmdExcel)
        Me.PanelEx3.Controls.Add(Me.cmdPrinter)
        Me.PanelEx3.Controls.Add(Me.cmdPrint)
        Me.PanelEx3.Controls.Add(Me.PanelEx2)
        Me.PanelEx3.Controls.Add(Me.PanelEx1)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1280, 41)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 136
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtChartH1)
        Me.Panel1.Controls.Add(Me.LabelX5)
        Me.Panel1.Controls.Add(Me.dtpEymd)
        Me.Panel1.Controls.Add(Me.dtpSymd)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.cmbWeibgu)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.cmbDong)
        Me.Panel1.Controls.Add(Me.LabelX3)
        Me.Panel1.Controls.Add(Me.cmbBase)
        Me.Panel1.Controls.Add(Me.LabelX4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1280, 30)
        Me.Panel1.TabIndex = 140
        '
        'TxtChartH1
        '
        '
        '
        '
        Me.TxtChartH1.Border.Class = "TextBoxBorder"
        Me.TxtChartH1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtChartH1.ButtonCustom.Symbol = ChrW(&HF00D)
        Me.TxtChartH1.ButtonCustom2.Symbol = ChrW(&HF002)
        Me.TxtChartH1.ButtonCustom2.Visible = True
        Me.TxtChartH1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TxtChartH1.Location = New System.Drawing.Point(489, 4)
        Me.TxtChartH1.Name = "TxtChartH1"
        Me.TxtChartH1.PreventEnterBeep = True
        Me.TxtChartH1.Size = New System.Drawing.Size(160, 22)
        Me.TxtChartH1.TabIndex = 20
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(452, 8)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(34, 19)
        Me.LabelX5.TabIndex = 21
        Me.LabelX5.Text = "차트"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'FrmPtPatientStastics
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 890)
        Me.Controls.Add(Me.sprSchedule)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.Bar)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmPtPatientStastics"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "환자별스케줄통계"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSchedule_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbDong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbBase As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents optMonth As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optDay As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents optProcess3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents cmdStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrinter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprSchedule As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSchedule_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TxtChartH1 As cspControls.txtChartH
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
End Class
