Imports miteNo
Partial Class FrmLabResultList
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim EnhancedColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim EnhancedColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer1 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.cmdStart = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrinter = New DevComponents.DotNetBar.ButtonX()
        Me.화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.optWeibgu1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optWeibgu2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optWeibgu = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbByungDong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.optProcess2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optProcess = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optProcess1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.chkOverlap = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkUnFolder = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optOption3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optOption1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optOption2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblCode = New DevExpress.XtraEditors.LabelControl()
        Me.ddYsSearch = New cspControls.DropDownYsSearch()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlSelect = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.sprResult = New FarPoint.Win.Spread.FpSpread()
        Me.sprResult_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprResult_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprResult_Sheet3 = New FarPoint.Win.Spread.SheetView()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlSelect.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.sprResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprResult_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprResult_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprResult_Sheet3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStart.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdStart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(940, 3)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdStart.Size = New System.Drawing.Size(65, 31)
        Me.cmdStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdStart.Symbol = ChrW(&HF01D)
        Me.cmdStart.SymbolSize = 15.0!
        Me.cmdStart.TabIndex = 137
        Me.cmdStart.Text = "조회"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1212, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(65, 31)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 136
        Me.cmdExit.Text = "종료"
        '
        'cmdPrinter
        '
        Me.cmdPrinter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrinter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrinter.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdPrinter.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrinter.Location = New System.Drawing.Point(1072, 3)
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrinter.Size = New System.Drawing.Size(73, 31)
        Me.cmdPrinter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrinter.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.화면저장, Me.화면초기화})
        Me.cmdPrinter.Symbol = ChrW(&HF013)
        Me.cmdPrinter.SymbolSize = 15.0!
        Me.cmdPrinter.TabIndex = 135
        Me.cmdPrinter.Text = "설정"
        '
        '화면저장
        '
        Me.화면저장.GlobalItem = False
        Me.화면저장.Name = "화면저장"
        Me.화면저장.Text = "화면저장"
        '
        '화면초기화
        '
        Me.화면초기화.GlobalItem = False
        Me.화면초기화.Name = "화면초기화"
        Me.화면초기화.Text = "화면초기화"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1006, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(65, 31)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 134
        Me.cmdPrint.Text = "출력"
        '
        'cmdExcel
        '
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(1146, 3)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExcel.Size = New System.Drawing.Size(65, 31)
        Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExcel.Symbol = ChrW(&HF013)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 139
        Me.cmdExcel.Text = "엑셀"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(2, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 21)
        Me.LabelX1.TabIndex = 140
        Me.LabelX1.Text = "외래/입원"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'optWeibgu1
        '
        Me.optWeibgu1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optWeibgu1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optWeibgu1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optWeibgu1.Location = New System.Drawing.Point(83, 4)
        Me.optWeibgu1.Name = "optWeibgu1"
        Me.optWeibgu1.Size = New System.Drawing.Size(55, 23)
        Me.optWeibgu1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optWeibgu1.TabIndex = 141
        Me.optWeibgu1.Text = "입원"
        '
        'optWeibgu2
        '
        Me.optWeibgu2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optWeibgu2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optWeibgu2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optWeibgu2.Location = New System.Drawing.Point(144, 4)
        Me.optWeibgu2.Name = "optWeibgu2"
        Me.optWeibgu2.Size = New System.Drawing.Size(55, 23)
        Me.optWeibgu2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optWeibgu2.TabIndex = 142
        Me.optWeibgu2.Text = "외래"
        '
        'optWeibgu
        '
        Me.optWeibgu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optWeibgu.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optWeibgu.Checked = True
        Me.optWeibgu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optWeibgu.CheckValue = "Y"
        Me.optWeibgu.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optWeibgu.Location = New System.Drawing.Point(205, 4)
        Me.optWeibgu.Name = "optWeibgu"
        Me.optWeibgu.Size = New System.Drawing.Size(55, 23)
        Me.optWeibgu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optWeibgu.TabIndex = 143
        Me.optWeibgu.Text = "전체"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(3, 1)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(60, 23)
        Me.LabelX2.TabIndex = 144
        Me.LabelX2.Text = "진료실"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 17
        Me.cmbJinchal.Location = New System.Drawing.Point(69, 1)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(126, 23)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 145
        '
        'cmbByungDong
        '
        Me.cmbByungDong.DisplayMember = "Text"
        Me.cmbByungDong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbByungDong.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbByungDong.FormattingEnabled = True
        Me.cmbByungDong.ItemHeight = 17
        Me.cmbByungDong.Location = New System.Drawing.Point(265, 1)
        Me.cmbByungDong.Name = "cmbByungDong"
        Me.cmbByungDong.Size = New System.Drawing.Size(76, 23)
        Me.cmbByungDong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbByungDong.TabIndex = 147
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(209, 1)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(50, 23)
        Me.LabelX3.TabIndex = 146
        Me.LabelX3.Text = "병동"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'optProcess2
        '
        Me.optProcess2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess2.Checked = True
        Me.optProcess2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optProcess2.CheckValue = "Y"
        Me.optProcess2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optProcess2.Location = New System.Drawing.Point(135, 3)
        Me.optProcess2.Name = "optProcess2"
        Me.optProcess2.Size = New System.Drawing.Size(55, 14)
        Me.optProcess2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optProcess2.TabIndex = 154
        Me.optProcess2.Text = "전체"
        '
        'optProcess
        '
        Me.optProcess.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optProcess.Location = New System.Drawing.Point(3, 3)
        Me.optProcess.Name = "optProcess"
        Me.optProcess.Size = New System.Drawing.Size(65, 14)
        Me.optProcess.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optProcess.TabIndex = 152
        Me.optProcess.Text = "미처리"
        '
        'optProcess1
        '
        Me.optProcess1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optProcess1.Location = New System.Drawing.Point(74, 3)
        Me.optProcess1.Name = "optProcess1"
        Me.optProcess1.Size = New System.Drawing.Size(55, 14)
        Me.optProcess1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optProcess1.TabIndex = 153
        Me.optProcess1.Text = "처리"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(837, 5)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(70, 22)
        Me.LabelX4.TabIndex = 152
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
        Me.dtpSymd.Location = New System.Drawing.Point(913, 5)
        '
        '
        '
        '
        '
        '
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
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
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 10, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(140, 22)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpSymd.TabIndex = 153
        Me.dtpSymd.Value = New Date(2017, 10, 25, 14, 22, 40, 0)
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
        Me.dtpEymd.Location = New System.Drawing.Point(1135, 5)
        '
        '
        '
        '
        '
        '
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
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
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 10, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(140, 22)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEymd.TabIndex = 155
        Me.dtpEymd.Value = New Date(2017, 10, 25, 14, 22, 40, 0)
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(1059, 6)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(70, 21)
        Me.LabelX5.TabIndex = 154
        Me.LabelX5.Text = "종료일자"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.cmdStart)
        Me.PanelEx3.Controls.Add(Me.chkOverlap)
        Me.PanelEx3.Controls.Add(Me.chkUnFolder)
        Me.PanelEx3.Controls.Add(Me.optOption3)
        Me.PanelEx3.Controls.Add(Me.optOption1)
        Me.PanelEx3.Controls.Add(Me.optOption2)
        Me.PanelEx3.Controls.Add(Me.lblCode)
        Me.PanelEx3.Controls.Add(Me.ddYsSearch)
        Me.PanelEx3.Controls.Add(Me.cmdPrint)
        Me.PanelEx3.Controls.Add(Me.cmdPrinter)
        Me.PanelEx3.Controls.Add(Me.cmdExit)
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
        Me.PanelEx3.TabIndex = 271
        Me.PanelEx3.Text = "일자별 결과 리스트"
        '
        'chkOverlap
        '
        Me.chkOverlap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkOverlap.AutoSize = True
        Me.chkOverlap.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOverlap.Location = New System.Drawing.Point(868, 9)
        Me.chkOverlap.Name = "chkOverlap"
        Me.chkOverlap.Size = New System.Drawing.Size(80, 18)
        Me.chkOverlap.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkOverlap.TabIndex = 140
        Me.chkOverlap.Text = "중복표시"
        '
        'chkUnFolder
        '
        Me.chkUnFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUnFolder.AutoSize = True
        Me.chkUnFolder.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUnFolder.Location = New System.Drawing.Point(786, 9)
        Me.chkUnFolder.Name = "chkUnFolder"
        Me.chkUnFolder.Size = New System.Drawing.Size(92, 18)
        Me.chkUnFolder.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkUnFolder.TabIndex = 288
        Me.chkUnFolder.Text = "자세히보기"
        '
        'optOption3
        '
        Me.optOption3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optOption3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optOption3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optOption3.Location = New System.Drawing.Point(403, 7)
        Me.optOption3.Name = "optOption3"
        Me.optOption3.Size = New System.Drawing.Size(98, 23)
        Me.optOption3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optOption3.TabIndex = 287
        Me.optOption3.Text = "종류별TAT"
        '
        'optOption1
        '
        Me.optOption1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optOption1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optOption1.Checked = True
        Me.optOption1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optOption1.CheckValue = "Y"
        Me.optOption1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optOption1.Location = New System.Drawing.Point(224, 7)
        Me.optOption1.Name = "optOption1"
        Me.optOption1.Size = New System.Drawing.Size(73, 23)
        Me.optOption1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optOption1.TabIndex = 285
        Me.optOption1.Text = "리스트"
        '
        'optOption2
        '
        Me.optOption2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optOption2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optOption2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optOption2.Location = New System.Drawing.Point(303, 7)
        Me.optOption2.Name = "optOption2"
        Me.optOption2.Size = New System.Drawing.Size(95, 23)
        Me.optOption2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optOption2.TabIndex = 286
        Me.optOption2.Text = "코드별TAT"
        '
        'lblCode
        '
        Me.lblCode.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCode.Appearance.Options.UseFont = True
        Me.lblCode.Location = New System.Drawing.Point(507, 13)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(52, 12)
        Me.lblCode.TabIndex = 284
        Me.lblCode.Text = "검사코드"
        '
        'ddYsSearch
        '
        Me.ddYsSearch.HCode = "09"
        Me.ddYsSearch.Location = New System.Drawing.Point(565, 5)
        Me.ddYsSearch.Name = "ddYsSearch"
        Me.ddYsSearch.Size = New System.Drawing.Size(215, 26)
        Me.ddYsSearch.TabIndex = 283
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlSelect)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.optWeibgu1)
        Me.Panel1.Controls.Add(Me.optWeibgu2)
        Me.Panel1.Controls.Add(Me.optWeibgu)
        Me.Panel1.Controls.Add(Me.dtpEymd)
        Me.Panel1.Controls.Add(Me.LabelX5)
        Me.Panel1.Controls.Add(Me.dtpSymd)
        Me.Panel1.Controls.Add(Me.LabelX4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1280, 33)
        Me.Panel1.TabIndex = 272
        '
        'pnlSelect
        '
        Me.pnlSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSelect.Controls.Add(Me.LabelX2)
        Me.pnlSelect.Controls.Add(Me.Panel2)
        Me.pnlSelect.Controls.Add(Me.cmbByungDong)
        Me.pnlSelect.Controls.Add(Me.LabelX3)
        Me.pnlSelect.Controls.Add(Me.cmbJinchal)
        Me.pnlSelect.Location = New System.Drawing.Point(268, 2)
        Me.pnlSelect.Name = "pnlSelect"
        Me.pnlSelect.Size = New System.Drawing.Size(570, 28)
        Me.pnlSelect.TabIndex = 274
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.optProcess)
        Me.Panel2.Controls.Add(Me.optProcess2)
        Me.Panel2.Controls.Add(Me.optProcess1)
        Me.Panel2.Location = New System.Drawing.Point(358, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 22)
        Me.Panel2.TabIndex = 273
        '
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 832)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1280, 23)
        Me.Bar.TabIndex = 274
        Me.Bar.Text = "ProgressBarX1"
        '
        'sprResult
        '
        Me.sprResult.AccessibleDescription = "sprResult, TAT, Row 0, Column 0"
        Me.sprResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprResult.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprResult.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        '
        '
        '
        Me.sprResult.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprResult.HorizontalScrollBar.Name = ""
        Me.sprResult.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprResult.Location = New System.Drawing.Point(0, 70)
        Me.sprResult.Name = "sprResult"
        NamedStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.Font = Nothing
        EnhancedColumnHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.Name = Nothing
        EnhancedColumnHeaderRenderer1.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle1.Renderer = EnhancedColumnHeaderRenderer1
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        FilterBarCellType1.FormatString = ""
        NamedStyle2.CellType = FilterBarCellType1
        NamedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.Renderer = FilterBarCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.Font = Nothing
        EnhancedColumnHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.Name = Nothing
        EnhancedColumnHeaderRenderer2.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle3.Renderer = EnhancedColumnHeaderRenderer2
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle4.Renderer = EnhancedRowHeaderRenderer1
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle5.Renderer = EnhancedCornerRenderer1
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle6.BackColor = System.Drawing.Color.Empty
        NamedStyle6.CellType = GeneralCellType1
        NamedStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle6.Renderer = GeneralCellType1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprResult_Sheet1, Me.sprResult_Sheet2, Me.sprResult_Sheet3})
        Me.sprResult.Size = New System.Drawing.Size(1280, 762)
        Me.sprResult.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprResult.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6})
        Me.sprResult.TabIndex = 275
        Me.sprResult.TabStripRatio = 0R
        '
        '
        '
        Me.sprResult.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprResult.VerticalScrollBar.Name = ""
        Me.sprResult.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        '
        'sprResult_Sheet1
        '
        Me.sprResult_Sheet1.Reset()
        Me.sprResult_Sheet1.SheetName = "리스트"
        Me.sprResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprResult_Sheet1.ColumnCount = 25
        Me.sprResult_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprResult_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "병동"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수진자명"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "외/입"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "진료실"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "처방코드"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "약수가명칭"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "C"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "검사명칭"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "결과치"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "단위"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "정상범위"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "검사일자"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "검체"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "검사코드"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "위탁"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "User"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "검사담당"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "접수시간"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "보고시간"
        Me.sprResult_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "소요시간"
        Me.sprResult_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.sprResult_Sheet1.Columns.Get(0).Tag = "처방일자"
        Me.sprResult_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprResult_Sheet1.Columns.Get(1).Label = "병동"
        Me.sprResult_Sheet1.Columns.Get(1).Tag = "병동"
        Me.sprResult_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprResult_Sheet1.Columns.Get(2).Label = "차트번호"
        Me.sprResult_Sheet1.Columns.Get(2).Tag = "차트번호"
        Me.sprResult_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(2).Width = 65.0!
        Me.sprResult_Sheet1.Columns.Get(3).Label = "유형"
        Me.sprResult_Sheet1.Columns.Get(3).Tag = "유형"
        Me.sprResult_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprResult_Sheet1.Columns.Get(4).Label = "수진자명"
        Me.sprResult_Sheet1.Columns.Get(4).Tag = "수진자명"
        Me.sprResult_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(5).Label = "성"
        Me.sprResult_Sheet1.Columns.Get(5).Tag = "성"
        Me.sprResult_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(5).Width = 23.0!
        Me.sprResult_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(6).Label = "나이"
        Me.sprResult_Sheet1.Columns.Get(6).Tag = "나이"
        Me.sprResult_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(6).Width = 39.0!
        Me.sprResult_Sheet1.Columns.Get(7).Label = "외/입"
        Me.sprResult_Sheet1.Columns.Get(7).Tag = "외/입"
        Me.sprResult_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(7).Width = 40.0!
        Me.sprResult_Sheet1.Columns.Get(8).Label = "진료실"
        Me.sprResult_Sheet1.Columns.Get(8).Tag = "진료실"
        Me.sprResult_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(8).Width = 47.0!
        Me.sprResult_Sheet1.Columns.Get(9).Label = "처방코드"
        Me.sprResult_Sheet1.Columns.Get(9).Tag = "처방코드"
        Me.sprResult_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(10).Label = "약수가명칭"
        Me.sprResult_Sheet1.Columns.Get(10).Tag = "약수가명칭"
        Me.sprResult_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(10).Width = 120.0!
        CheckBoxCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictRight
        Me.sprResult_Sheet1.Columns.Get(11).CellType = CheckBoxCellType1
        Me.sprResult_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(11).Label = "C"
        Me.sprResult_Sheet1.Columns.Get(11).Tag = "C"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
    End Sub
End Class
