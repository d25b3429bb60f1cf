Partial Class FrmPtProgress
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPtProgress))
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer7 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager()
        Me.sprCode = New FarPoint.Win.Spread.FpSpread()
        Me.sprCode_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtProgress = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.tabProgress = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem()
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem()
        Me.sprProgressHistory = New FarPoint.Win.Spread.FpSpread()
        Me.sprProgressHistory_물리치료경과기록 = New FarPoint.Win.Spread.SheetView()
        Me.sprProgressHistory_치료별경과기록 = New FarPoint.Win.Spread.SheetView()
        Me.sprProgressHistory_환자경과기록 = New FarPoint.Win.Spread.SheetView()
        Me.sprProgressHistory_의사지시기록 = New FarPoint.Win.Spread.SheetView()
        Me.sprProgressHistory_간호기록 = New FarPoint.Win.Spread.SheetView()
        Me.cmdFont = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdInput = New DevComponents.DotNetBar.ButtonX()
        Me.cmdBatch = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.fdlgProgress = New System.Windows.Forms.FontDialog()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCode_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabProgress.SuspendLayout()
        CType(Me.sprProgressHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProgressHistory_물리치료경과기록, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProgressHistory_치료별경과기록, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProgressHistory_환자경과기록, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProgressHistory_의사지시기록, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProgressHistory_간호기록, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0, "
        Me.sprList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprList.Location = New System.Drawing.Point(5, 4)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(747, 107)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprList.TabIndex = 1
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 10
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.RowHeader.ColumnCount = 0
        Me.sprList_Sheet1.ActiveColumnIndex = -1
        Me.sprList_Sheet1.ActiveRowIndex = -1
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "코드명칭"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).ColumnSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "시간"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "담당자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Auto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "jyAuto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "chAuto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "psAuto"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        CheckBoxCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.Center
        Me.sprList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(2).Label = "코드명칭"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 300.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "시간"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(5).Label = "담당자"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 90.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(6).Label = "Auto"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Label = "jyAuto"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Label = "chAuto"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Label = "psAuto"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer35"
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'sprCode
        '
        Me.sprCode.AccessibleDescription = "sprCode, Sheet1, Row 0, Column 0, False"
        Me.sprCode.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprCode.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCode.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCode.HorizontalScrollBar.Name = ""
        Me.sprCode.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprCode.Location = New System.Drawing.Point(5, 145)
        Me.sprCode.Name = "sprCode"
        Me.sprCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCode_Sheet1})
        Me.sprCode.Size = New System.Drawing.Size(406, 342)
        Me.sprCode.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprCode.TabIndex = 3
        '
        'sprCode_Sheet1
        '
        Me.sprCode_Sheet1.Reset()
        Me.sprCode_Sheet1.SheetName = "Sheet1"
        Me.sprCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCode_Sheet1.ColumnCount = 4
        Me.sprCode_Sheet1.RowCount = 0
        Me.sprCode_Sheet1.ActiveColumnIndex = -1
        Me.sprCode_Sheet1.ActiveRowIndex = -1
        Me.sprCode_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCode_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCode_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "내용"
        Me.sprCode_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Row"
        Me.sprCode_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCode_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        CheckBoxCellType2.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType2.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        Me.sprCode_Sheet1.Columns.Get(0).CellType = CheckBoxCellType2
        Me.sprCode_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(0).Label = "C"
        Me.sprCode_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.Columns.Get(0).Width = 30.0!
        Me.sprCode_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprCode_Sheet1.Columns.Get(1).Locked = True
        Me.sprCode_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprCode_Sheet1.Columns.Get(2).Label = "내용"
        Me.sprCode_Sheet1.Columns.Get(2).Locked = True
        Me.sprCode_Sheet1.Columns.Get(2).Width = 250.0!
        Me.sprCode_Sheet1.Columns.Get(3).Label = "Row"
        Me.sprCode_Sheet1.Columns.Get(3).Locked = True
        Me.sprCode_Sheet1.Columns.Get(3).Width = 40.0!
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
        Me.sprCode_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCode_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprCode_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprCode_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCode_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCode_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer36"
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprCode_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprCode_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCode_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCode_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprCode_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCode_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCode_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCode_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCode_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCode_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCode_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCode_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCode_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtProgress
        '
        '
        '
        '
        Me.txtProgress.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtProgress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtProgress.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtProgress.Location = New System.Drawing.Point(413, 145)
        Me.txtProgress.Name = "txtProgress"
        Me.txtProgress.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" &
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtProgress.Size = New System.Drawing.Size(339, 342)
        Me.txtProgress.TabIndex = 4
        '
        'tabProgress
        '
        Me.tabProgress.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.tabProgress.CanReorderTabs = False
        Me.tabProgress.Controls.Add(Me.TabControlPanel1)
        Me.tabProgress.Controls.Add(Me.TabControlPanel2)
        Me.tabProgress.Controls.Add(Me.TabControlPanel3)
        Me.tabProgress.Controls.Add(Me.TabControlPanel4)
        Me.tabProgress.Controls.Add(Me.TabControlPanel5)
        Me.tabProgress.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabProgress.Location = New System.Drawing.Point(5, 489)
        Me.tabProgress.Name = "tabProgress"
        Me.tabProgress.SelectedTabFont = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabProgress.SelectedTabIndex = 0
        Me.tabProgress.Size = New System.Drawing.Size(747, 25)
        Me.tabProgress.TabIndex = 5
        Me.tabProgress.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabProgress.Tabs.Add(Me.TabItem1)
        Me.tabProgress.Tabs.Add(Me.TabItem2)
        Me.tabProgress.Tabs.Add(Me.TabItem3)
        Me.tabProgress.Tabs.Add(Me.TabItem4)
        Me.tabProgress.Tabs.Add(Me.TabItem5)
        Me.tabProgress.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 27)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(747, 0)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "물리치료경과기록"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 27)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(747, 0)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "치료별경과기록"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 27)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(747, 0)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 9
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "환자경과기록"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 27)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(747, 0)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 13
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "의사지시기록"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 27)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(747, 0)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
            Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 17
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "간호기록"
        '
        'sprProgressHistory
        '
        Me.sprProgressHistory.AccessibleDescription = ""
        Me.sprProgressHistory.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprProgressHistory.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprProgressHistory.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprProgressHistory.HorizontalScrollBar.Name = ""
        Me.sprProgressHistory.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprProgressHistory.Location = New System.Drawing.Point(5, 515)
        Me.sprProgressHistory.Name = "sprProgressHistory"
        Me.sprProgressHistory.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprProgressHistory_물리치료경과기록, Me.sprProgressHistory_치료별경과기록, Me.sprProgressHistory_환자경과기록, Me.sprProgressHistory_의사지시기록, Me.sprProgressHistory_간호기록})
        Me.sprProgressHistory.Size = New System.Drawing.Size(747, 322)
        Me.sprProgressHistory.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprProgressHistory.TabIndex = 6
        Me.sprProgressHistory.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.sprProgressHistory.TabStripInsertTab = False
        Me.sprProgressHistory.TabStripRatio = 0.65011820330969269R
        Me.sprProgressHistory.ActiveSheetIndex = 2
        Me.sprProgressHistory.SetActiveViewport(0, -1, -1)
        Me.sprProgressHistory.SetActiveViewport(1, -1, -1)
        Me.sprProgressHistory.SetActiveViewport(3, -1, -1)
        Me.sprProgressHistory.SetActiveViewport(4, -1, -1)
        '
        'sprProgressHistory_물리치료경과기록
        '
        Me.sprProgressHistory_물리치료경과기록.Reset()
        Me.sprProgressHistory_물리치료경과기록.SheetName = "물리치료경과기록"
        Me.sprProgressHistory_물리치료경과기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProgressHistory_물리치료경과기록.ColumnCount = 4
        Me.sprProgressHistory_물리치료경과기록.RowCount = 0
        Me.sprProgressHistory_물리치료경과기록.ActiveColumnIndex = -1
        Me.sprProgressHistory_물리치료경과기록.ActiveRowIndex = -1
        Me.sprProgressHistory_물리치료경과기록.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_물리치료경과기록.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.Cells.Get(0, 1).Value = "물리치료경과기록"
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.Cells.Get(0, 2).Value = "Auto"
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.Cells.Get(0, 3).Value = "D"
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(0).Label = "작성일자"
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(0).Locked = True
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(0).Width = 90.0!
        TextCellType1.Multiline = True
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(1).CellType = TextCellType1
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(1).Label = "물리치료경과기록"
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(1).Locked = True
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(1).Width = 520.0!
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(2).Label = "Auto"
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(2).Locked = True
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(2).Width = 70.0!
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(3).Locked = True
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_물리치료경과기록.Columns.Get(3).Width = 250.0!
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
        Me.sprProgressHistory_물리치료경과기록.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer3.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer28"
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer3.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer3
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_물리치료경과기록.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprProgressHistory_물리치료경과기록.RowHeader.Columns.Default.Resizable = False
        Me.sprProgressHistory_물리치료경과기록.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.Locked = False
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_물리치료경과기록.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_물리치료경과기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprProgressHistory_치료별경과기록
        '
        Me.sprProgressHistory_치료별경과기록.Reset()
        Me.sprProgressHistory_치료별경과기록.SheetName = "치료별경과기록"
        Me.sprProgressHistory_치료별경과기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProgressHistory_치료별경과기록.ColumnCount = 4
        Me.sprProgressHistory_치료별경과기록.RowCount = 0
        Me.sprProgressHistory_치료별경과기록.ActiveColumnIndex = -1
        Me.sprProgressHistory_치료별경과기록.ActiveRowIndex = -1
        Me.sprProgressHistory_치료별경과기록.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_치료별경과기록.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_치료별경과기록.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_치료별경과기록.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.Cells.Get(0, 1).Value = "물리치료경과기록"
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.Cells.Get(0, 2).Value = "Auto"
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.Cells.Get(0, 3).Value = "D"
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_치료별경과기록.Columns.Get(0).Label = "작성일자"
        Me.sprProgressHistory_치료별경과기록.Columns.Get(0).Locked = True
        Me.sprProgressHistory_치료별경과기록.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_치료별경과기록.Columns.Get(0).Width = 90.0!
        TextCellType2.Multiline = True
        Me.sprProgressHistory_치료별경과기록.Columns.Get(1).CellType = TextCellType2
        Me.sprProgressHistory_치료별경과기록.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProgressHistory_치료별경과기록.Columns.Get(1).Label = "물리치료경과기록"
        Me.sprProgressHistory_치료별경과기록.Columns.Get(1).Locked = True
        Me.sprProgressHistory_치료별경과기록.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_치료별경과기록.Columns.Get(1).Width = 520.0!
        Me.sprProgressHistory_치료별경과기록.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_치료별경과기록.Columns.Get(2).Label = "Auto"
        Me.sprProgressHistory_치료별경과기록.Columns.Get(2).Locked = True
        Me.sprProgressHistory_치료별경과기록.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_치료별경과기록.Columns.Get(2).Width = 70.0!
        Me.sprProgressHistory_치료별경과기록.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProgressHistory_치료별경과기록.Columns.Get(3).Locked = True
        Me.sprProgressHistory_치료별경과기록.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_치료별경과기록.Columns.Get(3).Width = 250.0!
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
        Me.sprProgressHistory_치료별경과기록.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer4.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer4.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer4.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer29"
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer4.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer4
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_치료별경과기록.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprProgressHistory_치료별경과기록.RowHeader.Columns.Default.Resizable = False
        Me.sprProgressHistory_치료별경과기록.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_치료별경과기록.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.Locked = False
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_치료별경과기록.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_치료별경과기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprProgressHistory_환자경과기록
        '
        Me.sprProgressHistory_환자경과기록.Reset()
        Me.sprProgressHistory_환자경과기록.SheetName = "환자경과기록"
        Me.sprProgressHistory_환자경과기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProgressHistory_환자경과기록.ColumnCount = 5
        Me.sprProgressHistory_환자경과기록.RowCount = 0
        Me.sprProgressHistory_환자경과기록.ActiveColumnIndex = -1
        Me.sprProgressHistory_환자경과기록.ActiveRowIndex = -1
        Me.sprProgressHistory_환자경과기록.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprProgressHistory_환자경과기록.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_환자경과기록.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_환자경과기록.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_환자경과기록.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_환자경과기록.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Cells.Get(0, 1).Value = "환자경과기록"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Cells.Get(0, 2).Value = "Auto"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Cells.Get(0, 3).Value = "dup"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Cells.Get(0, 4).Value = "사용자"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_환자경과기록.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_환자경과기록.Columns.Get(0).Label = "작성일자"
        Me.sprProgressHistory_환자경과기록.Columns.Get(0).Locked = True
        Me.sprProgressHistory_환자경과기록.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_환자경과기록.Columns.Get(0).Width = 90.0!
        TextCellType3.Multiline = True
        Me.sprProgressHistory_환자경과기록.Columns.Get(1).CellType = TextCellType3
        Me.sprProgressHistory_환자경과기록.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProgressHistory_환자경과기록.Columns.Get(1).Label = "환자경과기록"
        Me.sprProgressHistory_환자경과기록.Columns.Get(1).Locked = True
        Me.sprProgressHistory_환자경과기록.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_환자경과기록.Columns.Get(1).Width = 520.0!
        Me.sprProgressHistory_환자경과기록.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_환자경과기록.Columns.Get(2).Label = "Auto"
        Me.sprProgressHistory_환자경과기록.Columns.Get(2).Locked = True
        Me.sprProgressHistory_환자경과기록.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_환자경과기록.Columns.Get(2).Width = 70.0!
        Me.sprProgressHistory_환자경과기록.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_환자경과기록.Columns.Get(3).Label = "dup"
        Me.sprProgressHistory_환자경과기록.Columns.Get(3).Locked = True
        Me.sprProgressHistory_환자경과기록.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_환자경과기록.Columns.Get(3).Width = 40.0!
        Me.sprProgressHistory_환자경과기록.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProgressHistory_환자경과기록.Columns.Get(4).Label = "사용자"
        Me.sprProgressHistory_환자경과기록.Columns.Get(4).Locked = True
        Me.sprProgressHistory_환자경과기록.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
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
        Me.sprProgressHistory_환자경과기록.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer5.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer5.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer5.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer5.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer5.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.Name = "EnhancedRowHeaderRenderer30"
        EnhancedRowHeaderRenderer5.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer5.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer5
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_환자경과기록.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprProgressHistory_환자경과기록.RowHeader.Columns.Default.Resizable = False
        Me.sprProgressHistory_환자경과기록.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_환자경과기록.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.Locked = False
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_환자경과기록.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_환자경과기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprProgressHistory_의사지시기록
        '
        Me.sprProgressHistory_의사지시기록.Reset()
        Me.sprProgressHistory_의사지시기록.SheetName = "의사지시기록"
        Me.sprProgressHistory_의사지시기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProgressHistory_의사지시기록.ColumnCount = 6
        Me.sprProgressHistory_의사지시기록.RowCount = 0
        Me.sprProgressHistory_의사지시기록.ActiveColumnIndex = -1
        Me.sprProgressHistory_의사지시기록.ActiveRowIndex = -1
        Me.sprProgressHistory_의사지시기록.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprProgressHistory_의사지시기록.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_의사지시기록.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_의사지시기록.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_의사지시기록.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_의사지시기록.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Cells.Get(0, 1).Value = "의사지시기록"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Cells.Get(0, 2).Value = "일자"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Cells.Get(0, 3).Value = "Auto"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Cells.Get(0, 4).Value = "dup"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Cells.Get(0, 5).Value = "사용자"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_의사지시기록.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_의사지시기록.Columns.Get(0).Label = "작성일자"
        Me.sprProgressHistory_의사지시기록.Columns.Get(0).Locked = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_의사지시기록.Columns.Get(0).Width = 90.0!
        TextCellType4.Multiline = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(1).CellType = TextCellType4
        Me.sprProgressHistory_의사지시기록.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProgressHistory_의사지시기록.Columns.Get(1).Label = "의사지시기록"
        Me.sprProgressHistory_의사지시기록.Columns.Get(1).Locked = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_의사지시기록.Columns.Get(1).Width = 520.0!
        Me.sprProgressHistory_의사지시기록.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_의사지시기록.Columns.Get(2).Label = "일자"
        Me.sprProgressHistory_의사지시기록.Columns.Get(2).Locked = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_의사지시기록.Columns.Get(2).Width = 80.0!
        Me.sprProgressHistory_의사지시기록.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_의사지시기록.Columns.Get(3).Label = "Auto"
        Me.sprProgressHistory_의사지시기록.Columns.Get(3).Locked = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_의사지시기록.Columns.Get(3).Visible = False
        Me.sprProgressHistory_의사지시기록.Columns.Get(3).Width = 70.0!
        Me.sprProgressHistory_의사지시기록.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_의사지시기록.Columns.Get(4).Label = "dup"
        Me.sprProgressHistory_의사지시기록.Columns.Get(4).Locked = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_의사지시기록.Columns.Get(4).Visible = False
        Me.sprProgressHistory_의사지시기록.Columns.Get(4).Width = 40.0!
        Me.sprProgressHistory_의사지시기록.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProgressHistory_의사지시기록.Columns.Get(5).Label = "사용자"
        Me.sprProgressHistory_의사지시기록.Columns.Get(5).Locked = True
        Me.sprProgressHistory_의사지시기록.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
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
        Me.sprProgressHistory_의사지시기록.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer6.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer6.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer6.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer6.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer6.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer6.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer6.Name = "EnhancedRowHeaderRenderer31"
        EnhancedRowHeaderRenderer6.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer6.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer6
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_의사지시기록.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprProgressHistory_의사지시기록.RowHeader.Columns.Default.Resizable = False
        Me.sprProgressHistory_의사지시기록.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_의사지시기록.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.Locked = False
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_의사지시기록.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_의사지시기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprProgressHistory_간호기록
        '
        Me.sprProgressHistory_간호기록.Reset()
        Me.sprProgressHistory_간호기록.SheetName = "간호기록"
        Me.sprProgressHistory_간호기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProgressHistory_간호기록.ColumnCount = 6
        Me.sprProgressHistory_간호기록.RowCount = 0
        Me.sprProgressHistory_간호기록.ActiveColumnIndex = -1
        Me.sprProgressHistory_간호기록.ActiveRowIndex = -1
        Me.sprProgressHistory_간호기록.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprProgressHistory_간호기록.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_간호기록.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_간호기록.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprProgressHistory_간호기록.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_간호기록.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_간호기록.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.ColumnHeader.Cells.Get(0, 0).Value = "간호일자"
        Me.sprProgressHistory_간호기록.ColumnHeader.Cells.Get(0, 1).Value = "시간"
        Me.sprProgressHistory_간호기록.ColumnHeader.Cells.Get(0, 2).Value = "간호문제(진단)및 처치"
        Me.sprProgressHistory_간호기록.ColumnHeader.Cells.Get(0, 3).Value = "간호활동"
        Me.sprProgressHistory_간호기록.ColumnHeader.Cells.Get(0, 4).Value = "담당"
        Me.sprProgressHistory_간호기록.ColumnHeader.Cells.Get(0, 5).Value = "User"
        Me.sprProgressHistory_간호기록.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_간호기록.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_간호기록.Columns.Get(0).Label = "간호일자"
        Me.sprProgressHistory_간호기록.Columns.Get(0).Locked = True
        Me.sprProgressHistory_간호기록.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_간호기록.Columns.Get(0).Width = 80.0!
        Me.sprProgressHistory_간호기록.Columns.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.sprProgressHistory_간호기록.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_간호기록.Columns.Get(1).Label = "시간"
        Me.sprProgressHistory_간호기록.Columns.Get(1).Locked = True
        Me.sprProgressHistory_간호기록.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_간호기록.Columns.Get(1).Width = 40.0!
        TextCellType5.Multiline = True
        Me.sprProgressHistory_간호기록.Columns.Get(2).CellType = TextCellType5
        Me.sprProgressHistory_간호기록.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProgressHistory_간호기록.Columns.Get(2).Label = "간호문제(진단)및 처치"
        Me.sprProgressHistory_간호기록.Columns.Get(2).Locked = True
        Me.sprProgressHistory_간호기록.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_간호기록.Columns.Get(2).Width = 300.0!
        Me.sprProgressHistory_간호기록.Columns.Get(3).BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(223, Byte), Integer))
        TextCellType6.Multiline = True
        Me.sprProgressHistory_간호기록.Columns.Get(3).CellType = TextCellType6
        Me.sprProgressHistory_간호기록.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProgressHistory_간호기록.Columns.Get(3).Label = "간호활동"
        Me.sprProgressHistory_간호기록.Columns.Get(3).Locked = True
        Me.sprProgressHistory_간호기록.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_간호기록.Columns.Get(3).Width = 300.0!
        Me.sprProgressHistory_간호기록.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProgressHistory_간호기록.Columns.Get(4).Label = "담당"
        Me.sprProgressHistory_간호기록.Columns.Get(4).Locked = True
        Me.sprProgressHistory_간호기록.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_간호기록.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProgressHistory_간호기록.Columns.Get(5).Label = "User"
        Me.sprProgressHistory_간호기록.Columns.Get(5).Locked = True
        Me.sprProgressHistory_간호기록.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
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
        Me.sprProgressHistory_간호기록.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.Locked = False
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer7.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer7.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer7.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer7.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer7.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer7.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer7.Name = "EnhancedRowHeaderRenderer32"
        EnhancedRowHeaderRenderer7.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer7.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer7
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProgressHistory_간호기록.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprProgressHistory_간호기록.RowHeader.Columns.Default.Resizable = False
        Me.sprProgressHistory_간호기록.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.Locked = False
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_간호기록.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProgressHistory_간호기록.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProgressHistory_간호기록.SheetCornerStyle.Locked = False
        Me.sprProgressHistory_간호기록.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprProgressHistory_간호기록.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory_간호기록.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprProgressHistory_간호기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmdFont
        '
        Me.cmdFont.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdFont.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdFont.Location = New System.Drawing.Point(503, 113)
        Me.cmdFont.Name = "cmdFont"
        Me.cmdFont.Size = New System.Drawing.Size(25, 30)
        Me.cmdFont.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdFont.Symbol = ChrW(&HF031)
        Me.cmdFont.SymbolSize = 13.0!
        Me.cmdFont.TabIndex = 7
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(529, 113)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(55, 30)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 11.0!
        Me.cmdSave.TabIndex = 8
        Me.cmdSave.Text = "저장"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(585, 113)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(55, 30)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdDelete.Symbol = ChrW(&HF014)
        Me.cmdDelete.SymbolSize = 12.0!
        Me.cmdDelete.TabIndex = 9
        Me.cmdDelete.Text = "삭제"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(641, 113)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(55, 30)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 11.0!
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "취소"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(697, 113)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(55, 30)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 11.0!
        Me.cmdExit.TabIndex = 11
        Me.cmdExit.Text = "종료"
        '
        'cmdInput
        '
        Me.cmdInput.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdInput.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdInput.Location = New System.Drawing.Point(367, 113)
        Me.cmdInput.Name = "cmdInput"
        Me.cmdInput.Size = New System.Drawing.Size(40, 30)
        Me.cmdInput.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdInput.Symbol = ChrW(&HF0A4)
        Me.cmdInput.SymbolSize = 13.0!
        Me.cmdInput.TabIndex = 12
        '
        'cmdBatch
        '
        Me.cmdBatch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdBatch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdBatch.Location = New System.Drawing.Point(107, 113)
        Me.cmdBatch.Name = "cmdBatch"
        Me.cmdBatch.Size = New System.Drawing.Size(58, 30)
        Me.cmdBatch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdBatch.SymbolSize = 13.0!
        Me.cmdBatch.TabIndex = 13
        Me.cmdBatch.Text = "일괄조회"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(5, 113)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 30)
        Me.LabelX1.TabIndex = 14
        Me.LabelX1.Text = "♠ 약속조회"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(413, 113)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 30)
        Me.LabelX2.TabIndex = 15
        Me.LabelX2.Text = "♠ 약속조회"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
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
        Me.UserResizeControl1.Size = New System.Drawing.Size(760, 840)
        Me.UserResizeControl1.TabIndex = 16
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(760, 840)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'FrmPtProgress
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(760, 840)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.cmdBatch)
        Me.Controls.Add(Me.cmdInput)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdFont)
        Me.Controls.Add(Me.sprProgressHistory)
        Me.Controls.Add(Me.tabProgress)
        Me.Controls.Add(Me.txtProgress)
        Me.Controls.Add(Me.sprCode)
        Me.Controls.Add(Me.sprList)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmPtProgress"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "경과기록등록"
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCode_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabProgress.ResumeLayout(False)
        CType(Me.sprProgressHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProgressHistory_물리치료경과기록, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProgressHistory_치료별경과기록, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProgressHistory_환자경과기록, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProgressHistory_의사지시기록, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProgressHistory_간호기록, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
