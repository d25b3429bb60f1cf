Partial Class frmhEMRTangjeAllPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatFocusIndicatorRenderer3 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmhEMRTangjeAllPrint))
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.chkCheop = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkOrderDay = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkOneDay = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkChang = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDC = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkInPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkChartPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cmbMaesu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.optInFinished1 = New System.Windows.Forms.RadioButton()
        Me.optInFinished0 = New System.Windows.Forms.RadioButton()
        Me.chkAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dtpEymd = New System.Windows.Forms.DateTimePicker()
        Me.dtpSymd = New System.Windows.Forms.DateTimePicker()
        Me.pnlChart = New System.Windows.Forms.Panel()
        Me.cmdSeek = New DevComponents.DotNetBar.ButtonX()
        Me.lblSuname = New DevComponents.DotNetBar.LabelX()
        Me.chkChart = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbBD = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.optJinchal = New System.Windows.Forms.RadioButton()
        Me.optBD = New System.Windows.Forms.RadioButton()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.lblInfo = New DevComponents.DotNetBar.LabelX()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pDoc = New System.Drawing.Printing.PrintDocument()
        Me.cmdListPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdAllREPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrintSetting = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdAllPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdStart = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.ctms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.탕약정보확인 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlChart.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctms.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx2.Controls.Add(Me.chkCheop)
        Me.PanelEx2.Controls.Add(Me.chkOrderDay)
        Me.PanelEx2.Controls.Add(Me.chkOneDay)
        Me.PanelEx2.Controls.Add(Me.chkChang)
        Me.PanelEx2.Controls.Add(Me.chkDC)
        Me.PanelEx2.Controls.Add(Me.chkInPrint)
        Me.PanelEx2.Controls.Add(Me.chkChartPrint)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.cmbMaesu)
        Me.PanelEx2.Controls.Add(Me.Panel3)
        Me.PanelEx2.Controls.Add(Me.chkAll)
        Me.PanelEx2.Controls.Add(Me.dtpEymd)
        Me.PanelEx2.Controls.Add(Me.dtpSymd)
        Me.PanelEx2.Controls.Add(Me.pnlChart)
        Me.PanelEx2.Controls.Add(Me.Panel1)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(5, 43)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1014, 57)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 8
        '
        'chkCheop
        '
        Me.chkCheop.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkCheop.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkCheop.Location = New System.Drawing.Point(349, 28)
        Me.chkCheop.Name = "chkCheop"
        Me.chkCheop.Size = New System.Drawing.Size(89, 21)
        Me.chkCheop.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkCheop.TabIndex = 52
        Me.chkCheop.Text = "탕약 처방전"
        Me.chkCheop.TextColor = System.Drawing.Color.Blue
        '
        'chkOrderDay
        '
        Me.chkOrderDay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOrderDay.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkOrderDay.Location = New System.Drawing.Point(12, 28)
        Me.chkOrderDay.Name = "chkOrderDay"
        Me.chkOrderDay.Size = New System.Drawing.Size(89, 21)
        Me.chkOrderDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkOrderDay.TabIndex = 51
        Me.chkOrderDay.Text = "처방일자별"
        Me.chkOrderDay.TextColor = System.Drawing.Color.Blue
        '
        'chkOneDay
        '
        Me.chkOneDay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOneDay.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkOneDay.Location = New System.Drawing.Point(444, 28)
        Me.chkOneDay.Name = "chkOneDay"
        Me.chkOneDay.Size = New System.Drawing.Size(75, 21)
        Me.chkOneDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkOneDay.TabIndex = 50
        Me.chkOneDay.Text = "당일출력"
        Me.chkOneDay.TextColor = System.Drawing.Color.Blue
        '
        'chkChang
        '
        Me.chkChang.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkChang.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkChang.Location = New System.Drawing.Point(699, 28)
        Me.chkChang.Name = "chkChang"
        Me.chkChang.Size = New System.Drawing.Size(120, 21)
        Me.chkChang.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkChang.TabIndex = 49
        Me.chkChang.Text = "변경후 출력안함"
        Me.chkChang.TextColor = System.Drawing.Color.Blue
        '
        'chkDC
        '
        Me.chkDC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDC.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkDC.Location = New System.Drawing.Point(620, 28)
        Me.chkDC.Name = "chkDC"
        Me.chkDC.Size = New System.Drawing.Size(73, 21)
        Me.chkDC.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkDC.TabIndex = 48
        Me.chkDC.Text = "DC 출력"
        Me.chkDC.TextColor = System.Drawing.Color.Blue
        '
        'chkInPrint
        '
        Me.chkInPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkInPrint.Checked = True
        Me.chkInPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInPrint.CheckValue = "Y"
        Me.chkInPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkInPrint.Location = New System.Drawing.Point(525, 28)
        Me.chkInPrint.Name = "chkInPrint"
        Me.chkInPrint.Size = New System.Drawing.Size(89, 21)
        Me.chkInPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkInPrint.TabIndex = 47
        Me.chkInPrint.Text = "원내 처방전"
        Me.chkInPrint.TextColor = System.Drawing.Color.Blue
        '
        'chkChartPrint
        '
        Me.chkChartPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkChartPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkChartPrint.Location = New System.Drawing.Point(825, 28)
        Me.chkChartPrint.Name = "chkChartPrint"
        Me.chkChartPrint.Size = New System.Drawing.Size(89, 21)
        Me.chkChartPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkChartPrint.TabIndex = 46
        Me.chkChartPrint.Text = "환자별출력"
        Me.chkChartPrint.TextColor = System.Drawing.Color.Blue
        Me.chkChartPrint.Visible = False
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(918, 28)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(38, 21)
        Me.LabelX3.TabIndex = 45
        Me.LabelX3.Text = "매수"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbMaesu
        '
        Me.cmbMaesu.DisplayMember = "Text"
        Me.cmbMaesu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMaesu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMaesu.FormattingEnabled = True
        Me.cmbMaesu.ItemHeight = 16
        Me.cmbMaesu.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3})
        Me.cmbMaesu.Location = New System.Drawing.Point(956, 28)
        Me.cmbMaesu.Name = "cmbMaesu"
        Me.cmbMaesu.Size = New System.Drawing.Size(53, 22)
        Me.cmbMaesu.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbMaesu.TabIndex = 44
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "1 매"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "2 매"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "3 매"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.optInFinished1)
        Me.Panel3.Controls.Add(Me.optInFinished0)
        Me.Panel3.Location = New System.Drawing.Point(887, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(124, 23)
        Me.Panel3.TabIndex = 43
        '
        'optInFinished1
        '
        Me.optInFinished1.AutoSize = True
        Me.optInFinished1.Location = New System.Drawing.Point(72, 2)
        Me.optInFinished1.Name = "optInFinished1"
        Me.optInFinished1.Size = New System.Drawing.Size(47, 16)
        Me.optInFinished1.TabIndex = 1
        Me.optInFinished1.Text = "전체"
        Me.optInFinished1.UseVisualStyleBackColor = True
        '
        'optInFinished0
        '
        Me.optInFinished0.AutoSize = True
        Me.optInFinished0.Checked = True
        Me.optInFinished0.Location = New System.Drawing.Point(7, 2)
        Me.optInFinished0.Name = "optInFinished0"
        Me.optInFinished0.Size = New System.Drawing.Size(59, 16)
        Me.optInFinished0.TabIndex = 0
        Me.optInFinished0.TabStop = True
        Me.optInFinished0.Text = "미처리"
        Me.optInFinished0.UseVisualStyleBackColor = True
        '
        'chkAll
        '
        Me.chkAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAll.Checked = True
        Me.chkAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAll.CheckValue = "Y"
        Me.chkAll.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkAll.Location = New System.Drawing.Point(492, 1)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(48, 14)
        Me.chkAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkAll.TabIndex = 42
        Me.chkAll.Text = "전체"
        Me.chkAll.TextColor = System.Drawing.Color.Blue
        '
        'dtpEymd
        '
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEymd.Location = New System.Drawing.Point(141, 3)
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(99, 21)
        Me.dtpEymd.TabIndex = 41
        '
        'dtpSymd
        '
        Me.dtpSymd.Enabled = False
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSymd.Location = New System.Drawing.Point(41, 3)
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(99, 21)
        Me.dtpSymd.TabIndex = 40
        '
        'pnlChart
        '
        Me.pnlChart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlChart.Controls.Add(Me.cmdSeek)
        Me.pnlChart.Controls.Add(Me.lblSuname)
        Me.pnlChart.Controls.Add(Me.chkChart)
        Me.pnlChart.Controls.Add(Me.txtChart)
        Me.pnlChart.Controls.Add(Me.LabelX2)
        Me.pnlChart.Enabled = False
        Me.pnlChart.Location = New System.Drawing.Point(492, 3)
        Me.pnlChart.Name = "pnlChart"
        Me.pnlChart.Size = New System.Drawing.Size(389, 23)
        Me.pnlChart.TabIndex = 39
        '
        'cmdSeek
        '
        Me.cmdSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSeek.Location = New System.Drawing.Point(180, -1)
        Me.cmdSeek.Name = "cmdSeek"
        Me.cmdSeek.Size = New System.Drawing.Size(32, 22)
        Me.cmdSeek.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdSeek.TabIndex = 45
        Me.cmdSeek.Text = "조회"
        '
        'lblSuname
        '
        Me.lblSuname.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSuname.Location = New System.Drawing.Point(217, 0)
        Me.lblSuname.Name = "lblSuname"
        Me.lblSuname.Size = New System.Drawing.Size(90, 21)
        Me.lblSuname.TabIndex = 44
        '
        'chkChart
        '
        Me.chkChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkChart.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkChart.Location = New System.Drawing.Point(313, 3)
        Me.chkChart.Name = "chkChart"
        Me.chkChart.Size = New System.Drawing.Size(73, 14)
        Me.chkChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkChart.TabIndex = 43
        Me.chkChart.Text = "이후차트"
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Location = New System.Drawing.Point(110, 0)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(69, 21)
        Me.txtChart.TabIndex = 5
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(52, -1)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(60, 22)
        Me.LabelX2.TabIndex = 4
        Me.LabelX2.Text = "차트번호"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmbBD)
        Me.Panel1.Controls.Add(Me.optJinchal)
        Me.Panel1.Controls.Add(Me.optBD)
        Me.Panel1.Location = New System.Drawing.Point(242, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(245, 23)
        Me.Panel1.TabIndex = 38
        '
        'cmbBD
        '
        Me.cmbBD.DisplayMember = "Text"
        Me.cmbBD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBD.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBD.FormattingEnabled = True
        Me.cmbBD.ItemHeight = 17
        Me.cmbBD.Location = New System.Drawing.Point(121, -1)
        Me.cmbBD.Name = "cmbBD"
        Me.cmbBD.Size = New System.Drawing.Size(121, 23)
        Me.cmbBD.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbBD.TabIndex = 3
        Me.cmbBD.Text = "cmbBD"
        '
        'optJinchal
        '
        Me.optJinchal.AutoSize = True
        Me.optJinchal.Location = New System.Drawing.Point(56, 2)
        Me.optJinchal.Name = "optJinchal"
        Me.optJinchal.Size = New System.Drawing.Size(59, 16)
        Me.optJinchal.TabIndex = 1
        Me.optJinchal.Text = "진료실"
        Me.optJinchal.UseVisualStyleBackColor = True
        '
        'optBD
        '
        Me.optBD.AutoSize = True
        Me.optBD.Checked = True
        Me.optBD.Location = New System.Drawing.Point(3, 2)
        Me.optBD.Name = "optBD"
        Me.optBD.Size = New System.Drawing.Size(47, 16)
        Me.optBD.TabIndex = 0
        Me.optBD.TabStop = True
        Me.optBD.Text = "병동"
        Me.optBD.UseVisualStyleBackColor = True
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(38, 22)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "기간"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.White
        Me.lblInfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblInfo.Location = New System.Drawing.Point(0, 520)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(1024, 32)
        Me.lblInfo.TabIndex = 19
        Me.lblInfo.WordWrap = True
        '
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 506)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1024, 14)
        Me.Bar.TabIndex = 20
        Me.Bar.Text = "ProgressBarX1"
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0, "
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprList.FocusRenderer = FlatFocusIndicatorRenderer3
        '
        '
        '
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprList.HorizontalScrollBar.TabIndex = 118
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprList.Location = New System.Drawing.Point(5, 100)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(1014, 407)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 21
        '
        '
        '
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprList.VerticalScrollBar.TabIndex = 119
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 26
        Me.sprList_Sheet1.RowCount = 10
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "시작일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "종료일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "P"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "DC"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "명칭"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = " "
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "일투"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "D"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "총"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "용법"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "투약시작"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "투약종료"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "apauto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "gubun"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "용법코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "Chart"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "DC사유"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprList_Sheet1.Columns.Get(0).Tag = "C1"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(2).Width = 65.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(3).Label = "수진자명"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(3).Width = 65.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "시작일자"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "시작일자"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(4).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "종료일자"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "종료일자"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(5).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(6).BackColor = System.Drawing.Color.Yellow
        Me.sprList_Sheet1.Columns.Get(6).CellType = CheckBoxCellType2
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "P"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(7).CellType = CheckBoxCellType3
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Label = "C"
        Me.sprList_Sheet1.Columns.Get(7).Tag = "C2"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(8).Label = "DC"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(8).Width = 25.0!
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(9).Label = "코드"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Tag = "코드"
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(9).Width = 65.0!
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(10).Label = "명칭"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(10).Width = 170.0!
        Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Label = " "
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(11).Width = 15.0!
        Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(12).Label = "일투"
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(12).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(13).Label = "D"
        Me.sprList_Sheet1.Columns.Get(13).Locked = True
        Me.sprList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(13).Width = 18.0!
        Me.sprList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(14).Label = "총"
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        Me.sprList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(14).Width = 25.0!
        Me.sprList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(15).Label = "용법"
        Me.sprList_Sheet1.Columns.Get(15).Locked = True
        Me.sprList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(15).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).Label = "투약시작"
        Me.sprList_Sheet1.Columns.Get(16).Locked = True
        Me.sprList_Sheet1.Columns.Get(16).Tag = "투약시작"
        Me.sprList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(16).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(17).Label = "투약종료"
        Me.sprList_Sheet1.Columns.Get(17).Locked = True
        Me.sprList_Sheet1.Columns.Get(17).Tag = "투약종료"
        Me.sprList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(17).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(18).Locked = True
        Me.sprList_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(18).Width = 8.0!
        Me.sprList_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(19).Locked = True
        Me.sprList_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(19).Width = 8.0!
        Me.sprList_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(20).Locked = True
        Me.sprList_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(20).Width = 8.0!
        Me.sprList_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(21).Label = "apauto"
        Me.sprList_Sheet1.Columns.Get(21).Locked = True
        Me.sprList_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(22).Label = "gubun"
        Me.sprList_Sheet1.Columns.Get(22).Locked = True
        Me.sprList_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(23).Label = "용법코드"
        Me.sprList_Sheet1.Columns.Get(23).Locked = True
        Me.sprList_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(24).Label = "Chart"
        Me.sprList_Sheet1.Columns.Get(24).Locked = True
        Me.sprList_Sheet1.Columns.Get(24).Tag = "Chart"
        Me.sprList_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(25).Label = "DC사유"
        Me.sprList_Sheet1.Columns.Get(25).Locked = True
        Me.sprList_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmdListPrint
        '
        Me.cmdListPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdListPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdListPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdListPrint.Location = New System.Drawing.Point(708, 6)
        Me.cmdListPrint.Name = "cmdListPrint"
        Me.cmdListPrint.Size = New System.Drawing.Size(78, 32)
        Me.cmdListPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdListPrint.Symbol = ChrW(&HF02F)
        Me.cmdListPrint.SymbolSize = 15.0!
        Me.cmdListPrint.TabIndex = 35
        Me.cmdListPrint.Text = "리스트 출력"
        '
        'cmdAllREPrint
        '
        Me.cmdAllREPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAllREPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdAllREPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdAllREPrint.Location = New System.Drawing.Point(628, 6)
        Me.cmdAllREPrint.Name = "cmdAllREPrint"
        Me.cmdAllREPrint.Size = New System.Drawing.Size(78, 32)
        Me.cmdAllREPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdAllREPrint.Symbol = ChrW(&HF02F)
        Me.cmdAllREPrint.SymbolSize = 15.0!
        Me.cmdAllREPrint.TabIndex = 34
        Me.cmdAllREPrint.Text = "일괄 재출력"
        '
        'cmdPrintSetting
        '
        Me.cmdPrintSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrintSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrintSetting.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrintSetting.Location = New System.Drawing.Point(864, 6)
        Me.cmdPrintSetting.Name = "cmdPrintSetting"
        Me.cmdPrintSetting.Size = New System.Drawing.Size(74, 32)
        Me.cmdPrintSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdPrintSetting.Symbol = ChrW(&HF013)
        Me.cmdPrintSetting.SymbolSize = 15.0!
        Me.cmdPrintSetting.TabIndex = 33
        Me.cmdPrintSetting.Text = "프린터설정"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(476, 6)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(74, 32)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 32
        Me.cmdSave.Text = "저장(&S)"
        '
        'cmdExcel
        '
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(788, 6)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(74, 32)
        Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdExcel.Symbol = ChrW(&HF022)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 31
        Me.cmdExcel.Text = "엑셀&E"
        '
        'cmdAllPrint
        '
        Me.cmdAllPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAllPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdAllPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdAllPrint.Location = New System.Drawing.Point(552, 6)
        Me.cmdAllPrint.Name = "cmdAllPrint"
        Me.cmdAllPrint.Size = New System.Drawing.Size(74, 32)
        Me.cmdAllPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdAllPrint.Symbol = ChrW(&HF02F)
        Me.cmdAllPrint.SymbolSize = 15.0!
        Me.cmdAllPrint.TabIndex = 30
        Me.cmdAllPrint.Text = "일괄출력"
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStart.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdStart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(400, 6)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(74, 32)
        Me.cmdStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdStart.Symbol = ChrW(&HF01D)
        Me.cmdStart.SymbolSize = 15.0!
        Me.cmdStart.TabIndex = 29
        Me.cmdStart.Text = "조회"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(940, 6)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(74, 32)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 28
        Me.cmdExit.Text = "종료&X"
        '
        'UserResizeControl1
        '
        Me.UserResizeControl1._Combobox_DropDownWidth = False
        Me.UserResizeControl1._MaxLength_Replace_ToByte = False
        Me.UserResizeControl1._SelectAllOption = True
        Me.UserResizeControl1._Spread_DropDownWidth = False
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(1024, 552)
        Me.UserResizeControl1.TabIndex = 39
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(1024, 552)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'ctms
        '
        Me.ctms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.탕약정보확인})
        Me.ctms.Name = "ctms"
        Me.ctms.Size = New System.Drawing.Size(147, 26)
        '
        '탕약정보확인
        '
        Me.탕약정보확인.Name = "탕약정보확인"
        Me.탕약정보확인.Size = New System.Drawing.Size(146, 22)
        Me.탕약정보확인.Text = "탕약정보확인"
        '
        'frmhEMRTangjeAllPrint
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1024, 552)
        Me.Controls.Add(Me.cmdListPrint)
        Me.Controls.Add(Me.cmdAllREPrint)
        Me.Controls.Add(Me.cmdPrintSetting)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdExcel)
        Me.Controls.Add(Me.cmdAllPrint)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.sprList)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmhEMRTangjeAllPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "탕제실일괄출력"
        Me.PanelEx2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlChart.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctms.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
