Partial Class FrmLabReceiptTimeChaged
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container
        Dim sss As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions
        Dim sss1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim sss2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim sss3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim sss4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim sss5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions
        Dim sss6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim sss7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim sss8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim sss9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim ssstypeview As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim ssstypeview1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ssstypeview2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ssstypeview3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ssstypeview4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim enhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer
        Dim enhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim sheet1NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim enhancedColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer
        Dim sheet1NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim filterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType
        Dim sheet1NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim enhancedColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer
        Dim sheet1NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim enhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim sheet1NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim enhancedCornerRenderer1 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer
        Dim sheet1NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim generalCellType2 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType
        Me.cmdStart = New DevComponents.DotNetBar.ButtonX
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX
        Me.cmdPrinter = New DevComponents.DotNetBar.ButtonX
        Me.화면저장 = New DevComponents.DotNetBar.ButtonItem
        Me.화면초기화 = New DevComponents.DotNetBar.ButtonItem
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.ExcludeOption1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ExcludeOption2 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ExcludeOption = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cmbByungDong = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.optProcess2 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optProcess = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optProcess1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX
        Me.chkOverlap = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkGubun = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.dptTime = New DevExpress.XtraEditors.DateEdit
        Me.dptYmd = New DevExpress.XtraEditors.DateEdit
        Me.pnlSelect = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.sprResult = New FarPoint.Win.Spread.FpSpread
        Me.sprResult_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.sprResult_Sheet2 = New FarPoint.Win.Spread.SheetView
        Me.sprResult_Sheet3 = New FarPoint.Win.Spread.SheetView
        Me.CMSChanged = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.범위선택ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.범위취소ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.전체선택ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.전체취소ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ppnlSave = New DevExpress.XtraWaitForm.ProgressPanel
        Me.chkReYmd = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkReTime = New DevComponents.DotNetBar.Controls.CheckBoxX
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dptTime.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dptTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dptYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dptYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSelect.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.sprResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprResult_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprResult_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprResult_Sheet3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSChanged.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStart.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdStart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(266, 3)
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
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(629, 3)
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
        Me.cmdPrinter.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdPrinter.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrinter.Location = New System.Drawing.Point(550, 3)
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
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(408, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(65, 31)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 134
        Me.cmdPrint.Text = "출력"
        Me.cmdPrint.Visible = False
        '
        'cmdExcel
        '
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(479, 3)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExcel.Size = New System.Drawing.Size(65, 31)
        Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExcel.Symbol = ChrW(&HF013)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 139
        Me.cmdExcel.Text = "엑셀"
        Me.cmdExcel.Visible = False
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
        'ExcludeOption1
        '
        Me.ExcludeOption1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExcludeOption1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ExcludeOption1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ExcludeOption1.Location = New System.Drawing.Point(83, 4)
        Me.ExcludeOption1.Name = "ExcludeOption1"
        Me.ExcludeOption1.Size = New System.Drawing.Size(55, 23)
        Me.ExcludeOption1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExcludeOption1.TabIndex = 141
        Me.ExcludeOption1.Text = "입원"
        '
        'ExcludeOption2
        '
        Me.ExcludeOption2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExcludeOption2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ExcludeOption2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ExcludeOption2.Location = New System.Drawing.Point(144, 4)
        Me.ExcludeOption2.Name = "ExcludeOption2"
        Me.ExcludeOption2.Size = New System.Drawing.Size(55, 23)
        Me.ExcludeOption2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExcludeOption2.TabIndex = 142
        Me.ExcludeOption2.Text = "외래"
        '
        'ExcludeOption
        '
        Me.ExcludeOption.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExcludeOption.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ExcludeOption.Checked = True
        Me.ExcludeOption.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ExcludeOption.CheckValue = "Y"
        Me.ExcludeOption.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ExcludeOption.Location = New System.Drawing.Point(205, 4)
        Me.ExcludeOption.Name = "ExcludeOption"
        Me.ExcludeOption.Size = New System.Drawing.Size(55, 23)
        Me.ExcludeOption.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ExcludeOption.TabIndex = 143
        Me.ExcludeOption.Text = "전체"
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
        Me.cmbByungDong.Location = New System.Drawing.Point(257, 1)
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
        Me.optProcess2.Location = New System.Drawing.Point(117, 3)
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
        Me.optProcess.Location = New System.Drawing.Point(5, 3)
        Me.optProcess.Name = "optProcess"
        Me.optProcess.Size = New System.Drawing.Size(55, 14)
        Me.optProcess.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optProcess.TabIndex = 152
        Me.optProcess.Text = "대기"
        '
        'optProcess1
        '
        Me.optProcess1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optProcess1.Location = New System.Drawing.Point(60, 3)
        Me.optProcess1.Name = "optProcess1"
        Me.optProcess1.Size = New System.Drawing.Size(55, 14)
        Me.optProcess1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optProcess1.TabIndex = 153
        Me.optProcess1.Text = "완료"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(144, 7)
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
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(211, 7)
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
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(414, 7)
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
        Me.LabelX5.Location = New System.Drawing.Point(348, 8)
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
        Me.PanelEx3.Controls.Add(Me.StackPanel1)
        Me.PanelEx3.Controls.Add(Me.dtpSymd)
        Me.PanelEx3.Controls.Add(Me.dtpEymd)
        Me.PanelEx3.Controls.Add(Me.LabelX4)
        Me.PanelEx3.Controls.Add(Me.LabelX5)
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
        Me.PanelEx3.Text = "채혈시간변경"
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.cmdExit)
        Me.StackPanel1.Controls.Add(Me.cmdPrinter)
        Me.StackPanel1.Controls.Add(Me.cmdExcel)
        Me.StackPanel1.Controls.Add(Me.cmdPrint)
        Me.StackPanel1.Controls.Add(Me.btnSave)
        Me.StackPanel1.Controls.Add(Me.cmdStart)
        Me.StackPanel1.Controls.Add(Me.chkOverlap)
        Me.StackPanel1.Controls.Add(Me.chkGubun)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(583, 0)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(697, 37)
        Me.StackPanel1.TabIndex = 289
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSave.Location = New System.Drawing.Point(337, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSave.Size = New System.Drawing.Size(65, 31)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 15.0!
        Me.btnSave.TabIndex = 137
        Me.btnSave.Text = "저장"
        '
        'chkOverlap
        '
        Me.chkOverlap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkOverlap.AutoSize = True
        Me.chkOverlap.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOverlap.Location = New System.Drawing.Point(184, 9)
        Me.chkOverlap.Name = "chkOverlap"
        Me.chkOverlap.Size = New System.Drawing.Size(76, 18)
        Me.chkOverlap.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkOverlap.TabIndex = 140
        Me.chkOverlap.Text = "중복표시"
        '
        'chkGubun
        '
        Me.chkGubun.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkGubun.AutoSize = True
        Me.chkGubun.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkGubun.Location = New System.Drawing.Point(-59, 9)
        Me.chkGubun.Name = "chkGubun"
        Me.chkGubun.Size = New System.Drawing.Size(237, 18)
        Me.chkGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkGubun.TabIndex = 141
        Me.chkGubun.Text = "채혈일시가 처방일시보다 이전인 경우"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dptTime)
        Me.Panel1.Controls.Add(Me.dptYmd)
        Me.Panel1.Controls.Add(Me.pnlSelect)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.ExcludeOption1)
        Me.Panel1.Controls.Add(Me.ExcludeOption2)
        Me.Panel1.Controls.Add(Me.ExcludeOption)
        Me.Panel1.Controls.Add(Me.chkReTime)
        Me.Panel1.Controls.Add(Me.chkReYmd)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1280, 33)
        Me.Panel1.TabIndex = 272
        '
        'dptTime
        '
        Me.dptTime.EditValue = New Date(2025, 2, 25, 11, 46, 35, 436)
        Me.dptTime.Location = New System.Drawing.Point(1144, 4)
        Me.dptTime.Name = "dptTime"
        Me.dptTime.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dptTime.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dptTime.Properties.Appearance.Options.UseFont = True
        Me.dptTime.Properties.AutoHeight = False
        Me.dptTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, sss, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), sss1, sss2, sss3, sss4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.dptTime.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, sss5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), sss6, sss7, sss8, sss9, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.dptTime.Properties.CalendarTimeProperties.MaskSettings.Set("mask", "G")
        Me.dptTime.Properties.CalendarTimeProperties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dptTime.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.dptTime.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.dptTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dptTime.Properties.MaskSettings.Set("mask", "HH : mm : ss")
        Me.dptTime.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dptTime.Properties.UseMaskAsDisplayFormat = True
        Me.dptTime.Properties.VistaCalendarInitialViewStyle = DevExpress.XtraEditors.VistaCalendarInitialViewStyle.YearsGroupView
        Me.dptTime.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dptTime.Size = New System.Drawing.Size(88, 24)
        Me.dptTime.TabIndex = 280
        '
        'dptYmd
        '
        Me.dptYmd.EditValue = New Date(2025, 2, 25, 11, 46, 35, 436)
        Me.dptYmd.Location = New System.Drawing.Point(935, 5)
        Me.dptYmd.Name = "dptYmd"
        Me.dptYmd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dptYmd.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dptYmd.Properties.Appearance.Options.UseFont = True
        Me.dptYmd.Properties.AutoHeight = False
        Me.dptYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dptYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, ssstypeview, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), ssstypeview1, ssstypeview2, ssstypeview3, ssstypeview4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.dptYmd.Properties.CalendarTimeProperties.MaskSettings.Set("mask", "G")
        Me.dptYmd.Properties.CalendarTimeProperties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dptYmd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.dptYmd.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.dptYmd.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dptYmd.Properties.MaskSettings.Set("mask", "yyyy - MM - dd")
        Me.dptYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dptYmd.Properties.UseMaskAsDisplayFormat = True
        Me.dptYmd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dptYmd.Size = New System.Drawing.Size(121, 24)
        Me.dptYmd.TabIndex = 278
        '
        'pnlSelect
        '
        Me.pnlSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSelect.Controls.Add(Me.LabelX2)
        Me.pnlSelect.Controls.Add(Me.Panel2)
        Me.pnlSelect.Controls.Add(Me.cmbByungDong)
        Me.pnlSelect.Controls.Add(Me.LabelX3)
        Me.pnlSelect.Controls.Add(Me.cmbJinchal)
        Me.pnlSelect.Controls.Add(Me.LabelX7)
        Me.pnlSelect.Location = New System.Drawing.Point(268, 2)
        Me.pnlSelect.Name = "pnlSelect"
        Me.pnlSelect.Size = New System.Drawing.Size(587, 28)
        Me.pnlSelect.TabIndex = 274
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.optProcess1)
        Me.Panel2.Controls.Add(Me.optProcess)
        Me.Panel2.Controls.Add(Me.optProcess2)
        Me.Panel2.Location = New System.Drawing.Point(407, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(175, 22)
        Me.Panel2.TabIndex = 273
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(339, 2)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(70, 22)
        Me.LabelX7.TabIndex = 282
        Me.LabelX7.Text = "채혈구분"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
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
        Me.sprResult.AccessibleDescription = "sprResult, 리스트, Row 0, Column 0"
        Me.sprResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprResult.FocusRenderer = enhancedFocusIndicatorRenderer1
        Me.sprResult.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprResult.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprResult.HorizontalScrollBar.Name = ""
        Me.sprResult.HorizontalScrollBar.Renderer = enhancedScrollBarRenderer1
        Me.sprResult.Location = New System.Drawing.Point(0, 70)
        Me.sprResult.Name = "sprResult"
        sheet1NamedStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        sheet1NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        sheet1NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        enhancedColumnHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer1.Font = Nothing
        enhancedColumnHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        enhancedColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer1.Name = Nothing
        enhancedColumnHeaderRenderer1.TextRotationAngle = 0.0R
        enhancedColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        sheet1NamedStyle1.Renderer = enhancedColumnHeaderRenderer1
        sheet1NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sheet1NamedStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        filterBarCellType1.FormatString = ""
        sheet1NamedStyle2.CellType = filterBarCellType1
        sheet1NamedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        sheet1NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sheet1NamedStyle2.Renderer = filterBarCellType1
        sheet1NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sheet1NamedStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        sheet1NamedStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        sheet1NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        enhancedColumnHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer2.Font = Nothing
        enhancedColumnHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        enhancedColumnHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        enhancedColumnHeaderRenderer2.Name = Nothing
        enhancedColumnHeaderRenderer2.TextRotationAngle = 0.0R
        enhancedColumnHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        sheet1NamedStyle3.Renderer = enhancedColumnHeaderRenderer2
        sheet1NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sheet1NamedStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        sheet1NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        sheet1NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        enhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer1.Font = Nothing
        enhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        enhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        enhancedRowHeaderRenderer1.Name = Nothing
        enhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        enhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        sheet1NamedStyle4.Renderer = enhancedRowHeaderRenderer1
        sheet1NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sheet1NamedStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        sheet1NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        sheet1NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sheet1NamedStyle5.Renderer = enhancedCornerRenderer1
        sheet1NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sheet1NamedStyle6.BackColor = System.Drawing.Color.Empty
        sheet1NamedStyle6.CellType = generalCellType2
        sheet1NamedStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        sheet1NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sheet1NamedStyle6.Renderer = generalCellType2
        sheet1NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprResult_Sheet1, Me.sprResult_Sheet2, Me.sprResult_Sheet3})
        Me.sprResult.Size = New System.Drawing.Size(1280, 762)
        Me.sprResult.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprResult.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {sheet1NamedStyle1, sheet1NamedStyle2, sheet1NamedStyle3, sheet1NamedStyle4, sheet1NamedStyle5, sheet1NamedStyle6})
        Me.sprResult.TabIndex = 275
        Me.sprResult.TabStripRatio = 0.0R
        '
        'sprResult_Sheet1
        '
        Me.sprResult_Sheet1.Reset()
        Me.sprResult_Sheet1.SheetName = "리스트"
        Me.sprResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprResult_Sheet1.ColumnCount = 21
        Me.sprResult_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprResult_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprResult_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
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
        InitializeComponentPart12()
    End Sub
End Class
