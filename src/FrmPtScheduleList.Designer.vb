Partial Class FrmPtScheduleList
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer2 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim EnhancedColumnHeaderRenderer21 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim EnhancedColumnHeaderRenderer22 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer1 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin1 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim EnhancedInterfaceRenderer1 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim StatusBarSkin1 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer7 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer8 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer9 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer5 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer10 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPtScheduleList))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.optIb = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optWe = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnBatch = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdJupsuCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdNotReason = New DevComponents.DotNetBar.ButtonX()
        Me.JupsuButton = New DevComponents.DotNetBar.ButtonX()
        Me.cmbOperator = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbBase = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.DateInput = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me._contextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.접수취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.선택취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체선택Sep = New System.Windows.Forms.ToolStripSeparator()
        Me.전체선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체선택취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_접수대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_접수완료 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.sprSchedule = New FarPoint.Win.Spread.FpSpread()
        Me.sprSchedule_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.sprProgressHistory = New FarPoint.Win.Spread.FpSpread()
        Me.sprProgressHistory_물리치료경과기록 = New FarPoint.Win.Spread.SheetView()
        Me.sprProgressHistory_치료별경과기록 = New FarPoint.Win.Spread.SheetView()
        Me.sprProgressHistory_환자경과기록 = New FarPoint.Win.Spread.SheetView()
        Me.sprProgressHistory_의사지시기록 = New FarPoint.Win.Spread.SheetView()
        Me.sprProgressHistory_간호기록 = New FarPoint.Win.Spread.SheetView()
        Me.tabProgress = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cmdBatch = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.sprCode = New FarPoint.Win.Spread.FpSpread()
        Me.sprCode_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.txtProgress = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdInput = New DevComponents.DotNetBar.ButtonX()
        Me.cmdFont = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.ctmsList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.환자기록보기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.DateInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._contextMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_접수대기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_접수완료, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSchedule_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBody.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.sprProgressHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProgressHistory_물리치료경과기록, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProgressHistory_치료별경과기록, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProgressHistory_환자경과기록, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProgressHistory_의사지시기록, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProgressHistory_간호기록, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.sprCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCode_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsList.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.Panel4)
        Me.PanelEx1.Controls.Add(Me.btnBatch)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.cmdJupsuCancel)
        Me.PanelEx1.Controls.Add(Me.cmdNotReason)
        Me.PanelEx1.Controls.Add(Me.JupsuButton)
        Me.PanelEx1.Controls.Add(Me.cmbOperator)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.cmbBase)
        Me.PanelEx1.Controls.Add(Me.LabelX3)
        Me.PanelEx1.Controls.Add(Me.DateInput)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1311, 36)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.optIb)
        Me.Panel4.Controls.Add(Me.optWe)
        Me.Panel4.Location = New System.Drawing.Point(63, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(111, 30)
        Me.Panel4.TabIndex = 17
        '
        'optIb
        '
        Me.optIb.AutoSize = True
        '
        '
        '
        Me.optIb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optIb.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optIb.Checked = True
        Me.optIb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optIb.CheckValue = "Y"
        Me.optIb.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.optIb.Location = New System.Drawing.Point(3, 3)
        Me.optIb.Name = "optIb"
        Me.optIb.Size = New System.Drawing.Size(54, 19)
        Me.optIb.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optIb.TabIndex = 5
        Me.optIb.Text = "입원"
        '
        'optWe
        '
        Me.optWe.AutoSize = True
        '
        '
        '
        Me.optWe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optWe.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optWe.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.optWe.Location = New System.Drawing.Point(58, 3)
        Me.optWe.Name = "optWe"
        Me.optWe.Size = New System.Drawing.Size(54, 19)
        Me.optWe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optWe.TabIndex = 6
        Me.optWe.Text = "외래"
        '
        'btnBatch
        '
        Me.btnBatch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBatch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnBatch.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnBatch.Location = New System.Drawing.Point(918, 3)
        Me.btnBatch.Name = "btnBatch"
        Me.btnBatch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnBatch.Size = New System.Drawing.Size(85, 30)
        Me.btnBatch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBatch.Symbol = ChrW(&HF04E)
        Me.btnBatch.SymbolSize = 13.0!
        Me.btnBatch.TabIndex = 13
        Me.btnBatch.Text = "일괄접수"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1240, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New System.Drawing.Size(65, 30)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 13.0!
        Me.cmdExit.TabIndex = 12
        Me.cmdExit.Text = "종료"
        '
        'cmdJupsuCancel
        '
        Me.cmdJupsuCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdJupsuCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdJupsuCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdJupsuCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdJupsuCancel.Location = New System.Drawing.Point(1152, 3)
        Me.cmdJupsuCancel.Name = "cmdJupsuCancel"
        Me.cmdJupsuCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdJupsuCancel.Size = New System.Drawing.Size(85, 30)
        Me.cmdJupsuCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdJupsuCancel.Symbol = ChrW(&HF01E)
        Me.cmdJupsuCancel.SymbolSize = 13.0!
        Me.cmdJupsuCancel.TabIndex = 11
        Me.cmdJupsuCancel.Text = "접수취소"
        '
        'cmdNotReason
        '
        Me.cmdNotReason.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdNotReason.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNotReason.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdNotReason.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdNotReason.Location = New System.Drawing.Point(1074, 3)
        Me.cmdNotReason.Name = "cmdNotReason"
        Me.cmdNotReason.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdNotReason.Size = New System.Drawing.Size(75, 30)
        Me.cmdNotReason.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdNotReason.Symbol = ChrW(&HF00D)
        Me.cmdNotReason.SymbolSize = 13.0!
        Me.cmdNotReason.TabIndex = 10
        Me.cmdNotReason.Text = "미치료"
        '
        'JupsuButton
        '
        Me.JupsuButton.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.JupsuButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JupsuButton.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.JupsuButton.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.JupsuButton.Location = New System.Drawing.Point(1006, 3)
        Me.JupsuButton.Name = "cmdJupsu"
        Me.JupsuButton.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.JupsuButton.Size = New System.Drawing.Size(65, 30)
        Me.JupsuButton.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.JupsuButton.Symbol = ChrW(&HF0A9)
        Me.JupsuButton.SymbolSize = 13.0!
        Me.JupsuButton.TabIndex = 5
        Me.JupsuButton.Text = "접수"
        '
        'cmbOperator
        '
        Me.cmbOperator.DisplayMember = "Text"
        Me.cmbOperator.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOperator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOperator.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbOperator.FormattingEnabled = True
        Me.cmbOperator.ItemHeight = 17
        Me.cmbOperator.Location = New System.Drawing.Point(699, 6)
        Me.cmbOperator.Name = "cmbOperator"
        Me.cmbOperator.Size = New System.Drawing.Size(160, 23)
        Me.cmbOperator.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbOperator.TabIndex = 8
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(653, 6)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(50, 23)
        Me.LabelX4.TabIndex = 9
        Me.LabelX4.Text = "담당"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbBase
        '
        Me.cmbBase.DisplayMember = "Text"
        Me.cmbBase.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBase.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBase.FormattingEnabled = True
        Me.cmbBase.ItemHeight = 17
        Me.cmbBase.Location = New System.Drawing.Point(449, 5)
        Me.cmbBase.Name = "cmbBase"
        Me.cmbBase.Size = New System.Drawing.Size(198, 23)
        Me.cmbBase.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBase.TabIndex = 5
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(401, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(50, 30)
        Me.LabelX3.TabIndex = 6
        Me.LabelX3.Text = "분류"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'DateInput
        '
        '
        '
        '
        Me.DateInput.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DateInput.ButtonDropDown.Visible = True
        Me.DateInput.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DateInput.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.DateInput.IsPopupCalendarOpen = False
        Me.DateInput.Location = New System.Drawing.Point(244, 6)
        '
        '
        '
        Me.DateInput.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DateInput.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.DateInput.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.MonthCalendar.TodayButtonVisible = True
        Me.DateInput.Name = "dtpYmd"
        Me.DateInput.ShowUpDown = True
        Me.DateInput.Size = New System.Drawing.Size(147, 22)
        Me.DateInput.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DateInput.TabIndex = 5
        Me.DateInput.Value = New Date(2017, 5, 2, 14, 54, 54, 0)
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.LabelX2.Location = New System.Drawing.Point(178, 8)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(60, 19)
        Me.LabelX2.TabIndex = 7
        Me.LabelX2.Text = "조회일자"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.LabelX1.Location = New System.Drawing.Point(12, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(50, 30)
        Me.LabelX1.TabIndex = 5
        Me.LabelX1.Text = "외/입"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        '_contextMenu
        '
        Me._contextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.접수취소, Me.선택, Me.선택취소, Me.전체선택Sep, Me.전체선택, Me.전체선택취소})
        Me._contextMenu.Name = "ctms"
        Me._contextMenu.Size = New System.Drawing.Size(147, 120)
        '
        '접수취소
        '
        Me.접수취소.Name = "접수취소"
        Me.접수취소.Size = New System.Drawing.Size(146, 22)
        Me.접수취소.Text = "접수취소"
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
        '전체선택Sep
        '
        Me.전체선택Sep.Name = "전체선택Sep"
        Me.전체선택Sep.Size = New System.Drawing.Size(143, 6)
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.sprList)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.sprSchedule)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(395, 854)
        Me.Panel1.TabIndex = 38
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = ""
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.75!)
        '
        'sprList.HorizontalScrollBar
        '
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_접수대기, Me.sprList_접수완료})
        Me.sprList.Size = New System.Drawing.Size(395, 597)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprList.TabIndex = 16
        Me.sprList.TabStripInsertTab = False
        Me.sprList.SetActiveViewport(1, -1, -1)
        '
        'sprList_접수대기
        '
        Me.sprList_접수대기.Reset()
        Me.sprList_접수대기.SheetName = "접수대기"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_접수대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_접수대기.ColumnCount = 8
        Me.sprList_접수대기.RowCount = 0
        Me.sprList_접수대기.ActiveColumnIndex = -1
        Me.sprList_접수대기.ActiveRowIndex = -1
        Me.sprList_접수대기.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_접수대기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_접수대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 5).Value = "병실"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 6).Value = "지시오더"
        Me.sprList_접수대기.ColumnHeader.Cells.Get(0, 7).Value = "Auto"
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_접수대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수대기.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprList_접수대기.Columns.Get(0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수대기.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(0).Label = "C"
        Me.sprList_접수대기.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(0).Width = 20.0!
        Me.sprList_접수대기.Columns.Get(1).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수대기.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(1).Label = "차트번호"
        Me.sprList_접수대기.Columns.Get(1).Locked = True
        Me.sprList_접수대기.Columns.Get(1).Tag = "차트번호"
        Me.sprList_접수대기.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(2).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수대기.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_접수대기.Columns.Get(2).Label = "수진자명"
        Me.sprList_접수대기.Columns.Get(2).Locked = True
        Me.sprList_접수대기.Columns.Get(2).Tag = "수진자명"
        Me.sprList_접수대기.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(3).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수대기.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(3).Label = "성"
        Me.sprList_접수대기.Columns.Get(3).Locked = True
        Me.sprList_접수대기.Columns.Get(3).Tag = "성"
        Me.sprList_접수대기.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(3).Width = 30.0!
        Me.sprList_접수대기.Columns.Get(4).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수대기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(4).Label = "나이"
        Me.sprList_접수대기.Columns.Get(4).Locked = True
        Me.sprList_접수대기.Columns.Get(4).Tag = "나이"
        Me.sprList_접수대기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(4).Width = 40.0!
        Me.sprList_접수대기.Columns.Get(5).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수대기.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(5).Label = "병실"
        Me.sprList_접수대기.Columns.Get(5).Locked = True
        Me.sprList_접수대기.Columns.Get(5).Tag = "병실"
        Me.sprList_접수대기.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(5).Width = 90.0!
        Me.sprList_접수대기.Columns.Get(6).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수대기.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_접수대기.Columns.Get(6).Label = "지시오더"
        Me.sprList_접수대기.Columns.Get(6).Locked = True
        Me.sprList_접수대기.Columns.Get(6).Tag = "지시오더"
        Me.sprList_접수대기.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(6).Width = 220.0!
        Me.sprList_접수대기.Columns.Get(7).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수대기.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.Columns.Get(7).Label = "Auto"
        Me.sprList_접수대기.Columns.Get(7).Locked = True
        Me.sprList_접수대기.Columns.Get(7).Tag = "Auto"
        Me.sprList_접수대기.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.Columns.Get(7).Width = 40.0!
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
        Me.sprList_접수대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_접수대기.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_접수대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수대기.FilterBarHeaderStyle.Locked = False
        Me.sprList_접수대기.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer59"
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList_접수대기.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprList_접수대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수대기.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_접수대기.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_접수대기.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprList_접수대기.RowHeader.Columns.Default.Resizable = False
        Me.sprList_접수대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수대기.RowHeader.DefaultStyle.Locked = False
        Me.sprList_접수대기.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_접수대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수대기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수대기.SheetCornerStyle.Locked = False
        Me.sprList_접수대기.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_접수대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_접수완료
        '
        Me.sprList_접수완료.Reset()
        Me.sprList_접수완료.SheetName = "접수완료"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_접수완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_접수완료.ColumnCount = 7
        Me.sprList_접수완료.RowCount = 0
        Me.sprList_접수완료.ActiveColumnIndex = -1
        Me.sprList_접수완료.ActiveRowIndex = -1
        Me.sprList_접수완료.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_접수완료.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수완료.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_접수완료.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_접수완료.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수완료.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수완료.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_접수완료.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_접수완료.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수완료.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprList_접수완료.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprList_접수완료.ColumnHeader.Cells.Get(0, 2).Value = "성"
        Me.sprList_접수완료.ColumnHeader.Cells.Get(0, 3).Value = "나이"
        Me.sprList_접수완료.ColumnHeader.Cells.Get(0, 4).Value = "병실"
        Me.sprList_접수완료.ColumnHeader.Cells.Get(0, 5).Value = "지시오더"
        Me.sprList_접수완료.ColumnHeader.Cells.Get(0, 6).Value = "Auto"
        Me.sprList_접수완료.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수완료.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_접수완료.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_접수완료.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수완료.Columns.Get(0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수완료.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수완료.Columns.Get(0).Label = "차트번호"
        Me.sprList_접수완료.Columns.Get(0).Locked = True
        Me.sprList_접수완료.Columns.Get(0).Tag = "차트번호"
        Me.sprList_접수완료.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수완료.Columns.Get(1).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수완료.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_접수완료.Columns.Get(1).Label = "수진자명"
        Me.sprList_접수완료.Columns.Get(1).Locked = True
        Me.sprList_접수완료.Columns.Get(1).Tag = "수진자명"
        Me.sprList_접수완료.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수완료.Columns.Get(2).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수완료.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수완료.Columns.Get(2).Label = "성"
        Me.sprList_접수완료.Columns.Get(2).Locked = True
        Me.sprList_접수완료.Columns.Get(2).Tag = "성"
        Me.sprList_접수완료.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수완료.Columns.Get(2).Width = 30.0!
        Me.sprList_접수완료.Columns.Get(3).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수완료.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수완료.Columns.Get(3).Label = "나이"
        Me.sprList_접수완료.Columns.Get(3).Locked = True
        Me.sprList_접수완료.Columns.Get(3).Tag = "나이"
        Me.sprList_접수완료.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수완료.Columns.Get(3).Width = 40.0!
        Me.sprList_접수완료.Columns.Get(4).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수완료.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수완료.Columns.Get(4).Label = "병실"
        Me.sprList_접수완료.Columns.Get(4).Locked = True
        Me.sprList_접수완료.Columns.Get(4).Tag = "병실"
        Me.sprList_접수완료.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수완료.Columns.Get(4).Width = 90.0!
        Me.sprList_접수완료.Columns.Get(5).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수완료.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_접수완료.Columns.Get(5).Label = "지시오더"
        Me.sprList_접수완료.Columns.Get(5).Locked = True
        Me.sprList_접수완료.Columns.Get(5).Tag = "지시오더"
        Me.sprList_접수완료.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수완료.Columns.Get(5).Width = 220.0!
        Me.sprList_접수완료.Columns.Get(6).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_접수완료.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수완료.Columns.Get(6).Label = "Auto"
        Me.sprList_접수완료.Columns.Get(6).Locked = True
        Me.sprList_접수완료.Columns.Get(6).Tag = "Auto"
        Me.sprList_접수완료.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수완료.Columns.Get(6).Width = 40.0!
        Me.sprList_접수완료.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.DefaultStyle.Locked = False
        Me.sprList_접수완료.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_접수완료.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수완료.FilterBar.DefaultStyle.Locked = False
        Me.sprList_접수완료.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_접수완료.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수완료.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_접수완료.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_접수완료.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_접수완료.FilterBarHeaderStyle.Locked = False
        Me.sprList_접수완료.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer60"
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList_접수완료.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprList_접수완료.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_접수완료.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_접수완료.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_접수완료.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprList_접수완료.RowHeader.Columns.Default.Resizable = False
        Me.sprList_접수완료.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수완료.RowHeader.DefaultStyle.Locked = False
        Me.sprList_접수완료.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_접수완료.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수완료.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_접수완료.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_접수완료.SheetCornerStyle.Locked = False
        Me.sprList_접수완료.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_접수완료.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_접수완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 597)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(395, 3)
        Me.Splitter1.TabIndex = 15
        Me.Splitter1.TabStop = False
        '
        'sprSchedule
        '
        Me.sprSchedule.AccessibleDescription = "FpSpread3, Sheet1, Row 0, Column 0, "
        Me.sprSchedule.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.sprSchedule.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprSchedule.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        '
        'sprSchedule.HorizontalScrollBar
        '
        Me.sprSchedule.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSchedule.HorizontalScrollBar.Name = ""
        Me.sprSchedule.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprSchedule.Location = New System.Drawing.Point(0, 600)
        Me.sprSchedule.Name = "sprSchedule"
        Me.sprSchedule.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSchedule_Sheet1})
        Me.sprSchedule.Size = New System.Drawing.Size(395, 254)
        Me.sprSchedule.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprSchedule.TabIndex = 14
        '
        'sprSchedule_Sheet1
        '
        Me.sprSchedule_Sheet1.Reset()
        Me.sprSchedule_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSchedule_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSchedule_Sheet1.ColumnCount = 12
        Me.sprSchedule_Sheet1.RowCount = 0
        Me.sprSchedule_Sheet1.ActiveColumnIndex = -1
        Me.sprSchedule_Sheet1.ActiveRowIndex = -1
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
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "일자"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "분류"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "종류"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 4).ColumnSpan = 2
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "시간"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "담당자"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Auto"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "jyAuto"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "ioAuto"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "chAuto"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "plAuto"
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CheckBoxCellType2.TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictRight
        Me.sprSchedule_Sheet1.Columns.Get(0).CellType = CheckBoxCellType2
        Me.sprSchedule_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(0).Label = "C"
        Me.sprSchedule_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(0).Width = 30.0!
        Me.sprSchedule_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule_Sheet1.Columns.Get(1).Label = "일자"
        Me.sprSchedule_Sheet1.Columns.Get(1).Visible = False
        Me.sprSchedule_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprSchedule_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSchedule_Sheet1.Columns.Get(2).Label = "분류"
        Me.sprSchedule_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(2).Width = 100.0!
        Me.sprSchedule_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSchedule_Sheet1.Columns.Get(3).Label = "종류"
        Me.sprSchedule_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(3).Width = 100.0!
        Me.sprSchedule_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(4).Label = "시간"
        Me.sprSchedule_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(4).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(5).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSchedule_Sheet1.Columns.Get(6).Label = "담당자"
        Me.sprSchedule_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(6).Width = 90.0!
        Me.sprSchedule_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(7).Label = "Auto"
        Me.sprSchedule_Sheet1.Columns.Get(7).Tag = "Auto"
        Me.sprSchedule_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(8).Label = "jyAuto"
        Me.sprSchedule_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(8).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(9).Label = "ioAuto"
        Me.sprSchedule_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(9).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(10).Label = "chAuto"
        Me.sprSchedule_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(10).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(11).Label = "plAuto"
        Me.sprSchedule_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(11).Width = 50.0!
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
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer3.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer79"
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer3.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer3
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSchedule_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSchedule_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.RowHeader.Visible = False
        Me.sprSchedule_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSchedule_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSchedule_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSchedule_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSchedule_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter2
        '
        Me.Splitter2.Location = New System.Drawing.Point(395, 36)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 854)
        Me.Splitter2.TabIndex = 39
        Me.Splitter2.TabStop = False
        '
        'pnlBody
        '
        Me.pnlBody.Controls.Add(Me.Panel3)
        Me.pnlBody.Controls.Add(Me.Splitter3)
        Me.pnlBody.Controls.Add(Me.Panel2)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Enabled = False
        Me.pnlBody.Location = New System.Drawing.Point(398, 36)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(913, 854)
        Me.pnlBody.TabIndex = 40
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.sprProgressHistory)
        Me.Panel3.Controls.Add(Me.tabProgress)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 385)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(913, 469)
        Me.Panel3.TabIndex = 45
        '
        'sprProgressHistory
        '
        Me.sprProgressHistory.AccessibleDescription = ""
        Me.sprProgressHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprProgressHistory.FocusRenderer = EnhancedFocusIndicatorRenderer2
        Me.sprProgressHistory.Font = New System.Drawing.Font("돋움", 9.75!)
        '
        'sprProgressHistory.HorizontalScrollBar
        '
        Me.sprProgressHistory.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprProgressHistory.HorizontalScrollBar.Name = ""
        Me.sprProgressHistory.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprProgressHistory.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprProgressHistory.Location = New System.Drawing.Point(0, 28)
        Me.sprProgressHistory.Name = "sprProgressHistory"
        NamedStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer21.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer21.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer21.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer21.Font = Nothing
        EnhancedColumnHeaderRenderer21.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer21.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer21.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer21.Name = "EnhancedColumnHeaderRenderer24"
        EnhancedColumnHeaderRenderer21.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer21.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle1.Renderer = EnhancedColumnHeaderRenderer21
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
        EnhancedColumnHeaderRenderer22.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer22.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer22.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer22.Font = Nothing
        EnhancedColumnHeaderRenderer22.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer22.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer22.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer22.Name = "EnhancedColumnHeaderRenderer23"
        EnhancedColumnHeaderRenderer22.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer22.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle3.Renderer = EnhancedColumnHeaderRenderer22
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.Font = Nothing
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer4.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer78"
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer4.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle4.Renderer = EnhancedRowHeaderRenderer4
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle5.Renderer = EnhancedCornerRenderer1
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle6.BackColor = System.Drawing.SystemColors.Window
        NamedStyle6.CellType = GeneralCellType1
        NamedStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle6.Renderer = GeneralCellType1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprProgressHistory_물리치료경과기록, Me.sprProgressHistory_치료별경과기록, Me.sprProgressHistory_환자경과기록, Me.sprProgressHistory_의사지시기록, Me.sprProgressHistory_간호기록})
        Me.sprProgressHistory.Size = New System.Drawing.Size(913, 441)
        SpreadSkin1.ColumnFooterDefaultStyle = NamedStyle9
        SpreadSkin1.ColumnHeaderDefaultStyle = NamedStyle7
        SpreadSkin1.CornerDefaultStyle = NamedStyle11
        SpreadSkin1.DefaultStyle = NamedStyle12
        SpreadSkin1.FilterBarDefaultStyle = NamedStyle8
        SpreadSkin1.FilterBarHeaderDefaultStyle = NamedStyle4
        SpreadSkin1.FocusRenderer = EnhancedFocusIndicatorRenderer2
        EnhancedInterfaceRenderer1.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        SpreadSkin1.InterfaceRenderer = EnhancedInterfaceRenderer1
        SpreadSkin1.Name = "CustomSkin2"
        SpreadSkin1.RowHeaderDefaultStyle = NamedStyle4
        SpreadSkin1.ScrollBarRenderer = EnhancedScrollBarRenderer4
        SpreadSkin1.SelectionRenderer = New FarPoint.Win.Spread.DefaultSelectionRenderer()
        StatusBarSkin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        StatusBarSkin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        StatusBarSkin1.ForeColor = System.Drawing.Color.Black
        StatusBarSkin1.Name = "Office2007"
        StatusBarSkin1.ZoomButtonHoverColor = System.Drawing.Color.Gray
        StatusBarSkin1.ZoomSliderColor = System.Drawing.Color.Black
        StatusBarSkin1.ZoomSliderHoverColor = System.Drawing.Color.Gray
        StatusBarSkin1.ZoomSliderTrackColor = System.Drawing.Color.Black
        SpreadSkin1.StatusBarSkin = StatusBarSkin1
        Me.sprProgressHistory.Skin = SpreadSkin1
        Me.sprProgressHistory.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6})
        Me.sprProgressHistory.TabIndex = 44
        Me.sprProgressHistory.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.sprProgressHistory.TabStripInsertTab = False
        Me.sprProgressHistory.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprProgressHistory.TabStripRatio = 0.706256627783669R
        Me.sprProgressHistory.SetActiveViewport(1, -1, -1)
        Me.sprProgressHistory.SetActiveViewport(2, -1, -1)
        Me.sprProgressHistory.SetActiveViewport(3, -1, -1)
        Me.sprProgressHistory.SetActiveViewport(4, -1, -1)
        '
        'sprProgressHistory_물리치료경과기록
        '
        Me.sprProgressHistory_물리치료경과기록.Reset()
        Me.sprProgressHistory_물리치료경과기록.SheetName = "물리치료경과기록"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprProgressHistory_물리치료경과기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProgressHistory_물리치료경과기록.ColumnCount = 5
        Me.sprProgressHistory_물리치료경과기록.RowCount = 0
        Me.sprProgressHistory_물리치료경과기록.ActiveColumnIndex = -1
        Me.sprProgressHistory_물리치료경과기록.ActiveRowIndex = -1
        Me.sprProgressHistory_물리치료경과기록.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.Cells.Get(0, 1).Value = "물리치료경과기록"
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.Cells.Get(0, 2).Value = "ID"
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.Cells.Get(0, 3).Value = "담당자"
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.Cells.Get(0, 4).Value = "Auto"
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(0).Label = "작성일자"
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(0).Locked = True
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(0).Tag = "작성일자"
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(0).Width = 100.0!
        TextCellType4.Multiline = True
        TextCellType4.WordWrap = True
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(1).CellType = TextCellType4
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(1).Label = "물리치료경과기록"
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(1).Locked = True
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(1).Tag = "물리치료경과기록"
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(1).Width = 630.0!
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(2).CellType = TextCellType5
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(2).Label = "ID"
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(2).Locked = True
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(2).Tag = "ID"
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(3).CellType = TextCellType6
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(3).Label = "담당자"
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(3).Locked = True
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(3).Tag = "담당자"
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(4).Label = "Auto"
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(4).Locked = True
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(4).Tag = "Auto"
        Me.sprProgressHistory_물리치료경과기록.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.DefaultStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprProgressHistory_물리치료경과기록.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.FilterBar.DefaultStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprProgressHistory_물리치료경과기록.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer5.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer5.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer5.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer5.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer5.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.Name = "EnhancedRowHeaderRenderer72"
        EnhancedRowHeaderRenderer5.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer5.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer5
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProgressHistory_물리치료경과기록.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprProgressHistory_물리치료경과기록.RowHeader.Columns.Default.Resizable = False
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprProgressHistory_치료별경과기록
        '
        Me.sprProgressHistory_치료별경과기록.Reset()
        Me.sprProgressHistory_치료별경과기록.SheetName = "치료별경과기록"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprProgressHistory_치료별경과기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProgressHistory_치료별경과기록.ColumnCount = 5
        Me.sprProgressHistory_치료별경과기록.RowCount = 0
        Me.sprProgressHistory_치료별경과기록.NamedStyles = New FarPoint.Win.Spread.NamedStyleCollection()
        Me.sprProgressHistory_치료별경과기록.ActiveColumnIndex = -1
        Me.sprProgressHistory_치료별경과기록.ActiveRowIndex = -1
        Me.sprProgressHistory_치료별경과기록.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.Cells.Get(0, 1).Value = "물리치료경과기록"
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.Cells.Get(0, 2).Value = "ID"
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.Cells.Get(0, 3).Value = "담당자"
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.Cells.Get(0, 4).Value = "Auto"
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_치료별경과기록.Columns.Get(0).Label = "작성일자"
        Me.sprProgressHistory_치료별경과기록.Columns.Get(0).Locked = True
        Me.sprProgressHistory_치료별경과기록.Columns.Get(0).Tag = "작성일자"
        Me.sprProgressHistory_치료별경과기록.Columns.Get(0).Width = 100.0!
        TextCellType7.Multiline = True
        TextCellType7.WordWrap = True
        Me.sprProgressHistory_치료별경과기록.Columns.Get(1).CellType = TextCellType7
        Me.sprProgressHistory_치료별경과기록.Columns.Get(1).Label = "물리치료경과기록"
        Me.sprProgressHistory_치료별경과기록.Columns.Get(1).Locked = True
        Me.sprProgressHistory_치료별경과기록.Columns.Get(1).Tag = "물리치료경과기록"
        Me.sprProgressHistory_치료별경과기록.Columns.Get(1).Width = 630.0!
        Me.sprProgressHistory_치료별경과기록.Columns.Get(2).CellType = TextCellType8
        Me.sprProgressHistory_치료별경과기록.Columns.Get(2).Label = "ID"
        Me.sprProgressHistory_치료별경과기록.Columns.Get(2).Locked = True
        Me.sprProgressHistory_치료별경과기록.Columns.Get(2).Tag = "ID"
        Me.sprProgressHistory_치료별경과기록.Columns.Get(3).CellType = TextCellType9
        Me.sprProgressHistory_치료별경과기록.Columns.Get(3).Label = "담당자"
        Me.sprProgressHistory_치료별경과기록.Columns.Get(3).Locked = True
        Me.sprProgressHistory_치료별경과기록.Columns.Get(3).Tag = "담당자"
        Me.sprProgressHistory_치료별경과기록.Columns.Get(4).Label = "Auto"
        Me.sprProgressHistory_치료별경과기록.Columns.Get(4).Locked = True
        Me.sprProgressHistory_치료별경과기록.Columns.Get(4).Tag = "Auto"
        Me.sprProgressHistory_치료별경과기록.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.DefaultStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprProgressHistory_치료별경과기록.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_치료별경과기록.FilterBar.DefaultStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprProgressHistory_치료별경과기록.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer6.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer6.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer6.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer6.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer6.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer6.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer6.Name = "EnhancedRowHeaderRenderer73"
        EnhancedRowHeaderRenderer6.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer6.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer6
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProgressHistory_치료별경과기록.GrayAreaBackColor = System.Drawing.Color.White
        NamedStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle7.Renderer = EnhancedColumnHeaderRenderer21
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle8.CellType = FilterBarCellType1
        NamedStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle8.Renderer = FilterBarCellType1
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle9.Renderer = EnhancedColumnHeaderRenderer22
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle10.Renderer = EnhancedRowHeaderRenderer4
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle11.Renderer = EnhancedCornerRenderer1
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle12.BackColor = System.Drawing.SystemColors.Window
        NamedStyle12.CellType = GeneralCellType1
        NamedStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle12.Renderer = GeneralCellType1
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_치료별경과기록.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle7, NamedStyle8, NamedStyle9, NamedStyle10, NamedStyle11, NamedStyle12})
        Me.sprProgressHistory_치료별경과기록.RowHeader.Columns.Default.Resizable = False
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_치료별경과기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprProgressHistory_환자경과기록
        '
        Me.sprProgressHistory_환자경과기록.Reset()
        Me.sprProgressHistory_환자경과기록.SheetName = "환자경과기록"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprProgressHistory_환자경과기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProgressHistory_환자경과기록.ColumnCount = 6
        Me.sprProgressHistory_환자경과기록.RowCount = 0
        Me.sprProgressHistory_환자경과기록.ActiveColumnIndex = -1
        Me.sprProgressHistory_환자경과기록.ActiveRowIndex = -1
        Me.sprProgressHistory_환자경과기록.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Cells.Get(0, 1).Value = "환자경과기록"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Cells.Get(0, 2).Value = "일자"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Cells.Get(0, 3).Value = "Auto"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Cells.Get(0, 4).Value = "dup"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Cells.Get(0, 5).Value = "사용자"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_환자경과기록.Columns.Get(0).Label = "작성일자"
        Me.sprProgressHistory_환자경과기록.Columns.Get(0).Locked = True
        Me.sprProgressHistory_환자경과기록.Columns.Get(0).Width = 100.0!
        TextCellType16.Multiline = True
        TextCellType16.WordWrap = True
        Me.sprProgressHistory_환자경과기록.Columns.Get(1).CellType = TextCellType16
        Me.sprProgressHistory_환자경과기록.Columns.Get(1).Label = "환자경과기록"
        Me.sprProgressHistory_환자경과기록.Columns.Get(1).Locked = True
        Me.sprProgressHistory_환자경과기록.Columns.Get(1).Width = 500.0!
        Me.sprProgressHistory_환자경과기록.Columns.Get(2).Label = "일자"
        Me.sprProgressHistory_환자경과기록.Columns.Get(2).Locked = True
        Me.sprProgressHistory_환자경과기록.Columns.Get(2).Width = 80.0!
        Me.sprProgressHistory_환자경과기록.Columns.Get(3).Label = "Auto"
        Me.sprProgressHistory_환자경과기록.Columns.Get(3).Locked = True
        Me.sprProgressHistory_환자경과기록.Columns.Get(4).Label = "dup"
        Me.sprProgressHistory_환자경과기록.Columns.Get(4).Locked = True
        Me.sprProgressHistory_환자경과기록.Columns.Get(4).Width = 40.0!
        Me.sprProgressHistory_환자경과기록.Columns.Get(5).Label = "사용자"
        Me.sprProgressHistory_환자경과기록.Columns.Get(5).Locked = True
        Me.sprProgressHistory_환자경과기록.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.DefaultStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprProgressHistory_환자경과기록.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_환자경과기록.FilterBar.DefaultStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprProgressHistory_환자경과기록.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer7.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer7.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer7.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer7.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer7.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer7.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer7.Name = "EnhancedRowHeaderRenderer75"
        EnhancedRowHeaderRenderer7.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer7.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer7
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProgressHistory_환자경과기록.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprProgressHistory_환자경과기록.RowHeader.Columns.Default.Resizable = False
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_환자경과기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprProgressHistory_의사지시기록
        '
        Me.sprProgressHistory_의사지시기록.Reset()
        Me.sprProgressHistory_의사지시기록.SheetName = "의사지시기록"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprProgressHistory_의사지시기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProgressHistory_의사지시기록.ColumnCount = 6
        Me.sprProgressHistory_의사지시기록.RowCount = 0
        Me.sprProgressHistory_의사지시기록.ActiveColumnIndex = -1
        Me.sprProgressHistory_의사지시기록.ActiveRowIndex = -1
        Me.sprProgressHistory_의사지시기록.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Cells.Get(0, 1).Value = "의사지시기록"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Cells.Get(0, 2).Value = "일자"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Cells.Get(0, 3).Value = "Auto"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Cells.Get(0, 4).Value = "dup"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Cells.Get(0, 5).Value = "사용자"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_의사지시기록.Columns.Get(0).Label = "작성일자"
        Me.sprProgressHistory_의사지시기록.Columns.Get(0).Locked = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(0).Width = 100.0!
        TextCellType17.Multiline = True
        TextCellType17.WordWrap = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(1).CellType = TextCellType17
        Me.sprProgressHistory_의사지시기록.Columns.Get(1).Label = "의사지시기록"
        Me.sprProgressHistory_의사지시기록.Columns.Get(1).Locked = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(1).Width = 500.0!
        Me.sprProgressHistory_의사지시기록.Columns.Get(2).Label = "일자"
        Me.sprProgressHistory_의사지시기록.Columns.Get(2).Locked = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(2).Width = 80.0!
        Me.sprProgressHistory_의사지시기록.Columns.Get(3).Label = "Auto"
        Me.sprProgressHistory_의사지시기록.Columns.Get(3).Locked = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(4).Label = "dup"
        Me.sprProgressHistory_의사지시기록.Columns.Get(4).Locked = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(4).Width = 40.0!
        Me.sprProgressHistory_의사지시기록.Columns.Get(5).Label = "사용자"
        Me.sprProgressHistory_의사지시기록.Columns.Get(5).Locked = True
        Me.sprProgressHistory_의사지시기록.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.DefaultStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprProgressHistory_의사지시기록.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_의사지시기록.FilterBar.DefaultStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprProgressHistory_의사지시기록.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer8.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer8.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer8.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer8.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer8.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer8.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer8.Name = "EnhancedRowHeaderRenderer76"
        EnhancedRowHeaderRenderer8.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer8.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer8
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProgressHistory_의사지시기록.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprProgressHistory_의사지시기록.RowHeader.Columns.Default.Resizable = False
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_의사지시기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprProgressHistory_간호기록
        '
        Me.sprProgressHistory_간호기록.Reset()
        Me.sprProgressHistory_간호기록.SheetName = "간호기록"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprProgressHistory_간호기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProgressHistory_간호기록.ColumnCount = 6
        Me.sprProgressHistory_간호기록.RowCount = 0
        Me.sprProgressHistory_간호기록.ActiveColumnIndex = -1
        Me.sprProgressHistory_간호기록.ActiveRowIndex = -1
        Me.sprProgressHistory_간호기록.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_간호기록.ColumnHeader.Cells.Get(0, 0).Value = "간호일자"
        Me.sprProgressHistory_간호기록.ColumnHeader.Cells.Get(0, 1).Value = "시간"
        Me.sprProgressHistory_간호기록.ColumnHeader.Cells.Get(0, 2).Value = "간호문제(진단)및 처치"
        Me.sprProgressHistory_간호기록.ColumnHeader.Cells.Get(0, 3).Value = "간호활동"
        Me.sprProgressHistory_간호기록.ColumnHeader.Cells.Get(0, 4).Value = "담당"
        Me.sprProgressHistory_간호기록.ColumnHeader.Cells.Get(0, 5).Value = "User"
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_간호기록.Columns.Get(0).Label = "간호일자"
        Me.sprProgressHistory_간호기록.Columns.Get(0).Width = 70.0!
        Me.sprProgressHistory_간호기록.Columns.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.sprProgressHistory_간호기록.Columns.Get(1).Label = "시간"
        Me.sprProgressHistory_간호기록.Columns.Get(1).Width = 40.0!
        TextCellType18.Multiline = True
        TextCellType18.WordWrap = True
        Me.sprProgressHistory_간호기록.Columns.Get(2).CellType = TextCellType18
        Me.sprProgressHistory_간호기록.Columns.Get(2).Label = "간호문제(진단)및 처치"
        Me.sprProgressHistory_간호기록.Columns.Get(2).Width = 300.0!
        Me.sprProgressHistory_간호기록.Columns.Get(3).BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        TextCellType19.Multiline = True
        TextCellType19.WordWrap = True
        Me.sprProgressHistory_간호기록.Columns.Get(3).CellType = TextCellType19
        Me.sprProgressHistory_간호기록.Columns.Get(3).Label = "간호활동"
        Me.sprProgressHistory_간호기록.Columns.Get(3).Width = 300.0!
        Me.sprProgressHistory_간호기록.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.DefaultStyle.Locked = False
        Me.sprProgressHistory_간호기록.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprProgressHistory_간호기록.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_간호기록.FilterBar.DefaultStyle.Locked = False
        Me.sprProgressHistory_간호기록.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprProgressHistory_간호기록.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.Locked = False
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer9.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer9.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer9.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer9.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer9.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer9.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer9.Name = "EnhancedRowHeaderRenderer77"
        EnhancedRowHeaderRenderer9.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer9.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer9
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProgressHistory_간호기록.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprProgressHistory_간호기록.RowHeader.Columns.Default.Resizable = False
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_간호기록.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_간호기록.SheetCornerStyle.Locked = False
        Me.sprProgressHistory_간호기록.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_간호기록.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_간호기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabProgress
        '
        Me.tabProgress.AutoSelectAttachedControl = False
        '
        '
        '
        Me.tabProgress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tabProgress.ContainerControlProcessDialogKey = True
        '
        '
        '
        Me.tabProgress.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tabProgress.ControlBox.MenuBox.Name = ""
        Me.tabProgress.ControlBox.Name = ""
        Me.tabProgress.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabProgress.ControlBox.MenuBox, Me.tabProgress.ControlBox.CloseBox})
        Me.tabProgress.ControlBox.Visible = False
        Me.tabProgress.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabProgress.Location = New System.Drawing.Point(0, 0)
        Me.tabProgress.Name = "tabProgress"
        Me.tabProgress.ReorderTabsEnabled = True
        Me.tabProgress.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabProgress.SelectedTabIndex = 0
        Me.tabProgress.Size = New System.Drawing.Size(913, 28)
        Me.tabProgress.TabCloseButtonHot = Nothing
        Me.tabProgress.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabProgress.TabIndex = 43
        Me.tabProgress.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3, Me.SuperTabItem4, Me.SuperTabItem5})
        Me.tabProgress.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.WinMediaPlayer12
        Me.tabProgress.Text = "SuperTabStrip1"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "물리치료경과기록"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "치료별경과기록"
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "환자경과기록"
        '
        'SuperTabItem4
        '
        Me.SuperTabItem4.GlobalItem = False
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "의사지시기록"
        '
        'SuperTabItem5
        '
        Me.SuperTabItem5.GlobalItem = False
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "간호기록"
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Location = New System.Drawing.Point(0, 382)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(913, 3)
        Me.Splitter3.TabIndex = 44
        Me.Splitter3.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Bar)
        Me.Panel2.Controls.Add(Me.LabelX5)
        Me.Panel2.Controls.Add(Me.cmdBatch)
        Me.Panel2.Controls.Add(Me.cmdCancel)
        Me.Panel2.Controls.Add(Me.sprCode)
        Me.Panel2.Controls.Add(Me.cmdDelete)
        Me.Panel2.Controls.Add(Me.txtProgress)
        Me.Panel2.Controls.Add(Me.cmdSave)
        Me.Panel2.Controls.Add(Me.cmdInput)
        Me.Panel2.Controls.Add(Me.cmdFont)
        Me.Panel2.Controls.Add(Me.LabelX6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(913, 382)
        Me.Panel2.TabIndex = 43
        '
        'Bar
        '
        Me.Bar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Location = New System.Drawing.Point(520, 3)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(188, 26)
        Me.Bar.TabIndex = 43
        Me.Bar.Text = "ProgressBarX1"
        Me.Bar.Visible = False
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(3, 3)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(75, 26)
        Me.LabelX5.TabIndex = 31
        Me.LabelX5.Text = "♠약속조회"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdBatch
        '
        Me.cmdBatch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdBatch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdBatch.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdBatch.Location = New System.Drawing.Point(84, 3)
        Me.cmdBatch.Name = "cmdBatch"
        Me.cmdBatch.Size = New System.Drawing.Size(75, 26)
        Me.cmdBatch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdBatch.TabIndex = 32
        Me.cmdBatch.Text = "일괄조회"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(852, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(55, 26)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 11.0!
        Me.cmdCancel.TabIndex = 41
        Me.cmdCancel.Text = "취소"
        '
        'sprCode
        '
        Me.sprCode.AccessibleDescription = "sprCode, Sheet1, Row 0, Column 0, "
        Me.sprCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.sprCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprCode.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprCode.Font = New System.Drawing.Font("돋움", 9.75!)
        '
        'sprCode.HorizontalScrollBar
        '
        Me.sprCode.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCode.HorizontalScrollBar.Name = ""
        Me.sprCode.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer5
        Me.sprCode.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprCode.Location = New System.Drawing.Point(3, 32)
        Me.sprCode.Name = "sprCode"
        Me.sprCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCode_Sheet1})
        Me.sprCode.Size = New System.Drawing.Size(492, 345)
        Me.sprCode.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprCode.TabIndex = 33
        Me.sprCode.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Fixed
        '
        'sprCode_Sheet1
        '
        Me.sprCode_Sheet1.Reset()
        Me.sprCode_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCode_Sheet1.ColumnCount = 5
        Me.sprCode_Sheet1.RowCount = 1
        Me.sprCode_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = " "
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = " "
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "코드"
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "내용"
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCode_Sheet1.Columns.Get(0).Label = " "
        Me.sprCode_Sheet1.Columns.Get(0).Tag = "대"
        Me.sprCode_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprCode_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprCode_Sheet1.Columns.Get(1).Label = " "
        Me.sprCode_Sheet1.Columns.Get(1).Tag = "중"
        Me.sprCode_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(1).Width = 20.0!
        Me.sprCode_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sprCode_Sheet1.Columns.Get(2).Label = " "
        Me.sprCode_Sheet1.Columns.Get(2).Tag = "소"
        Me.sprCode_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(2).Width = 20.0!
        TextCellType21.Multiline = True
        TextCellType21.WordWrap = True
        Me.sprCode_Sheet1.Columns.Get(3).CellType = TextCellType21
        Me.sprCode_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCode_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCode_Sheet1.Columns.Get(3).Label = "코드"
        Me.sprCode_Sheet1.Columns.Get(3).Locked = True
        Me.sprCode_Sheet1.Columns.Get(3).Tag = "코드"
        Me.sprCode_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(3).Width = 78.0!
        TextCellType22.Multiline = True
        TextCellType22.WordWrap = True
        Me.sprCode_Sheet1.Columns.Get(4).CellType = TextCellType22
        Me.sprCode_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCode_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCode_Sheet1.Columns.Get(4).Label = "내용"
        Me.sprCode_Sheet1.Columns.Get(4).Locked = True
        Me.sprCode_Sheet1.Columns.Get(4).Tag = "내용"
        Me.sprCode_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(4).Width = 300.0!
        Me.sprCode_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.DefaultStyle.Locked = False
        Me.sprCode_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCode_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprCode_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprCode_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprCode_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprCode_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCode_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCode_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer10.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer10.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer10.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer10.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer10.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer10.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer10.Name = "EnhancedRowHeaderRenderer70"
        EnhancedRowHeaderRenderer10.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer10.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprCode_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer10
        Me.sprCode_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCode_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprCode_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCode_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCode_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(796, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(55, 26)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdDelete.Symbol = ChrW(&HF014)
        Me.cmdDelete.SymbolSize = 12.0!
        Me.cmdDelete.TabIndex = 40
        Me.cmdDelete.Text = "삭제"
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
        Me.txtProgress.EnableAutoDragDrop = True
        Me.txtProgress.Location = New System.Drawing.Point(497, 32)
        Me.txtProgress.Name = "txtProgress"
        Me.txtProgress.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\f" &
    "nil\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.19041}\viewkind4\uc" &
    "1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtProgress.Size = New System.Drawing.Size(410, 345)
        Me.txtProgress.TabIndex = 34
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(740, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(55, 26)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 11.0!
        Me.cmdSave.TabIndex = 39
        Me.cmdSave.Text = "저장"
        '
        'cmdInput
        '
        Me.cmdInput.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdInput.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdInput.Location = New System.Drawing.Point(455, 6)
        Me.cmdInput.Name = "cmdInput"
        Me.cmdInput.Size = New System.Drawing.Size(40, 23)
        Me.cmdInput.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdInput.Symbol = ChrW(&HF0A4)
        Me.cmdInput.SymbolSize = 13.0!
        Me.cmdInput.TabIndex = 36
        '
        'cmdFont
        '
        Me.cmdFont.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFont.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdFont.Location = New System.Drawing.Point(714, 3)
        Me.cmdFont.Name = "cmdFont"
        Me.cmdFont.Size = New System.Drawing.Size(25, 26)
        Me.cmdFont.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdFont.Symbol = ChrW(&HF031)
        Me.cmdFont.SymbolSize = 13.0!
        Me.cmdFont.TabIndex = 38
        '
        'LabelX6
        '
        Me.LabelX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(503, 3)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(75, 26)
        Me.LabelX6.TabIndex = 37
        Me.LabelX6.Text = "♠당일기록"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ctmsList
        '
        Me.ctmsList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.환자기록보기ToolStripMenuItem})
        Me.ctmsList.Name = "ctmsList"
        Me.ctmsList.Size = New System.Drawing.Size(147, 26)
        '
        '환자기록보기ToolStripMenuItem
        '
        Me.환자기록보기ToolStripMenuItem.Name = "환자기록보기ToolStripMenuItem"
        Me.환자기록보기ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.환자기록보기ToolStripMenuItem.Text = "환자기록보기"
        '
        'FrmPtScheduleList
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1311, 890)
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmPtScheduleList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "스케줄접수"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.DateInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me._contextMenu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_접수대기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_접수완료, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSchedule_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBody.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.sprProgressHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProgressHistory_물리치료경과기록, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProgressHistory_치료별경과기록, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProgressHistory_환자경과기록, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProgressHistory_의사지시기록, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProgressHistory_간호기록, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.sprCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCode_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
