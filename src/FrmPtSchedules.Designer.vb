<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPtSchedules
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
    Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
    Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
    Dim ColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
    Dim ColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPtSchedules))
    Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
    Me.chk1Page = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.cmbBase = New DevComponents.DotNetBar.Controls.ComboBoxEx()
    Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
    Me.cmbOperator = New DevComponents.DotNetBar.Controls.ComboBoxEx()
    Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
    Me.cmbCenter = New DevComponents.DotNetBar.Controls.ComboBoxEx()
    Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
    Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
    Me.lblEymd = New DevComponents.DotNetBar.LabelX()
    Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
    Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
    Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
    Me.cmdPrinter = New DevComponents.DotNetBar.ButtonX()
    Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
    Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
    Me.cmdStart = New DevComponents.DotNetBar.ButtonX()
    Me.sprSchedule = New FarPoint.Win.Spread.FpSpread()
    Me.sprSchedule_Sheet1 = New FarPoint.Win.Spread.SheetView()
    Me.sprSchedule_Sheet2 = New FarPoint.Win.Spread.SheetView()
    Me.chkExceptBigup = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.PanelEx1.SuspendLayout()
    CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.sprSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.sprSchedule_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.sprSchedule_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PanelEx1
    '
    Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.PanelEx1.Controls.Add(Me.cmdStart)
    Me.PanelEx1.Controls.Add(Me.chkExceptBigup)
    Me.PanelEx1.Controls.Add(Me.chk1Page)
    Me.PanelEx1.Controls.Add(Me.cmbBase)
    Me.PanelEx1.Controls.Add(Me.LabelX5)
    Me.PanelEx1.Controls.Add(Me.cmbOperator)
    Me.PanelEx1.Controls.Add(Me.LabelX4)
    Me.PanelEx1.Controls.Add(Me.cmbCenter)
    Me.PanelEx1.Controls.Add(Me.LabelX3)
    Me.PanelEx1.Controls.Add(Me.dtpEymd)
    Me.PanelEx1.Controls.Add(Me.lblEymd)
    Me.PanelEx1.Controls.Add(Me.dtpSymd)
    Me.PanelEx1.Controls.Add(Me.LabelX1)
    Me.PanelEx1.Controls.Add(Me.cmdExit)
    Me.PanelEx1.Controls.Add(Me.cmdPrinter)
    Me.PanelEx1.Controls.Add(Me.cmdExcel)
    Me.PanelEx1.Controls.Add(Me.cmdPrint)
    Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
    Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
    Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
    Me.PanelEx1.Name = "PanelEx1"
    Me.PanelEx1.Size = New System.Drawing.Size(1264, 38)
    Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx1.Style.GradientAngle = 90
    Me.PanelEx1.TabIndex = 4
    '
    'chk1Page
    '
    Me.chk1Page.AutoSize = True
    Me.chk1Page.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.chk1Page.Checked = True
    Me.chk1Page.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chk1Page.CheckValue = "Y"
    Me.chk1Page.Location = New System.Drawing.Point(830, 20)
    Me.chk1Page.Name = "chk1Page"
    Me.chk1Page.Size = New System.Drawing.Size(76, 18)
    Me.chk1Page.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.chk1Page.TabIndex = 33
    Me.chk1Page.Text = "한장출력"
    '
    'cmbBase
    '
    Me.cmbBase.DisplayMember = "Text"
    Me.cmbBase.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmbBase.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cmbBase.FormattingEnabled = True
    Me.cmbBase.ItemHeight = 17
    Me.cmbBase.Location = New System.Drawing.Point(658, 7)
    Me.cmbBase.Name = "cmbBase"
    Me.cmbBase.Size = New System.Drawing.Size(120, 23)
    Me.cmbBase.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.cmbBase.TabIndex = 32
    '
    'LabelX5
    '
    Me.LabelX5.AutoSize = True
    Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!)
    Me.LabelX5.Location = New System.Drawing.Point(621, 10)
    Me.LabelX5.Name = "LabelX5"
    Me.LabelX5.Size = New System.Drawing.Size(34, 19)
    Me.LabelX5.TabIndex = 31
    Me.LabelX5.Text = "분류"
    Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
    '
    'cmbOperator
    '
    Me.cmbOperator.DisplayMember = "Text"
    Me.cmbOperator.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmbOperator.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cmbOperator.FormattingEnabled = True
    Me.cmbOperator.ItemHeight = 17
    Me.cmbOperator.Location = New System.Drawing.Point(498, 7)
    Me.cmbOperator.Name = "cmbOperator"
    Me.cmbOperator.Size = New System.Drawing.Size(120, 23)
    Me.cmbOperator.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.cmbOperator.TabIndex = 30
    '
    'LabelX4
    '
    Me.LabelX4.AutoSize = True
    Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!)
    Me.LabelX4.Location = New System.Drawing.Point(461, 10)
    Me.LabelX4.Name = "LabelX4"
    Me.LabelX4.Size = New System.Drawing.Size(34, 19)
    Me.LabelX4.TabIndex = 29
    Me.LabelX4.Text = "담당"
    Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
    '
    'cmbCenter
    '
    Me.cmbCenter.DisplayMember = "Text"
    Me.cmbCenter.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmbCenter.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.cmbCenter.FormattingEnabled = True
    Me.cmbCenter.ItemHeight = 17
    Me.cmbCenter.Location = New System.Drawing.Point(358, 7)
    Me.cmbCenter.Name = "cmbCenter"
    Me.cmbCenter.Size = New System.Drawing.Size(100, 23)
    Me.cmbCenter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.cmbCenter.TabIndex = 28
    '
    'LabelX3
    '
    Me.LabelX3.AutoSize = True
    Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!)
    Me.LabelX3.Location = New System.Drawing.Point(321, 10)
    Me.LabelX3.Name = "LabelX3"
    Me.LabelX3.Size = New System.Drawing.Size(34, 19)
    Me.LabelX3.TabIndex = 27
    Me.LabelX3.Text = "센터"
    Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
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
    Me.dtpEymd.IsPopupCalendarOpen = False
    Me.dtpEymd.Location = New System.Drawing.Point(199, 8)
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
    Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 4, 1, 0, 0, 0, 0)
    Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
    Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
    Me.dtpEymd.Name = "dtpEymd"
    Me.dtpEymd.Size = New System.Drawing.Size(119, 22)
    Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.dtpEymd.TabIndex = 26
    Me.dtpEymd.Value = New Date(2017, 4, 26, 16, 48, 56, 0)
    '
    'lblEymd
    '
    Me.lblEymd.AutoSize = True
    Me.lblEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.lblEymd.Font = New System.Drawing.Font("돋움", 9.75!)
    Me.lblEymd.Location = New System.Drawing.Point(165, 11)
    Me.lblEymd.Name = "lblEymd"
    Me.lblEymd.Size = New System.Drawing.Size(34, 19)
    Me.lblEymd.TabIndex = 25
    Me.lblEymd.Text = "종료"
    Me.lblEymd.TextAlignment = System.Drawing.StringAlignment.Center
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
    Me.dtpSymd.IsPopupCalendarOpen = False
    Me.dtpSymd.Location = New System.Drawing.Point(42, 8)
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
    Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 4, 1, 0, 0, 0, 0)
    Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
    Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
    Me.dtpSymd.Name = "dtpSymd"
    Me.dtpSymd.Size = New System.Drawing.Size(119, 22)
    Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.dtpSymd.TabIndex = 24
    Me.dtpSymd.Value = New Date(2017, 4, 26, 16, 48, 56, 0)
    '
    'LabelX1
    '
    Me.LabelX1.AutoSize = True
    Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!)
    Me.LabelX1.Location = New System.Drawing.Point(5, 11)
    Me.LabelX1.Name = "LabelX1"
    Me.LabelX1.Size = New System.Drawing.Size(34, 19)
    Me.LabelX1.TabIndex = 23
    Me.LabelX1.Text = "시작"
    Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
    '
    'cmdExit
    '
    Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
    Me.cmdExit.Location = New System.Drawing.Point(1194, 3)
    Me.cmdExit.Name = "cmdExit"
    Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
    Me.cmdExit.Size = New System.Drawing.Size(67, 32)
    Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.cmdExit.Symbol = ChrW(&HF011)
    Me.cmdExit.SymbolColor = System.Drawing.Color.Red
    Me.cmdExit.SymbolSize = 15.0!
    Me.cmdExit.TabIndex = 22
    Me.cmdExit.Text = "종료"
    '
    'cmdPrinter
    '
    Me.cmdPrinter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.cmdPrinter.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
    Me.cmdPrinter.Location = New System.Drawing.Point(1124, 3)
    Me.cmdPrinter.Name = "cmdPrinter"
    Me.cmdPrinter.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
    Me.cmdPrinter.Size = New System.Drawing.Size(67, 32)
    Me.cmdPrinter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.cmdPrinter.Symbol = ChrW(&HF013)
    Me.cmdPrinter.SymbolSize = 15.0!
    Me.cmdPrinter.TabIndex = 21
    Me.cmdPrinter.Text = "설정"
    '
    'cmdExcel
    '
    Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
    Me.cmdExcel.Location = New System.Drawing.Point(1054, 3)
    Me.cmdExcel.Name = "cmdExcel"
    Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
    Me.cmdExcel.Size = New System.Drawing.Size(67, 32)
    Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.cmdExcel.Symbol = ChrW(&HF022)
    Me.cmdExcel.SymbolSize = 15.0!
    Me.cmdExcel.TabIndex = 20
    Me.cmdExcel.Text = "엑셀"
    '
    'cmdPrint
    '
    Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
    Me.cmdPrint.Location = New System.Drawing.Point(984, 3)
    Me.cmdPrint.Name = "cmdPrint"
    Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
    Me.cmdPrint.Size = New System.Drawing.Size(67, 32)
    Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.cmdPrint.Symbol = ChrW(&HF02F)
    Me.cmdPrint.SymbolSize = 15.0!
    Me.cmdPrint.TabIndex = 19
    Me.cmdPrint.Text = "출력"
    '
    'cmdStart
    '
    Me.cmdStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.cmdStart.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
    Me.cmdStart.Location = New System.Drawing.Point(914, 3)
    Me.cmdStart.Name = "cmdStart"
    Me.cmdStart.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
    Me.cmdStart.Size = New System.Drawing.Size(67, 32)
    Me.cmdStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.cmdStart.Symbol = ChrW(&HF01D)
    Me.cmdStart.SymbolSize = 15.0!
    Me.cmdStart.TabIndex = 18
    Me.cmdStart.Text = "조회"
    '
    'sprSchedule
    '
    Me.sprSchedule.AccessibleDescription = "sprSchedule, Sheet1, Row 0, Column 0, "
    Me.sprSchedule.Dock = System.Windows.Forms.DockStyle.Fill
    Me.sprSchedule.FocusRenderer = EnhancedFocusIndicatorRenderer1
    Me.sprSchedule.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
    Me.sprSchedule.HorizontalScrollBar.Name = ""
    Me.sprSchedule.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
    Me.sprSchedule.Location = New System.Drawing.Point(0, 38)
    Me.sprSchedule.Name = "sprSchedule"
    Me.sprSchedule.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSchedule_Sheet1, Me.sprSchedule_Sheet2})
    Me.sprSchedule.Size = New System.Drawing.Size(1264, 823)
    Me.sprSchedule.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
    Me.sprSchedule.TabIndex = 8
    Me.sprSchedule.TabStripInsertTab = False
    '
    'sprSchedule_Sheet1
    '
    Me.sprSchedule_Sheet1.Reset()
    Me.sprSchedule_Sheet1.SheetName = "일자별"
    Me.sprSchedule_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
    Me.sprSchedule_Sheet1.ColumnCount = 1
    Me.sprSchedule_Sheet1.ColumnHeader.RowCount = 2
    Me.sprSchedule_Sheet1.RowCount = 1
    Me.sprSchedule_Sheet1.RowHeader.ColumnCount = 2
    Me.sprSchedule_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
    Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.Locked = False
    Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
    Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
    Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
    Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.Locked = False
    Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
    Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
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
    Me.sprSchedule_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
    Me.sprSchedule_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.sprSchedule_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    Me.sprSchedule_Sheet1.FilterBarHeaderStyle.Locked = False
    Me.sprSchedule_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
    ColumnHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
    ColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
    ColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
    ColumnHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    ColumnHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
    ColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
    ColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
    ColumnHeaderRenderer1.Name = ""
    ColumnHeaderRenderer1.TextRotationAngle = 0.0R
    ColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
    Me.sprSchedule_Sheet1.FilterBarHeaderStyle.Renderer = ColumnHeaderRenderer1
    Me.sprSchedule_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    Me.sprSchedule_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
    Me.sprSchedule_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
    Me.sprSchedule_Sheet1.RowHeader.Columns.Default.Resizable = False
    Me.sprSchedule_Sheet1.RowHeader.Columns.Get(0).Width = 50.0!
    Me.sprSchedule_Sheet1.RowHeader.Columns.Get(1).Width = 50.0!
    Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.Locked = False
    Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
    Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprSchedule_Sheet1.Rows.Default.Height = 18.0!
    Me.sprSchedule_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprSchedule_Sheet1.SheetCornerStyle.Locked = False
    Me.sprSchedule_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
    Me.sprSchedule_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprSchedule_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
    '
    'sprSchedule_Sheet2
    '
    Me.sprSchedule_Sheet2.Reset()
    Me.sprSchedule_Sheet2.SheetName = "종류별"
    Me.sprSchedule_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
    Me.sprSchedule_Sheet2.ColumnCount = 2
    Me.sprSchedule_Sheet2.ColumnHeader.RowCount = 3
    Me.sprSchedule_Sheet2.RowCount = 1
    Me.sprSchedule_Sheet2.RowHeader.ColumnCount = 2
    Me.sprSchedule_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
    Me.sprSchedule_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprSchedule_Sheet2.ColumnFooter.DefaultStyle.Locked = False
    Me.sprSchedule_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
    Me.sprSchedule_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprSchedule_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprSchedule_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
    Me.sprSchedule_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
    Me.sprSchedule_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprSchedule_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprSchedule_Sheet2.ColumnHeader.DefaultStyle.Locked = False
    Me.sprSchedule_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
    Me.sprSchedule_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprSchedule_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    Me.sprSchedule_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    Me.sprSchedule_Sheet2.Columns.Get(0).Width = 50.0!
    Me.sprSchedule_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    Me.sprSchedule_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    Me.sprSchedule_Sheet2.Columns.Get(1).Width = 50.0!
    Me.sprSchedule_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.DefaultStyle.Locked = False
    Me.sprSchedule_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
    Me.sprSchedule_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprSchedule_Sheet2.FilterBar.DefaultStyle.Locked = False
    Me.sprSchedule_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
    Me.sprSchedule_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprSchedule_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
    Me.sprSchedule_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.sprSchedule_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    Me.sprSchedule_Sheet2.FilterBarHeaderStyle.Locked = False
    Me.sprSchedule_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
    ColumnHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
    ColumnHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
    ColumnHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
    ColumnHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    ColumnHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
    ColumnHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
    ColumnHeaderRenderer2.LightColor = System.Drawing.Color.Empty
    ColumnHeaderRenderer2.Name = ""
    ColumnHeaderRenderer2.TextRotationAngle = 0.0R
    ColumnHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
    Me.sprSchedule_Sheet2.FilterBarHeaderStyle.Renderer = ColumnHeaderRenderer2
    Me.sprSchedule_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    Me.sprSchedule_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
    Me.sprSchedule_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
    Me.sprSchedule_Sheet2.RowHeader.Columns.Default.Resizable = False
    Me.sprSchedule_Sheet2.RowHeader.Columns.Get(0).Width = 50.0!
    Me.sprSchedule_Sheet2.RowHeader.Columns.Get(1).Width = 50.0!
    Me.sprSchedule_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprSchedule_Sheet2.RowHeader.DefaultStyle.Locked = False
    Me.sprSchedule_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
    Me.sprSchedule_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprSchedule_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
    Me.sprSchedule_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprSchedule_Sheet2.SheetCornerStyle.Locked = False
    Me.sprSchedule_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
    Me.sprSchedule_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprSchedule_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
    '
    'chkExceptBigup
    '
    Me.chkExceptBigup.AutoSize = True
    Me.chkExceptBigup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.chkExceptBigup.Location = New System.Drawing.Point(830, 3)
    Me.chkExceptBigup.Name = "chkExceptBigup"
    Me.chkExceptBigup.Size = New System.Drawing.Size(88, 18)
    Me.chkExceptBigup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.chkExceptBigup.TabIndex = 34
    Me.chkExceptBigup.Text = "비급여제외"
    Me.chkExceptBigup.TextColor = System.Drawing.Color.Red
    '
    'FrmPtSchedules
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1264, 861)
    Me.Controls.Add(Me.sprSchedule)
    Me.Controls.Add(Me.PanelEx1)
    Me.DoubleBuffered = True
    Me.EnableGlass = False
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "FrmPtSchedules"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = "물리치료스케줄 현황"
    Me.PanelEx1.ResumeLayout(False)
    Me.PanelEx1.PerformLayout()
    CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.sprSchedule, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.sprSchedule_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.sprSchedule_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrinter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbBase As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbOperator As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbCenter As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblEymd As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprSchedule As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSchedule_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprSchedule_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chk1Page As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkExceptBigup As DevComponents.DotNetBar.Controls.CheckBoxX

End Class
