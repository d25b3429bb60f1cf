Partial Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderFlatOffice2016White")
        Dim FlatColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarFlatOffice2016White")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarHeaderFlatOffice2016White")
        Dim FlatFilterBarHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterFlatOffice2016White")
        Dim FlatColumnFooterRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderFlatOffice2016White")
        Dim FlatRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerHeaderFlatOffice2016White")
        Dim FlatCornerHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerFooterFlatOffice2016White")
        Dim FlatCornerFooterRenderer1 As FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer = New FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer()
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CurrencyCellType1 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim CurrencyCellType2 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim CurrencyCellType3 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim CurrencyCellType4 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CurrencyCellType5 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim CurrencyCellType6 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRYakGukHistory))
        Me.chkDCsearch = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkOnlyDrug = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkJojeList = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.EndDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.ctmsCancel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.재고전송 = New System.Windows.Forms.ToolStripMenuItem()
        Me.재고전송Sep = New System.Windows.Forms.ToolStripSeparator()
        Me.취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.취소반품 = New System.Windows.Forms.ToolStripMenuItem()
        Me.취소폐기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.반품 = New System.Windows.Forms.ToolStripMenuItem()
        Me.폐기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.기록삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.재출력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.줄선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.줄선택취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TxtChartH1 = New cspControls.txtChartH()
        Me.chk주사 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.pnlSetting = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.opt약품별 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optJojeSearch = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optBDSearch = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optChartSearch = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkJejoymd = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.GmComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtiJoje = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        Me.spnlBottom = New DevExpress.Utils.Layout.StackPanel()
        Me.grp기타설명 = New System.Windows.Forms.GroupBox()
        Me.lb기타 = New DevComponents.DotNetBar.LabelX()
        Me.grp관리대장 = New System.Windows.Forms.GroupBox()
        Me.lb감량 = New System.Windows.Forms.Label()
        Me.lb폐기 = New System.Windows.Forms.Label()
        Me.lb반품 = New System.Windows.Forms.Label()
        Me.lb증량 = New System.Windows.Forms.Label()
        Me.grp재고 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grp재고Order = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.pnlJoje = New System.Windows.Forms.Panel()
        Me.chk증감량포함조회 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btn초기재고등록 = New DevComponents.DotNetBar.ButtonX()
        Me.chk재고현황 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk일반 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btn구입내역 = New DevComponents.DotNetBar.ButtonX()
        Me.chk마약 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cmb약수가Hy = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtYsCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chk향정 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt진료일기준 = New System.Windows.Forms.RadioButton()
        Me.opt조제일기준 = New System.Windows.Forms.RadioButton()
        Me.chk관리대장 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblInfo = New DevComponents.DotNetBar.LabelX()
        Me.chkFlat = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.sprJoje = New FarPoint.Win.Spread.FpSpread()
        Me.sprJoje_1 = New FarPoint.Win.Spread.SheetView()
        Me.sprJoje_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprJoje_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PBar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        CType(Me.EndDatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsCancel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlSetting.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dtiJoje, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx12.SuspendLayout()
        CType(Me.spnlBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spnlBottom.SuspendLayout()
        Me.grp기타설명.SuspendLayout()
        Me.grp관리대장.SuspendLayout()
        Me.grp재고.SuspendLayout()
        Me.grp재고Order.SuspendLayout()
        Me.pnlJoje.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.sprJoje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJoje_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJoje_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJoje_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkDCsearch
        '
        Me.chkDCsearch.AutoSize = True
        '
        '
        '
        Me.chkDCsearch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDCsearch.Location = New System.Drawing.Point(91, 26)
        Me.chkDCsearch.Name = "chkDCsearch"
        Me.chkDCsearch.Size = New System.Drawing.Size(81, 18)
        Me.chkDCsearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDCsearch.TabIndex = 2
        Me.chkDCsearch.Text = "DC리스트"
        '
        'chkOnlyDrug
        '
        Me.chkOnlyDrug.AutoSize = True
        '
        '
        '
        Me.chkOnlyDrug.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOnlyDrug.Location = New System.Drawing.Point(4, 26)
        Me.chkOnlyDrug.Name = "chkOnlyDrug"
        Me.chkOnlyDrug.Size = New System.Drawing.Size(81, 18)
        Me.chkOnlyDrug.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkOnlyDrug.TabIndex = 1
        Me.chkOnlyDrug.Text = "마약/향정"
        '
        'chkJojeList
        '
        Me.chkJojeList.AutoSize = True
        '
        '
        '
        Me.chkJojeList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkJojeList.Location = New System.Drawing.Point(91, 9)
        Me.chkJojeList.Name = "chkJojeList"
        Me.chkJojeList.Size = New System.Drawing.Size(76, 18)
        Me.chkJojeList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkJojeList.TabIndex = 0
        Me.chkJojeList.Text = "조제이력"
        '
        'EndDatePicker
        '
        '
        '
        '
        Me.EndDatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EndDatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.ButtonCustom.Text = "T"
        Me.EndDatePicker.ButtonCustom.Visible = True
        Me.EndDatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.EndDatePicker.ButtonDropDown.Visible = True
        Me.EndDatePicker.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndDatePicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.EndDatePicker.IsPopupCalendarOpen = False
        Me.EndDatePicker.Location = New System.Drawing.Point(200, 17)
        '
        '
        '
        Me.EndDatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.EndDatePicker.MonthCalendar.ClearButtonVisible = True
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.EndDatePicker.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.MonthCalendar.TodayButtonVisible = True
        Me.EndDatePicker.Name = "EndDatePicker"
        Me.EndDatePicker.Size = New System.Drawing.Size(144, 22)
        Me.EndDatePicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.EndDatePicker.TabIndex = 4
        Me.EndDatePicker.Value = New Date(2017, 10, 2, 0, 0, 0, 0)
        '
        'dtiSymd
        '
        '
        '
        '
        Me.dtiSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.ButtonCustom.Text = "T"
        Me.dtiSymd.ButtonCustom.Visible = True
        Me.dtiSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiSymd.ButtonDropDown.Visible = True
        Me.dtiSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiSymd.IsPopupCalendarOpen = False
        Me.dtiSymd.Location = New System.Drawing.Point(54, 17)
        '
        '
        '
        Me.dtiSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtiSymd.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Size = New System.Drawing.Size(144, 22)
        Me.dtiSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiSymd.TabIndex = 3
        Me.dtiSymd.Value = New Date(2017, 9, 1, 0, 0, 0, 0)
        '
        'ctmsCancel
        '
        Me.ctmsCancel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.재고전송, Me.재고전송Sep, Me.취소, Me.취소반품, Me.취소폐기, Me.반품, Me.폐기, Me.기록삭제, Me.재출력, Me.ToolStripSeparator1, Me.줄선택, Me.줄선택취소})
        Me.ctmsCancel.Name = "ctmsCancel"
        Me.ctmsCancel.Size = New System.Drawing.Size(143, 236)
        '
        '재고전송
        '
        Me.재고전송.Name = "재고전송"
        Me.재고전송.Size = New System.Drawing.Size(142, 22)
        Me.재고전송.Text = "재고전송"
        '
        '재고전송Sep
        '
        Me.재고전송Sep.Name = "재고전송Sep"
        Me.재고전송Sep.Size = New System.Drawing.Size(139, 6)
        '
        '취소
        '
        Me.취소.Name = "취소"
        Me.취소.Size = New System.Drawing.Size(142, 22)
        Me.취소.Text = "취소"
        '
        '취소반품
        '
        Me.취소반품.Name = "취소반품"
        Me.취소반품.Size = New System.Drawing.Size(142, 22)
        Me.취소반품.Text = "취소-반품"
        '
        '취소폐기
        '
        Me.취소폐기.Name = "취소폐기"
        Me.취소폐기.Size = New System.Drawing.Size(142, 22)
        Me.취소폐기.Text = "취소-폐기"
        '
        '반품
        '
        Me.반품.Name = "반품"
        Me.반품.Size = New System.Drawing.Size(142, 22)
        Me.반품.Text = "반품"
        '
        '폐기
        '
        Me.폐기.Name = "폐기"
        Me.폐기.Size = New System.Drawing.Size(142, 22)
        Me.폐기.Text = "폐기"
        '
        '기록삭제
        '
        Me.기록삭제.Name = "기록삭제"
        Me.기록삭제.Size = New System.Drawing.Size(142, 22)
        Me.기록삭제.Text = "기록삭제"
        '
        '재출력
        '
        Me.재출력.Name = "재출력"
        Me.재출력.Size = New System.Drawing.Size(142, 22)
        Me.재출력.Text = "재출력"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(139, 6)
        '
        '줄선택
        '
        Me.줄선택.Name = "줄선택"
        Me.줄선택.Size = New System.Drawing.Size(142, 22)
        Me.줄선택.Text = "줄 선택"
        '
        '줄선택취소
        '
        Me.줄선택취소.Name = "줄선택취소"
        Me.줄선택취소.Size = New System.Drawing.Size(142, 22)
        Me.줄선택취소.Text = "줄 선택 취소"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 17)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(51, 22)
        Me.LabelX1.TabIndex = 5
        Me.LabelX1.Text = "기간"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnExcel)
        Me.Panel1.Controls.Add(Me.LabelX6)
        Me.Panel1.Controls.Add(Me.cmbJinchal)
        Me.Panel1.Controls.Add(Me.TxtChartH1)
        Me.Panel1.Controls.Add(Me.chk주사)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.pnlSetting)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.EndDatePicker)
        Me.Panel1.Controls.Add(Me.dtiSymd)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1264, 55)
        Me.Panel1.TabIndex = 456
        '
        'btnExcel
        '
        Me.btnExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExcel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExcel.Location = New System.Drawing.Point(1116, 29)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnExcel.Size = New System.Drawing.Size(71, 24)
        Me.btnExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExcel.Symbol = ChrW(&HF1C3)
        Me.btnExcel.SymbolSize = 15.0!
        Me.btnExcel.TabIndex = 497
        Me.btnExcel.Text = "엑셀"
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX6.Location = New System.Drawing.Point(812, 32)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(47, 19)
        Me.LabelX6.TabIndex = 496
        Me.LabelX6.Text = "진료실"
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 16
        Me.cmbJinchal.Location = New System.Drawing.Point(862, 30)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(177, 22)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 495
        '
        'TxtChartH1
        '
        '
        '
        '
        Me.TxtChartH1.Border.Class = "TextBoxBorder"
        Me.TxtChartH1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtChartH1.ButtonCustom.Symbol = ChrW(&HF00D)
        Me.TxtChartH1.ButtonCustom.Visible = True
        Me.TxtChartH1.ButtonCustom2.Symbol = ChrW(&HF002)
        Me.TxtChartH1.ButtonCustom2.Visible = True
        Me.TxtChartH1.Location = New System.Drawing.Point(862, 7)
        Me.TxtChartH1.Name = "TxtChartH1"
        Me.TxtChartH1.PreventEnterBeep = True
        Me.TxtChartH1.ShowSuname = False
        Me.TxtChartH1.Size = New System.Drawing.Size(177, 21)
        Me.TxtChartH1.TabIndex = 494
        Me.TxtChartH1.WatermarkText = "차트 or 이름"
        '
        'chk주사
        '
        Me.chk주사.AutoSize = True
        '
        '
        '
        Me.chk주사.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk주사.Location = New System.Drawing.Point(812, 8)
        Me.chk주사.Name = "chk주사"
        Me.chk주사.Size = New System.Drawing.Size(51, 18)
        Me.chk주사.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk주사.TabIndex = 465
        Me.chk주사.Text = "주사"
        Me.chk주사.TextColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1189, 4)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New System.Drawing.Size(72, 49)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 451
        Me.cmdExit.Text = "종료"
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(1116, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnPrint.Size = New System.Drawing.Size(71, 24)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPrint.Symbol = "58709"
        Me.btnPrint.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnPrint.SymbolSize = 15.0!
        Me.btnPrint.TabIndex = 453
        Me.btnPrint.Text = "출력"
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(1043, 4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSearch.Size = New System.Drawing.Size(71, 49)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearch.Symbol = ChrW(&HF002)
        Me.btnSearch.SymbolSize = 15.0!
        Me.btnSearch.TabIndex = 452
        Me.btnSearch.Text = "조회"
        '
        'pnlSetting
        '
        Me.pnlSetting.Controls.Add(Me.Panel2)
        Me.pnlSetting.Controls.Add(Me.chkJojeList)
        Me.pnlSetting.Controls.Add(Me.chkDCsearch)
        Me.pnlSetting.Controls.Add(Me.chkJejoymd)
        Me.pnlSetting.Controls.Add(Me.chkOnlyDrug)
        Me.pnlSetting.Location = New System.Drawing.Point(346, 0)
        Me.pnlSetting.Name = "pnlSetting"
        Me.pnlSetting.Size = New System.Drawing.Size(463, 52)
        Me.pnlSetting.TabIndex = 494
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.opt약품별)
        Me.Panel2.Controls.Add(Me.optJojeSearch)
        Me.Panel2.Controls.Add(Me.optBDSearch)
        Me.Panel2.Controls.Add(Me.optChartSearch)
        Me.Panel2.Location = New System.Drawing.Point(173, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(287, 27)
        Me.Panel2.TabIndex = 449
        '
        'opt약품별
        '
        Me.opt약품별.AutoSize = True
        '
        '
        '
        Me.opt약품별.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt약품별.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt약품별.Location = New System.Drawing.Point(226, 3)
        Me.opt약품별.Name = "opt약품별"
        Me.opt약품별.Size = New System.Drawing.Size(64, 18)
        Me.opt약품별.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt약품별.TabIndex = 3
        Me.opt약품별.Text = "약품별"
        '
        'optJojeSearch
        '
        Me.optJojeSearch.AutoSize = True
        '
        '
        '
        Me.optJojeSearch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optJojeSearch.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optJojeSearch.Location = New System.Drawing.Point(67, 3)
        Me.optJojeSearch.Name = "optJojeSearch"
        Me.optJojeSearch.Size = New System.Drawing.Size(88, 18)
        Me.optJojeSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optJojeSearch.TabIndex = 2
        Me.optJojeSearch.Text = "조제기록별"
        '
        'optBDSearch
        '
        Me.optBDSearch.AutoSize = True
        '
        '
        '
        Me.optBDSearch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optBDSearch.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optBDSearch.Checked = True
        Me.optBDSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optBDSearch.CheckValue = "Y"
        Me.optBDSearch.Location = New System.Drawing.Point(3, 3)
        Me.optBDSearch.Name = "optBDSearch"
        Me.optBDSearch.Size = New System.Drawing.Size(64, 18)
        Me.optBDSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optBDSearch.TabIndex = 0
        Me.optBDSearch.Text = "병동별"
        '
        'optChartSearch
        '
        Me.optChartSearch.AutoSize = True
        '
        '
        '
        Me.optChartSearch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optChartSearch.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optChartSearch.Location = New System.Drawing.Point(156, 3)
        Me.optChartSearch.Name = "optChartSearch"
        Me.optChartSearch.Size = New System.Drawing.Size(64, 18)
        Me.optChartSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optChartSearch.TabIndex = 1
        Me.optChartSearch.Text = "차트별"
        '
        'chkJejoymd
        '
        Me.chkJejoymd.AutoSize = True
        '
        '
        '
        Me.chkJejoymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkJejoymd.Location = New System.Drawing.Point(4, 9)
        Me.chkJejoymd.Name = "chkJejoymd"
        Me.chkJejoymd.Size = New System.Drawing.Size(88, 18)
        Me.chkJejoymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkJejoymd.TabIndex = 464
        Me.chkJejoymd.Text = "조제일자별"
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX4.Location = New System.Drawing.Point(793, 2)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(66, 23)
        Me.LabelX4.TabIndex = 488
        Me.LabelX4.Text = "조제일자"
        '
        'GmComboBox
        '
        Me.GmComboBox.DisplayMember = "Text"
        Me.GmComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.GmComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GmComboBox.DropDownWidth = 300
        Me.GmComboBox.FormattingEnabled = True
        Me.GmComboBox.ItemHeight = 16
        Me.GmComboBox.Location = New System.Drawing.Point(640, 3)
        Me.GmComboBox.Name = "GmComboBox"
        Me.GmComboBox.Size = New System.Drawing.Size(144, 22)
        Me.GmComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GmComboBox.TabIndex = 465
        '
        'dtiJoje
        '
        '
        '
        '
        Me.dtiJoje.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiJoje.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJoje.ButtonCustom.Text = "T"
        Me.dtiJoje.ButtonCustom.Visible = True
        Me.dtiJoje.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiJoje.ButtonDropDown.Visible = True
        Me.dtiJoje.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiJoje.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiJoje.IsPopupCalendarOpen = False
        Me.dtiJoje.Location = New System.Drawing.Point(862, 2)
        '
        '
        '
        Me.dtiJoje.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJoje.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiJoje.MonthCalendar.ClearButtonVisible = True
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJoje.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtiJoje.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.dtiJoje.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiJoje.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiJoje.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiJoje.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJoje.MonthCalendar.TodayButtonVisible = True
        Me.dtiJoje.Name = "dtiJoje"
        Me.dtiJoje.Size = New System.Drawing.Size(164, 22)
        Me.dtiJoje.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiJoje.TabIndex = 487
        Me.dtiJoje.Value = New Date(2017, 1, 2, 0, 0, 0, 0)
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(565, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(69, 22)
        Me.LabelX3.TabIndex = 464
        Me.LabelX3.Text = "매출처"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx12
        '
        Me.PanelEx12.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx12.Controls.Add(Me.spnlBottom)
        Me.PanelEx12.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx12.Location = New System.Drawing.Point(0, 758)
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(1264, 53)
        Me.PanelEx12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.MenuBarText
        Me.PanelEx12.Style.GradientAngle = 90
        Me.PanelEx12.TabIndex = 482
        '
        'spnlBottom
        '
        Me.spnlBottom.Controls.Add(Me.grp관리대장)
        Me.spnlBottom.Controls.Add(Me.grp재고)
        Me.spnlBottom.Controls.Add(Me.grp재고Order)
        Me.spnlBottom.Controls.Add(Me.grp기타설명)
        Me.spnlBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spnlBottom.Location = New System.Drawing.Point(0, 0)
        Me.spnlBottom.Name = "spnlBottom"
        Me.spnlBottom.Size = New System.Drawing.Size(1264, 53)
        Me.spnlBottom.TabIndex = 1
        '
        'grp기타설명
        '
        Me.grp기타설명.Controls.Add(Me.lb기타)
        Me.grp기타설명.Location = New System.Drawing.Point(661, 5)
        Me.grp기타설명.Name = "grp기타설명"
        Me.grp기타설명.Size = New System.Drawing.Size(600, 43)
        Me.spnlBottom.SetStretched(Me.grp기타설명, True)
        Me.grp기타설명.TabIndex = 354
        Me.grp기타설명.TabStop = False
        Me.grp기타설명.Text = "기타 설명"
        '
        'lb기타
        '
        '
        '
        '
        Me.lb기타.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lb기타.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lb기타.Location = New System.Drawing.Point(3, 18)
        Me.lb기타.Name = "lb기타"
        Me.lb기타.Size = New System.Drawing.Size(594, 22)
        Me.lb기타.TabIndex = 0
        Me.lb기타.Text = "체크박스(C)에 체크 후 우클릭하여 일괄 조제 취소가 가능합니다. 또한 체크 후 출력시" &
    " 선택출력이 가능합니다."
        '
        'grp관리대장
        '
        Me.grp관리대장.Controls.Add(Me.lb감량)
        Me.grp관리대장.Controls.Add(Me.lb폐기)
        Me.grp관리대장.Controls.Add(Me.lb반품)
        Me.grp관리대장.Controls.Add(Me.lb증량)
        Me.grp관리대장.Location = New System.Drawing.Point(3, 4)
        Me.grp관리대장.Name = "grp관리대장"
        Me.grp관리대장.Size = New System.Drawing.Size(181, 44)
        Me.grp관리대장.TabIndex = 357
        Me.grp관리대장.TabStop = False
        Me.grp관리대장.Text = "환자 List"
        Me.grp관리대장.Visible = False
        '
        'lb감량
        '
        Me.lb감량.BackColor = System.Drawing.Color.White
        Me.lb감량.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb감량.ForeColor = System.Drawing.Color.Red
        Me.lb감량.Location = New System.Drawing.Point(6, 17)
        Me.lb감량.Name = "lb감량"
        Me.lb감량.Size = New System.Drawing.Size(36, 18)
        Me.lb감량.TabIndex = 5
        Me.lb감량.Text = "감량"
        Me.lb감량.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb폐기
        '
        Me.lb폐기.BackColor = System.Drawing.Color.White
        Me.lb폐기.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb폐기.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.lb폐기.Location = New System.Drawing.Point(135, 17)
        Me.lb폐기.Name = "lb폐기"
        Me.lb폐기.Size = New System.Drawing.Size(36, 18)
        Me.lb폐기.TabIndex = 4
        Me.lb폐기.Text = "폐기"
        Me.lb폐기.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb반품
        '
        Me.lb반품.BackColor = System.Drawing.Color.White
        Me.lb반품.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb반품.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lb반품.Location = New System.Drawing.Point(93, 17)
        Me.lb반품.Name = "lb반품"
        Me.lb반품.Size = New System.Drawing.Size(36, 18)
        Me.lb반품.TabIndex = 3
        Me.lb반품.Text = "반품"
        Me.lb반품.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb증량
        '
        Me.lb증량.BackColor = System.Drawing.Color.White
        Me.lb증량.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb증량.ForeColor = System.Drawing.Color.Blue
        Me.lb증량.Location = New System.Drawing.Point(50, 17)
        Me.lb증량.Name = "lb증량"
        Me.lb증량.Size = New System.Drawing.Size(36, 18)
        Me.lb증량.TabIndex = 1
        Me.lb증량.Text = "증량"
        Me.lb증량.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp재고
        '
        Me.grp재고.Controls.Add(Me.Label6)
        Me.grp재고.Controls.Add(Me.Label5)
        Me.grp재고.Controls.Add(Me.Label4)
        Me.grp재고.Controls.Add(Me.Label3)
        Me.grp재고.Controls.Add(Me.Label2)
        Me.grp재고.Location = New System.Drawing.Point(190, 4)
        Me.grp재고.Name = "grp재고"
        Me.grp재고.Size = New System.Drawing.Size(279, 44)
        Me.grp재고.TabIndex = 356
        Me.grp재고.TabStop = False
        Me.grp재고.Text = "환자 List"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(6, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 18)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "취소"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(234, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "폐기"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(192, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "반품"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label3.Location = New System.Drawing.Point(120, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "취소-폐기"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(48, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "취소-반품"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp재고Order
        '
        Me.grp재고Order.Controls.Add(Me.Label1)
        Me.grp재고Order.Controls.Add(Me.Label24)
        Me.grp재고Order.Controls.Add(Me.Label20)
        Me.grp재고Order.Location = New System.Drawing.Point(475, 5)
        Me.grp재고Order.Name = "grp재고Order"
        Me.grp재고Order.Size = New System.Drawing.Size(180, 43)
        Me.grp재고Order.TabIndex = 351
        Me.grp재고Order.TabStop = False
        Me.grp재고Order.Text = "Order"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(120, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 18)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "주사(I)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(8, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 19)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "향정(P)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(64, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 18)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "마약(D)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlJoje
        '
        Me.pnlJoje.Controls.Add(Me.chk증감량포함조회)
        Me.pnlJoje.Controls.Add(Me.btn초기재고등록)
        Me.pnlJoje.Controls.Add(Me.chk재고현황)
        Me.pnlJoje.Controls.Add(Me.chk일반)
        Me.pnlJoje.Controls.Add(Me.btn구입내역)
        Me.pnlJoje.Controls.Add(Me.chk마약)
        Me.pnlJoje.Controls.Add(Me.Panel3)
        Me.pnlJoje.Controls.Add(Me.chk향정)
        Me.pnlJoje.Controls.Add(Me.opt진료일기준)
        Me.pnlJoje.Controls.Add(Me.opt조제일기준)
        Me.pnlJoje.Controls.Add(Me.chk관리대장)
        Me.pnlJoje.Controls.Add(Me.lblInfo)
        Me.pnlJoje.Controls.Add(Me.chkFlat)
        Me.pnlJoje.Controls.Add(Me.dtiJoje)
        Me.pnlJoje.Controls.Add(Me.LabelX3)
        Me.pnlJoje.Controls.Add(Me.LabelX4)
        Me.pnlJoje.Controls.Add(Me.GmComboBox)
        Me.pnlJoje.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlJoje.Location = New System.Drawing.Point(0, 55)
        Me.pnlJoje.Name = "pnlJoje"
        Me.pnlJoje.Size = New System.Drawing.Size(1264, 47)
        Me.pnlJoje.TabIndex = 489
        '
        'chk증감량포함조회
        '
        Me.chk증감량포함조회.AutoSize = True
        '
        '
        '
        Me.chk증감량포함조회.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk증감량포함조회.Location = New System.Drawing.Point(1043, 5)
        Me.chk증감량포함조회.Name = "chk증감량포함조회"
        Me.chk증감량포함조회.Size = New System.Drawing.Size(113, 18)
        Me.chk증감량포함조회.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk증감량포함조회.TabIndex = 502
        Me.chk증감량포함조회.Text = "증감량포함조회"
        Me.chk증감량포함조회.Visible = False
        '
        'btn초기재고등록
        '
        Me.btn초기재고등록.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn초기재고등록.BackColor = System.Drawing.Color.Silver
        Me.btn초기재고등록.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn초기재고등록.Location = New System.Drawing.Point(138, 5)
        Me.btn초기재고등록.Name = "btn초기재고등록"
        Me.btn초기재고등록.Size = New System.Drawing.Size(59, 37)
        Me.btn초기재고등록.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn초기재고등록.TabIndex = 497
        Me.btn초기재고등록.Text = "초기재고등록"
        '
        'chk재고현황
        '
        Me.chk재고현황.AutoSize = True
        '
        '
        '
        Me.chk재고현황.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk재고현황.Location = New System.Drawing.Point(93, 5)
        Me.chk재고현황.Name = "chk재고현황"
        Me.chk재고현황.Size = New System.Drawing.Size(51, 18)
        Me.chk재고현황.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk재고현황.TabIndex = 500
        Me.chk재고현황.Text = "현황"
        Me.chk재고현황.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'chk일반
        '
        Me.chk일반.AutoSize = True
        '
        '
        '
        Me.chk일반.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk일반.Location = New System.Drawing.Point(93, 24)
        Me.chk일반.Name = "chk일반"
        Me.chk일반.Size = New System.Drawing.Size(51, 18)
        Me.chk일반.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk일반.TabIndex = 495
        Me.chk일반.Text = "일반"
        Me.chk일반.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'btn구입내역
        '
        Me.btn구입내역.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn구입내역.BackColor = System.Drawing.Color.Silver
        Me.btn구입내역.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn구입내역.Location = New System.Drawing.Point(200, 5)
        Me.btn구입내역.Name = "btn구입내역"
        Me.btn구입내역.Size = New System.Drawing.Size(31, 37)
        Me.btn구입내역.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn구입내역.TabIndex = 499
        Me.btn구입내역.Text = "구입내역"
        '
        'chk마약
        '
        Me.chk마약.AutoSize = True
        '
        '
        '
        Me.chk마약.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk마약.Checked = True
        Me.chk마약.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk마약.CheckValue = "Y"
        Me.chk마약.Location = New System.Drawing.Point(48, 24)
        Me.chk마약.Name = "chk마약"
        Me.chk마약.Size = New System.Drawing.Size(51, 18)
        Me.chk마약.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk마약.TabIndex = 495
        Me.chk마약.Text = "마약"
        Me.chk마약.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LabelX5)
        Me.Panel3.Controls.Add(Me.cmb약수가Hy)
        Me.Panel3.Controls.Add(Me.txtYsCode)
        Me.Panel3.Location = New System.Drawing.Point(235, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(242, 47)
        Me.Panel3.TabIndex = 498
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(3, 3)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(63, 22)
        Me.LabelX5.TabIndex = 497
        Me.LabelX5.Text = "약수가"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmb약수가Hy
        '
        Me.cmb약수가Hy.DisplayMember = "Text"
        Me.cmb약수가Hy.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb약수가Hy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb약수가Hy.DropDownWidth = 250
        Me.cmb약수가Hy.FormattingEnabled = True
        Me.cmb약수가Hy.ItemHeight = 16
        Me.cmb약수가Hy.Location = New System.Drawing.Point(72, 1)
        Me.cmb약수가Hy.Name = "cmb약수가Hy"
        Me.cmb약수가Hy.Size = New System.Drawing.Size(167, 22)
        Me.cmb약수가Hy.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmb약수가Hy.TabIndex = 496
        '
        'txtYsCode
        '
        '
        '
        '
        Me.txtYsCode.Border.Class = "TextBoxBorder"
        Me.txtYsCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYsCode.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txtYsCode.ButtonCustom.Visible = True
        Me.txtYsCode.Location = New System.Drawing.Point(72, 24)
        Me.txtYsCode.Name = "txtYsCode"
        Me.txtYsCode.PreventEnterBeep = True
        Me.txtYsCode.Size = New System.Drawing.Size(167, 21)
        Me.txtYsCode.TabIndex = 495
        '
        'chk향정
        '
        Me.chk향정.AutoSize = True
        '
        '
        '
        Me.chk향정.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk향정.Checked = True
        Me.chk향정.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk향정.CheckValue = "Y"
        Me.chk향정.Location = New System.Drawing.Point(5, 24)
        Me.chk향정.Name = "chk향정"
        Me.chk향정.Size = New System.Drawing.Size(51, 18)
        Me.chk향정.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk향정.TabIndex = 494
        Me.chk향정.Text = "향정"
        Me.chk향정.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'opt진료일기준
        '
        Me.opt진료일기준.AutoSize = True
        Me.opt진료일기준.Location = New System.Drawing.Point(1169, 23)
        Me.opt진료일기준.Name = "opt진료일기준"
        Me.opt진료일기준.Size = New System.Drawing.Size(83, 16)
        Me.opt진료일기준.TabIndex = 493
        Me.opt진료일기준.Text = "진료일기준"
        Me.opt진료일기준.UseVisualStyleBackColor = True
        Me.opt진료일기준.Visible = False
        '
        'opt조제일기준
        '
        Me.opt조제일기준.AutoSize = True
        Me.opt조제일기준.Checked = True
        Me.opt조제일기준.Location = New System.Drawing.Point(1169, 7)
        Me.opt조제일기준.Name = "opt조제일기준"
        Me.opt조제일기준.Size = New System.Drawing.Size(83, 16)
        Me.opt조제일기준.TabIndex = 492
        Me.opt조제일기준.TabStop = True
        Me.opt조제일기준.Text = "조제일기준"
        Me.opt조제일기준.UseVisualStyleBackColor = True
        Me.opt조제일기준.Visible = False
        '
        'chk관리대장
        '
        Me.chk관리대장.AutoSize = True
        '
        '
        '
        Me.chk관리대장.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk관리대장.Location = New System.Drawing.Point(5, 5)
        Me.chk관리대장.Name = "chk관리대장"
        Me.chk관리대장.Size = New System.Drawing.Size(76, 18)
        Me.chk관리대장.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk관리대장.TabIndex = 491
        Me.chk관리대장.Text = "관리대장"
        Me.chk관리대장.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        '
        '
        '
        Me.lblInfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInfo.ForeColor = System.Drawing.Color.Red
        Me.lblInfo.Location = New System.Drawing.Point(576, 27)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(398, 18)
        Me.lblInfo.TabIndex = 490
        Me.lblInfo.Text = "재고관리에 등록되지 않은 약품인 경우 명칭이 빨간색으로 표시됩니다."
        '
        'chkFlat
        '
        Me.chkFlat.AutoSize = True
        '
        '
        '
        Me.chkFlat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkFlat.Location = New System.Drawing.Point(483, 15)
        Me.chkFlat.Name = "chkFlat"
        Me.chkFlat.Size = New System.Drawing.Size(76, 18)
        Me.chkFlat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkFlat.TabIndex = 489
        Me.chkFlat.Text = "펼쳐보기"
        '
        'sprJoje
        '
        Me.sprJoje.AccessibleDescription = "sprJoje, 재고현황, Row 0, Column 0"
        Me.sprJoje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprJoje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprJoje.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprJoje.Location = New System.Drawing.Point(0, 102)
        Me.sprJoje.Name = "sprJoje"
        NamedStyle1.BackColor = System.Drawing.Color.White
        NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnHeaderRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.Font = Nothing
        FlatColumnHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        FlatColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.Name = Nothing
        FlatColumnHeaderRenderer1.TextRotationAngle = 0R
        FlatColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        NamedStyle1.Renderer = FlatColumnHeaderRenderer1
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle2.BackColor = System.Drawing.Color.White
        FilterBarCellType1.FormatString = ""
        NamedStyle2.CellType = FilterBarCellType1
        NamedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.Renderer = FilterBarCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle3.BackColor = System.Drawing.Color.White
        NamedStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatFilterBarHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.Font = Nothing
        FlatFilterBarHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        FlatFilterBarHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.Name = Nothing
        FlatFilterBarHeaderRenderer1.TextRotationAngle = 0R
        FlatFilterBarHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        NamedStyle3.Renderer = FlatFilterBarHeaderRenderer1
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.White
        NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnFooterRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnFooterRenderer1.BackColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.Font = Nothing
        FlatColumnFooterRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        FlatColumnFooterRenderer1.LightColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.Name = Nothing
        FlatColumnFooterRenderer1.TextRotationAngle = 0R
        FlatColumnFooterRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        NamedStyle4.Renderer = FlatColumnFooterRenderer1
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.BackColor = System.Drawing.Color.White
        NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatRowHeaderRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.Font = Nothing
        FlatRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        FlatRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.Name = Nothing
        FlatRowHeaderRenderer1.TextRotationAngle = 0R
        FlatRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        NamedStyle5.Renderer = FlatRowHeaderRenderer1
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle6.BackColor = System.Drawing.Color.White
        NamedStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.Renderer = FlatCornerHeaderRenderer1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle7.BackColor = System.Drawing.Color.White
        NamedStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle7.Renderer = FlatCornerFooterRenderer1
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle8.BackColor = System.Drawing.Color.Empty
        NamedStyle8.CellType = GeneralCellType1
        NamedStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle8.Renderer = GeneralCellType1
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJoje_1, Me.sprJoje_Sheet2, Me.sprJoje_Sheet1})
        Me.sprJoje.Size = New System.Drawing.Size(1264, 656)
        Me.sprJoje.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprJoje.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8})
        Me.sprJoje.TabIndex = 490
        Me.sprJoje.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprJoje.SetActiveViewport(0, 1, 0)
        '
        'sprJoje_1
        '
        Me.sprJoje_1.Reset()
        Me.sprJoje_1.SheetName = "조제기록"
        Me.sprJoje_1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJoje_1.ColumnCount = 25
        Me.sprJoje_1.RowCount = 0
        Me.sprJoje_1.ActiveColumnIndex = -1
        Me.sprJoje_1.ActiveRowIndex = -1
        Me.sprJoje_1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprJoje_1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJoje_1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprJoje_1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJoje_1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprJoje_1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 1).Value = "조제번호"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 2).Value = "병실"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 4).Value = "수진자명"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 5).Value = "DC"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 6).Value = "Odr"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 7).Value = "코드"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 8).Value = "명칭"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 9).Value = "일투"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 10).Value = "D"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 11).Value = "총"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 12).Value = "용법"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 13).Value = "투약시작"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 14).Value = "투약종료"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 15).Value = "구분"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 16).Value = "조제일시"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 17).Value = "조제사용자"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 18).Value = "취소일시"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 19).Value = "취소사유"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 20).Value = "취소사용자"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 21).Value = "pl_auto"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 22).Value = "phamauto"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 23).Value = "DC구분"
        Me.sprJoje_1.ColumnHeader.Cells.Get(0, 24).Value = "조제구분"
        Me.sprJoje_1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJoje_1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprJoje_1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprJoje_1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(0).Label = "C"
        Me.sprJoje_1.Columns.Get(0).Locked = False
        Me.sprJoje_1.Columns.Get(0).Tag = "C"
        Me.sprJoje_1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(0).Width = 19.0!
        Me.sprJoje_1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_1.Columns.Get(1).Label = "조제번호"
        Me.sprJoje_1.Columns.Get(1).Locked = True
        Me.sprJoje_1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(1).Width = 105.0!
        Me.sprJoje_1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_1.Columns.Get(2).Label = "병실"
        Me.sprJoje_1.Columns.Get(2).Locked = True
        Me.sprJoje_1.Columns.Get(2).Tag = "병실"
        Me.sprJoje_1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(2).Width = 85.0!
        Me.sprJoje_1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(3).Label = "차트번호"
        Me.sprJoje_1.Columns.Get(3).Locked = True
        Me.sprJoje_1.Columns.Get(3).Tag = "차트번호"
        Me.sprJoje_1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_1.Columns.Get(4).Label = "수진자명"
        Me.sprJoje_1.Columns.Get(4).Locked = True
        Me.sprJoje_1.Columns.Get(4).Tag = "수진자명"
        Me.sprJoje_1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(5).Label = "DC"
        Me.sprJoje_1.Columns.Get(5).Locked = True
        Me.sprJoje_1.Columns.Get(5).Tag = "DC"
        Me.sprJoje_1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(5).Width = 26.0!
        Me.sprJoje_1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(6).Label = "Odr"
        Me.sprJoje_1.Columns.Get(6).Locked = True
        Me.sprJoje_1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(6).Width = 30.0!
        Me.sprJoje_1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_1.Columns.Get(7).Label = "코드"
        Me.sprJoje_1.Columns.Get(7).Locked = True
        Me.sprJoje_1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_1.Columns.Get(8).Label = "명칭"
        Me.sprJoje_1.Columns.Get(8).Locked = True
        Me.sprJoje_1.Columns.Get(8).Tag = "명칭"
        Me.sprJoje_1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(8).Width = 225.0!
        Me.sprJoje_1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_1.Columns.Get(9).Label = "일투"
        Me.sprJoje_1.Columns.Get(9).Locked = True
        Me.sprJoje_1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(9).Width = 40.0!
        Me.sprJoje_1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_1.Columns.Get(10).Label = "D"
        Me.sprJoje_1.Columns.Get(10).Locked = True
        Me.sprJoje_1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(10).Width = 20.0!
        Me.sprJoje_1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_1.Columns.Get(11).Label = "총"
        Me.sprJoje_1.Columns.Get(11).Locked = True
        Me.sprJoje_1.Columns.Get(11).Tag = "총"
        Me.sprJoje_1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(11).Width = 33.0!
        Me.sprJoje_1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_1.Columns.Get(12).Label = "용법"
        Me.sprJoje_1.Columns.Get(12).Locked = True
        Me.sprJoje_1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(12).Width = 98.0!
        Me.sprJoje_1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(13).Label = "투약시작"
        Me.sprJoje_1.Columns.Get(13).Locked = True
        Me.sprJoje_1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(13).Width = 75.0!
        Me.sprJoje_1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(14).Label = "투약종료"
        Me.sprJoje_1.Columns.Get(14).Locked = True
        Me.sprJoje_1.Columns.Get(14).Tag = "투약종료"
        Me.sprJoje_1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(14).Width = 75.0!
        Me.sprJoje_1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(15).Label = "구분"
        Me.sprJoje_1.Columns.Get(15).Locked = True
        Me.sprJoje_1.Columns.Get(15).Tag = "구분"
        Me.sprJoje_1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(16).Label = "조제일시"
        Me.sprJoje_1.Columns.Get(16).Locked = True
        Me.sprJoje_1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(16).Width = 139.0!
        Me.sprJoje_1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_1.Columns.Get(17).Label = "조제사용자"
        Me.sprJoje_1.Columns.Get(17).Locked = True
        Me.sprJoje_1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(17).Width = 75.0!
        Me.sprJoje_1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(18).Label = "취소일시"
        Me.sprJoje_1.Columns.Get(18).Locked = True
        Me.sprJoje_1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(18).Width = 139.0!
        Me.sprJoje_1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_1.Columns.Get(19).Label = "취소사유"
        Me.sprJoje_1.Columns.Get(19).Locked = True
        Me.sprJoje_1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(19).Width = 150.0!
        Me.sprJoje_1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_1.Columns.Get(20).Label = "취소사용자"
        Me.sprJoje_1.Columns.Get(20).Locked = True
        Me.sprJoje_1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(20).Width = 75.0!
        Me.sprJoje_1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(21).Label = "pl_auto"
        Me.sprJoje_1.Columns.Get(21).Locked = True
        Me.sprJoje_1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(21).Width = 47.0!
        Me.sprJoje_1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(22).Label = "phamauto"
        Me.sprJoje_1.Columns.Get(22).Locked = True
        Me.sprJoje_1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(22).Width = 63.0!
        Me.sprJoje_1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(23).Label = "DC구분"
        Me.sprJoje_1.Columns.Get(23).Locked = True
        Me.sprJoje_1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_1.Columns.Get(24).Label = "조제구분"
        Me.sprJoje_1.Columns.Get(24).Locked = True
        Me.sprJoje_1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_1.DefaultStyle.Locked = False
        Me.sprJoje_1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprJoje_1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_1.FilterBar.DefaultStyle.Locked = False
        Me.sprJoje_1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprJoje_1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_1.FilterBarHeaderStyle.Locked = False
        Me.sprJoje_1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprJoje_1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.Protect = True
        Me.sprJoje_1.RowHeader.Columns.Default.Resizable = False
        Me.sprJoje_1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_1.RowHeader.DefaultStyle.Locked = False
        Me.sprJoje_1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprJoje_1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_1.SheetCornerStyle.Locked = False
        Me.sprJoje_1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprJoje_1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprJoje_Sheet2
        '
        Me.sprJoje_Sheet2.Reset()
        Me.sprJoje_Sheet2.SheetName = "마약향정"
        Me.sprJoje_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJoje_Sheet2.ColumnCount = 7
        Me.sprJoje_Sheet2.RowCount = 1
        Me.sprJoje_Sheet2.ActiveColumnIndex = 6
        Me.sprJoje_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprJoje_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJoje_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprJoje_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJoje_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprJoje_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.sprJoje_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprJoje_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprJoje_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "DC"
        Me.sprJoje_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "수량"
        Me.sprJoje_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "재고량"
        Me.sprJoje_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "비고"
        Me.sprJoje_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJoje_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprJoje_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_Sheet2.Columns.Get(0).Label = "일자"
        Me.sprJoje_Sheet2.Columns.Get(0).Locked = True
        Me.sprJoje_Sheet2.Columns.Get(0).Tag = "일자"
        Me.sprJoje_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet2.Columns.Get(0).Width = 90.0!
        Me.sprJoje_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJoje_Sheet2.Columns.Get(1).Label = "차트번호"
        Me.sprJoje_Sheet2.Columns.Get(1).Locked = True
        Me.sprJoje_Sheet2.Columns.Get(1).Tag = "차트번호"
        Me.sprJoje_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet2.Columns.Get(1).Width = 90.0!
        Me.sprJoje_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_Sheet2.Columns.Get(2).Label = "수진자명"
        Me.sprJoje_Sheet2.Columns.Get(2).Locked = True
        Me.sprJoje_Sheet2.Columns.Get(2).Tag = "수진자명"
        Me.sprJoje_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet2.Columns.Get(2).Width = 90.0!
        Me.sprJoje_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_Sheet2.Columns.Get(3).Label = "DC"
        Me.sprJoje_Sheet2.Columns.Get(3).Locked = True
        Me.sprJoje_Sheet2.Columns.Get(3).Tag = "DC"
        Me.sprJoje_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet2.Columns.Get(3).Width = 40.0!
        Me.sprJoje_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_Sheet2.Columns.Get(4).Label = "수량"
        Me.sprJoje_Sheet2.Columns.Get(4).Locked = True
        Me.sprJoje_Sheet2.Columns.Get(4).Tag = "수량"
        Me.sprJoje_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_Sheet2.Columns.Get(5).Label = "재고량"
        Me.sprJoje_Sheet2.Columns.Get(5).Locked = True
        Me.sprJoje_Sheet2.Columns.Get(5).Tag = "재고량"
        Me.sprJoje_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_Sheet2.Columns.Get(6).Label = "비고"
        Me.sprJoje_Sheet2.Columns.Get(6).Locked = True
        Me.sprJoje_Sheet2.Columns.Get(6).Tag = "비고"
        Me.sprJoje_Sheet2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet2.Columns.Get(6).Width = 310.0!
        Me.sprJoje_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.DefaultStyle.Locked = False
        Me.sprJoje_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprJoje_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprJoje_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprJoje_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprJoje_Sheet2.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprJoje_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.Protect = True
        Me.sprJoje_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprJoje_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprJoje_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprJoje_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJoje_Sheet2.SheetCornerStyle.Locked = False
        Me.sprJoje_Sheet2.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprJoje_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJoje_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprJoje_Sheet1
        '
        Me.sprJoje_Sheet1.Reset()
        Me.sprJoje_Sheet1.SheetName = "재고현황"
        Me.sprJoje_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJoje_Sheet1.ColumnCount = 12
        Me.sprJoje_Sheet1.ColumnHeader.RowCount = 2
        Me.sprJoje_Sheet1.RowCount = 1
        Me.sprJoje_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprJoje_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprJoje_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprJoje_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprJoje_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprJoje_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "단가"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "기간 이전" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "재고량"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(0, 4).ColumnSpan = 6
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "기간 내"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 2
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "현재"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "이전 재고량"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "입고량"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "입고금액"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "출고량"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "출고금액"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "재고량"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "잔고금액"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "재고량"
        Me.sprJoje_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "잔고금액"
        Me.sprJoje_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprJoje_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprJoje_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.sprJoje_Sheet1.ColumnHeader.Rows.Get(1).Height = 20.0!
        Me.sprJoje_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_Sheet1.Columns.Get(0).Locked = True
        Me.sprJoje_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprJoje_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.Columns.Get(1).Border = ComplexBorder1
        Me.sprJoje_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJoje_Sheet1.Columns.Get(1).Locked = True
        Me.sprJoje_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprJoje_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.Columns.Get(1).Width = 202.0!
        Me.sprJoje_Sheet1.Columns.Get(2).Border = ComplexBorder1
        CurrencyCellType1.DecimalPlaces = 4
        CurrencyCellType1.FixedPoint = False
        CurrencyCellType1.MaximumValue = New Decimal(New Integer() {276447132, 23283, 0, 262144})
        CurrencyCellType1.MinimumValue = New Decimal(New Integer() {276447132, 23283, 0, -2147221504})
        CurrencyCellType1.Separator = ","
        CurrencyCellType1.ShowCurrencySymbol = False
        CurrencyCellType1.ShowSeparator = True
        Me.sprJoje_Sheet1.Columns.Get(2).CellType = CurrencyCellType1
        Me.sprJoje_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_Sheet1.Columns.Get(2).Locked = True
        Me.sprJoje_Sheet1.Columns.Get(2).Tag = "단가"
        Me.sprJoje_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprJoje_Sheet1.Columns.Get(3).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprJoje_Sheet1.Columns.Get(3).Border = ComplexBorder1
        CurrencyCellType2.DecimalPlaces = 4
        CurrencyCellType2.FixedPoint = False
        CurrencyCellType2.MaximumValue = New Decimal(New Integer() {276447132, 23283, 0, 262144})
        CurrencyCellType2.MinimumValue = New Decimal(New Integer() {276447132, 23283, 0, -2147221504})
        CurrencyCellType2.Separator = ","
        CurrencyCellType2.ShowCurrencySymbol = False
        CurrencyCellType2.ShowSeparator = True
        Me.sprJoje_Sheet1.Columns.Get(3).CellType = CurrencyCellType2
        Me.sprJoje_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_Sheet1.Columns.Get(3).Label = "이전 재고량"
        Me.sprJoje_Sheet1.Columns.Get(3).Locked = True
        Me.sprJoje_Sheet1.Columns.Get(3).Tag = "기간이전재고량"
        Me.sprJoje_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprJoje_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        CurrencyCellType3.DecimalPlaces = 4
        CurrencyCellType3.FixedPoint = False
        CurrencyCellType3.MaximumValue = New Decimal(New Integer() {276447132, 23283, 0, 262144})
        CurrencyCellType3.MinimumValue = New Decimal(New Integer() {276447132, 23283, 0, -2147221504})
        CurrencyCellType3.Separator = ","
        CurrencyCellType3.ShowCurrencySymbol = False
        CurrencyCellType3.ShowSeparator = True
        Me.sprJoje_Sheet1.Columns.Get(4).CellType = CurrencyCellType3
        Me.sprJoje_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_Sheet1.Columns.Get(4).Label = "입고량"
        Me.sprJoje_Sheet1.Columns.Get(4).Locked = True
        Me.sprJoje_Sheet1.Columns.Get(4).Tag = "기간내입고량"
        Me.sprJoje_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprJoje_Sheet1.Columns.Get(5).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.sprJoje_Sheet1.Columns.Get(5).Border = ComplexBorder1
        CurrencyCellType4.DecimalPlaces = 4
        CurrencyCellType4.FixedPoint = False
        CurrencyCellType4.MaximumValue = New Decimal(New Integer() {276447132, 23283, 0, 262144})
        CurrencyCellType4.MinimumValue = New Decimal(New Integer() {276447132, 23283, 0, -2147221504})
        CurrencyCellType4.Separator = ","
        CurrencyCellType4.ShowCurrencySymbol = False
        CurrencyCellType4.ShowSeparator = True
        Me.sprJoje_Sheet1.Columns.Get(5).CellType = CurrencyCellType4
        Me.sprJoje_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_Sheet1.Columns.Get(5).Label = "입고금액"
        Me.sprJoje_Sheet1.Columns.Get(5).Locked = True
        Me.sprJoje_Sheet1.Columns.Get(5).Tag = "기간내입고금액"
        Me.sprJoje_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.Columns.Get(5).Width = 80.0!
        Me.sprJoje_Sheet1.Columns.Get(6).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.sprJoje_Sheet1.Columns.Get(6).CellType = CurrencyCellType3
        Me.sprJoje_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_Sheet1.Columns.Get(6).Label = "출고량"
        Me.sprJoje_Sheet1.Columns.Get(6).Locked = True
        Me.sprJoje_Sheet1.Columns.Get(6).Tag = "기간내출고량"
        Me.sprJoje_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprJoje_Sheet1.Columns.Get(7).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.sprJoje_Sheet1.Columns.Get(7).Border = ComplexBorder1
        Me.sprJoje_Sheet1.Columns.Get(7).CellType = CurrencyCellType4
        Me.sprJoje_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_Sheet1.Columns.Get(7).Label = "출고금액"
        Me.sprJoje_Sheet1.Columns.Get(7).Locked = True
        Me.sprJoje_Sheet1.Columns.Get(7).Tag = "기간내출고금액"
        Me.sprJoje_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.Columns.Get(7).Width = 80.0!
        Me.sprJoje_Sheet1.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.sprJoje_Sheet1.Columns.Get(8).CellType = CurrencyCellType3
        Me.sprJoje_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_Sheet1.Columns.Get(8).Label = "재고량"
        Me.sprJoje_Sheet1.Columns.Get(8).Locked = True
        Me.sprJoje_Sheet1.Columns.Get(8).Tag = "기간내재고량"
        Me.sprJoje_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.Columns.Get(8).Width = 80.0!
        Me.sprJoje_Sheet1.Columns.Get(9).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.sprJoje_Sheet1.Columns.Get(9).Border = ComplexBorder2
        CurrencyCellType5.DecimalPlaces = 4
        CurrencyCellType5.FixedPoint = False
        CurrencyCellType5.MaximumValue = New Decimal(New Integer() {276447132, 23283, 0, 262144})
        CurrencyCellType5.MinimumValue = New Decimal(New Integer() {276447132, 23283, 0, -2147221504})
        CurrencyCellType5.Separator = ","
        CurrencyCellType5.ShowCurrencySymbol = False
        CurrencyCellType5.ShowSeparator = True
        Me.sprJoje_Sheet1.Columns.Get(9).CellType = CurrencyCellType5
        Me.sprJoje_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_Sheet1.Columns.Get(9).Label = "잔고금액"
        Me.sprJoje_Sheet1.Columns.Get(9).Locked = True
        Me.sprJoje_Sheet1.Columns.Get(9).Tag = "기간내잔고금액"
        Me.sprJoje_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.Columns.Get(9).Width = 80.0!
        Me.sprJoje_Sheet1.Columns.Get(10).BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        CurrencyCellType6.DecimalPlaces = 4
        CurrencyCellType6.FixedPoint = False
        CurrencyCellType6.MaximumValue = New Decimal(New Integer() {276447132, 23283, 0, 262144})
        CurrencyCellType6.MinimumValue = New Decimal(New Integer() {276447132, 23283, 0, -2147221504})
        CurrencyCellType6.Separator = ","
        CurrencyCellType6.ShowCurrencySymbol = False
        CurrencyCellType6.ShowSeparator = True
        Me.sprJoje_Sheet1.Columns.Get(10).CellType = CurrencyCellType6
        Me.sprJoje_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_Sheet1.Columns.Get(10).Label = "재고량"
        Me.sprJoje_Sheet1.Columns.Get(10).Locked = True
        Me.sprJoje_Sheet1.Columns.Get(10).Tag = "현재재고량"
        Me.sprJoje_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.Columns.Get(10).Width = 80.0!
        Me.sprJoje_Sheet1.Columns.Get(11).BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.sprJoje_Sheet1.Columns.Get(11).CellType = CurrencyCellType6
        Me.sprJoje_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJoje_Sheet1.Columns.Get(11).Label = "잔고금액"
        Me.sprJoje_Sheet1.Columns.Get(11).Locked = True
        Me.sprJoje_Sheet1.Columns.Get(11).Tag = "현재잔고금액"
        Me.sprJoje_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.Columns.Get(11).Width = 80.0!
        Me.sprJoje_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.DefaultStyle.Locked = False
        Me.sprJoje_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprJoje_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprJoje_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprJoje_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprJoje_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprJoje_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.Protect = True
        Me.sprJoje_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprJoje_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprJoje_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprJoje_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprJoje_Sheet1.SheetCornerStyle.Locked = False
        Me.sprJoje_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprJoje_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJoje_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprJoje_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PBar
        '
        '
        '
        '
        Me.PBar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBar.Location = New System.Drawing.Point(0, 735)
        Me.PBar.Name = "PBar"
        Me.PBar.Size = New System.Drawing.Size(1264, 23)
        Me.PBar.TabIndex = 494
        Me.PBar.TextVisible = True
        Me.PBar.Visible = False
        '
        'FrmEMRYakGukHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 811)
        Me.Controls.Add(Me.PBar)
        Me.Controls.Add(Me.sprJoje)
        Me.Controls.Add(Me.pnlJoje)
        Me.Controls.Add(Me.PanelEx12)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmEMRYakGukHistory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "조제기록"
        CType(Me.EndDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsCancel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlSetting.ResumeLayout(False)
        Me.pnlSetting.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dtiJoje, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx12.ResumeLayout(False)
        CType(Me.spnlBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spnlBottom.ResumeLayout(False)
        Me.grp기타설명.ResumeLayout(False)
        Me.grp관리대장.ResumeLayout(False)
        Me.grp재고.ResumeLayout(False)
        Me.grp재고Order.ResumeLayout(False)
        Me.pnlJoje.ResumeLayout(False)
        Me.pnlJoje.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.sprJoje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJoje_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJoje_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJoje_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
