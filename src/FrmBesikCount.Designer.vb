Partial Class FrmBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Navy), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Navy), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Navy), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Navy), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Navy), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Navy), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Navy), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBesikCount))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdOk = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrinter = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.StartDongCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.EndDongCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.Line3 = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.OkStatusCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.SexCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.EndBranchCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.StartBranchCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.Line5 = New DevComponents.DotNetBar.Controls.Line()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.cmbENai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbSNai = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Line4 = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.EndYmdPicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.StartYmdPicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbEYs = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbSYs = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.txtEnd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtStart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbJogun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.EndYsCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.StartYsCombo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.optYs = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.EndDongCombo1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.StartDongCombo1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.optBD = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optBS = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.EndYmdPicker1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.StartYmdPicker1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.optYY = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optYm = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optYmd = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.YmdPicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblSaup = New DevComponents.DotNetBar.LabelX()
        Me.cmbSaup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.sTab = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.sprSum = New FarPoint.Win.Spread.FpSpread()
        Me.sprSum_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.FdSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprFD_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        CType(Me.EndYmdPicker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartYmdPicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.EndYmdPicker1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartYmdPicker1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YmdPicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.sTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTab.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.sprSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSum_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FdSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprFD_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'StyleManager1
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Metro
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer)))
        'cmdExcel
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(1043, 3)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExcel.Size = New System.Drawing.Size(76, 36)
        Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExcel.Symbol = ChrW(&HF022)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 44
        Me.cmdExcel.Text = "엑셀&E"
        'cmdOk
        Me.cmdOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdOk.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(806, 3)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdOk.Size = New System.Drawing.Size(76, 36)
        Me.cmdOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdOk.Symbol = ChrW(&HF01D)
        Me.cmdOk.SymbolSize = 15.0!
        Me.cmdOk.TabIndex = 2
        Me.cmdOk.Text = "시작&S"
        'cmdPrint
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(964, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(76, 36)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.Text = "출력&P"
        'cmdPrinter
        Me.cmdPrinter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrinter.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdPrinter.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrinter.Location = New System.Drawing.Point(1122, 3)
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrinter.Size = New System.Drawing.Size(76, 36)
        Me.cmdPrinter.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdPrinter.Symbol = ChrW(&HF013)
        Me.cmdPrinter.SymbolSize = 15.0!
        Me.cmdPrinter.TabIndex = 4
        Me.cmdPrinter.Text = "설정&Q"
        'cmdExit
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1201, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(76, 36)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "종료&X"
        'cmdCancel
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(885, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(76, 36)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 59
        Me.cmdCancel.Text = "취소&C"
        'PanelEx5
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx5.Controls.Add(Me.StartDongCombo)
        Me.PanelEx5.Controls.Add(Me.EndDongCombo)
        Me.PanelEx5.Controls.Add(Me.LabelX10)
        Me.PanelEx5.Controls.Add(Me.LabelX11)
        Me.PanelEx5.Controls.Add(Me.Line3)
        Me.PanelEx5.Controls.Add(Me.LabelX12)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Location = New System.Drawing.Point(6, 207)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(270, 62)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 81
        'StartDongCombo
        Me.StartDongCombo.DisplayMember = "Text"
        Me.StartDongCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.StartDongCombo.FormattingEnabled = True
        Me.StartDongCombo.ItemHeight = 16
        Me.StartDongCombo.Location = New System.Drawing.Point(135, 6)
        Me.StartDongCombo.Name = "cmbSBs"
        Me.StartDongCombo.Size = New System.Drawing.Size(127, 22)
        Me.StartDongCombo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.StartDongCombo.TabIndex = 82
        'EndDongCombo
        Me.EndDongCombo.DisplayMember = "Text"
        Me.EndDongCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.EndDongCombo.FormattingEnabled = True
        Me.EndDongCombo.ItemHeight = 16
        Me.EndDongCombo.Location = New System.Drawing.Point(135, 34)
        Me.EndDongCombo.Name = "cmbEBs"
        Me.EndDongCombo.Size = New System.Drawing.Size(127, 22)
        Me.EndDongCombo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.EndDongCombo.TabIndex = 83
        'LabelX10
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX10.Location = New System.Drawing.Point(86, 34)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(50, 26)
        Me.LabelX10.TabIndex = 85
        Me.LabelX10.Text = "종 료"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX11
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX11.Location = New System.Drawing.Point(86, 6)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(50, 26)
        Me.LabelX11.TabIndex = 84
        Me.LabelX11.Text = "시 작"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        'Line3
        Me.Line3.DashStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.Line3.Location = New System.Drawing.Point(72, 2)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(18, 58)
        Me.Line3.TabIndex = 69
        Me.Line3.Text = "Line3"
        Me.Line3.Thickness = 2
        Me.Line3.VerticalLine = True
        'LabelX12
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX12.Location = New System.Drawing.Point(8, 20)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(66, 26)
        Me.LabelX12.TabIndex = 68
        Me.LabelX12.Text = "병   실"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        'OkStatusCombo
        Me.OkStatusCombo.DisplayMember = "Text"
        Me.OkStatusCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.OkStatusCombo.FormattingEnabled = True
        Me.OkStatusCombo.ItemHeight = 20
        Me.OkStatusCombo.Location = New System.Drawing.Point(102, 38)
        Me.OkStatusCombo.Name = "cmbOk"
        Me.OkStatusCombo.Size = New System.Drawing.Size(160, 26)
        Me.OkStatusCombo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.OkStatusCombo.TabIndex = 93
        'LabelX20
        Me.LabelX20.BackColor = System.Drawing.Color.Transparent
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX20.Location = New System.Drawing.Point(8, 38)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(67, 25)
        Me.LabelX20.TabIndex = 92
        Me.LabelX20.Text = "배식여부"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Center
        'SexCombo
        Me.SexCombo.DisplayMember = "Text"
        Me.SexCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.SexCombo.FormattingEnabled = True
        Me.SexCombo.ItemHeight = 20
        Me.SexCombo.Location = New System.Drawing.Point(102, 6)
        Me.SexCombo.Name = "cmbSex"
        Me.SexCombo.Size = New System.Drawing.Size(160, 26)
        Me.SexCombo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SexCombo.TabIndex = 91
        'LabelX19
        Me.LabelX19.BackColor = System.Drawing.Color.Transparent
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX19.Location = New System.Drawing.Point(8, 6)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(66, 25)
        Me.LabelX19.TabIndex = 90
        Me.LabelX19.Text = "성      별"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Center
        'PanelEx7
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx7.Controls.Add(Me.LabelX18)
        Me.PanelEx7.Controls.Add(Me.EndBranchCombo)
        Me.PanelEx7.Controls.Add(Me.StartBranchCombo)
        Me.PanelEx7.Controls.Add(Me.LabelX16)
        Me.PanelEx7.Controls.Add(Me.LabelX17)
        Me.PanelEx7.Controls.Add(Me.Line5)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Location = New System.Drawing.Point(6, 343)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(270, 63)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 89
        'LabelX18
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX18.Location = New System.Drawing.Point(6, 21)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(69, 26)
        Me.LabelX18.TabIndex = 68
        Me.LabelX18.Text = "전달사항"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Center
        'EndBranchCombo
        Me.EndBranchCombo.DisplayMember = "Text"
        Me.EndBranchCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.EndBranchCombo.FormattingEnabled = True
        Me.EndBranchCombo.ItemHeight = 16
        Me.EndBranchCombo.Location = New System.Drawing.Point(135, 34)
        Me.EndBranchCombo.Name = "cmbEBr"
        Me.EndBranchCombo.Size = New System.Drawing.Size(127, 22)
        Me.EndBranchCombo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.EndBranchCombo.TabIndex = 83
        'StartBranchCombo
        Me.StartBranchCombo.DisplayMember = "Text"
        Me.StartBranchCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.StartBranchCombo.FormattingEnabled = True
        Me.StartBranchCombo.ItemHeight = 16
        Me.StartBranchCombo.Location = New System.Drawing.Point(135, 6)
        Me.StartBranchCombo.Name = "cmbSBr"
        Me.StartBranchCombo.Size = New System.Drawing.Size(127, 22)
        Me.StartBranchCombo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.StartBranchCombo.TabIndex = 82
        'LabelX16
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX16.Location = New System.Drawing.Point(86, 34)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(50, 26)
        Me.LabelX16.TabIndex = 71
        Me.LabelX16.Text = "종 료"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX17
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX17.Location = New System.Drawing.Point(86, 6)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(50, 26)
        Me.LabelX17.TabIndex = 70
        Me.LabelX17.Text = "시 작"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Center
        'Line5
        Me.Line5.DashStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.Line5.Location = New System.Drawing.Point(72, 2)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(18, 59)
        Me.Line5.TabIndex = 69
        Me.Line5.Text = "Line5"
        Me.Line5.Thickness = 2
        Me.Line5.VerticalLine = True
        'PanelEx6
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx6.Controls.Add(Me.LabelX13)
        Me.PanelEx6.Controls.Add(Me.LabelX14)
        Me.PanelEx6.Controls.Add(Me.cmbENai)
        Me.PanelEx6.Controls.Add(Me.cmbSNai)
        Me.PanelEx6.Controls.Add(Me.Line4)
        Me.PanelEx6.Controls.Add(Me.LabelX15)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Location = New System.Drawing.Point(6, 275)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(270, 62)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 85
        'LabelX13
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX13.Location = New System.Drawing.Point(85, 34)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(50, 26)
        Me.LabelX13.TabIndex = 85
        Me.LabelX13.Text = "종 료"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX14
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX14.Location = New System.Drawing.Point(85, 6)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(50, 26)
        Me.LabelX14.TabIndex = 84
        Me.LabelX14.Text = "시 작"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center
        'cmbENai
        Me.cmbENai.DisplayMember = "Text"
        Me.cmbENai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbENai.FormattingEnabled = True
        Me.cmbENai.ItemHeight = 16
        Me.cmbENai.Location = New System.Drawing.Point(135, 34)
        Me.cmbENai.Name = "cmbENai"
        Me.cmbENai.Size = New System.Drawing.Size(127, 22)
        Me.cmbENai.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbENai.TabIndex = 83
        'cmbSNai
        Me.cmbSNai.DisplayMember = "Text"
        Me.cmbSNai.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSNai.FormattingEnabled = True
        Me.cmbSNai.ItemHeight = 16
        Me.cmbSNai.Location = New System.Drawing.Point(135, 6)
        Me.cmbSNai.Name = "cmbSNai"
        Me.cmbSNai.Size = New System.Drawing.Size(127, 22)
        Me.cmbSNai.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSNai.TabIndex = 82
        'Line4
        Me.Line4.DashStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.Line4.Location = New System.Drawing.Point(72, 2)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(18, 58)
        Me.Line4.TabIndex = 69
        Me.Line4.Text = "Line4"
        Me.Line4.Thickness = 2
        Me.Line4.VerticalLine = True
        'LabelX15
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX15.Location = New System.Drawing.Point(8, 19)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(66, 26)
        Me.LabelX15.TabIndex = 68
        Me.LabelX15.Text = "나   이"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Center
        'PanelEx4
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx4.Controls.Add(Me.EndYmdPicker)
        Me.PanelEx4.Controls.Add(Me.StartYmdPicker)
        Me.PanelEx4.Controls.Add(Me.LabelX8)
        Me.PanelEx4.Controls.Add(Me.LabelX9)
        Me.PanelEx4.Controls.Add(Me.Line2)
        Me.PanelEx4.Controls.Add(Me.LabelX7)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Location = New System.Drawing.Point(6, 140)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(270, 61)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 74
        'EndYmdPicker
        Me.EndYmdPicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EndYmdPicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.EndYmdPicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.EndYmdPicker.ButtonDropDown.Visible = True
        Me.EndYmdPicker.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.EndYmdPicker.IsPopupCalendarOpen = False
        Me.EndYmdPicker.Location = New System.Drawing.Point(135, 34)
        Me.EndYmdPicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.EndYmdPicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.EndYmdPicker.MonthCalendar.ClearButtonVisible = True
        Me.EndYmdPicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.EndYmdPicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.EndYmdPicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.EndYmdPicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.EndYmdPicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.EndYmdPicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.EndYmdPicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.EndYmdPicker.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.EndYmdPicker.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.EndYmdPicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.EndYmdPicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.EndYmdPicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.EndYmdPicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.EndYmdPicker.MonthCalendar.TodayButtonVisible = True
        Me.EndYmdPicker.Name = "dtpEymd"
        Me.EndYmdPicker.Size = New System.Drawing.Size(127, 22)
        Me.EndYmdPicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.EndYmdPicker.TabIndex = 73
        Me.EndYmdPicker.Value = New Date(2017, 1, 13, 14, 52, 52, 0)
        'StartYmdPicker
        Me.StartYmdPicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.StartYmdPicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.StartYmdPicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.StartYmdPicker.ButtonDropDown.Visible = True
        Me.StartYmdPicker.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.StartYmdPicker.IsPopupCalendarOpen = False
        Me.StartYmdPicker.Location = New System.Drawing.Point(135, 6)
        Me.StartYmdPicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.StartYmdPicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.StartYmdPicker.MonthCalendar.ClearButtonVisible = True
        Me.StartYmdPicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.StartYmdPicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.StartYmdPicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.StartYmdPicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.StartYmdPicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.StartYmdPicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.StartYmdPicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.StartYmdPicker.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.StartYmdPicker.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.StartYmdPicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.StartYmdPicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.StartYmdPicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.StartYmdPicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.StartYmdPicker.MonthCalendar.TodayButtonVisible = True
        Me.StartYmdPicker.Name = "dtpSymd"
        Me.StartYmdPicker.Size = New System.Drawing.Size(127, 22)
        Me.StartYmdPicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.StartYmdPicker.TabIndex = 72
        Me.StartYmdPicker.Value = New Date(2017, 1, 13, 14, 52, 52, 0)
        'LabelX8
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX8.Location = New System.Drawing.Point(86, 34)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(50, 22)
        Me.LabelX8.TabIndex = 87
        Me.LabelX8.Text = "종 료"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX9
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX9.Location = New System.Drawing.Point(86, 8)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(50, 22)
        Me.LabelX9.TabIndex = 86
        Me.LabelX9.Text = "시 작"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        'Line2
        Me.Line2.DashStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.Line2.Location = New System.Drawing.Point(72, 2)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(18, 57)
        Me.Line2.TabIndex = 69
        Me.Line2.Text = "Line2"
        Me.Line2.Thickness = 2
        Me.Line2.VerticalLine = True
        'LabelX7
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX7.Location = New System.Drawing.Point(6, 20)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(68, 26)
        Me.LabelX7.TabIndex = 68
        Me.LabelX7.Text = "기   간"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        'PanelEx3
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.cmbEYs)
        Me.PanelEx3.Controls.Add(Me.cmbSYs)
        Me.PanelEx3.Controls.Add(Me.LabelX6)
        Me.PanelEx3.Controls.Add(Me.LabelX5)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Location = New System.Drawing.Point(6, 72)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(270, 62)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 70
        'cmbEYs
        Me.cmbEYs.DisplayMember = "Text"
        Me.cmbEYs.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEYs.FormattingEnabled = True
        Me.cmbEYs.ItemHeight = 16
        Me.cmbEYs.Location = New System.Drawing.Point(102, 34)
        Me.cmbEYs.Name = "cmbEYs"
        Me.cmbEYs.Size = New System.Drawing.Size(160, 22)
        Me.cmbEYs.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbEYs.TabIndex = 69
        'cmbSYs
        Me.cmbSYs.DisplayMember = "Text"
        Me.cmbSYs.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSYs.FormattingEnabled = True
        Me.cmbSYs.ItemHeight = 16
        Me.cmbSYs.Location = New System.Drawing.Point(102, 6)
        Me.cmbSYs.Name = "cmbSYs"
        Me.cmbSYs.Size = New System.Drawing.Size(160, 22)
        Me.cmbSYs.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSYs.TabIndex = 68
        'LabelX6
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX6.Location = New System.Drawing.Point(8, 34)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(67, 22)
        Me.LabelX6.TabIndex = 67
        Me.LabelX6.Text = "종   료"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX5
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX5.Location = New System.Drawing.Point(8, 6)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(67, 22)
        Me.LabelX5.TabIndex = 66
        Me.LabelX5.Text = "시   작"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx2.Controls.Add(Me.txtEnd)
        Me.PanelEx2.Controls.Add(Me.txtStart)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.LabelX4)
        Me.PanelEx2.Controls.Add(Me.cmbJogun)
        Me.PanelEx2.Controls.Add(Me.Line1)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(6, 6)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(270, 60)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 66
        'txtEnd
        Me.txtEnd.Border.Class = "TextBoxBorder"
        Me.txtEnd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.txtEnd.Location = New System.Drawing.Point(135, 33)
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.PreventEnterBeep = True
        Me.txtEnd.Size = New System.Drawing.Size(127, 21)
        Me.txtEnd.TabIndex = 68
        'txtStart
        Me.txtStart.Border.Class = "TextBoxBorder"
        Me.txtStart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.txtStart.Location = New System.Drawing.Point(135, 6)
        Me.txtStart.Name = "txtStart"
        Me.txtStart.PreventEnterBeep = True
        Me.txtStart.Size = New System.Drawing.Size(127, 21)
        Me.txtStart.TabIndex = 67
        'LabelX3
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX3.Location = New System.Drawing.Point(86, 33)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(50, 22)
        Me.LabelX3.TabIndex = 87
        Me.LabelX3.Text = "종 료"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX4
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX4.Location = New System.Drawing.Point(86, 9)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(50, 22)
        Me.LabelX4.TabIndex = 86
        Me.LabelX4.Text = "시 작"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        'cmbJogun
        Me.cmbJogun.DisplayMember = "Text"
        Me.cmbJogun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJogun.FormattingEnabled = True
        Me.cmbJogun.ItemHeight = 16
        Me.cmbJogun.Location = New System.Drawing.Point(7, 18)
        Me.cmbJogun.Name = "cmbJogun"
        Me.cmbJogun.Size = New System.Drawing.Size(67, 22)
        Me.cmbJogun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbJogun.TabIndex = 65
        'Line1
        Me.Line1.DashStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.Line1.Location = New System.Drawing.Point(73, 2)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(18, 56)
        Me.Line1.TabIndex = 65
        Me.Line1.Text = "Line1"
        Me.Line1.Thickness = 2
        Me.Line1.VerticalLine = True
        'GroupPanel3
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.EndYsCombo)
        Me.GroupPanel3.Controls.Add(Me.StartYsCombo)
        Me.GroupPanel3.Controls.Add(Me.LabelX25)
        Me.GroupPanel3.Controls.Add(Me.LabelX26)
        Me.GroupPanel3.Controls.Add(Me.optYs)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Location = New System.Drawing.Point(6, 191)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(269, 90)
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.White
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.White
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.GroupPanel3.TabIndex = 2
        'EndYsCombo
        Me.EndYsCombo.DisplayMember = "Text"
        Me.EndYsCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.EndYsCombo.FormattingEnabled = True
        Me.EndYsCombo.ItemHeight = 16
        Me.EndYsCombo.Location = New System.Drawing.Point(89, 58)
        Me.EndYsCombo.Name = "cmbEYs1"
        Me.EndYsCombo.Size = New System.Drawing.Size(168, 22)
        Me.EndYsCombo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.EndYsCombo.TabIndex = 66
        'StartYsCombo
        Me.StartYsCombo.DisplayMember = "Text"
        Me.StartYsCombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.StartYsCombo.FormattingEnabled = True
        Me.StartYsCombo.ItemHeight = 16
        Me.StartYsCombo.Location = New System.Drawing.Point(89, 30)
        Me.StartYsCombo.Name = "cmbSYs1"
        Me.StartYsCombo.Size = New System.Drawing.Size(168, 22)
        Me.StartYsCombo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.StartYsCombo.TabIndex = 65
        'LabelX25
        Me.LabelX25.BackColor = System.Drawing.Color.Transparent
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX25.Location = New System.Drawing.Point(8, 58)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(75, 22)
        Me.LabelX25.TabIndex = 4
        Me.LabelX25.Text = "종료코드"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX26
        Me.LabelX26.BackColor = System.Drawing.Color.Transparent
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX26.Location = New System.Drawing.Point(8, 30)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(75, 22)
        Me.LabelX26.TabIndex = 3
        Me.LabelX26.Text = "시작코드"
        Me.LabelX26.TextAlignment = System.Drawing.StringAlignment.Center
        'optYs
        Me.optYs.AutoSize = True
        Me.optYs.BackColor = System.Drawing.Color.Transparent
        Me.optYs.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.optYs.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optYs.Checked = True
        Me.optYs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optYs.CheckValue = "Y"
        Me.optYs.Location = New System.Drawing.Point(8, 6)
        Me.optYs.Name = "optYs"
        Me.optYs.Size = New System.Drawing.Size(88, 18)
        Me.optYs.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optYs.TabIndex = 0
        Me.optYs.Text = "식이코드별"
        'GroupPanel2
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.EndDongCombo1)
        Me.GroupPanel2.Controls.Add(Me.StartDongCombo1)
        Me.GroupPanel2.Controls.Add(Me.LabelX23)
        Me.GroupPanel2.Controls.Add(Me.LabelX24)
        Me.GroupPanel2.Controls.Add(Me.optBD)
        Me.GroupPanel2.Controls.Add(Me.optBS)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(6, 98)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(269, 87)
        Me.GroupPanel2.Style.BackColor = System.Drawing.Color.White
        Me.GroupPanel2.Style.BackColor2 = System.Drawing.Color.White
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.GroupPanel2.TabIndex = 1
        'EndDongCombo1
        Me.EndDongCombo1.DisplayMember = "Text"
        Me.EndDongCombo1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.EndDongCombo1.FormattingEnabled = True
        Me.EndDongCombo1.ItemHeight = 16
        Me.EndDongCombo1.Location = New System.Drawing.Point(89, 55)
        Me.EndDongCombo1.Name = "cmbEBs1"
        Me.EndDongCombo1.Size = New System.Drawing.Size(168, 22)
        Me.EndDongCombo1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.EndDongCombo1.TabIndex = 66
        'StartDongCombo1
        Me.StartDongCombo1.DisplayMember = "Text"
        Me.StartDongCombo1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.StartDongCombo1.FormattingEnabled = True
        Me.StartDongCombo1.ItemHeight = 16
        Me.StartDongCombo1.Location = New System.Drawing.Point(89, 27)
        Me.StartDongCombo1.Name = "cmbSBs1"
        Me.StartDongCombo1.Size = New System.Drawing.Size(168, 22)
        Me.StartDongCombo1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.StartDongCombo1.TabIndex = 65
        'LabelX23
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX23.Location = New System.Drawing.Point(8, 55)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(75, 22)
        Me.LabelX23.TabIndex = 4
        Me.LabelX23.Text = "종료병동"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX24
        Me.LabelX24.BackColor = System.Drawing.Color.Transparent
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX24.Location = New System.Drawing.Point(8, 27)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(75, 22)
        Me.LabelX24.TabIndex = 3
        Me.LabelX24.Text = "시작병동"
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Center
        'optBD
        Me.optBD.AutoSize = True
        Me.optBD.BackColor = System.Drawing.Color.Transparent
        Me.optBD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.optBD.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optBD.Location = New System.Drawing.Point(99, 3)
        Me.optBD.Name = "optBD"
        Me.optBD.Size = New System.Drawing.Size(80, 18)
        Me.optBD.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optBD.TabIndex = 2
        Me.optBD.Text = "병  동  별"
        Me.optBD.Visible = False
        'optBS
        Me.optBS.AutoSize = True
        Me.optBS.BackColor = System.Drawing.Color.Transparent
        Me.optBS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.optBS.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optBS.Checked = True
        Me.optBS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optBS.CheckValue = "Y"
        Me.optBS.Location = New System.Drawing.Point(8, 3)
        Me.optBS.Name = "optBS"
        Me.optBS.Size = New System.Drawing.Size(80, 18)
        Me.optBS.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optBS.TabIndex = 0
        Me.optBS.Text = "병  실  별"
        'GroupPanel1
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.EndYmdPicker1)
        Me.GroupPanel1.Controls.Add(Me.StartYmdPicker1)
        Me.GroupPanel1.Controls.Add(Me.LabelX22)
        Me.GroupPanel1.Controls.Add(Me.LabelX21)
        Me.GroupPanel1.Controls.Add(Me.optYY)
        Me.GroupPanel1.Controls.Add(Me.optYm)
        Me.GroupPanel1.Controls.Add(Me.optYmd)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(6, 6)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(269, 85)
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.White
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.White
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.GroupPanel1.TabIndex = 0
        'EndYmdPicker1
        Me.EndYmdPicker1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EndYmdPicker1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.EndYmdPicker1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.EndYmdPicker1.ButtonDropDown.Visible = True
        Me.EndYmdPicker1.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.EndYmdPicker1.IsPopupCalendarOpen = False
        Me.EndYmdPicker1.Location = New System.Drawing.Point(89, 54)
        Me.EndYmdPicker1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.EndYmdPicker1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.EndYmdPicker1.MonthCalendar.ClearButtonVisible = True
        Me.EndYmdPicker1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.EndYmdPicker1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.EndYmdPicker1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.EndYmdPicker1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.EndYmdPicker1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.EndYmdPicker1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.EndYmdPicker1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.EndYmdPicker1.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.EndYmdPicker1.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.EndYmdPicker1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.EndYmdPicker1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.EndYmdPicker1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.EndYmdPicker1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.EndYmdPicker1.MonthCalendar.TodayButtonVisible = True
        Me.EndYmdPicker1.Name = "dtpEymd1"
        Me.EndYmdPicker1.Size = New System.Drawing.Size(168, 21)
        Me.EndYmdPicker1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.EndYmdPicker1.TabIndex = 6
        Me.EndYmdPicker1.Value = New Date(2017, 1, 13, 15, 21, 17, 0)
        'StartYmdPicker1
        Me.StartYmdPicker1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.StartYmdPicker1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.StartYmdPicker1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.StartYmdPicker1.ButtonDropDown.Visible = True
        Me.StartYmdPicker1.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.StartYmdPicker1.IsPopupCalendarOpen = False
        Me.StartYmdPicker1.Location = New System.Drawing.Point(89, 27)
        Me.StartYmdPicker1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.StartYmdPicker1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.StartYmdPicker1.MonthCalendar.ClearButtonVisible = True
        Me.StartYmdPicker1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.StartYmdPicker1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.StartYmdPicker1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.StartYmdPicker1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.StartYmdPicker1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.StartYmdPicker1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.StartYmdPicker1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.StartYmdPicker1.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.StartYmdPicker1.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.StartYmdPicker1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.StartYmdPicker1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.StartYmdPicker1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.StartYmdPicker1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.StartYmdPicker1.MonthCalendar.TodayButtonVisible = True
        Me.StartYmdPicker1.Name = "dtpSymd1"
        Me.StartYmdPicker1.Size = New System.Drawing.Size(168, 21)
        Me.StartYmdPicker1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.StartYmdPicker1.TabIndex = 5
        Me.StartYmdPicker1.Value = New Date(2017, 1, 13, 15, 21, 17, 0)
        'LabelX22
        Me.LabelX22.BackColor = System.Drawing.Color.Transparent
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX22.Location = New System.Drawing.Point(8, 54)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(75, 21)
        Me.LabelX22.TabIndex = 4
        Me.LabelX22.Text = "종료일자"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX21
        Me.LabelX21.BackColor = System.Drawing.Color.Transparent
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX21.Location = New System.Drawing.Point(8, 27)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(75, 21)
        Me.LabelX21.TabIndex = 3
        Me.LabelX21.Text = "시작일자"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Center
        'optYY
        Me.optYY.AutoSize = True
        Me.optYY.BackColor = System.Drawing.Color.Transparent
        Me.optYY.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.optYY.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optYY.Location = New System.Drawing.Point(134, 3)
        Me.optYY.Name = "optYY"
        Me.optYY.Size = New System.Drawing.Size(64, 18)
        Me.optYY.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optYY.TabIndex = 2
        Me.optYY.Text = "년도별"
        'optYm
        Me.optYm.AutoSize = True
        Me.optYm.BackColor = System.Drawing.Color.Transparent
        Me.optYm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.optYm.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optYm.Location = New System.Drawing.Point(75, 3)
        Me.optYm.Name = "optYm"
        Me.optYm.Size = New System.Drawing.Size(51, 18)
        Me.optYm.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optYm.TabIndex = 1
        Me.optYm.Text = "월별"
        'optYmd
        Me.optYmd.AutoSize = True
        Me.optYmd.BackColor = System.Drawing.Color.Transparent
        Me.optYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.optYmd.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optYmd.Checked = True
        Me.optYmd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optYmd.CheckValue = "Y"
        Me.optYmd.Location = New System.Drawing.Point(3, 3)
        Me.optYmd.Name = "optYmd"
        Me.optYmd.Size = New System.Drawing.Size(64, 18)
        Me.optYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optYmd.TabIndex = 0
        Me.optYmd.Text = "일자별"
        'LabelX1
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(12, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(90, 25)
        Me.LabelX1.TabIndex = 61
        Me.LabelX1.Text = "출력일자"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        'YmdPicker
        Me.YmdPicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.YmdPicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.YmdPicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.YmdPicker.ButtonDropDown.Visible = True
        Me.YmdPicker.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.YmdPicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.YmdPicker.IsPopupCalendarOpen = False
        Me.YmdPicker.Location = New System.Drawing.Point(108, 6)
        Me.YmdPicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.YmdPicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.YmdPicker.MonthCalendar.ClearButtonVisible = True
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.YmdPicker.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.YmdPicker.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.YmdPicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.YmdPicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.YmdPicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.YmdPicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.YmdPicker.MonthCalendar.TodayButtonVisible = True
        Me.YmdPicker.Name = "dtpYmd"
        Me.YmdPicker.Size = New System.Drawing.Size(160, 25)
        Me.YmdPicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.YmdPicker.TabIndex = 62
        Me.YmdPicker.Value = New Date(2017, 1, 13, 14, 37, 44, 0)
        'lblSaup
        Me.lblSaup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.lblSaup.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSaup.Location = New System.Drawing.Point(12, 37)
        Me.lblSaup.Name = "lblSaup"
        Me.lblSaup.Size = New System.Drawing.Size(90, 26)
        Me.lblSaup.TabIndex = 63
        Me.lblSaup.Text = "사업자"
        Me.lblSaup.TextAlignment = System.Drawing.StringAlignment.Center
        'cmbSaup
        Me.cmbSaup.DisplayMember = "Text"
        Me.cmbSaup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSaup.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSaup.FormattingEnabled = True
        Me.cmbSaup.ItemHeight = 20
        Me.cmbSaup.Location = New System.Drawing.Point(108, 37)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Size = New System.Drawing.Size(160, 26)
        Me.cmbSaup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSaup.TabIndex = 64
        'PrintDialog1
        Me.PrintDialog1.UseEXDialog = True
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.cmdExcel)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.cmdPrint)
        Me.PanelEx1.Controls.Add(Me.cmdOk)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdPrinter)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1280, 42)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 10
        Me.PanelEx1.TabIndex = 95
        Me.PanelEx1.Text = "배식집계"
        'Panel1
        Me.Panel1.Controls.Add(Me.sTab)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(282, 858)
        Me.Panel1.TabIndex = 96
        'sTab
        Me.sTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.sTab.ControlBox.CloseBox.Name = ""
        Me.sTab.ControlBox.MenuBox.Name = ""
        Me.sTab.ControlBox.Name = ""
        Me.sTab.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTab.ControlBox.MenuBox, Me.sTab.ControlBox.CloseBox})
        Me.sTab.ControlBox.Visible = False
        Me.sTab.Controls.Add(Me.SuperTabControlPanel1)
        Me.sTab.Controls.Add(Me.SuperTabControlPanel2)
        Me.sTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTab.Location = New System.Drawing.Point(0, 72)
        Me.sTab.Name = "sTab"
        Me.sTab.ReorderTabsEnabled = False
        Me.sTab.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTab.SelectedTabIndex = 1
        Me.sTab.Size = New System.Drawing.Size(282, 786)
        Me.sTab.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTab.TabIndex = 66
        Me.sTab.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.sTab.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Windows7
        Me.sTab.Text = "SuperTabControl1"
        'SuperTabControlPanel1
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx8)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx5)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx7)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx2)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx6)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx3)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx4)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(282, 758)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        'PanelEx8
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx8.Controls.Add(Me.LabelX19)
        Me.PanelEx8.Controls.Add(Me.OkStatusCombo)
        Me.PanelEx8.Controls.Add(Me.SexCombo)
        Me.PanelEx8.Controls.Add(Me.LabelX20)
        Me.PanelEx8.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx8.Location = New System.Drawing.Point(6, 412)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(270, 70)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 115
        'SuperTabItem1
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "리스트"
        'SuperTabControlPanel2
        Me.SuperTabControlPanel2.Controls.Add(Me.GroupPanel3)
        Me.SuperTabControlPanel2.Controls.Add(Me.GroupPanel1)
        Me.SuperTabControlPanel2.Controls.Add(Me.GroupPanel2)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 23)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(282, 763)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        'SuperTabItem2
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "집계표"
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.LabelX1)
        Me.Panel2.Controls.Add(Me.cmbSaup)
        Me.Panel2.Controls.Add(Me.YmdPicker)
        Me.Panel2.Controls.Add(Me.lblSaup)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(282, 72)
        Me.Panel2.TabIndex = 65
        'sprSum
        Me.sprSum.AccessibleDescription = "sprSum, Sheet1, Row 0, Column 0, "
        Me.sprSum.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprSum.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSum.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSum.HorizontalScrollBar.Name = ""
        Me.sprSum.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprSum.Location = New System.Drawing.Point(321, 79)
        Me.sprSum.Name = "sprSum"
        Me.sprSum.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSum_Sheet1})
        Me.sprSum.Size = New System.Drawing.Size(998, 858)
        Me.sprSum.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprSum.TabIndex = 97
        'sprSum_Sheet1
        Me.sprSum_Sheet1.Reset()
        Me.sprSum_Sheet1.SheetName = "Sheet1"
        Me.sprSum_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSum_Sheet1.ColumnCount = 12
        Me.sprSum_Sheet1.ColumnHeader.RowCount = 2
        Me.sprSum_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSum_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSum_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "날짜"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "병동"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "식이코드"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "명칭"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 4).ColumnSpan = 2
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "아침"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 6).ColumnSpan = 2
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "점심"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 8).ColumnSpan = 2
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "저녁"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 10).RowSpan = 2
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "배식합계"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 11).RowSpan = 2
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "미배식합계"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "배식"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "미배식"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "배식"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "미배식"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "배식"
        Me.sprSum_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "미배식"
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSum_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprSum_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(1).Width = 93.0!
        Me.sprSum_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSum_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprSum_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(3).Width = 170.0!
        Me.sprSum_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSum_Sheet1.Columns.Get(4).Label = "배식"
        Me.sprSum_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(4).Width = 70.0!
        Me.sprSum_Sheet1.Columns.Get(5).Border = ComplexBorder1
        Me.sprSum_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSum_Sheet1.Columns.Get(5).Label = "미배식"
        Me.sprSum_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(5).Width = 70.0!
        Me.sprSum_Sheet1.Columns.Get(6).Border = ComplexBorder2
        Me.sprSum_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSum_Sheet1.Columns.Get(6).Label = "배식"
        Me.sprSum_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprSum_Sheet1.Columns.Get(7).Border = ComplexBorder1
        Me.sprSum_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSum_Sheet1.Columns.Get(7).Label = "미배식"
        Me.sprSum_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprSum_Sheet1.Columns.Get(8).Border = ComplexBorder2
        Me.sprSum_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSum_Sheet1.Columns.Get(8).Label = "배식"
        Me.sprSum_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprSum_Sheet1.Columns.Get(9).Border = ComplexBorder1
        Me.sprSum_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSum_Sheet1.Columns.Get(9).Label = "미배식"
        Me.sprSum_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprSum_Sheet1.Columns.Get(10).BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSum_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSum_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(10).Width = 90.0!
        Me.sprSum_Sheet1.Columns.Get(11).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.sprSum_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSum_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.Columns.Get(11).Width = 90.0!
        Me.sprSum_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.DefaultStyle.Locked = False
        Me.sprSum_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSum_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprSum_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprSum_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSum_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSum_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = ""
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprSum_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprSum_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSum_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSum_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSum_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSum_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSum_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSum_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSum_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSum_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSum_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSum_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSum_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSum_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'FdSpread
        Me.FdSpread.AccessibleDescription = "sprFD, Sheet1, Row 0, Column 0, "
        Me.FdSpread.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.FdSpread.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.FdSpread.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.FdSpread.HorizontalScrollBar.Name = ""
        Me.FdSpread.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.FdSpread.Location = New System.Drawing.Point(470, 145)
        Me.FdSpread.Name = "sprFD"
        Me.FdSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprFD_Sheet1})
        Me.FdSpread.Size = New System.Drawing.Size(998, 858)
        Me.FdSpread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.FdSpread.TabIndex = 98
        'sprFD_Sheet1
        Me.sprFD_Sheet1.Reset()
        Me.sprFD_Sheet1.SheetName = "Sheet1"
        Me.sprFD_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprFD_Sheet1.ColumnCount = 11
        Me.sprFD_Sheet1.RowCount = 1
        Me.sprFD_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprFD_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFD_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprFD_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprFD_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFD_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFD_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprFD_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFD_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFD_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "날짜"
        Me.sprFD_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "병실"
        Me.sprFD_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.sprFD_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성별"
        Me.sprFD_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprFD_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "명칭"
        Me.sprFD_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "아침"
        Me.sprFD_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "점심"
        Me.sprFD_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "저녁"
        Me.sprFD_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "전달사항"
        Me.sprFD_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "식대코드"
        Me.sprFD_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFD_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprFD_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprFD_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFD_Sheet1.ColumnHeader.Rows.Get(0).Height = 26.0!
        Me.sprFD_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(0).Label = "날짜"
        Me.sprFD_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(0).Width = 100.0!
        Me.sprFD_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(1).Label = "병실"
        Me.sprFD_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(1).Width = 110.0!
        Me.sprFD_Sheet1.Columns.Get(2).Label = "수진자"
        Me.sprFD_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(2).Width = 90.0!
        Me.sprFD_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(3).Label = "성별"
        Me.sprFD_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprFD_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(4).Label = "나이"
        Me.sprFD_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(4).Width = 40.0!
        Me.sprFD_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprFD_Sheet1.Columns.Get(5).Label = "명칭"
        Me.sprFD_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(5).Width = 270.0!
        Me.sprFD_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(6).Label = "아침"
        Me.sprFD_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(6).Width = 50.0!
        Me.sprFD_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(7).Label = "점심"
        Me.sprFD_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(7).Width = 50.0!
        Me.sprFD_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(8).Label = "저녁"
        Me.sprFD_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(8).Width = 50.0!
        Me.sprFD_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(9).Label = "전달사항"
        Me.sprFD_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(9).Width = 130.0!
        Me.sprFD_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(10).Label = "식대코드"
        Me.sprFD_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFD_Sheet1.Columns.Get(10).Visible = False
        Me.sprFD_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprFD_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.DefaultStyle.Locked = False
        Me.sprFD_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprFD_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFD_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprFD_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprFD_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFD_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprFD_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprFD_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprFD_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprFD_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer6"
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprFD_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprFD_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprFD_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprFD_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprFD_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprFD_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFD_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprFD_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprFD_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFD_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprFD_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprFD_Sheet1.SheetCornerStyle.Locked = False
        Me.sprFD_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprFD_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprFD_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'FrmBesikCount
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 900)
        Me.Controls.Add(Me.FdSpread)
        Me.Controls.Add(Me.sprSum)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmBesikCount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "배식집계"
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.EndYmdPicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartYmdPicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.EndYmdPicker1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartYmdPicker1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YmdPicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.sTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTab.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.PanelEx8.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.sprSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSum_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FdSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprFD_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
