Partial Class FrmBloodBase
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer5 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer6 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBloodBase))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.sTabLab = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.cmbBloodType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.sprYsCode = New FarPoint.Win.Spread.FpSpread()
        Me.sprYsCode_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmbDanwi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbUnit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtYsMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtYsCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.txtABOBarcode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.txtABORhTyping = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.sprABORhTyping = New FarPoint.Win.Spread.FpSpread()
        Me.sprABORhTyping_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.txtDanwi = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.sprDanwi = New FarPoint.Win.Spread.FpSpread()
        Me.sprDanwi_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprCharacter = New FarPoint.Win.Spread.FpSpread()
        Me.sprCharacter_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprUnit = New FarPoint.Win.Spread.FpSpread()
        Me.sprUnit_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtUnit = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprBloodType = New FarPoint.Win.Spread.FpSpread()
        Me.sprBloodType_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmbTypeDanwi = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbTypeUnit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtTypeMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTypeBarcode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBloodType = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.spnlTools = New DevExpress.Utils.Layout.StackPanel()
        CType(Me.sTabLab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTabLab.SuspendLayout()
        Me.SuperTabControlPanel5.SuspendLayout()
        CType(Me.sprYsCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYsCode_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel4.SuspendLayout()
        CType(Me.sprABORhTyping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprABORhTyping_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel3.SuspendLayout()
        CType(Me.sprDanwi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDanwi_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCharacter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCharacter_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.sprUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprUnit_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.sprBloodType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBloodType_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnlTools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spnlTools.SuspendLayout()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Metro
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.cmdExit.Location = New System.Drawing.Point(3, 153)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(59, 44)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(61457)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 214
        Me.cmdExit.Text = "종 료&X"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.cmdCancel.Location = New System.Drawing.Point(3, 103)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(59, 44)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.Symbol = ChrW(61470)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 213
        Me.cmdCancel.Text = "취 소&C"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.cmdDelete.Location = New System.Drawing.Point(3, 53)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdDelete.Size = New System.Drawing.Size(59, 44)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdDelete.Symbol = ChrW(61460)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 212
        Me.cmdDelete.Text = "삭 제&D"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.cmdSave.Location = New System.Drawing.Point(3, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSave.Size = New System.Drawing.Size(59, 44)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSave.Symbol = ChrW(61639)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 211
        Me.cmdSave.Text = "저 장&S"
        '
        'sTabLab
        '
        '
        '
        '
        Me.sTabLab.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.sTabLab.ControlBox.MenuBox.Name = ""
        Me.sTabLab.ControlBox.Name = ""
        Me.sTabLab.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabLab.ControlBox.MenuBox, Me.sTabLab.ControlBox.CloseBox})
        Me.sTabLab.ControlBox.Visible = False
        Me.sTabLab.Controls.Add(Me.SuperTabControlPanel1)
        Me.sTabLab.Controls.Add(Me.SuperTabControlPanel5)
        Me.sTabLab.Controls.Add(Me.SuperTabControlPanel4)
        Me.sTabLab.Controls.Add(Me.SuperTabControlPanel3)
        Me.sTabLab.Controls.Add(Me.SuperTabControlPanel2)
        Me.sTabLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTabLab.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabLab.Location = New System.Drawing.Point(0, 0)
        Me.sTabLab.Name = "sTabLab"
        Me.sTabLab.ReorderTabsEnabled = True
        Me.sTabLab.SelectedTabFont = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabLab.SelectedTabIndex = 0
        Me.sTabLab.Size = New System.Drawing.Size(665, 440)
        Me.sTabLab.TabFont = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabLab.TabIndex = 215
        Me.sTabLab.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3, Me.SuperTabItem4, Me.SuperTabItem5})
        Me.sTabLab.Text = "SuperTabControl1"
        Me.sTabLab.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Controls.Add(Me.cmbBloodType)
        Me.SuperTabControlPanel5.Controls.Add(Me.LabelX14)
        Me.SuperTabControlPanel5.Controls.Add(Me.sprYsCode)
        Me.SuperTabControlPanel5.Controls.Add(Me.cmbDanwi)
        Me.SuperTabControlPanel5.Controls.Add(Me.cmbUnit)
        Me.SuperTabControlPanel5.Controls.Add(Me.txtYsMyung)
        Me.SuperTabControlPanel5.Controls.Add(Me.txtYsCode)
        Me.SuperTabControlPanel5.Controls.Add(Me.LabelX10)
        Me.SuperTabControlPanel5.Controls.Add(Me.LabelX11)
        Me.SuperTabControlPanel5.Controls.Add(Me.LabelX12)
        Me.SuperTabControlPanel5.Controls.Add(Me.LabelX13)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(0, 32)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(665, 408)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItem5
        '
        'cmbBloodType
        '
        Me.cmbBloodType.DisplayMember = "Text"
        Me.cmbBloodType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBloodType.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBloodType.FormattingEnabled = True
        Me.cmbBloodType.ItemHeight = 20
        Me.cmbBloodType.Location = New System.Drawing.Point(84, 34)
        Me.cmbBloodType.Name = "cmbBloodType"
        Me.cmbBloodType.Size = New System.Drawing.Size(181, 26)
        Me.cmbBloodType.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBloodType.TabIndex = 21
        '
        'LabelX14
        '
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(3, 34)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(75, 25)
        Me.LabelX14.TabIndex = 20
        Me.LabelX14.Text = "혈액종류"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'sprYsCode
        '
        Me.sprYsCode.AccessibleDescription = "FpSpread5, Sheet1, Row 0, Column 0, "
        Me.sprYsCode.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprYsCode.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprYsCode.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYsCode.HorizontalScrollBar.Name = ""
        Me.sprYsCode.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprYsCode.Location = New System.Drawing.Point(3, 65)
        Me.sprYsCode.Name = "sprYsCode"
        Me.sprYsCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYsCode_Sheet1})
        Me.sprYsCode.Size = New System.Drawing.Size(576, 337)
        Me.sprYsCode.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprYsCode.TabIndex = 19
        '
        'sprYsCode_Sheet1
        '
        Me.sprYsCode_Sheet1.Reset()
        Me.sprYsCode_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprYsCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprYsCode_Sheet1.ColumnCount = 2
        Me.sprYsCode_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprYsCode_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsCode_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprYsCode_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprYsCode_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsCode_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsCode_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprYsCode_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprYsCode_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsCode_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprYsCode_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprYsCode_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsCode_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprYsCode_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprYsCode_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsCode_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.ColumnHeader.Rows.Get(0).Height = 24.0!
        Me.sprYsCode_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprYsCode_Sheet1.Columns.Get(0).Width = 120.0!
        Me.sprYsCode_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprYsCode_Sheet1.Columns.Get(1).Width = 430.0!
        Me.sprYsCode_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.DefaultStyle.Locked = False
        Me.sprYsCode_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprYsCode_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsCode_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprYsCode_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprYsCode_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsCode_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprYsCode_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprYsCode_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprYsCode_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprYsCode_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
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
        Me.sprYsCode_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprYsCode_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsCode_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprYsCode_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprYsCode_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprYsCode_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsCode_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprYsCode_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprYsCode_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsCode_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.RowHeader.Visible = False
        Me.sprYsCode_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprYsCode_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprYsCode_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsCode_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsCode_Sheet1.SheetCornerStyle.Locked = False
        Me.sprYsCode_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprYsCode_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsCode_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprYsCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmbDanwi
        '
        Me.cmbDanwi.DisplayMember = "Text"
        Me.cmbDanwi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDanwi.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbDanwi.FormattingEnabled = True
        Me.cmbDanwi.ItemHeight = 20
        Me.cmbDanwi.Location = New System.Drawing.Point(489, 33)
        Me.cmbDanwi.Name = "cmbDanwi"
        Me.cmbDanwi.Size = New System.Drawing.Size(90, 26)
        Me.cmbDanwi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbDanwi.TabIndex = 18
        '
        'cmbUnit
        '
        Me.cmbUnit.DisplayMember = "Text"
        Me.cmbUnit.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUnit.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.ItemHeight = 20
        Me.cmbUnit.Location = New System.Drawing.Point(332, 33)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(90, 26)
        Me.cmbUnit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbUnit.TabIndex = 17
        '
        'txtYsMyung
        '
        '
        '
        '
        Me.txtYsMyung.Border.Class = "TextBoxBorder"
        Me.txtYsMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYsMyung.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtYsMyung.Location = New System.Drawing.Point(251, 3)
        Me.txtYsMyung.Name = "txtYsMyung"
        Me.txtYsMyung.PreventEnterBeep = True
        Me.txtYsMyung.Size = New System.Drawing.Size(328, 25)
        Me.txtYsMyung.TabIndex = 16
        '
        'txtYsCode
        '
        '
        '
        '
        Me.txtYsCode.Border.Class = "TextBoxBorder"
        Me.txtYsCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYsCode.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtYsCode.Location = New System.Drawing.Point(84, 3)
        Me.txtYsCode.Name = "txtYsCode"
        Me.txtYsCode.PreventEnterBeep = True
        Me.txtYsCode.Size = New System.Drawing.Size(100, 25)
        Me.txtYsCode.TabIndex = 15
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(428, 34)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(55, 26)
        Me.LabelX10.TabIndex = 14
        Me.LabelX10.Text = "단위"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(271, 34)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(55, 26)
        Me.LabelX11.TabIndex = 13
        Me.LabelX11.Text = "용량"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(190, 3)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(55, 25)
        Me.LabelX12.TabIndex = 12
        Me.LabelX12.Text = "명칭"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX13
        '
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(3, 3)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(75, 25)
        Me.LabelX13.TabIndex = 11
        Me.LabelX13.Text = "코 드"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'SuperTabItem5
        '
        Me.SuperTabItem5.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabItem5.FixedTabSize = New System.Drawing.Size(110, 0)
        Me.SuperTabItem5.GlobalItem = False
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "혈액코드"
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Controls.Add(Me.txtABOBarcode)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX9)
        Me.SuperTabControlPanel4.Controls.Add(Me.txtABORhTyping)
        Me.SuperTabControlPanel4.Controls.Add(Me.LabelX8)
        Me.SuperTabControlPanel4.Controls.Add(Me.sprABORhTyping)
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(0, 32)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(665, 408)
        Me.SuperTabControlPanel4.TabIndex = 0
        Me.SuperTabControlPanel4.TabItem = Me.SuperTabItem4
        '
        'txtABOBarcode
        '
        '
        '
        '
        Me.txtABOBarcode.Border.Class = "TextBoxBorder"
        Me.txtABOBarcode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtABOBarcode.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtABOBarcode.Location = New System.Drawing.Point(271, 3)
        Me.txtABOBarcode.Name = "txtABOBarcode"
        Me.txtABOBarcode.PreventEnterBeep = True
        Me.txtABOBarcode.Size = New System.Drawing.Size(100, 25)
        Me.txtABOBarcode.TabIndex = 16
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(190, 3)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(75, 25)
        Me.LabelX9.TabIndex = 15
        Me.LabelX9.Text = "바코드"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtABORhTyping
        '
        '
        '
        '
        Me.txtABORhTyping.Border.Class = "TextBoxBorder"
        Me.txtABORhTyping.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtABORhTyping.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtABORhTyping.Location = New System.Drawing.Point(84, 3)
        Me.txtABORhTyping.Name = "txtABORhTyping"
        Me.txtABORhTyping.PreventEnterBeep = True
        Me.txtABORhTyping.Size = New System.Drawing.Size(100, 25)
        Me.txtABORhTyping.TabIndex = 14
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(3, 3)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(75, 25)
        Me.LabelX8.TabIndex = 13
        Me.LabelX8.Text = "혈액형"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'sprABORhTyping
        '
        Me.sprABORhTyping.AccessibleDescription = "FpSpread4, Sheet1, Row 0, Column 0, "
        Me.sprABORhTyping.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprABORhTyping.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprABORhTyping.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprABORhTyping.HorizontalScrollBar.Name = ""
        Me.sprABORhTyping.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprABORhTyping.Location = New System.Drawing.Point(3, 34)
        Me.sprABORhTyping.Name = "sprABORhTyping"
        Me.sprABORhTyping.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprABORhTyping_Sheet1})
        Me.sprABORhTyping.Size = New System.Drawing.Size(576, 368)
        Me.sprABORhTyping.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprABORhTyping.TabIndex = 12
        '
        'sprABORhTyping_Sheet1
        '
        Me.sprABORhTyping_Sheet1.Reset()
        Me.sprABORhTyping_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprABORhTyping_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprABORhTyping_Sheet1.ColumnCount = 3
        Me.sprABORhTyping_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprABORhTyping_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprABORhTyping_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprABORhTyping_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprABORhTyping_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprABORhTyping_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprABORhTyping_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprABORhTyping_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprABORhTyping_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprABORhTyping_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "혈액형"
        Me.sprABORhTyping_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "바코드"
        Me.sprABORhTyping_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "비고"
        Me.sprABORhTyping_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprABORhTyping_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprABORhTyping_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprABORhTyping_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprABORhTyping_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.ColumnHeader.Rows.Get(0).Height = 24.0!
        Me.sprABORhTyping_Sheet1.Columns.Get(0).Label = "혈액형"
        Me.sprABORhTyping_Sheet1.Columns.Get(0).Width = 110.0!
        Me.sprABORhTyping_Sheet1.Columns.Get(1).Label = "바코드"
        Me.sprABORhTyping_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprABORhTyping_Sheet1.Columns.Get(2).Label = "비고"
        Me.sprABORhTyping_Sheet1.Columns.Get(2).Width = 360.0!
        Me.sprABORhTyping_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.DefaultStyle.Locked = False
        Me.sprABORhTyping_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprABORhTyping_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprABORhTyping_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprABORhTyping_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprABORhTyping_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprABORhTyping_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprABORhTyping_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprABORhTyping_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprABORhTyping_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprABORhTyping_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = ""
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprABORhTyping_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprABORhTyping_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprABORhTyping_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprABORhTyping_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprABORhTyping_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprABORhTyping_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprABORhTyping_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprABORhTyping_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprABORhTyping_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprABORhTyping_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.RowHeader.Visible = False
        Me.sprABORhTyping_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprABORhTyping_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprABORhTyping_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprABORhTyping_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprABORhTyping_Sheet1.SheetCornerStyle.Locked = False
        Me.sprABORhTyping_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprABORhTyping_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprABORhTyping_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprABORhTyping_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabItem4
        '
        Me.SuperTabItem4.AttachedControl = Me.SuperTabControlPanel4
        Me.SuperTabItem4.FixedTabSize = New System.Drawing.Size(110, 0)
        Me.SuperTabItem4.GlobalItem = False
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "혈액형"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.txtDanwi)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX7)
        Me.SuperTabControlPanel3.Controls.Add(Me.sprDanwi)
        Me.SuperTabControlPanel3.Controls.Add(Me.sprCharacter)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 32)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(809, 408)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        '
        'txtDanwi
        '
        '
        '
        '
        Me.txtDanwi.Border.Class = "TextBoxBorder"
        Me.txtDanwi.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDanwi.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtDanwi.Location = New System.Drawing.Point(130, 3)
        Me.txtDanwi.Name = "txtDanwi"
        Me.txtDanwi.PreventEnterBeep = True
        Me.txtDanwi.Size = New System.Drawing.Size(100, 25)
        Me.txtDanwi.TabIndex = 217
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(79, 3)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(45, 25)
        Me.LabelX7.TabIndex = 216
        Me.LabelX7.Text = "단위"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'sprDanwi
        '
        Me.sprDanwi.AccessibleDescription = "FpSpread2, Sheet1, Row 0, Column 0, "
        Me.sprDanwi.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprDanwi.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprDanwi.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprDanwi.HorizontalScrollBar.Name = ""
        Me.sprDanwi.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprDanwi.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprDanwi.Location = New System.Drawing.Point(3, 34)
        Me.sprDanwi.Name = "sprDanwi"
        Me.sprDanwi.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDanwi_Sheet1})
        Me.sprDanwi.Size = New System.Drawing.Size(121, 368)
        Me.sprDanwi.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprDanwi.TabIndex = 13
        '
        'sprDanwi_Sheet1
        '
        Me.sprDanwi_Sheet1.Reset()
        Me.sprDanwi_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprDanwi_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDanwi_Sheet1.ColumnCount = 1
        Me.sprDanwi_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprDanwi_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDanwi_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprDanwi_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprDanwi_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDanwi_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDanwi_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprDanwi_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprDanwi_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDanwi_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "단위"
        Me.sprDanwi_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDanwi_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprDanwi_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprDanwi_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDanwi_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.ColumnHeader.Rows.Get(0).Height = 24.0!
        Me.sprDanwi_Sheet1.Columns.Get(0).Label = "단위"
        Me.sprDanwi_Sheet1.Columns.Get(0).Width = 100.0!
        Me.sprDanwi_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.DefaultStyle.Locked = False
        Me.sprDanwi_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprDanwi_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDanwi_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprDanwi_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprDanwi_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDanwi_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprDanwi_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprDanwi_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDanwi_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprDanwi_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer3.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer14"
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer3.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprDanwi_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer3
        Me.sprDanwi_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDanwi_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprDanwi_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprDanwi_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDanwi_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprDanwi_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprDanwi_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDanwi_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.RowHeader.Visible = False
        Me.sprDanwi_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDanwi_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDanwi_Sheet1.SheetCornerStyle.Locked = False
        Me.sprDanwi_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprDanwi_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDanwi_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprDanwi_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprCharacter
        '
        Me.sprCharacter.AccessibleDescription = "FpSpread3, Sheet1, Row 0, Column 0, ㎕"
        Me.sprCharacter.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprCharacter.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCharacter.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCharacter.HorizontalScrollBar.Name = ""
        Me.sprCharacter.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.sprCharacter.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprCharacter.Location = New System.Drawing.Point(126, 34)
        Me.sprCharacter.Name = "sprCharacter"
        Me.sprCharacter.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCharacter_Sheet1})
        Me.sprCharacter.Size = New System.Drawing.Size(453, 368)
        Me.sprCharacter.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprCharacter.TabIndex = 12
        Me.sprCharacter.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprCharacter_Sheet1
        '
        Me.sprCharacter_Sheet1.Reset()
        Me.sprCharacter_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprCharacter_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCharacter_Sheet1.ColumnCount = 15
        Me.sprCharacter_Sheet1.RowCount = 9
        Me.sprCharacter_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCharacter_Sheet1.Cells.Get(0, 0).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 0).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 0).Value = "㎕"
        Me.sprCharacter_Sheet1.Cells.Get(0, 1).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 1).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 1).Value = "㎖"
        Me.sprCharacter_Sheet1.Cells.Get(0, 2).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 2).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 2).Value = "㎗"
        Me.sprCharacter_Sheet1.Cells.Get(0, 3).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 3).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 3).Value = "ℓ"
        Me.sprCharacter_Sheet1.Cells.Get(0, 4).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 4).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 4).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 4).Value = "㎘"
        Me.sprCharacter_Sheet1.Cells.Get(0, 5).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 5).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 5).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 5).Value = "㏄"
        Me.sprCharacter_Sheet1.Cells.Get(0, 6).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 6).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 6).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 6).Value = "㎣"
        Me.sprCharacter_Sheet1.Cells.Get(0, 7).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 7).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 7).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 7).Value = "㎤"
        Me.sprCharacter_Sheet1.Cells.Get(0, 8).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 8).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 8).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 8).Value = "㎥"
        Me.sprCharacter_Sheet1.Cells.Get(0, 9).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 9).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 9).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 9).Value = "㎦"
        Me.sprCharacter_Sheet1.Cells.Get(0, 10).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 10).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 10).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 10).Value = "㎙"
        Me.sprCharacter_Sheet1.Cells.Get(0, 11).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 11).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 11).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 11).Value = "㎚"
        Me.sprCharacter_Sheet1.Cells.Get(0, 12).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 12).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 12).Value = "㎛"
        Me.sprCharacter_Sheet1.Cells.Get(0, 13).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 13).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 13).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 13).Value = "㎜"
        Me.sprCharacter_Sheet1.Cells.Get(0, 14).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(0, 14).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(0, 14).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(0, 14).Value = "㎝"
        Me.sprCharacter_Sheet1.Cells.Get(1, 0).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 0).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 0).Value = "㎞"
        Me.sprCharacter_Sheet1.Cells.Get(1, 1).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 1).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 1).Value = "㎟"
        Me.sprCharacter_Sheet1.Cells.Get(1, 2).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 2).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 2).Value = "㎠"
        Me.sprCharacter_Sheet1.Cells.Get(1, 3).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 3).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 3).Value = "㎡"
        Me.sprCharacter_Sheet1.Cells.Get(1, 4).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 4).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 4).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 4).Value = "㎢"
        Me.sprCharacter_Sheet1.Cells.Get(1, 5).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 5).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 5).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 5).Value = "㏊"
        Me.sprCharacter_Sheet1.Cells.Get(1, 6).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 6).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 6).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 6).Value = "㎍"
        Me.sprCharacter_Sheet1.Cells.Get(1, 7).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 7).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 7).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 7).Value = "㎎"
        Me.sprCharacter_Sheet1.Cells.Get(1, 8).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 8).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 8).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 8).Value = "㎏"
        Me.sprCharacter_Sheet1.Cells.Get(1, 9).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 9).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 9).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 9).Value = "㏏"
        Me.sprCharacter_Sheet1.Cells.Get(1, 10).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 10).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 10).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 10).Value = "㎈"
        Me.sprCharacter_Sheet1.Cells.Get(1, 11).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 11).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 11).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 11).Value = "㎉"
        Me.sprCharacter_Sheet1.Cells.Get(1, 12).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 12).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 12).Value = "㏈"
        Me.sprCharacter_Sheet1.Cells.Get(1, 13).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 13).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 13).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 13).Value = "㎧"
        Me.sprCharacter_Sheet1.Cells.Get(1, 14).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(1, 14).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(1, 14).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(1, 14).Value = "㎨"
        Me.sprCharacter_Sheet1.Cells.Get(2, 0).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 0).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 0).Value = "㎰"
        Me.sprCharacter_Sheet1.Cells.Get(2, 1).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 1).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 1).Value = "㎱"
        Me.sprCharacter_Sheet1.Cells.Get(2, 2).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 2).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 2).Value = "㎲"
        Me.sprCharacter_Sheet1.Cells.Get(2, 3).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 3).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 3).Value = "㎳"
        Me.sprCharacter_Sheet1.Cells.Get(2, 4).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 4).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 4).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 4).Value = "㎴"
        Me.sprCharacter_Sheet1.Cells.Get(2, 5).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 5).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 5).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 5).Value = "㎵"
        Me.sprCharacter_Sheet1.Cells.Get(2, 6).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 6).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 6).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 6).Value = "㎶"
        Me.sprCharacter_Sheet1.Cells.Get(2, 7).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 7).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 7).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 7).Value = "㎷"
        Me.sprCharacter_Sheet1.Cells.Get(2, 8).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 8).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 8).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 8).Value = "㎸"
        Me.sprCharacter_Sheet1.Cells.Get(2, 9).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 9).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 9).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 9).Value = "㎹"
        Me.sprCharacter_Sheet1.Cells.Get(2, 10).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 10).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 10).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 10).Value = "㎀"
        Me.sprCharacter_Sheet1.Cells.Get(2, 11).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 11).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 11).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 11).Value = "㎁"
        Me.sprCharacter_Sheet1.Cells.Get(2, 12).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 12).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 12).Value = "㎂"
        Me.sprCharacter_Sheet1.Cells.Get(2, 13).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 13).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 13).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 13).Value = "㎃"
        Me.sprCharacter_Sheet1.Cells.Get(2, 14).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(2, 14).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(2, 14).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(2, 14).Value = "㎄"
        Me.sprCharacter_Sheet1.Cells.Get(3, 0).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 0).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 0).Value = "㎺"
        Me.sprCharacter_Sheet1.Cells.Get(3, 1).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 1).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 1).Value = "㎻"
        Me.sprCharacter_Sheet1.Cells.Get(3, 2).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 2).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 2).Value = "㎼"
        Me.sprCharacter_Sheet1.Cells.Get(3, 3).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 3).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 3).Value = "㎽"
        Me.sprCharacter_Sheet1.Cells.Get(3, 4).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 4).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 4).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 4).Value = "㎾"
        Me.sprCharacter_Sheet1.Cells.Get(3, 5).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 5).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 5).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 5).Value = "㎿"
        Me.sprCharacter_Sheet1.Cells.Get(3, 6).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 6).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 6).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 6).Value = "㎐"
        Me.sprCharacter_Sheet1.Cells.Get(3, 7).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 7).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 7).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 7).Value = "㎑"
        Me.sprCharacter_Sheet1.Cells.Get(3, 8).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 8).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 8).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 8).Value = "㎒"
        Me.sprCharacter_Sheet1.Cells.Get(3, 9).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 9).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 9).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 9).Value = "㎓"
        Me.sprCharacter_Sheet1.Cells.Get(3, 10).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 10).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 10).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 10).Value = "㎔"
        Me.sprCharacter_Sheet1.Cells.Get(3, 11).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 11).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 11).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 11).Value = "Ω"
        Me.sprCharacter_Sheet1.Cells.Get(3, 12).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 12).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 12).Value = "㏀"
        Me.sprCharacter_Sheet1.Cells.Get(3, 13).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 13).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 13).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 13).Value = "㏁"
        Me.sprCharacter_Sheet1.Cells.Get(3, 14).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(3, 14).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(3, 14).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(3, 14).Value = "㎊"
        Me.sprCharacter_Sheet1.Cells.Get(4, 0).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 0).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 0).Value = "㎋"
        Me.sprCharacter_Sheet1.Cells.Get(4, 1).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 1).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 1).Value = "㎌"
        Me.sprCharacter_Sheet1.Cells.Get(4, 2).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 2).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 2).Value = "㏖"
        Me.sprCharacter_Sheet1.Cells.Get(4, 3).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 3).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 3).Value = "㏅"
        Me.sprCharacter_Sheet1.Cells.Get(4, 4).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 4).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 4).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 4).Value = "㎭"
        Me.sprCharacter_Sheet1.Cells.Get(4, 5).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 5).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 5).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 5).Value = "㎮"
        Me.sprCharacter_Sheet1.Cells.Get(4, 6).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 6).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 6).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 6).Value = "㎯"
        Me.sprCharacter_Sheet1.Cells.Get(4, 7).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 7).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 7).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 7).Value = "㏛"
        Me.sprCharacter_Sheet1.Cells.Get(4, 8).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 8).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 8).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 8).Value = "㎩"
        Me.sprCharacter_Sheet1.Cells.Get(4, 9).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 9).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 9).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 9).Value = "㎪"
        Me.sprCharacter_Sheet1.Cells.Get(4, 10).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 10).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 10).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 10).Value = "㎫"
        Me.sprCharacter_Sheet1.Cells.Get(4, 11).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 11).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 11).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 11).Value = "㎬"
        Me.sprCharacter_Sheet1.Cells.Get(4, 12).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 12).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 12).Value = "㏝"
        Me.sprCharacter_Sheet1.Cells.Get(4, 13).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 13).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 13).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 13).Value = "㏐"
        Me.sprCharacter_Sheet1.Cells.Get(4, 14).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(4, 14).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(4, 14).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(4, 14).Value = "㏓"
        Me.sprCharacter_Sheet1.Cells.Get(5, 0).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 0).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 0).Value = "㏃"
        Me.sprCharacter_Sheet1.Cells.Get(5, 1).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 1).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 1).Value = "㏉"
        Me.sprCharacter_Sheet1.Cells.Get(5, 2).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 2).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 2).Value = "㏜"
        Me.sprCharacter_Sheet1.Cells.Get(5, 3).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 3).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 3).Value = "㏆"
        Me.sprCharacter_Sheet1.Cells.Get(5, 4).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 4).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 4).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 4).Value = "Æ"
        Me.sprCharacter_Sheet1.Cells.Get(5, 5).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 5).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 5).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 5).Value = "Ð"
        Me.sprCharacter_Sheet1.Cells.Get(5, 6).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 6).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 6).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 6).Value = "ª"
        Me.sprCharacter_Sheet1.Cells.Get(5, 7).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 7).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 7).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 7).Value = "º"
        Me.sprCharacter_Sheet1.Cells.Get(5, 8).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 8).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 8).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 8).Value = "ø"
        Me.sprCharacter_Sheet1.Cells.Get(5, 9).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 9).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 9).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 9).Value = "œ"
        Me.sprCharacter_Sheet1.Cells.Get(5, 10).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 10).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 10).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 10).Value = "ß"
        Me.sprCharacter_Sheet1.Cells.Get(5, 11).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 11).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 11).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 11).Value = "¹"
        Me.sprCharacter_Sheet1.Cells.Get(5, 12).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 12).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 12).Value = "²"
        Me.sprCharacter_Sheet1.Cells.Get(5, 13).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 13).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 13).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 13).Value = "³"
        Me.sprCharacter_Sheet1.Cells.Get(5, 14).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(5, 14).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(5, 14).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(5, 14).Value = "⁴"
        Me.sprCharacter_Sheet1.Cells.Get(6, 0).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 0).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 0).Value = "ⁿ"
        Me.sprCharacter_Sheet1.Cells.Get(6, 1).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 1).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 1).Value = "₁"
        Me.sprCharacter_Sheet1.Cells.Get(6, 2).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 2).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 2).Value = "₂"
        Me.sprCharacter_Sheet1.Cells.Get(6, 3).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 3).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 3).Value = "₃"
        Me.sprCharacter_Sheet1.Cells.Get(6, 4).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 4).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 4).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 4).Value = "₄"
        Me.sprCharacter_Sheet1.Cells.Get(6, 5).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 5).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 5).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 5).Value = "б"
        Me.sprCharacter_Sheet1.Cells.Get(6, 6).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 6).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 6).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 6).Value = "、"
        Me.sprCharacter_Sheet1.Cells.Get(6, 7).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 7).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 7).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 7).Value = "。"
        Me.sprCharacter_Sheet1.Cells.Get(6, 8).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 8).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 8).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 8).Value = "∞"
        Me.sprCharacter_Sheet1.Cells.Get(6, 9).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 9).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 9).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 9).Value = "°"
        Me.sprCharacter_Sheet1.Cells.Get(6, 10).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 10).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 10).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 10).Value = "′"
        Me.sprCharacter_Sheet1.Cells.Get(6, 11).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 11).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 11).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 11).Value = "″"
        Me.sprCharacter_Sheet1.Cells.Get(6, 12).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 12).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 12).Value = "℃"
        Me.sprCharacter_Sheet1.Cells.Get(6, 13).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 13).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 13).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 13).Value = "Å"
        Me.sprCharacter_Sheet1.Cells.Get(6, 14).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(6, 14).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(6, 14).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(6, 14).Value = "⌒"
        Me.sprCharacter_Sheet1.Cells.Get(7, 0).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 0).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 0).Value = "∂"
        Me.sprCharacter_Sheet1.Cells.Get(7, 1).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 1).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 1).Value = "∽"
        Me.sprCharacter_Sheet1.Cells.Get(7, 2).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 2).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 2).Value = "∝"
        Me.sprCharacter_Sheet1.Cells.Get(7, 3).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 3).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 3).Value = "∫"
        Me.sprCharacter_Sheet1.Cells.Get(7, 4).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 4).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 4).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 4).Value = "∬"
        Me.sprCharacter_Sheet1.Cells.Get(7, 5).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 5).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 5).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 5).Value = "¤"
        Me.sprCharacter_Sheet1.Cells.Get(7, 6).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 6).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 6).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 6).Value = "℉"
        Me.sprCharacter_Sheet1.Cells.Get(7, 7).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 7).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 7).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 7).Value = "‰"
        Me.sprCharacter_Sheet1.Cells.Get(7, 8).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 8).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 8).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 8).Value = "№"
        Me.sprCharacter_Sheet1.Cells.Get(7, 9).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 9).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 9).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 9).Value = "㏇"
        Me.sprCharacter_Sheet1.Cells.Get(7, 10).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 10).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 10).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 10).Value = "Σ"
        Me.sprCharacter_Sheet1.Cells.Get(7, 11).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 11).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 11).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 11).Value = "Φ"
        Me.sprCharacter_Sheet1.Cells.Get(7, 12).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 12).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 12).Value = "α"
        Me.sprCharacter_Sheet1.Cells.Get(7, 13).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 13).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 13).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 13).Value = "β"
        Me.sprCharacter_Sheet1.Cells.Get(7, 14).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(7, 14).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(7, 14).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(7, 14).Value = "γ"
        Me.sprCharacter_Sheet1.Cells.Get(8, 0).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 0).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 0).Value = "δ"
        Me.sprCharacter_Sheet1.Cells.Get(8, 1).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 1).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 1).Value = "π"
        Me.sprCharacter_Sheet1.Cells.Get(8, 2).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 2).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 2).Value = "ρ"
        Me.sprCharacter_Sheet1.Cells.Get(8, 3).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 3).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 3).Value = "ξ"
        Me.sprCharacter_Sheet1.Cells.Get(8, 4).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 4).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 4).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 4).Value = "σ"
        Me.sprCharacter_Sheet1.Cells.Get(8, 5).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 5).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 5).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 5).Value = "τ"
        Me.sprCharacter_Sheet1.Cells.Get(8, 6).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 6).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 6).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 7).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 7).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 7).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 8).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 8).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 8).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 9).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 9).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 9).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 10).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 10).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 10).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 11).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 11).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 11).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 12).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 12).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 13).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 13).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 13).Locked = True
        Me.sprCharacter_Sheet1.Cells.Get(8, 14).Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold)
        Me.sprCharacter_Sheet1.Cells.Get(8, 14).ForeColor = System.Drawing.Color.Blue
        Me.sprCharacter_Sheet1.Cells.Get(8, 14).Locked = True
        Me.sprCharacter_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCharacter_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCharacter_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCharacter_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCharacter_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCharacter_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCharacter_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCharacter_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCharacter_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCharacter_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCharacter_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCharacter_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCharacter_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.ColumnHeader.Visible = False
        Me.sprCharacter_Sheet1.Columns.Get(0).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(1).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(2).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(3).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(4).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(5).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(6).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(7).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(8).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(9).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(10).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(11).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(12).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(13).Width = 30.0!
        Me.sprCharacter_Sheet1.Columns.Get(14).Width = 30.0!
        Me.sprCharacter_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.DefaultStyle.Locked = False
        Me.sprCharacter_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCharacter_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCharacter_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprCharacter_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprCharacter_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCharacter_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprCharacter_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprCharacter_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCharacter_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCharacter_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprCharacter_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCharacter_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprCharacter_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCharacter_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCharacter_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCharacter_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprCharacter_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCharacter_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.RowHeader.Visible = False
        Me.sprCharacter_Sheet1.Rows.Get(0).Height = 40.0!
        Me.sprCharacter_Sheet1.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(1).Height = 40.0!
        Me.sprCharacter_Sheet1.Rows.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(2).Height = 40.0!
        Me.sprCharacter_Sheet1.Rows.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(3).Height = 40.0!
        Me.sprCharacter_Sheet1.Rows.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(4).Height = 40.0!
        Me.sprCharacter_Sheet1.Rows.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(5).Height = 40.0!
        Me.sprCharacter_Sheet1.Rows.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(6).Height = 40.0!
        Me.sprCharacter_Sheet1.Rows.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(7).Height = 40.0!
        Me.sprCharacter_Sheet1.Rows.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(8).Height = 40.0!
        Me.sprCharacter_Sheet1.Rows.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCharacter_Sheet1.Rows.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCharacter_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCharacter_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCharacter_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCharacter_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCharacter_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCharacter_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprCharacter_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.FixedTabSize = New System.Drawing.Size(110, 0)
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "단위"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.sprUnit)
        Me.SuperTabControlPanel2.Controls.Add(Me.txtUnit)
        Me.SuperTabControlPanel2.Controls.Add(Me.LabelX6)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 32)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(809, 408)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'sprUnit
        '
        Me.sprUnit.AccessibleDescription = "FpSpread2, Sheet1, Row 0, Column 0, "
        Me.sprUnit.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprUnit.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprUnit.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprUnit.HorizontalScrollBar.Name = ""
        Me.sprUnit.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer5
        Me.sprUnit.Location = New System.Drawing.Point(3, 65)
        Me.sprUnit.Name = "sprUnit"
        Me.sprUnit.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprUnit_Sheet1})
        Me.sprUnit.Size = New System.Drawing.Size(576, 337)
        Me.sprUnit.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprUnit.TabIndex = 11
        '
        'sprUnit_Sheet1
        '
        Me.sprUnit_Sheet1.Reset()
        Me.sprUnit_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprUnit_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprUnit_Sheet1.ColumnCount = 2
        Me.sprUnit_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprUnit_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUnit_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprUnit_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprUnit_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUnit_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUnit_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprUnit_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUnit_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUnit_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "용량"
        Me.sprUnit_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "비고"
        Me.sprUnit_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUnit_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprUnit_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprUnit_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUnit_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.ColumnHeader.Rows.Get(0).Height = 24.0!
        Me.sprUnit_Sheet1.Columns.Get(0).Label = "용량"
        Me.sprUnit_Sheet1.Columns.Get(0).Width = 120.0!
        Me.sprUnit_Sheet1.Columns.Get(1).Label = "비고"
        Me.sprUnit_Sheet1.Columns.Get(1).Width = 430.0!
        Me.sprUnit_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.DefaultStyle.Locked = False
        Me.sprUnit_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprUnit_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUnit_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprUnit_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprUnit_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUnit_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprUnit_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprUnit_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUnit_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprUnit_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer4.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer4.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer4.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer15"
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer4.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprUnit_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer4
        Me.sprUnit_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUnit_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprUnit_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprUnit_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprUnit_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUnit_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprUnit_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprUnit_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUnit_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.RowHeader.Visible = False
        Me.sprUnit_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprUnit_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprUnit_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprUnit_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUnit_Sheet1.SheetCornerStyle.Locked = False
        Me.sprUnit_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprUnit_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUnit_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprUnit_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtUnit
        '
        '
        '
        '
        Me.txtUnit.Border.Class = "TextBoxBorder"
        Me.txtUnit.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtUnit.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUnit.Location = New System.Drawing.Point(84, 34)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.PreventEnterBeep = True
        Me.txtUnit.Size = New System.Drawing.Size(100, 25)
        Me.txtUnit.TabIndex = 8
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(33, 34)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(45, 25)
        Me.LabelX6.TabIndex = 7
        Me.LabelX6.Text = "용량"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.FixedTabSize = New System.Drawing.Size(110, 0)
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "용량"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.sprBloodType)
        Me.SuperTabControlPanel1.Controls.Add(Me.cmbTypeDanwi)
        Me.SuperTabControlPanel1.Controls.Add(Me.cmbTypeUnit)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtTypeMyung)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtTypeBarcode)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtBloodType)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX5)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX4)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX3)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX2)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX1)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 32)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(665, 408)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'sprBloodType
        '
        Me.sprBloodType.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprBloodType.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprBloodType.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprBloodType.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodType.HorizontalScrollBar.Name = ""
        Me.sprBloodType.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer6
        Me.sprBloodType.Location = New System.Drawing.Point(3, 65)
        Me.sprBloodType.Name = "sprBloodType"
        Me.sprBloodType.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBloodType_Sheet1})
        Me.sprBloodType.Size = New System.Drawing.Size(576, 337)
        Me.sprBloodType.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprBloodType.TabIndex = 10
        '
        'sprBloodType_Sheet1
        '
        Me.sprBloodType_Sheet1.Reset()
        Me.sprBloodType_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprBloodType_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBloodType_Sheet1.ColumnCount = 5
        Me.sprBloodType_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprBloodType_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodType_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprBloodType_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBloodType_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodType_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodType_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprBloodType_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodType_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodType_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "혈액종류"
        Me.sprBloodType_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprBloodType_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "바코드"
        Me.sprBloodType_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "용량"
        Me.sprBloodType_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "단위"
        Me.sprBloodType_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodType_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprBloodType_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBloodType_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodType_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.ColumnHeader.Rows.Get(0).Height = 24.0!
        Me.sprBloodType_Sheet1.Columns.Get(0).Label = "혈액종류"
        Me.sprBloodType_Sheet1.Columns.Get(0).Width = 95.0!
        Me.sprBloodType_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprBloodType_Sheet1.Columns.Get(1).Width = 260.0!
        Me.sprBloodType_Sheet1.Columns.Get(2).Label = "바코드"
        Me.sprBloodType_Sheet1.Columns.Get(2).Width = 90.0!
        Me.sprBloodType_Sheet1.Columns.Get(4).Label = "단위"
        Me.sprBloodType_Sheet1.Columns.Get(4).Width = 50.0!
        Me.sprBloodType_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.DefaultStyle.Locked = False
        Me.sprBloodType_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprBloodType_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodType_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprBloodType_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBloodType_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodType_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBloodType_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprBloodType_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodType_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprBloodType_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer5.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer5.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer5.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer5.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer5.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.Name = "EnhancedRowHeaderRenderer16"
        EnhancedRowHeaderRenderer5.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer5.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprBloodType_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer5
        Me.sprBloodType_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodType_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprBloodType_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprBloodType_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBloodType_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodType_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprBloodType_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodType_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodType_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.RowHeader.Visible = False
        Me.sprBloodType_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprBloodType_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBloodType_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBloodType_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodType_Sheet1.SheetCornerStyle.Locked = False
        Me.sprBloodType_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodType_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodType_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Off]
        Me.sprBloodType_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmbTypeDanwi
        '
        Me.cmbTypeDanwi.DisplayMember = "Text"
        Me.cmbTypeDanwi.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTypeDanwi.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbTypeDanwi.FormattingEnabled = True
        Me.cmbTypeDanwi.ItemHeight = 20
        Me.cmbTypeDanwi.Location = New System.Drawing.Point(438, 33)
        Me.cmbTypeDanwi.Name = "cmbTypeDanwi"
        Me.cmbTypeDanwi.Size = New System.Drawing.Size(120, 26)
        Me.cmbTypeDanwi.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbTypeDanwi.TabIndex = 9
        '
        'cmbTypeUnit
        '
        Me.cmbTypeUnit.DisplayMember = "Text"
        Me.cmbTypeUnit.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTypeUnit.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbTypeUnit.FormattingEnabled = True
        Me.cmbTypeUnit.ItemHeight = 20
        Me.cmbTypeUnit.Location = New System.Drawing.Point(251, 33)
        Me.cmbTypeUnit.Name = "cmbTypeUnit"
        Me.cmbTypeUnit.Size = New System.Drawing.Size(120, 26)
        Me.cmbTypeUnit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbTypeUnit.TabIndex = 8
        '
        'txtTypeMyung
        '
        '
        '
        '
        Me.txtTypeMyung.Border.Class = "TextBoxBorder"
        Me.txtTypeMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTypeMyung.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTypeMyung.Location = New System.Drawing.Point(251, 3)
        Me.txtTypeMyung.Name = "txtTypeMyung"
        Me.txtTypeMyung.PreventEnterBeep = True
        Me.txtTypeMyung.Size = New System.Drawing.Size(307, 25)
        Me.txtTypeMyung.TabIndex = 7
        '
        'txtTypeBarcode
        '
        '
        '
        '
        Me.txtTypeBarcode.Border.Class = "TextBoxBorder"
        Me.txtTypeBarcode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTypeBarcode.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTypeBarcode.Location = New System.Drawing.Point(84, 34)
        Me.txtTypeBarcode.Name = "txtTypeBarcode"
        Me.txtTypeBarcode.PreventEnterBeep = True
        Me.txtTypeBarcode.Size = New System.Drawing.Size(100, 25)
        Me.txtTypeBarcode.TabIndex = 6
        '
        'txtBloodType
        '
        '
        '
        '
        Me.txtBloodType.Border.Class = "TextBoxBorder"
        Me.txtBloodType.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBloodType.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBloodType.Location = New System.Drawing.Point(84, 3)
        Me.txtBloodType.Name = "txtBloodType"
        Me.txtBloodType.PreventEnterBeep = True
        Me.txtBloodType.Size = New System.Drawing.Size(100, 25)
        Me.txtBloodType.TabIndex = 5
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(377, 34)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(55, 26)
        Me.LabelX5.TabIndex = 4
        Me.LabelX5.Text = "단위"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(190, 34)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(55, 26)
        Me.LabelX4.TabIndex = 3
        Me.LabelX4.Text = "용량"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(190, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(55, 25)
        Me.LabelX3.TabIndex = 2
        Me.LabelX3.Text = "명칭"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(3, 34)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 25)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "바코드"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 25)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "혈액종류"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.FixedTabSize = New System.Drawing.Size(110, 0)
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "혈액종류"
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
        Me.UserResizeControl1.Size = New System.Drawing.Size(731, 440)
        Me.UserResizeControl1.TabIndex = 216
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(731, 440)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'spnlTools
        '
        Me.spnlTools.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.spnlTools.Appearance.Options.UseBackColor = True
        Me.spnlTools.Controls.Add(Me.cmdSave)
        Me.spnlTools.Controls.Add(Me.cmdDelete)
        Me.spnlTools.Controls.Add(Me.cmdCancel)
        Me.spnlTools.Controls.Add(Me.cmdExit)
        Me.spnlTools.Dock = System.Windows.Forms.DockStyle.Right
        Me.spnlTools.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.TopDown
        Me.spnlTools.Location = New System.Drawing.Point(665, 0)
        Me.spnlTools.Name = "spnlTools"
        Me.spnlTools.Size = New System.Drawing.Size(66, 440)
        Me.spnlTools.TabIndex = 217
        '
        'FrmBloodBase
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(731, 440)
        Me.Controls.Add(Me.sTabLab)
        Me.Controls.Add(Me.spnlTools)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmBloodBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "혈액관리기초등록"
        CType(Me.sTabLab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTabLab.ResumeLayout(False)
        Me.SuperTabControlPanel5.ResumeLayout(False)
        CType(Me.sprYsCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYsCode_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel4.ResumeLayout(False)
        CType(Me.sprABORhTyping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprABORhTyping_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel3.ResumeLayout(False)
        CType(Me.sprDanwi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDanwi_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCharacter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCharacter_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.sprUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprUnit_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.sprBloodType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBloodType_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnlTools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spnlTools.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
