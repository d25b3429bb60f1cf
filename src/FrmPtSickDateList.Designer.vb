<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPtSickDateList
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
        Dim ColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim ColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim ColumnHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim ColumnHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ColumnHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPtSickDateList))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.StyleManager2 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.cmdPrinter = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdStart = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmbWeibgu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.optProcess2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optProcess1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optProcess = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbTerm = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.mnuPopup = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuSickDate = New DevComponents.DotNetBar.ButtonItem()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.PanelEx2.SuspendLayout()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ColumnHeaderRenderer1
        '
        ColumnHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        ColumnHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        ColumnHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        ColumnHeaderRenderer1.PictureZoomEffect = False
        ColumnHeaderRenderer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        ColumnHeaderRenderer1.TextRotationAngle = 0.0R
        ColumnHeaderRenderer1.ZoomFactor = 1.0!
        '
        'ColumnHeaderRenderer2
        '
        ColumnHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        ColumnHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        ColumnHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        ColumnHeaderRenderer2.PictureZoomEffect = False
        ColumnHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        ColumnHeaderRenderer2.TextRotationAngle = 0.0R
        ColumnHeaderRenderer2.ZoomFactor = 1.0!
        '
        'ColumnHeaderRenderer3
        '
        ColumnHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        ColumnHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        ColumnHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderRenderer3.Name = "EnhancedRowHeaderRenderer3"
        ColumnHeaderRenderer3.PictureZoomEffect = False
        ColumnHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        ColumnHeaderRenderer3.TextRotationAngle = 0.0R
        ColumnHeaderRenderer3.ZoomFactor = 1.0!
        '
        'ColumnHeaderRenderer4
        '
        ColumnHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        ColumnHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        ColumnHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderRenderer4.Name = "EnhancedRowHeaderRenderer4"
        ColumnHeaderRenderer4.PictureZoomEffect = False
        ColumnHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        ColumnHeaderRenderer4.TextRotationAngle = 0.0R
        ColumnHeaderRenderer4.ZoomFactor = 1.0!
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'StyleManager2
        '
        Me.StyleManager2.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager2.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager2.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'cmdPrinter
        '
        Me.cmdPrinter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrinter.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdPrinter.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrinter.Location = New System.Drawing.Point(1142, 7)
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrinter.Size = New System.Drawing.Size(65, 35)
        Me.cmdPrinter.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdPrinter.Symbol = ChrW(&HF013)
        Me.cmdPrinter.SymbolSize = 15.0!
        Me.cmdPrinter.TabIndex = 159
        Me.cmdPrinter.Text = "설정"
        '
        'cmdExcel
        '
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(1076, 7)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExcel.Size = New System.Drawing.Size(65, 35)
        Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExcel.Symbol = ChrW(&HF022)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 158
        Me.cmdExcel.Text = "엑셀"
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStart.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdStart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(944, 7)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdStart.Size = New System.Drawing.Size(65, 35)
        Me.cmdStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdStart.Symbol = ChrW(&HF01D)
        Me.cmdStart.SymbolSize = 15.0!
        Me.cmdStart.TabIndex = 157
        Me.cmdStart.Text = "조회"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1010, 7)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(65, 35)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 155
        Me.cmdPrint.Text = "출력"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1208, 7)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(65, 35)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 156
        Me.cmdExit.Text = "종료"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(18, 94)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(50, 23)
        Me.LabelX1.TabIndex = 5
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
        Me.cmbWeibgu.Location = New System.Drawing.Point(64, 50)
        Me.cmbWeibgu.Name = "cmbWeibgu"
        Me.cmbWeibgu.Size = New System.Drawing.Size(78, 23)
        Me.cmbWeibgu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbWeibgu.TabIndex = 6
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(215, 53)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(120, 23)
        Me.LabelX2.TabIndex = 7
        Me.LabelX2.Text = "발병일자등록여부"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx2.Controls.Add(Me.optProcess2)
        Me.PanelEx2.Controls.Add(Me.optProcess1)
        Me.PanelEx2.Controls.Add(Me.optProcess)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(336, 50)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(183, 29)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 8
        '
        'optProcess2
        '
        Me.optProcess2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess2.Location = New System.Drawing.Point(115, 3)
        Me.optProcess2.Name = "optProcess2"
        Me.optProcess2.Size = New System.Drawing.Size(65, 23)
        Me.optProcess2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optProcess2.TabIndex = 14
        Me.optProcess2.Text = "미등록"
        '
        'optProcess1
        '
        Me.optProcess1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess1.Checked = True
        Me.optProcess1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optProcess1.CheckValue = "Y"
        Me.optProcess1.Location = New System.Drawing.Point(59, 3)
        Me.optProcess1.Name = "optProcess1"
        Me.optProcess1.Size = New System.Drawing.Size(50, 23)
        Me.optProcess1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optProcess1.TabIndex = 13
        Me.optProcess1.Text = "등록"
        '
        'optProcess
        '
        Me.optProcess.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess.Location = New System.Drawing.Point(3, 3)
        Me.optProcess.Name = "optProcess"
        Me.optProcess.Size = New System.Drawing.Size(50, 23)
        Me.optProcess.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optProcess.TabIndex = 12
        Me.optProcess.Text = "전체"
        '
        'cmbTerm
        '
        Me.cmbTerm.DisplayMember = "Text"
        Me.cmbTerm.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTerm.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbTerm.FormattingEnabled = True
        Me.cmbTerm.ItemHeight = 17
        Me.cmbTerm.Location = New System.Drawing.Point(592, 53)
        Me.cmbTerm.Name = "cmbTerm"
        Me.cmbTerm.Size = New System.Drawing.Size(185, 23)
        Me.cmbTerm.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbTerm.TabIndex = 20
        Me.cmbTerm.Visible = False
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(546, 53)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(50, 23)
        Me.LabelX3.TabIndex = 19
        Me.LabelX3.Text = "기간"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX3.Visible = False
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(847, 54)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(70, 22)
        Me.LabelX4.TabIndex = 21
        Me.LabelX4.Text = "시작일자"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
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
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(911, 54)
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
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(135, 22)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtpSymd.TabIndex = 22
        Me.dtpSymd.Value = New Date(2017, 5, 2, 11, 53, 27, 0)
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
        Me.dtpEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(1128, 54)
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
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(135, 22)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtpEymd.TabIndex = 24
        Me.dtpEymd.Value = New Date(2017, 5, 2, 11, 53, 27, 0)
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(1060, 54)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(70, 23)
        Me.LabelX5.TabIndex = 23
        Me.LabelX5.Text = "종료일자"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprList.HorizontalScrollBar.TabIndex = 17
        Me.sprList.Location = New System.Drawing.Point(5, 82)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(1270, 779)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprList.TabIndex = 25
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        Me.sprList.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprList.VerticalScrollBar.TabIndex = 18
        Me.sprList.SetActiveViewport(0, -1, -1)
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        sprList_Sheet1.ColumnCount = 12
        sprList_Sheet1.RowCount = 0
        sprList_Sheet1.ActiveColumnIndex = -1
        sprList_Sheet1.ActiveRowIndex = -1
        sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "성"
        sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "나이"
        sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "병실"
        sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "발병일자"
        sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "입원일자"
        sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "시작일자"
        sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "종료일자"
        sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "지시오더"
        sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "지시내용"
        sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "Auto"
        sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprList_Sheet1.Columns.Get(0).Label = "차트번호"
        sprList_Sheet1.Columns.Get(0).Locked = True
        sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        sprList_Sheet1.Columns.Get(1).Label = "수진자명"
        sprList_Sheet1.Columns.Get(1).Locked = True
        sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprList_Sheet1.Columns.Get(2).Label = "성"
        sprList_Sheet1.Columns.Get(2).Locked = True
        sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.Columns.Get(2).Width = 30.0!
        sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprList_Sheet1.Columns.Get(3).Label = "나이"
        sprList_Sheet1.Columns.Get(3).Locked = True
        sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.Columns.Get(3).Width = 40.0!
        sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprList_Sheet1.Columns.Get(4).Label = "병실"
        sprList_Sheet1.Columns.Get(4).Locked = True
        sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.Columns.Get(4).Width = 80.0!
        sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprList_Sheet1.Columns.Get(5).Label = "발병일자"
        sprList_Sheet1.Columns.Get(5).Locked = True
        sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.Columns.Get(5).Width = 80.0!
        sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprList_Sheet1.Columns.Get(6).Label = "입원일자"
        sprList_Sheet1.Columns.Get(6).Locked = True
        sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.Columns.Get(6).Width = 80.0!
        sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprList_Sheet1.Columns.Get(7).Label = "시작일자"
        sprList_Sheet1.Columns.Get(7).Locked = True
        sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.Columns.Get(7).Width = 80.0!
        sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprList_Sheet1.Columns.Get(8).Label = "종료일자"
        sprList_Sheet1.Columns.Get(8).Locked = True
        sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.Columns.Get(8).Width = 80.0!
        TextCellType1.WordWrap = True
        sprList_Sheet1.Columns.Get(9).CellType = TextCellType1
        sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        sprList_Sheet1.Columns.Get(9).Label = "지시오더"
        sprList_Sheet1.Columns.Get(9).Locked = True
        sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.Columns.Get(9).Width = 230.0!
        TextCellType2.WordWrap = True
        sprList_Sheet1.Columns.Get(10).CellType = TextCellType2
        sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        sprList_Sheet1.Columns.Get(10).Label = "지시내용"
        sprList_Sheet1.Columns.Get(10).Locked = True
        sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.Columns.Get(10).Width = 450.0!
        sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprList_Sheet1.Columns.Get(11).Label = "Auto"
        sprList_Sheet1.Columns.Get(11).Locked = True
        sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.Columns.Get(11).Width = 40.0!
        sprList_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprList_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        sprList_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        sprList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        ColumnHeaderRenderer5.BackColor = System.Drawing.SystemColors.Control
        ColumnHeaderRenderer5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        ColumnHeaderRenderer5.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderRenderer5.Name = ""
        ColumnHeaderRenderer5.PictureZoomEffect = False
        ColumnHeaderRenderer5.RightToLeft = System.Windows.Forms.RightToLeft.No
        ColumnHeaderRenderer5.TextRotationAngle = 0.0R
        ColumnHeaderRenderer5.ZoomFactor = 1.0!
        sprList_Sheet1.FilterBarHeaderStyle.Renderer = ColumnHeaderRenderer5
        sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        sprList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        sprList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBarX1.Location = New System.Drawing.Point(5, 864)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(1270, 23)
        Me.ProgressBarX1.TabIndex = 27
        Me.ProgressBarX1.Text = "ProgressBarX1"
        '
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuPopup})
        Me.MenuBar.Location = New System.Drawing.Point(482, 252)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(87, 26)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.MenuBar.TabIndex = 34
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        'mnuPopup
        '
        Me.mnuPopup.AutoExpandOnClick = True
        Me.mnuPopup.Name = "mnuPopup"
        Me.mnuPopup.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuSickDate})
        Me.mnuPopup.Text = "팝업메뉴"
        '
        'mnuSickDate
        '
        Me.mnuSickDate.Name = "mnuSickDate"
        Me.mnuSickDate.Text = "발병일등록"
        '
        'UserResizeControl1
        '
        Me.UserResizeControl1._Combobox_DropDownWidth = False
        Me.UserResizeControl1._MaxLength_Replace_ToByte = False
        Me.UserResizeControl1._SelectAllOption = False
        Me.UserResizeControl1._Spread_DropDownWidth = False
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(1280, 890)
        Me.UserResizeControl1.TabIndex = 163
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(1280, 890)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'FrmPtSickDateList
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 890)
        Me.Controls.Add(Me.cmdPrinter)
        Me.Controls.Add(Me.cmdExcel)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.MenuBar)
        Me.Controls.Add(Me.ProgressBarX1)
        Me.Controls.Add(Me.sprList)
        Me.Controls.Add(Me.dtpEymd)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.dtpSymd)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.cmbTerm)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.cmbWeibgu)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmPtSickDateList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "발병일자별리스트"
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents StyleManager2 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents cmdPrinter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents optProcess As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cmbTerm As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents MenuBar As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents mnuPopup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuSickDate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
End Class
