Partial Class FrmBangJupsu
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBangJupsu))
        Me.txtBarCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbBeep = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.OrderDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.ReceiveButton = New DevComponents.DotNetBar.ButtonX()
        Me.cmdJupsuCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdJupsuUpdate = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.lblChart = New DevComponents.DotNetBar.LabelX()
        Me.lblSuname = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.SexLabel = New DevComponents.DotNetBar.LabelX()
        Me.AgeLabel = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.ExamDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSebuGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.HoursBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MinutesBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJSs = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSchart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSsuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.lbBarCode = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_접수대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_처리대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_처리완료 = New FarPoint.Win.Spread.SheetView()
        Me.tabList = New DevComponents.DotNetBar.SuperTabStrip()
        Me.tabiIb = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabiWe = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabiAll = New DevComponents.DotNetBar.SuperTabItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.sprXrayList = New FarPoint.Win.Spread.FpSpread()
        Me.sprXrayList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.sprPState = New FarPoint.Win.Spread.FpSpread()
        Me.sprPState_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ctmsXray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.전체선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체선택취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.선택취소 = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.OrderDatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExamDatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_접수대기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_처리대기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_처리완료, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.sprXrayList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprXrayList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsXray.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtBarCode
        '
        Me.txtBarCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBarCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(248, Byte), Integer))
        '
        '
        '
        Me.txtBarCode.Border.Class = "TextBoxBorder"
        Me.txtBarCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBarCode.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBarCode.Location = New System.Drawing.Point(1284, 6)
        Me.txtBarCode.Name = "txtBarCode"
        Me.txtBarCode.PreventEnterBeep = True
        Me.txtBarCode.Size = New System.Drawing.Size(110, 25)
        Me.txtBarCode.TabIndex = 0
        Me.txtBarCode.Visible = False
        '
        'cmbBeep
        '
        Me.cmbBeep.DisplayMember = "Text"
        Me.cmbBeep.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBeep.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBeep.FormattingEnabled = True
        Me.cmbBeep.ItemHeight = 17
        Me.cmbBeep.Location = New System.Drawing.Point(201, 5)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Size = New System.Drawing.Size(114, 23)
        Me.cmbBeep.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbBeep.TabIndex = 124
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(70, 22)
        Me.LabelX1.TabIndex = 5
        Me.LabelX1.Text = "기준일자"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'OrderDatePicker
        '
        '
        '
        '
        Me.OrderDatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.OrderDatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OrderDatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.OrderDatePicker.ButtonDropDown.Visible = True
        Me.OrderDatePicker.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        '
        '
        '
        Me.OrderDatePicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.OrderDatePicker.IsPopupCalendarOpen = False
        Me.OrderDatePicker.Location = New System.Drawing.Point(72, 6)
        '
        '
        '
        '
        '
        '
        Me.OrderDatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OrderDatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.OrderDatePicker.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.OrderDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.OrderDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.OrderDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.OrderDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.OrderDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.OrderDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.OrderDatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OrderDatePicker.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.OrderDatePicker.MonthCalendar.DisplayMonth = New Date(2017, 2, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.OrderDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.OrderDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.OrderDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.OrderDatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OrderDatePicker.MonthCalendar.TodayButtonVisible = True
        Me.OrderDatePicker.Name = "OrderDatePicker"
        Me.OrderDatePicker.Size = New System.Drawing.Size(125, 22)
        Me.OrderDatePicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.OrderDatePicker.TabIndex = 6
        Me.OrderDatePicker.Value = New Date(2017, 2, 16, 0, 0, 0, 0)
        Me.OrderDatePicker.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        '
        'ReceiveButton
        '
        Me.ReceiveButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ReceiveButton.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.ReceiveButton.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ReceiveButton.Location = New System.Drawing.Point(340, 6)
        Me.ReceiveButton.Name = "ReceiveButton"
        Me.ReceiveButton.Size = New System.Drawing.Size(69, 23)
        Me.ReceiveButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ReceiveButton.TabIndex = 7
        Me.ReceiveButton.Text = "접수완료"
        '
        'cmdJupsuCancel
        '
        Me.cmdJupsuCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdJupsuCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.cmdJupsuCancel.Enabled = False
        Me.cmdJupsuCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdJupsuCancel.Location = New System.Drawing.Point(412, 6)
        Me.cmdJupsuCancel.Name = "cmdJupsuCancel"
        Me.cmdJupsuCancel.Size = New System.Drawing.Size(69, 23)
        Me.cmdJupsuCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdJupsuCancel.TabIndex = 8
        Me.cmdJupsuCancel.Text = "접수취소"
        '
        'cmdJupsuUpdate
        '
        Me.cmdJupsuUpdate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdJupsuUpdate.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.cmdJupsuUpdate.Enabled = False
        Me.cmdJupsuUpdate.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdJupsuUpdate.Location = New System.Drawing.Point(484, 6)
        Me.cmdJupsuUpdate.Name = "cmdJupsuUpdate"
        Me.cmdJupsuUpdate.Size = New System.Drawing.Size(69, 23)
        Me.cmdJupsuUpdate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdJupsuUpdate.TabIndex = 9
        Me.cmdJupsuUpdate.Text = "접수수정"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(3, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 10
        Me.LabelX2.Text = "차트번호"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblChart
        '
        Me.lblChart.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblChart.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderBottomWidth = 1
        Me.lblChart.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.lblChart.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderLeftWidth = 1
        Me.lblChart.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderRightWidth = 1
        Me.lblChart.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderTopWidth = 1
        Me.lblChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblChart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblChart.Location = New System.Drawing.Point(84, 5)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(126, 23)
        Me.lblChart.TabIndex = 11
        '
        'lblSuname
        '
        Me.lblSuname.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblSuname.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderBottomWidth = 1
        Me.lblSuname.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.lblSuname.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderLeftWidth = 1
        Me.lblSuname.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderRightWidth = 1
        Me.lblSuname.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderTopWidth = 1
        Me.lblSuname.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSuname.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSuname.Location = New System.Drawing.Point(297, 5)
        Me.lblSuname.Name = "lblSuname"
        Me.lblSuname.Size = New System.Drawing.Size(99, 23)
        Me.lblSuname.TabIndex = 13
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(216, 5)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(75, 23)
        Me.LabelX5.TabIndex = 12
        Me.LabelX5.Text = "수진자명"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(402, 4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(75, 23)
        Me.LabelX6.TabIndex = 14
        Me.LabelX6.Text = "성/나이"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SexLabel
        '
        Me.SexLabel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.SexLabel.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SexLabel.BackgroundStyle.BorderBottomWidth = 1
        Me.SexLabel.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.SexLabel.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SexLabel.BackgroundStyle.BorderLeftWidth = 1
        Me.SexLabel.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SexLabel.BackgroundStyle.BorderRightWidth = 1
        Me.SexLabel.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.SexLabel.BackgroundStyle.BorderTopWidth = 1
        Me.SexLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SexLabel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SexLabel.Location = New System.Drawing.Point(483, 5)
        Me.SexLabel.Name = "SexLabel"
        Me.SexLabel.Size = New System.Drawing.Size(25, 23)
        Me.SexLabel.TabIndex = 15
        Me.SexLabel.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'AgeLabel
        '
        Me.AgeLabel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.AgeLabel.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.AgeLabel.BackgroundStyle.BorderBottomWidth = 1
        Me.AgeLabel.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.AgeLabel.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.AgeLabel.BackgroundStyle.BorderLeftWidth = 1
        Me.AgeLabel.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.AgeLabel.BackgroundStyle.BorderRightWidth = 1
        Me.AgeLabel.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.AgeLabel.BackgroundStyle.BorderTopWidth = 1
        Me.AgeLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AgeLabel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.AgeLabel.Location = New System.Drawing.Point(514, 5)
        Me.AgeLabel.Name = "AgeLabel"
        Me.AgeLabel.Size = New System.Drawing.Size(39, 23)
        Me.AgeLabel.TabIndex = 17
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(3, 33)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(75, 23)
        Me.LabelX8.TabIndex = 18
        Me.LabelX8.Text = "접수일자"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ExamDatePicker
        '
        '
        '
        '
        Me.ExamDatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ExamDatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExamDatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.ExamDatePicker.ButtonDropDown.Visible = True
        Me.ExamDatePicker.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        '
        '
        '
        Me.ExamDatePicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.ExamDatePicker.IsPopupCalendarOpen = False
        Me.ExamDatePicker.Location = New System.Drawing.Point(84, 33)
        '
        '
        '
        '
        '
        '
        Me.ExamDatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExamDatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.ExamDatePicker.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.ExamDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExamDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.ExamDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExamDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExamDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExamDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.ExamDatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExamDatePicker.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.ExamDatePicker.MonthCalendar.DisplayMonth = New Date(2017, 2, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.ExamDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExamDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.ExamDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExamDatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExamDatePicker.MonthCalendar.TodayButtonVisible = True
        Me.ExamDatePicker.Name = "ExamDatePicker"
        Me.ExamDatePicker.Size = New System.Drawing.Size(126, 22)
        Me.ExamDatePicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ExamDatePicker.TabIndex = 19
        Me.ExamDatePicker.Value = New Date(2017, 2, 16, 0, 0, 0, 0)
        Me.ExamDatePicker.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(216, 32)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(75, 23)
        Me.LabelX10.TabIndex = 20
        Me.LabelX10.Text = "접수일자"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(323, 32)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(10, 23)
        Me.LabelX12.TabIndex = 22
        Me.LabelX12.Text = ":"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(360, 32)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(10, 23)
        Me.LabelX15.TabIndex = 24
        Me.LabelX15.Text = ":"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.LabelX16.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX16.Location = New System.Drawing.Point(402, 33)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(75, 23)
        Me.LabelX16.TabIndex = 26
        Me.LabelX16.Text = "세부부서"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbSebuGubun
        '
        Me.cmbSebuGubun.DisplayMember = "Text"
        Me.cmbSebuGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSebuGubun.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSebuGubun.FormattingEnabled = True
        Me.cmbSebuGubun.ItemHeight = 17
        Me.cmbSebuGubun.Location = New System.Drawing.Point(483, 32)
        Me.cmbSebuGubun.Name = "cmbSebuGubun"
        Me.cmbSebuGubun.Size = New System.Drawing.Size(110, 23)
        Me.cmbSebuGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSebuGubun.TabIndex = 27
        '
        'HoursBox
        '
        '
        '
        '
        Me.HoursBox.Border.Class = "TextBoxBorder"
        Me.HoursBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.HoursBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HoursBox.Location = New System.Drawing.Point(297, 34)
        Me.HoursBox.Name = "HoursBox"
        Me.HoursBox.PreventEnterBeep = True
        Me.HoursBox.Size = New System.Drawing.Size(25, 22)
        Me.HoursBox.TabIndex = 34
        '
        'MinutesBox
        '
        '
        '
        '
        Me.MinutesBox.Border.Class = "TextBoxBorder"
        Me.MinutesBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MinutesBox.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MinutesBox.Location = New System.Drawing.Point(334, 34)
        Me.MinutesBox.Name = "MinutesBox"
        Me.MinutesBox.PreventEnterBeep = True
        Me.MinutesBox.Size = New System.Drawing.Size(25, 22)
        Me.MinutesBox.TabIndex = 35
        '
        'txtJSs
        '
        '
        '
        '
        Me.txtJSs.Border.Class = "TextBoxBorder"
        Me.txtJSs.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJSs.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtJSs.Location = New System.Drawing.Point(371, 34)
        Me.txtJSs.Name = "txtJSs"
        Me.txtJSs.PreventEnterBeep = True
        Me.txtJSs.Size = New System.Drawing.Size(25, 22)
        Me.txtJSs.TabIndex = 36
        '
        'txtSchart
        '
        '
        '
        '
        Me.txtSchart.Border.Class = "TextBoxBorder"
        Me.txtSchart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSchart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSchart.Location = New System.Drawing.Point(35, 88)
        Me.txtSchart.Name = "txtSchart"
        Me.txtSchart.PreventEnterBeep = True
        Me.txtSchart.Size = New System.Drawing.Size(71, 22)
        Me.txtSchart.TabIndex = 37
        Me.txtSchart.Visible = False
        '
        'txtSsuname
        '
        '
        '
        '
        Me.txtSsuname.Border.Class = "TextBoxBorder"
        Me.txtSsuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSsuname.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSsuname.Location = New System.Drawing.Point(145, 88)
        Me.txtSsuname.Name = "txtSsuname"
        Me.txtSsuname.PreventEnterBeep = True
        Me.txtSsuname.Size = New System.Drawing.Size(71, 22)
        Me.txtSsuname.TabIndex = 38
        Me.txtSsuname.Visible = False
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.cmdCancel)
        Me.PanelEx3.Controls.Add(Me.cmdExit)
        Me.PanelEx3.Controls.Add(Me.txtBarCode)
        Me.PanelEx3.Controls.Add(Me.lbBarCode)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1556, 37)
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.MarginLeft = 10
        Me.PanelEx3.TabIndex = 255
        Me.PanelEx3.Text = "방사선접수"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(1397, 3)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(2, 3, 0, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdCancel.Size = New System.Drawing.Size(76, 32)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 170
        Me.cmdCancel.Text = "취소"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1475, 3)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(2, 3, 0, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New System.Drawing.Size(78, 32)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.SubItemsExpandWidth = 15
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 169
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
        'lbBarCode
        '
        Me.lbBarCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbBarCode.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbBarCode.Appearance.Options.UseBackColor = True
        Me.lbBarCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbBarCode.ImageOptions.SvgImage = My.Resources.Resources.shopping_barcode1
        Me.lbBarCode.Location = New System.Drawing.Point(1250, 3)
        Me.lbBarCode.Name = "lbBarCode"
        Me.lbBarCode.Size = New System.Drawing.Size(32, 32)
        Me.lbBarCode.TabIndex = 171
        Me.lbBarCode.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtSsuname)
        Me.Panel1.Controls.Add(Me.txtSchart)
        Me.Panel1.Controls.Add(Me.sprList)
        Me.Panel1.Controls.Add(Me.tabList)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(556, 863)
        Me.Panel1.TabIndex = 256
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = ""
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprList.Location = New System.Drawing.Point(0, 64)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_접수대기, Me.sprList_처리대기, Me.sprList_처리완료})
        Me.sprList.Size = New System.Drawing.Size(556, 799)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprList.TabIndex = 127
        Me.sprList.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.sprList.TabStripInsertTab = False
        '
        'sprList_접수대기
        '
        Me.sprList_접수대기.Reset()
        Me.sprList_접수대기.SheetName = "접수대기"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_접수대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_접수대기.ColumnCount = 26
        Me.sprList_접수대기.RowCount = 0
        Me.sprList_접수대기.ActiveColumnIndex = -1
        Me.sprList_접수대기.ActiveRowIndex = -1
        Me.sprList_접수대기.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_접수대기.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_접수대기.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 5).Value = "외/입"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 6).Value = "지원실"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 8).Value = "진료실"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 9).Value = "처방시간"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 10).Value = "응급"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 11).Value = "ER"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 12).Value = "수납"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 13).Value = "퇴원"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 14).Value = "주민번호"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 15).Value = "참고사항"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 16).Value = "진"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 17).Value = "사"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 18).Value = "생년월일"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 19).Value = "처방일자"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 20).Value = "gdAuto"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 21).Value = "jrAuto"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 22).Value = "자동접수"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 23).Value = "Lock"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 24).Value = "유형"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 25).Value = "병실"
        Me.sprList_접수대기.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_접수대기.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_접수대기.Columns.Get(0).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(0).Label = "차트번호"
        Me.sprList_접수대기.Columns.Get(0).Locked = True
        Me.sprList_접수대기.Columns.Get(0).Tag = "차트번호"
        Me.sprList_접수대기.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(0).Width = 70.0!
        Me.sprList_접수대기.Columns.Get(1).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(1).Label = "유형"
        Me.sprList_접수대기.Columns.Get(1).Locked = True
        Me.sprList_접수대기.Columns.Get(1).Tag = "유형"
        Me.sprList_접수대기.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(1).Width = 40.0!
        Me.sprList_접수대기.Columns.Get(2).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(2).Label = "수진자명"
        Me.sprList_접수대기.Columns.Get(2).Locked = True
        Me.sprList_접수대기.Columns.Get(2).Tag = "수진자명"
        Me.sprList_접수대기.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(2).Width = 70.0!
        Me.sprList_접수대기.Columns.Get(3).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(3).Label = "성"
        Me.sprList_접수대기.Columns.Get(3).Locked = True
        Me.sprList_접수대기.Columns.Get(3).Tag = "성"
        Me.sprList_접수대기.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(3).Width = 30.0!
        Me.sprList_접수대기.Columns.Get(4).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_접수대기.Columns.Get(4).Label = "나이"
        Me.sprList_접수대기.Columns.Get(4).Locked = True
        Me.sprList_접수대기.Columns.Get(4).Tag = "나이"
        Me.sprList_접수대기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(4).Width = 40.0!
        Me.sprList_접수대기.Columns.Get(5).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(5).Label = "외/입"
        Me.sprList_접수대기.Columns.Get(5).Locked = True
        Me.sprList_접수대기.Columns.Get(5).Tag = "외/입"
        Me.sprList_접수대기.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(5).Width = 40.0!
        Me.sprList_접수대기.Columns.Get(6).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_접수대기.Columns.Get(6).Label = "지원실"
        Me.sprList_접수대기.Columns.Get(6).Locked = True
        Me.sprList_접수대기.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(6).Visible = False
        Me.sprList_접수대기.Columns.Get(6).Width = 70.0!
        Me.sprList_접수대기.Columns.Get(7).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(7).Label = "병실"
        Me.sprList_접수대기.Columns.Get(7).Locked = True
        Me.sprList_접수대기.Columns.Get(7).Tag = "병실"
        Me.sprList_접수대기.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(7).Width = 90.0!
        Me.sprList_접수대기.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_접수대기.Columns.Get(8).Label = "진료실"
        Me.sprList_접수대기.Columns.Get(8).Locked = True
        Me.sprList_접수대기.Columns.Get(8).Tag = "진료실"
        Me.sprList_접수대기.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(9).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(9).Label = "처방시간"
        Me.sprList_접수대기.Columns.Get(9).Locked = True
        Me.sprList_접수대기.Columns.Get(9).Tag = "처방시간"
        Me.sprList_접수대기.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(10).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(10).Label = "응급"
        Me.sprList_접수대기.Columns.Get(10).Locked = True
        Me.sprList_접수대기.Columns.Get(10).Tag = "응급"
        Me.sprList_접수대기.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(10).Width = 40.0!
        Me.sprList_접수대기.Columns.Get(11).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(11).Label = "ER"
        Me.sprList_접수대기.Columns.Get(11).Locked = True
        Me.sprList_접수대기.Columns.Get(11).Tag = "ER"
        Me.sprList_접수대기.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(11).Width = 40.0!
        Me.sprList_접수대기.Columns.Get(12).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(12).Label = "수납"
        Me.sprList_접수대기.Columns.Get(12).Locked = True
        Me.sprList_접수대기.Columns.Get(12).Tag = "수납"
        Me.sprList_접수대기.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(12).Width = 40.0!
        Me.sprList_접수대기.Columns.Get(13).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(13).Label = "퇴원"
        Me.sprList_접수대기.Columns.Get(13).Locked = True
        Me.sprList_접수대기.Columns.Get(13).Tag = "퇴원"
        Me.sprList_접수대기.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(13).Width = 40.0!
        Me.sprList_접수대기.Columns.Get(14).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(14).Label = "주민번호"
        Me.sprList_접수대기.Columns.Get(14).Locked = True
        Me.sprList_접수대기.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(14).Visible = False
        Me.sprList_접수대기.Columns.Get(14).Width = 90.0!
        Me.sprList_접수대기.Columns.Get(15).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_접수대기.Columns.Get(15).Label = "참고사항"
        Me.sprList_접수대기.Columns.Get(15).Locked = True
        Me.sprList_접수대기.Columns.Get(15).Tag = "참고사항"
        Me.sprList_접수대기.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(15).Width = 200.0!
        Me.sprList_접수대기.Columns.Get(16).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(16).Label = "진"
        Me.sprList_접수대기.Columns.Get(16).Locked = True
        Me.sprList_접수대기.Columns.Get(16).Tag = "진"
        Me.sprList_접수대기.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(16).Width = 30.0!
        Me.sprList_접수대기.Columns.Get(17).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(17).Label = "사"
        Me.sprList_접수대기.Columns.Get(17).Locked = True
        Me.sprList_접수대기.Columns.Get(17).Tag = "사"
        Me.sprList_접수대기.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(17).Width = 30.0!
        Me.sprList_접수대기.Columns.Get(18).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(18).Label = "생년월일"
        Me.sprList_접수대기.Columns.Get(18).Locked = True
        Me.sprList_접수대기.Columns.Get(18).Tag = "생년월일"
        Me.sprList_접수대기.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(18).Width = 80.0!
        Me.sprList_접수대기.Columns.Get(19).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(19).Label = "처방일자"
        Me.sprList_접수대기.Columns.Get(19).Locked = True
        Me.sprList_접수대기.Columns.Get(19).Tag = "처방일자"
        Me.sprList_접수대기.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(19).Width = 80.0!
        Me.sprList_접수대기.Columns.Get(20).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(20).Label = "gdAuto"
        Me.sprList_접수대기.Columns.Get(20).Locked = True
        Me.sprList_접수대기.Columns.Get(20).Tag = "gdAuto"
        Me.sprList_접수대기.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(20).Width = 50.0!
        Me.sprList_접수대기.Columns.Get(21).Font = New System.Drawing.Font("돋움", 10.0!)
        Me.sprList_접수대기.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(21).Label = "jrAuto"
        Me.sprList_접수대기.Columns.Get(21).Locked = True
        Me.sprList_접수대기.Columns.Get(21).Tag = "jrAuto"
        Me.sprList_접수대기.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(21).Width = 50.0!
        Me.sprList_접수대기.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(22).Label = "자동접수"
        Me.sprList_접수대기.Columns.Get(22).Locked = True
        Me.sprList_접수대기.Columns.Get(22).Tag = "자동접수"
        Me.sprList_접수대기.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(23).Label = "Lock"
        Me.sprList_접수대기.Columns.Get(23).Locked = True
        Me.sprList_접수대기.Columns.Get(23).Tag = "Lock"
        Me.sprList_접수대기.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(23).Width = 40.0!
        Me.sprList_접수대기.Columns.Get(24).Label = "유형"
        Me.sprList_접수대기.Columns.Get(24).Visible = False
        Me.sprList_접수대기.Columns.Get(24).Width = 30.0!
        Me.sprList_접수대기.Columns.Get(25).Label = "병실"
        Me.sprList_접수대기.Columns.Get(25).Visible = False
        Me.sprList_접수대기.Columns.Get(25).Width = 80.0!
        Me.sprList_접수대기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.DefaultStyle.Locked = False
        Me.sprList_접수대기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_접수대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수대기.FilterBar.DefaultStyle.Locked = False
        Me.sprList_접수대기.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_접수대기.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수대기.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_접수대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_접수대기.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_접수대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.FilterBarHeaderStyle.Locked = False
        Me.sprList_접수대기.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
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
        Me.sprList_접수대기.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprList_접수대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_접수대기.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_접수대기.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprList_접수대기.Protect = True
        Me.sprList_접수대기.RowHeader.Columns.Default.Resizable = False
        Me.sprList_접수대기.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_접수대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수대기.RowHeader.DefaultStyle.Locked = False
        Me.sprList_접수대기.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_접수대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수대기.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_접수대기.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_접수대기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수대기.SheetCornerStyle.Locked = False
        Me.sprList_접수대기.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_접수대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수대기.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_접수대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_처리대기
        '
        Me.sprList_처리대기.Reset()
        Me.sprList_처리대기.SheetName = "처리대기"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_처리대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_처리대기.ColumnCount = 26
        Me.sprList_처리대기.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_처리대기.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_처리대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_처리대기.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_처리대기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_처리대기.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리대기.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_처리대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_처리대기.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_처리대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_처리대기.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 5).Value = "외/입"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 6).Value = "지원실"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 8).Value = "진료실"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 9).Value = "처방시간"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 10).Value = "응급"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 11).Value = "ER"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 12).Value = "수납"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 13).Value = "퇴원"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 14).Value = "주민번호"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 15).Value = "참고사항"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 16).Value = "진"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 17).Value = "사"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 18).Value = "생년월일"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 19).Value = "처방일자"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 20).Value = "gdAuto"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 21).Value = "jrAuto"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 22).Value = "자동접수"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 23).Value = "Lock"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 24).Value = "유형"
        Me.sprList_처리대기.ColumnHeader.Cells.Get(0, 25).Value = "병실"
        Me.sprList_처리대기.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_처리대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_처리대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_처리대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_처리대기.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리대기.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리대기.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(0).Label = "차트번호"
        Me.sprList_처리대기.Columns.Get(0).Locked = True
        Me.sprList_처리대기.Columns.Get(0).Tag = "차트번호"
        Me.sprList_처리대기.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(0).Width = 70.0!
        Me.sprList_처리대기.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(1).Label = "유형"
        Me.sprList_처리대기.Columns.Get(1).Locked = True
        Me.sprList_처리대기.Columns.Get(1).Tag = "유형"
        Me.sprList_처리대기.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(1).Width = 40.0!
        Me.sprList_처리대기.Columns.Get(2).Label = "수진자명"
        Me.sprList_처리대기.Columns.Get(2).Locked = True
        Me.sprList_처리대기.Columns.Get(2).Tag = "수진자명"
        Me.sprList_처리대기.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(2).Width = 70.0!
        Me.sprList_처리대기.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(3).Label = "성"
        Me.sprList_처리대기.Columns.Get(3).Locked = True
        Me.sprList_처리대기.Columns.Get(3).Tag = "성"
        Me.sprList_처리대기.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(3).Width = 30.0!
        Me.sprList_처리대기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_처리대기.Columns.Get(4).Label = "나이"
        Me.sprList_처리대기.Columns.Get(4).Locked = True
        Me.sprList_처리대기.Columns.Get(4).Tag = "나이"
        Me.sprList_처리대기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(4).Width = 40.0!
        Me.sprList_처리대기.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(5).Label = "외/입"
        Me.sprList_처리대기.Columns.Get(5).Locked = True
        Me.sprList_처리대기.Columns.Get(5).Tag = "외/입"
        Me.sprList_처리대기.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(5).Width = 40.0!
        Me.sprList_처리대기.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_처리대기.Columns.Get(6).Label = "지원실"
        Me.sprList_처리대기.Columns.Get(6).Locked = True
        Me.sprList_처리대기.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(6).Visible = False
        Me.sprList_처리대기.Columns.Get(6).Width = 70.0!
        Me.sprList_처리대기.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_처리대기.Columns.Get(7).Label = "병실"
        Me.sprList_처리대기.Columns.Get(7).Locked = True
        Me.sprList_처리대기.Columns.Get(7).Tag = "병실"
        Me.sprList_처리대기.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(7).Width = 90.0!
        Me.sprList_처리대기.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_처리대기.Columns.Get(8).Label = "진료실"
        Me.sprList_처리대기.Columns.Get(8).Locked = True
        Me.sprList_처리대기.Columns.Get(8).Tag = "진료실"
        Me.sprList_처리대기.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(9).Label = "처방시간"
        Me.sprList_처리대기.Columns.Get(9).Locked = True
        Me.sprList_처리대기.Columns.Get(9).Tag = "처방시간"
        Me.sprList_처리대기.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(10).Label = "응급"
        Me.sprList_처리대기.Columns.Get(10).Locked = True
        Me.sprList_처리대기.Columns.Get(10).Tag = "응급"
        Me.sprList_처리대기.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(10).Width = 40.0!
        Me.sprList_처리대기.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(11).Label = "ER"
        Me.sprList_처리대기.Columns.Get(11).Locked = True
        Me.sprList_처리대기.Columns.Get(11).Tag = "ER"
        Me.sprList_처리대기.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(11).Width = 40.0!
        Me.sprList_처리대기.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(12).Label = "수납"
        Me.sprList_처리대기.Columns.Get(12).Locked = True
        Me.sprList_처리대기.Columns.Get(12).Tag = "수납"
        Me.sprList_처리대기.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(12).Width = 40.0!
        Me.sprList_처리대기.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(13).Label = "퇴원"
        Me.sprList_처리대기.Columns.Get(13).Locked = True
        Me.sprList_처리대기.Columns.Get(13).Tag = "퇴원"
        Me.sprList_처리대기.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(13).Width = 40.0!
        Me.sprList_처리대기.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(14).Label = "주민번호"
        Me.sprList_처리대기.Columns.Get(14).Locked = True
        Me.sprList_처리대기.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(14).Visible = False
        Me.sprList_처리대기.Columns.Get(14).Width = 90.0!
        Me.sprList_처리대기.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_처리대기.Columns.Get(15).Label = "참고사항"
        Me.sprList_처리대기.Columns.Get(15).Locked = True
        Me.sprList_처리대기.Columns.Get(15).Tag = "참고사항"
        Me.sprList_처리대기.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(15).Width = 200.0!
        Me.sprList_처리대기.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(16).Label = "진"
        Me.sprList_처리대기.Columns.Get(16).Locked = True
        Me.sprList_처리대기.Columns.Get(16).Tag = "진"
        Me.sprList_처리대기.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(16).Width = 30.0!
        Me.sprList_처리대기.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(17).Label = "사"
        Me.sprList_처리대기.Columns.Get(17).Locked = True
        Me.sprList_처리대기.Columns.Get(17).Tag = "사"
        Me.sprList_처리대기.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(17).Width = 30.0!
        Me.sprList_처리대기.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(18).Label = "생년월일"
        Me.sprList_처리대기.Columns.Get(18).Locked = True
        Me.sprList_처리대기.Columns.Get(18).Tag = "생년월일"
        Me.sprList_처리대기.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(18).Width = 80.0!
        Me.sprList_처리대기.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(19).Label = "처방일자"
        Me.sprList_처리대기.Columns.Get(19).Locked = True
        Me.sprList_처리대기.Columns.Get(19).Tag = "처방일자"
        Me.sprList_처리대기.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(19).Width = 80.0!
        Me.sprList_처리대기.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(20).Label = "gdAuto"
        Me.sprList_처리대기.Columns.Get(20).Locked = True
        Me.sprList_처리대기.Columns.Get(20).Tag = "gdAuto"
        Me.sprList_처리대기.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(20).Width = 50.0!
        Me.sprList_처리대기.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(21).Label = "jrAuto"
        Me.sprList_처리대기.Columns.Get(21).Locked = True
        Me.sprList_처리대기.Columns.Get(21).Tag = "jrAuto"
        Me.sprList_처리대기.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(21).Width = 50.0!
        Me.sprList_처리대기.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(22).Label = "자동접수"
        Me.sprList_처리대기.Columns.Get(22).Locked = True
        Me.sprList_처리대기.Columns.Get(22).Tag = "자동접수"
        Me.sprList_처리대기.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.Columns.Get(23).Label = "Lock"
        Me.sprList_처리대기.Columns.Get(23).Locked = True
        Me.sprList_처리대기.Columns.Get(23).Tag = "Lock"
        Me.sprList_처리대기.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.Columns.Get(23).Width = 40.0!
        Me.sprList_처리대기.Columns.Get(24).Label = "유형"
        Me.sprList_처리대기.Columns.Get(24).Visible = False
        Me.sprList_처리대기.Columns.Get(24).Width = 30.0!
        Me.sprList_처리대기.Columns.Get(25).Label = "병실"
        Me.sprList_처리대기.Columns.Get(25).Visible = False
        Me.sprList_처리대기.Columns.Get(25).Width = 80.0!
        Me.sprList_처리대기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.DefaultStyle.Locked = False
        Me.sprList_처리대기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_처리대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_처리대기.FilterBar.DefaultStyle.Locked = False
        Me.sprList_처리대기.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_처리대기.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_처리대기.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_처리대기.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_처리대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리대기.FilterBarHeaderStyle.Locked = False
        Me.sprList_처리대기.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = Nothing
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = Nothing
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList_처리대기.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprList_처리대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리대기.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리대기.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_처리대기.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprList_처리대기.Protect = True
        Me.sprList_처리대기.RowHeader.Columns.Default.Resizable = False
        Me.sprList_처리대기.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_처리대기.RowHeader.DefaultStyle.Locked = False
        Me.sprList_처리대기.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_처리대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_처리대기.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리대기.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리대기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_처리대기.SheetCornerStyle.Locked = False
        Me.sprList_처리대기.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_처리대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_처리대기.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_처리대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_처리완료
        '
        Me.sprList_처리완료.Reset()
        Me.sprList_처리완료.SheetName = "처리완료"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_처리완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_처리완료.ColumnCount = 26
        Me.sprList_처리완료.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_처리완료.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리완료.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_처리완료.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_처리완료.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_처리완료.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_처리완료.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리완료.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리완료.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_처리완료.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_처리완료.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_처리완료.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_처리완료.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 5).Value = "외/입"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 6).Value = "지원실"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 8).Value = "진료실"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 9).Value = "처방시간"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 10).Value = "응급"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 11).Value = "ER"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 12).Value = "수납"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 13).Value = "퇴원"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 14).Value = "주민번호"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 15).Value = "참고사항"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 16).Value = "진"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 17).Value = "사"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 18).Value = "생년월일"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 19).Value = "처방일자"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 20).Value = "gdAuto"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 21).Value = "jrAuto"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 22).Value = "자동접수"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 23).Value = "Lock"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 24).Value = "유형"
        Me.sprList_처리완료.ColumnHeader.Cells.Get(0, 25).Value = "병실"
        Me.sprList_처리완료.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리완료.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_처리완료.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_처리완료.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_처리완료.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_처리완료.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리완료.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리완료.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(0).Label = "차트번호"
        Me.sprList_처리완료.Columns.Get(0).Locked = True
        Me.sprList_처리완료.Columns.Get(0).Tag = "차트번호"
        Me.sprList_처리완료.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(0).Width = 70.0!
        Me.sprList_처리완료.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(1).Label = "유형"
        Me.sprList_처리완료.Columns.Get(1).Locked = True
        Me.sprList_처리완료.Columns.Get(1).Tag = "유형"
        Me.sprList_처리완료.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(1).Width = 40.0!
        Me.sprList_처리완료.Columns.Get(2).Label = "수진자명"
        Me.sprList_처리완료.Columns.Get(2).Locked = True
        Me.sprList_처리완료.Columns.Get(2).Tag = "수진자명"
        Me.sprList_처리완료.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(2).Width = 70.0!
        Me.sprList_처리완료.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(3).Label = "성"
        Me.sprList_처리완료.Columns.Get(3).Locked = True
        Me.sprList_처리완료.Columns.Get(3).Tag = "성"
        Me.sprList_처리완료.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(3).Width = 30.0!
        Me.sprList_처리완료.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_처리완료.Columns.Get(4).Label = "나이"
        Me.sprList_처리완료.Columns.Get(4).Locked = True
        Me.sprList_처리완료.Columns.Get(4).Tag = "나이"
        Me.sprList_처리완료.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(4).Width = 40.0!
        Me.sprList_처리완료.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(5).Label = "외/입"
        Me.sprList_처리완료.Columns.Get(5).Locked = True
        Me.sprList_처리완료.Columns.Get(5).Tag = "외/입"
        Me.sprList_처리완료.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(5).Width = 40.0!
        Me.sprList_처리완료.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_처리완료.Columns.Get(6).Label = "지원실"
        Me.sprList_처리완료.Columns.Get(6).Locked = True
        Me.sprList_처리완료.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(6).Visible = False
        Me.sprList_처리완료.Columns.Get(6).Width = 70.0!
        Me.sprList_처리완료.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(7).Label = "병실"
        Me.sprList_처리완료.Columns.Get(7).Locked = True
        Me.sprList_처리완료.Columns.Get(7).Tag = "병실"
        Me.sprList_처리완료.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(7).Width = 90.0!
        Me.sprList_처리완료.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_처리완료.Columns.Get(8).Label = "진료실"
        Me.sprList_처리완료.Columns.Get(8).Locked = True
        Me.sprList_처리완료.Columns.Get(8).Tag = "진료실"
        Me.sprList_처리완료.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(9).Label = "처방시간"
        Me.sprList_처리완료.Columns.Get(9).Locked = True
        Me.sprList_처리완료.Columns.Get(9).Tag = "처방시간"
        Me.sprList_처리완료.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(10).Label = "응급"
        Me.sprList_처리완료.Columns.Get(10).Locked = True
        Me.sprList_처리완료.Columns.Get(10).Tag = "응급"
        Me.sprList_처리완료.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(10).Width = 40.0!
        Me.sprList_처리완료.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(11).Label = "ER"
        Me.sprList_처리완료.Columns.Get(11).Locked = True
        Me.sprList_처리완료.Columns.Get(11).Tag = "ER"
        Me.sprList_처리완료.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(11).Width = 40.0!
        Me.sprList_처리완료.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(12).Label = "수납"
        Me.sprList_처리완료.Columns.Get(12).Locked = True
        Me.sprList_처리완료.Columns.Get(12).Tag = "수납"
        Me.sprList_처리완료.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(12).Width = 40.0!
        Me.sprList_처리완료.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(13).Label = "퇴원"
        Me.sprList_처리완료.Columns.Get(13).Locked = True
        Me.sprList_처리완료.Columns.Get(13).Tag = "퇴원"
        Me.sprList_처리완료.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(13).Width = 40.0!
        Me.sprList_처리완료.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(14).Label = "주민번호"
        Me.sprList_처리완료.Columns.Get(14).Locked = True
        Me.sprList_처리완료.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(14).Visible = False
        Me.sprList_처리완료.Columns.Get(14).Width = 90.0!
        Me.sprList_처리완료.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_처리완료.Columns.Get(15).Label = "참고사항"
        Me.sprList_처리완료.Columns.Get(15).Locked = True
        Me.sprList_처리완료.Columns.Get(15).Tag = "참고사항"
        Me.sprList_처리완료.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(15).Width = 200.0!
        Me.sprList_처리완료.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(16).Label = "진"
        Me.sprList_처리완료.Columns.Get(16).Locked = True
        Me.sprList_처리완료.Columns.Get(16).Tag = "진"
        Me.sprList_처리완료.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(16).Width = 30.0!
        Me.sprList_처리완료.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(17).Label = "사"
        Me.sprList_처리완료.Columns.Get(17).Locked = True
        Me.sprList_처리완료.Columns.Get(17).Tag = "사"
        Me.sprList_처리완료.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(17).Width = 30.0!
        Me.sprList_처리완료.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(18).Label = "생년월일"
        Me.sprList_처리완료.Columns.Get(18).Locked = True
        Me.sprList_처리완료.Columns.Get(18).Tag = "생년월일"
        Me.sprList_처리완료.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(18).Width = 80.0!
        Me.sprList_처리완료.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(19).Label = "처방일자"
        Me.sprList_처리완료.Columns.Get(19).Locked = True
        Me.sprList_처리완료.Columns.Get(19).Tag = "처방일자"
        Me.sprList_처리완료.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(19).Width = 80.0!
        Me.sprList_처리완료.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(20).Label = "gdAuto"
        Me.sprList_처리완료.Columns.Get(20).Locked = True
        Me.sprList_처리완료.Columns.Get(20).Tag = "gdAuto"
        Me.sprList_처리완료.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(20).Width = 50.0!
        Me.sprList_처리완료.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(21).Label = "jrAuto"
        Me.sprList_처리완료.Columns.Get(21).Locked = True
        Me.sprList_처리완료.Columns.Get(21).Tag = "jrAuto"
        Me.sprList_처리완료.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(21).Width = 50.0!
        Me.sprList_처리완료.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(22).Label = "자동접수"
        Me.sprList_처리완료.Columns.Get(22).Locked = True
        Me.sprList_처리완료.Columns.Get(22).Tag = "자동접수"
        Me.sprList_처리완료.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.Columns.Get(23).Label = "Lock"
        Me.sprList_처리완료.Columns.Get(23).Locked = True
        Me.sprList_처리완료.Columns.Get(23).Tag = "Lock"
        Me.sprList_처리완료.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.Columns.Get(23).Width = 40.0!
        Me.sprList_처리완료.Columns.Get(24).Label = "유형"
        Me.sprList_처리완료.Columns.Get(24).Visible = False
        Me.sprList_처리완료.Columns.Get(24).Width = 30.0!
        Me.sprList_처리완료.Columns.Get(25).Label = "병실"
        Me.sprList_처리완료.Columns.Get(25).Visible = False
        Me.sprList_처리완료.Columns.Get(25).Width = 80.0!
        Me.sprList_처리완료.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.DefaultStyle.Locked = False
        Me.sprList_처리완료.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_처리완료.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_처리완료.FilterBar.DefaultStyle.Locked = False
        Me.sprList_처리완료.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_처리완료.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_처리완료.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리완료.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_처리완료.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_처리완료.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_처리완료.FilterBarHeaderStyle.Locked = False
        Me.sprList_처리완료.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Font = Nothing
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer3.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Name = Nothing
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer3.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList_처리완료.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer3
        Me.sprList_처리완료.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_처리완료.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리완료.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_처리완료.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprList_처리완료.Protect = True
        Me.sprList_처리완료.RowHeader.Columns.Default.Resizable = False
        Me.sprList_처리완료.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리완료.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_처리완료.RowHeader.DefaultStyle.Locked = False
        Me.sprList_처리완료.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_처리완료.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_처리완료.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리완료.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprList_처리완료.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_처리완료.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_처리완료.SheetCornerStyle.Locked = False
        Me.sprList_처리완료.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_처리완료.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_처리완료.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_처리완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabList
        '
        Me.tabList.AutoSelectAttachedControl = False
        Me.tabList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tabList.ContainerControlProcessDialogKey = True
        '
        '
        '
        Me.tabList.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tabList.ControlBox.MenuBox.Name = ""
        Me.tabList.ControlBox.MenuBox.Visible = False
        Me.tabList.ControlBox.Name = ""
        Me.tabList.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabList.ControlBox.MenuBox, Me.tabList.ControlBox.CloseBox})
        Me.tabList.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabList.Location = New System.Drawing.Point(0, 36)
        Me.tabList.Name = "tabList"
        Me.tabList.ReorderTabsEnabled = False
        Me.tabList.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabList.SelectedTabIndex = 0
        Me.tabList.Size = New System.Drawing.Size(556, 28)
        Me.tabList.TabCloseButtonHot = Nothing
        Me.tabList.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabList.TabIndex = 126
        Me.tabList.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabiIb, Me.tabiWe, Me.tabiAll})
        Me.tabList.Text = "SuperTabStrip1"
        '
        'tabiIb
        '
        Me.tabiIb.GlobalItem = False
        Me.tabiIb.Name = "tabiIb"
        Me.tabiIb.Text = "입원"
        '
        'tabiWe
        '
        Me.tabiWe.GlobalItem = False
        Me.tabiWe.Name = "tabiWe"
        Me.tabiWe.Text = "외래"
        '
        'tabiAll
        '
        Me.tabiAll.GlobalItem = False
        Me.tabiAll.Name = "tabiAll"
        Me.tabiAll.Text = "전체"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnSetting)
        Me.Panel2.Controls.Add(Me.OrderDatePicker)
        Me.Panel2.Controls.Add(Me.cmbBeep)
        Me.Panel2.Controls.Add(Me.LabelX1)
        Me.Panel2.Controls.Add(Me.ReceiveButton)
        Me.Panel2.Controls.Add(Me.cmdJupsuUpdate)
        Me.Panel2.Controls.Add(Me.cmdJupsuCancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(556, 36)
        Me.Panel2.TabIndex = 125
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.BackColor = System.Drawing.Color.Transparent
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetting.Location = New System.Drawing.Point(316, 6)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(23, 23)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSetting.Symbol = ChrW(&HF13E)
        Me.btnSetting.SymbolSize = 13.0!
        Me.btnSetting.TabIndex = 128
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Splitter1.Location = New System.Drawing.Point(556, 37)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 863)
        Me.Splitter1.TabIndex = 257
        Me.Splitter1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.sprXrayList)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(559, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(997, 863)
        Me.Panel3.TabIndex = 258
        '
        'sprXrayList
        '
        Me.sprXrayList.AccessibleDescription = ""
        Me.sprXrayList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprXrayList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprXrayList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprXrayList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprXrayList.HorizontalScrollBar.Name = ""
        Me.sprXrayList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprXrayList.Location = New System.Drawing.Point(0, 64)
        Me.sprXrayList.Name = "sprXrayList"
        Me.sprXrayList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprXrayList_Sheet1})
        Me.sprXrayList.Size = New System.Drawing.Size(997, 799)
        Me.sprXrayList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprXrayList.TabIndex = 38
        '
        'sprXrayList_Sheet1
        '
        Me.sprXrayList_Sheet1.Reset()
        Me.sprXrayList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprXrayList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprXrayList_Sheet1.ColumnCount = 13
        Me.sprXrayList_Sheet1.RowCount = 0
        Me.sprXrayList_Sheet1.ActiveColumnIndex = -1
        Me.sprXrayList_Sheet1.ActiveRowIndex = -1
        Me.sprXrayList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprXrayList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprXrayList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprXrayList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprXrayList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprXrayList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprXrayList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprXrayList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprXrayList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprXrayList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprXrayList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprXrayList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprXrayList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "접수"
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "검사코드"
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "용법"
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "검사명칭"
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "일투"
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "총"
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "참고사항"
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "M"
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "Dup"
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "chAuto"
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "gdAuto"
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "jrAuto"
        Me.sprXrayList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "jyAuto"
        Me.sprXrayList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprXrayList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprXrayList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprXrayList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprXrayList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprXrayList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprXrayList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        CheckBoxCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictRight
        Me.sprXrayList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprXrayList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(0).Label = "접수"
        Me.sprXrayList_Sheet1.Columns.Get(0).Tag = "접수"
        Me.sprXrayList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(0).Width = 40.0!
        Me.sprXrayList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprXrayList_Sheet1.Columns.Get(1).Label = "검사코드"
        Me.sprXrayList_Sheet1.Columns.Get(1).Tag = "검사코드"
        Me.sprXrayList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprXrayList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(2).Label = "용법"
        Me.sprXrayList_Sheet1.Columns.Get(2).Tag = "용법"
        Me.sprXrayList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(2).Width = 50.0!
        Me.sprXrayList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprXrayList_Sheet1.Columns.Get(3).Label = "검사명칭"
        Me.sprXrayList_Sheet1.Columns.Get(3).Tag = "검사명칭"
        Me.sprXrayList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(3).Width = 220.0!
        Me.sprXrayList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprXrayList_Sheet1.Columns.Get(4).Label = "일투"
        Me.sprXrayList_Sheet1.Columns.Get(4).Tag = "일투"
        Me.sprXrayList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(4).Width = 50.0!
        Me.sprXrayList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprXrayList_Sheet1.Columns.Get(5).Label = "총"
        Me.sprXrayList_Sheet1.Columns.Get(5).Tag = "총"
        Me.sprXrayList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(5).Width = 30.0!
        Me.sprXrayList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprXrayList_Sheet1.Columns.Get(6).Label = "참고사항"
        Me.sprXrayList_Sheet1.Columns.Get(6).Tag = "참고사항"
        Me.sprXrayList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(6).Width = 475.0!
        Me.sprXrayList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(7).Label = "M"
        Me.sprXrayList_Sheet1.Columns.Get(7).Tag = "M"
        Me.sprXrayList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(7).Width = 30.0!
        Me.sprXrayList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprXrayList_Sheet1.Columns.Get(8).Label = "Dup"
        Me.sprXrayList_Sheet1.Columns.Get(8).Tag = "Dup"
        Me.sprXrayList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(8).Width = 30.0!
        Me.sprXrayList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprXrayList_Sheet1.Columns.Get(9).Label = "chAuto"
        Me.sprXrayList_Sheet1.Columns.Get(9).Tag = "chAuto"
        Me.sprXrayList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprXrayList_Sheet1.Columns.Get(10).Label = "gdAuto"
        Me.sprXrayList_Sheet1.Columns.Get(10).Tag = "gdAuto"
        Me.sprXrayList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprXrayList_Sheet1.Columns.Get(11).Label = "jrAuto"
        Me.sprXrayList_Sheet1.Columns.Get(11).Tag = "jrAuto"
        Me.sprXrayList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprXrayList_Sheet1.Columns.Get(12).Label = "jyAuto"
        Me.sprXrayList_Sheet1.Columns.Get(12).Tag = "jyAuto"
        Me.sprXrayList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.DefaultStyle.Locked = False
        Me.sprXrayList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprXrayList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprXrayList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprXrayList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprXrayList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprXrayList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprXrayList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprXrayList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprXrayList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprXrayList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprXrayList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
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
        Me.sprXrayList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer4
        Me.sprXrayList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprXrayList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprXrayList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprXrayList_Sheet1.Protect = True
        Me.sprXrayList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprXrayList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprXrayList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprXrayList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprXrayList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprXrayList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprXrayList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprXrayList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprXrayList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprXrayList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprXrayList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprXrayList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprXrayList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprXrayList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprXrayList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.sprPState)
        Me.Panel4.Controls.Add(Me.LabelX2)
        Me.Panel4.Controls.Add(Me.LabelX12)
        Me.Panel4.Controls.Add(Me.lblChart)
        Me.Panel4.Controls.Add(Me.LabelX15)
        Me.Panel4.Controls.Add(Me.LabelX5)
        Me.Panel4.Controls.Add(Me.LabelX10)
        Me.Panel4.Controls.Add(Me.lblSuname)
        Me.Panel4.Controls.Add(Me.LabelX16)
        Me.Panel4.Controls.Add(Me.txtJSs)
        Me.Panel4.Controls.Add(Me.ExamDatePicker)
        Me.Panel4.Controls.Add(Me.LabelX6)
        Me.Panel4.Controls.Add(Me.cmbSebuGubun)
        Me.Panel4.Controls.Add(Me.MinutesBox)
        Me.Panel4.Controls.Add(Me.LabelX8)
        Me.Panel4.Controls.Add(Me.SexLabel)
        Me.Panel4.Controls.Add(Me.AgeLabel)
        Me.Panel4.Controls.Add(Me.HoursBox)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(997, 64)
        Me.Panel4.TabIndex = 37
        '
        'sprPState
        '
        Me.sprPState.AccessibleDescription = "sprPState, Sheet1, Row 0, Column 0, 환자정보:"
        Me.sprPState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprPState.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprPState.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Location = New System.Drawing.Point(603, 14)
        Me.sprPState.Name = "sprPState"
        Me.sprPState.RetainSelectionBlock = False
        Me.sprPState.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPState_Sheet1})
        Me.sprPState.Size = New System.Drawing.Size(385, 42)
        Me.sprPState.TabIndex = 223
        Me.sprPState.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Visible = False
        '
        'sprPState_Sheet1
        '
        Me.sprPState_Sheet1.Reset()
        Me.sprPState_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPState_Sheet1.ColumnCount = 12
        Me.sprPState_Sheet1.ColumnHeader.RowCount = 0
        Me.sprPState_Sheet1.RowCount = 2
        Me.sprPState_Sheet1.RowHeader.ColumnCount = 0
        Me.sprPState_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprPState_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(0, 0).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 0).Value = "환자정보:"
        Me.sprPState_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(0, 1).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 2).ColumnSpan = 10
        Me.sprPState_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPState_Sheet1.Cells.Get(0, 2).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 2).Tag = "환자정보"
        Me.sprPState_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(0, 3).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 4).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 5).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 6).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 7).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 8).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 9).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 10).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 11).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 0).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 0).Value = "낙상:"
        Me.sprPState_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 1).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 1).Tag = "낙상"
        Me.sprPState_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 2).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 2).Value = "욕창:"
        Me.sprPState_Sheet1.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 3).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 3).Tag = "욕창"
        Me.sprPState_Sheet1.Cells.Get(1, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 4).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 4).Value = "통증:"
        Me.sprPState_Sheet1.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 5).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 5).Tag = "통증"
        Me.sprPState_Sheet1.Cells.Get(1, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 6).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 6).Value = "MMSE:"
        Me.sprPState_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 7).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 7).Tag = "MMSE"
        Me.sprPState_Sheet1.Cells.Get(1, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 8).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 8).Value = "GDS:"
        Me.sprPState_Sheet1.Cells.Get(1, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 9).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 9).Tag = "GDS"
        Me.sprPState_Sheet1.Cells.Get(1, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 10).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 10).Value = "CDR:"
        Me.sprPState_Sheet1.Cells.Get(1, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 11).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 11).Tag = "CDR"
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(0).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(1).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(2).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(4).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(6).Width = 48.0!
        Me.sprPState_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(7).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(8).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(9).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(10).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(11).Width = 25.0!
        Me.sprPState_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprPState_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPState_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ctmsXray
        '
        Me.ctmsXray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.전체선택, Me.전체선택취소, Me.ToolStripSeparator1, Me.선택, Me.선택취소})
        Me.ctmsXray.Name = "ctmsXray"
        Me.ctmsXray.Size = New System.Drawing.Size(147, 98)
        '
        '전체선택
        '
        Me.전체선택.Name = "전체선택"
        Me.전체선택.Size = New System.Drawing.Size(146, 22)
        Me.전체선택.Text = "전체선택"
        '
        '전체선택취소
        '
        Me.전체선택취소.Name = "전체선택취소"
        Me.전체선택취소.Size = New System.Drawing.Size(146, 22)
        Me.전체선택취소.Text = "전체선택취소"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(143, 6)
        '
        '선택
        '
        Me.선택.Name = "선택"
        Me.선택.Size = New System.Drawing.Size(146, 22)
        Me.선택.Text = "선택"
        '
        '선택취소
        '
        Me.선택취소.Name = "선택취소"
        Me.선택취소.Size = New System.Drawing.Size(146, 22)
        Me.선택취소.Text = "선택취소"
        '
        'FrmBangJupsu
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1556, 900)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx3)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmBangJupsu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "방사선접수"
        CType(Me.OrderDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExamDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_접수대기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_처리대기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_처리완료, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.sprXrayList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprXrayList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsXray.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
