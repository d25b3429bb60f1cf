<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEMRTooSeokCode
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
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer6 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer7 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer8 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRTooSeokCode))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnDeleteM = New DevComponents.DotNetBar.ButtonX()
        Me.btnSaveM = New DevComponents.DotNetBar.ButtonX()
        Me.sprM = New FarPoint.Win.Spread.FpSpread()
        Me.sprM_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtMyungM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCodeM = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmbCenterN = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnDeleteN = New DevComponents.DotNetBar.ButtonX()
        Me.btnSaveN = New DevComponents.DotNetBar.ButtonX()
        Me.sprN = New FarPoint.Win.Spread.FpSpread()
        Me.sprN_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtMyungN = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCodeN = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.dtiHm = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.btnDeleteP = New DevComponents.DotNetBar.ButtonX()
        Me.btnSaveP = New DevComponents.DotNetBar.ButtonX()
        Me.SprP = New FarPoint.Win.Spread.FpSpread()
        Me.SprP_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtMyungP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCodeP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.sTab = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.lblColorO = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cmbCenterNameO = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmbUserO = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnDeleteO = New DevComponents.DotNetBar.ButtonX()
        Me.btnSaveO = New DevComponents.DotNetBar.ButtonX()
        Me.sprO = New FarPoint.Win.Spread.FpSpread()
        Me.sprO_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprM_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        CType(Me.sprN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprN_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.dtiHm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprP_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTab.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        CType(Me.sprO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprO_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.btnDeleteM)
        Me.PanelEx1.Controls.Add(Me.btnSaveM)
        Me.PanelEx1.Controls.Add(Me.sprM)
        Me.PanelEx1.Controls.Add(Me.txtMyungM)
        Me.PanelEx1.Controls.Add(Me.txtCodeM)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(3, 5)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(251, 350)
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx1.Style.MarginLeft = 7
        Me.PanelEx1.Style.MarginTop = 7
        Me.PanelEx1.TabIndex = 4
        Me.PanelEx1.Text = "센터 등록"
        '
        'btnDeleteM
        '
        Me.btnDeleteM.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDeleteM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteM.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDeleteM.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDeleteM.Location = New System.Drawing.Point(225, 3)
        Me.btnDeleteM.Name = "btnDeleteM"
        Me.btnDeleteM.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnDeleteM.Size = New System.Drawing.Size(20, 17)
        Me.btnDeleteM.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnDeleteM.Symbol = ChrW(&HF014)
        Me.btnDeleteM.SymbolSize = 10.0!
        Me.btnDeleteM.TabIndex = 450
        '
        'btnSaveM
        '
        Me.btnSaveM.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSaveM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveM.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSaveM.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSaveM.Location = New System.Drawing.Point(199, 3)
        Me.btnSaveM.Name = "btnSaveM"
        Me.btnSaveM.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSaveM.Size = New System.Drawing.Size(20, 17)
        Me.btnSaveM.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSaveM.Symbol = ChrW(&HF0C7)
        Me.btnSaveM.SymbolSize = 10.0!
        Me.btnSaveM.TabIndex = 449
        '
        'sprM
        '
        Me.sprM.AccessibleDescription = ""
        Me.sprM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprM.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprM.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprM.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprM.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprM.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprM.HorizontalScrollBar.TabIndex = 48
        Me.sprM.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprM.Location = New System.Drawing.Point(19, 59)
        Me.sprM.Name = "sprM"
        Me.sprM.RetainSelectionBlock = False
        Me.sprM.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprM_Sheet1})
        Me.sprM.Size = New System.Drawing.Size(226, 285)
        Me.sprM.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprM.TabIndex = 2
        Me.sprM.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprM.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprM.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprM.VerticalScrollBar.TabIndex = 49
        '
        'sprM_Sheet1
        '
        Me.sprM_Sheet1.Reset()
        Me.sprM_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprM_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprM_Sheet1.ColumnCount = 2
        Me.sprM_Sheet1.RowCount = 0
        Me.sprM_Sheet1.RowHeader.ColumnCount = 0
        Me.sprM_Sheet1.ActiveColumnIndex = -1
        Me.sprM_Sheet1.ActiveRowIndex = -1
        Me.sprM_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprM_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprM_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprM_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprM_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprM_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprM_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprM_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprM_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprM_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "센터명칭"
        Me.sprM_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprM_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprM_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprM_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprM_Sheet1.Columns.Get(1).Label = "센터명칭"
        Me.sprM_Sheet1.Columns.Get(1).Width = 145.0!
        Me.sprM_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprM_Sheet1.DefaultStyle.Locked = False
        Me.sprM_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprM_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprM_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprM_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprM_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprM_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprM_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprM_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprM_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprM_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprM_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprM_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprM_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprM_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprM_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprM_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprM_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprM_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprM_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprM_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprM_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtMyungM
        '
        '
        '
        '
        Me.txtMyungM.Border.Class = "TextBoxBorder"
        Me.txtMyungM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMyungM.Location = New System.Drawing.Point(93, 31)
        Me.txtMyungM.MaxLength = 50
        Me.txtMyungM.Name = "txtMyungM"
        Me.txtMyungM.PreventEnterBeep = True
        Me.txtMyungM.Size = New System.Drawing.Size(152, 22)
        Me.txtMyungM.TabIndex = 1
        Me.txtMyungM.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonFocused
        Me.txtMyungM.WatermarkFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMyungM.WatermarkText = "센터명칭"
        '
        'txtCodeM
        '
        '
        '
        '
        Me.txtCodeM.Border.Class = "TextBoxBorder"
        Me.txtCodeM.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCodeM.Location = New System.Drawing.Point(19, 31)
        Me.txtCodeM.MaxLength = 4
        Me.txtCodeM.Name = "txtCodeM"
        Me.txtCodeM.PreventEnterBeep = True
        Me.txtCodeM.Size = New System.Drawing.Size(68, 22)
        Me.txtCodeM.TabIndex = 0
        Me.txtCodeM.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonFocused
        Me.txtCodeM.WatermarkFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCodeM.WatermarkText = "코드"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Controls.Add(Me.cmbCenterN)
        Me.PanelEx2.Controls.Add(Me.btnDeleteN)
        Me.PanelEx2.Controls.Add(Me.btnSaveN)
        Me.PanelEx2.Controls.Add(Me.sprN)
        Me.PanelEx2.Controls.Add(Me.txtMyungN)
        Me.PanelEx2.Controls.Add(Me.txtCodeN)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx2.Location = New System.Drawing.Point(260, 5)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(251, 350)
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx2.Style.MarginLeft = 7
        Me.PanelEx2.Style.MarginTop = 7
        Me.PanelEx2.TabIndex = 11
        Me.PanelEx2.Text = "장비 등록"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(19, 31)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(68, 22)
        Me.LabelX1.TabIndex = 454
        Me.LabelX1.Text = "센터명칭"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbCenterN
        '
        Me.cmbCenterN.DisplayMember = "Text"
        Me.cmbCenterN.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCenterN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCenterN.FormattingEnabled = True
        Me.cmbCenterN.ItemHeight = 17
        Me.cmbCenterN.Location = New System.Drawing.Point(93, 31)
        Me.cmbCenterN.Name = "cmbCenterN"
        Me.cmbCenterN.Size = New System.Drawing.Size(152, 23)
        Me.cmbCenterN.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbCenterN.TabIndex = 453
        '
        'btnDeleteN
        '
        Me.btnDeleteN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDeleteN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteN.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDeleteN.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDeleteN.Location = New System.Drawing.Point(225, 3)
        Me.btnDeleteN.Name = "btnDeleteN"
        Me.btnDeleteN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnDeleteN.Size = New System.Drawing.Size(20, 17)
        Me.btnDeleteN.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnDeleteN.Symbol = ChrW(&HF014)
        Me.btnDeleteN.SymbolSize = 10.0!
        Me.btnDeleteN.TabIndex = 452
        '
        'btnSaveN
        '
        Me.btnSaveN.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSaveN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveN.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSaveN.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSaveN.Location = New System.Drawing.Point(199, 3)
        Me.btnSaveN.Name = "btnSaveN"
        Me.btnSaveN.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSaveN.Size = New System.Drawing.Size(20, 17)
        Me.btnSaveN.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSaveN.Symbol = ChrW(&HF0C7)
        Me.btnSaveN.SymbolSize = 10.0!
        Me.btnSaveN.TabIndex = 451
        '
        'sprN
        '
        Me.sprN.AccessibleDescription = ""
        Me.sprN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprN.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprN.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprN.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprN.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprN.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprN.HorizontalScrollBar.TabIndex = 55
        Me.sprN.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprN.Location = New System.Drawing.Point(19, 87)
        Me.sprN.Name = "sprN"
        Me.sprN.RetainSelectionBlock = False
        Me.sprN.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprN_Sheet1})
        Me.sprN.Size = New System.Drawing.Size(226, 257)
        Me.sprN.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprN.TabIndex = 2
        Me.sprN.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprN.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprN.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprN.VerticalScrollBar.TabIndex = 56
        '
        'sprN_Sheet1
        '
        Me.sprN_Sheet1.Reset()
        Me.sprN_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprN_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprN_Sheet1.ColumnCount = 2
        Me.sprN_Sheet1.RowCount = 0
        Me.sprN_Sheet1.RowHeader.ColumnCount = 0
        Me.sprN_Sheet1.ActiveColumnIndex = -1
        Me.sprN_Sheet1.ActiveRowIndex = -1
        Me.sprN_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprN_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprN_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprN_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprN_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprN_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprN_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprN_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprN_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprN_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "장비명칭"
        Me.sprN_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprN_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprN_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprN_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprN_Sheet1.Columns.Get(1).Label = "장비명칭"
        Me.sprN_Sheet1.Columns.Get(1).Width = 145.0!
        Me.sprN_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprN_Sheet1.DefaultStyle.Locked = False
        Me.sprN_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprN_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprN_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprN_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprN_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprN_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprN_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprN_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprN_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprN_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprN_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprN_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprN_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprN_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprN_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprN_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprN_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprN_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprN_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprN_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprN_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtMyungN
        '
        '
        '
        '
        Me.txtMyungN.Border.Class = "TextBoxBorder"
        Me.txtMyungN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMyungN.Location = New System.Drawing.Point(93, 59)
        Me.txtMyungN.MaxLength = 50
        Me.txtMyungN.Name = "txtMyungN"
        Me.txtMyungN.PreventEnterBeep = True
        Me.txtMyungN.Size = New System.Drawing.Size(152, 22)
        Me.txtMyungN.TabIndex = 1
        Me.txtMyungN.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonFocused
        Me.txtMyungN.WatermarkFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMyungN.WatermarkText = "장비명칭"
        '
        'txtCodeN
        '
        '
        '
        '
        Me.txtCodeN.Border.Class = "TextBoxBorder"
        Me.txtCodeN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCodeN.Location = New System.Drawing.Point(19, 59)
        Me.txtCodeN.MaxLength = 4
        Me.txtCodeN.Name = "txtCodeN"
        Me.txtCodeN.PreventEnterBeep = True
        Me.txtCodeN.Size = New System.Drawing.Size(68, 22)
        Me.txtCodeN.TabIndex = 0
        Me.txtCodeN.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonFocused
        Me.txtCodeN.WatermarkFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCodeN.WatermarkText = "코드"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.dtiHm)
        Me.PanelEx3.Controls.Add(Me.btnDeleteP)
        Me.PanelEx3.Controls.Add(Me.btnSaveP)
        Me.PanelEx3.Controls.Add(Me.SprP)
        Me.PanelEx3.Controls.Add(Me.txtMyungP)
        Me.PanelEx3.Controls.Add(Me.txtCodeP)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx3.Location = New System.Drawing.Point(3, 5)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(294, 350)
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx3.Style.MarginLeft = 7
        Me.PanelEx3.Style.MarginTop = 7
        Me.PanelEx3.TabIndex = 462
        Me.PanelEx3.Text = "투석종류 등록"
        '
        'dtiHm
        '
        '
        '
        '
        Me.dtiHm.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiHm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiHm.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtiHm.CustomFormat = "HH:mm"
        Me.dtiHm.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiHm.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiHm.IsPopupCalendarOpen = False
        Me.dtiHm.Location = New System.Drawing.Point(239, 31)
        '
        '
        '
        '
        '
        '
        Me.dtiHm.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiHm.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiHm.MonthCalendar.ClearButtonVisible = True
        Me.dtiHm.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiHm.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiHm.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiHm.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiHm.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiHm.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiHm.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiHm.MonthCalendar.DisplayMonth = New Date(2018, 1, 1, 0, 0, 0, 0)
        Me.dtiHm.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiHm.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiHm.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiHm.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiHm.MonthCalendar.TodayButtonVisible = True
        Me.dtiHm.Name = "dtiHm"
        Me.dtiHm.Size = New System.Drawing.Size(47, 22)
        Me.dtiHm.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiHm.TabIndex = 466
        '
        'btnDeleteP
        '
        Me.btnDeleteP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDeleteP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteP.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDeleteP.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDeleteP.Location = New System.Drawing.Point(268, 3)
        Me.btnDeleteP.Name = "btnDeleteP"
        Me.btnDeleteP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnDeleteP.Size = New System.Drawing.Size(20, 17)
        Me.btnDeleteP.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnDeleteP.Symbol = ChrW(&HF014)
        Me.btnDeleteP.SymbolSize = 10.0!
        Me.btnDeleteP.TabIndex = 452
        '
        'btnSaveP
        '
        Me.btnSaveP.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSaveP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveP.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSaveP.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSaveP.Location = New System.Drawing.Point(242, 3)
        Me.btnSaveP.Name = "btnSaveP"
        Me.btnSaveP.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSaveP.Size = New System.Drawing.Size(20, 17)
        Me.btnSaveP.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSaveP.Symbol = ChrW(&HF0C7)
        Me.btnSaveP.SymbolSize = 10.0!
        Me.btnSaveP.TabIndex = 451
        '
        'SprP
        '
        Me.SprP.AccessibleDescription = ""
        Me.SprP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SprP.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.SprP.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SprP.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprP.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprP.HorizontalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.SprP.HorizontalScrollBar.TabIndex = 67
        Me.SprP.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.SprP.Location = New System.Drawing.Point(19, 59)
        Me.SprP.Name = "SprP"
        Me.SprP.RetainSelectionBlock = False
        Me.SprP.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprP_Sheet1})
        Me.SprP.Size = New System.Drawing.Size(267, 285)
        Me.SprP.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.SprP.TabIndex = 2
        Me.SprP.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprP.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprP.VerticalScrollBar.Renderer = FlatScrollBarRenderer6
        Me.SprP.VerticalScrollBar.TabIndex = 68
        '
        'SprP_Sheet1
        '
        Me.SprP_Sheet1.Reset()
        Me.SprP_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.SprP_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprP_Sheet1.ColumnCount = 3
        Me.SprP_Sheet1.RowCount = 0
        Me.SprP_Sheet1.RowHeader.ColumnCount = 0
        Me.SprP_Sheet1.ActiveColumnIndex = -1
        Me.SprP_Sheet1.ActiveRowIndex = -1
        Me.SprP_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprP_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprP_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.SprP_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprP_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprP_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprP_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.SprP_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprP_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.SprP_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "투석종류"
        Me.SprP_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "시간"
        Me.SprP_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprP_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprP_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.SprP_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprP_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprP_Sheet1.Columns.Get(0).Label = "코드"
        Me.SprP_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprP_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprP_Sheet1.Columns.Get(1).Label = "투석종류"
        Me.SprP_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprP_Sheet1.Columns.Get(1).Width = 145.0!
        Me.SprP_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprP_Sheet1.Columns.Get(2).Label = "시간"
        Me.SprP_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprP_Sheet1.Columns.Get(2).Width = 39.0!
        Me.SprP_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprP_Sheet1.DefaultStyle.Locked = False
        Me.SprP_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprP_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SprP_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprP_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprP_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprP_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.SprP_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprP_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprP_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprP_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.SprP_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprP_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprP_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprP_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprP_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.SprP_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprP_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprP_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprP_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.SprP_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprP_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtMyungP
        '
        '
        '
        '
        Me.txtMyungP.Border.Class = "TextBoxBorder"
        Me.txtMyungP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMyungP.Location = New System.Drawing.Point(93, 31)
        Me.txtMyungP.MaxLength = 50
        Me.txtMyungP.Name = "txtMyungP"
        Me.txtMyungP.PreventEnterBeep = True
        Me.txtMyungP.Size = New System.Drawing.Size(140, 22)
        Me.txtMyungP.TabIndex = 1
        Me.txtMyungP.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonFocused
        Me.txtMyungP.WatermarkFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMyungP.WatermarkText = "투석종류"
        '
        'txtCodeP
        '
        '
        '
        '
        Me.txtCodeP.Border.Class = "TextBoxBorder"
        Me.txtCodeP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCodeP.Location = New System.Drawing.Point(19, 31)
        Me.txtCodeP.MaxLength = 4
        Me.txtCodeP.Name = "txtCodeP"
        Me.txtCodeP.PreventEnterBeep = True
        Me.txtCodeP.Size = New System.Drawing.Size(68, 22)
        Me.txtCodeP.TabIndex = 0
        Me.txtCodeP.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonFocused
        Me.txtCodeP.WatermarkFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCodeP.WatermarkText = "코드"
        '
        'sTab
        '
        '
        '
        '
        '
        '
        '
        Me.sTab.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.sTab.ControlBox.MenuBox.Name = ""
        Me.sTab.ControlBox.MenuBox.Visible = False
        Me.sTab.ControlBox.Name = ""
        Me.sTab.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTab.ControlBox.MenuBox, Me.sTab.ControlBox.CloseBox})
        Me.sTab.Controls.Add(Me.SuperTabControlPanel1)
        Me.sTab.Controls.Add(Me.SuperTabControlPanel2)
        Me.sTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTab.Location = New System.Drawing.Point(0, 0)
        Me.sTab.Name = "sTab"
        Me.sTab.ReorderTabsEnabled = True
        Me.sTab.SelectedTabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTab.SelectedTabIndex = 0
        Me.sTab.Size = New System.Drawing.Size(837, 390)
        Me.sTab.TabFont = New System.Drawing.Font("돋움", 9.0!)
        Me.sTab.TabIndex = 472
        Me.sTab.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.btnExit})
        Me.sTab.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx5)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx1)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx2)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(837, 362)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx5.Controls.Add(Me.lblColorO)
        Me.PanelEx5.Controls.Add(Me.LabelX3)
        Me.PanelEx5.Controls.Add(Me.cmbCenterNameO)
        Me.PanelEx5.Controls.Add(Me.LabelX2)
        Me.PanelEx5.Controls.Add(Me.cmbUserO)
        Me.PanelEx5.Controls.Add(Me.btnDeleteO)
        Me.PanelEx5.Controls.Add(Me.btnSaveO)
        Me.PanelEx5.Controls.Add(Me.sprO)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx5.Location = New System.Drawing.Point(517, 5)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(311, 350)
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx5.Style.MarginLeft = 7
        Me.PanelEx5.Style.MarginTop = 7
        Me.PanelEx5.TabIndex = 475
        Me.PanelEx5.Text = "담당자등록"
        '
        'lblColorO
        '
        Me.lblColorO.BackColor = System.Drawing.Color.Black
        Me.lblColorO.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblColorO.BackgroundStyle.BorderBottomWidth = 1
        Me.lblColorO.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.lblColorO.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblColorO.BackgroundStyle.BorderLeftWidth = 1
        Me.lblColorO.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblColorO.BackgroundStyle.BorderRightWidth = 1
        Me.lblColorO.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblColorO.BackgroundStyle.BorderTopWidth = 1
        Me.lblColorO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblColorO.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.lblColorO.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblColorO.Location = New System.Drawing.Point(253, 33)
        Me.lblColorO.Name = "lblColorO"
        Me.lblColorO.Size = New System.Drawing.Size(34, 19)
        Me.lblColorO.TabIndex = 459
        Me.lblColorO.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(19, 59)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(68, 22)
        Me.LabelX3.TabIndex = 456
        Me.LabelX3.Text = "센터명칭"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbCenterNameO
        '
        Me.cmbCenterNameO.DisplayMember = "Text"
        Me.cmbCenterNameO.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCenterNameO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCenterNameO.FormattingEnabled = True
        Me.cmbCenterNameO.ItemHeight = 17
        Me.cmbCenterNameO.Location = New System.Drawing.Point(93, 59)
        Me.cmbCenterNameO.Name = "cmbCenterNameO"
        Me.cmbCenterNameO.Size = New System.Drawing.Size(194, 23)
        Me.cmbCenterNameO.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbCenterNameO.TabIndex = 455
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(19, 31)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(68, 22)
        Me.LabelX2.TabIndex = 454
        Me.LabelX2.Text = "담당자"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbUserO
        '
        Me.cmbUserO.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUserO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserO.FormattingEnabled = True
        Me.cmbUserO.ItemHeight = 17
        Me.cmbUserO.Location = New System.Drawing.Point(93, 31)
        Me.cmbUserO.Name = "cmbUserO"
        Me.cmbUserO.Size = New System.Drawing.Size(152, 23)
        Me.cmbUserO.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbUserO.TabIndex = 453
        '
        'btnDeleteO
        '
        Me.btnDeleteO.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDeleteO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteO.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDeleteO.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDeleteO.Location = New System.Drawing.Point(285, 3)
        Me.btnDeleteO.Name = "btnDeleteO"
        Me.btnDeleteO.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnDeleteO.Size = New System.Drawing.Size(20, 17)
        Me.btnDeleteO.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnDeleteO.Symbol = ChrW(&HF014)
        Me.btnDeleteO.SymbolSize = 10.0!
        Me.btnDeleteO.TabIndex = 452
        '
        'btnSaveO
        '
        Me.btnSaveO.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSaveO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveO.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSaveO.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSaveO.Location = New System.Drawing.Point(259, 3)
        Me.btnSaveO.Name = "btnSaveO"
        Me.btnSaveO.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSaveO.Size = New System.Drawing.Size(20, 17)
        Me.btnSaveO.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSaveO.Symbol = ChrW(&HF0C7)
        Me.btnSaveO.SymbolSize = 10.0!
        Me.btnSaveO.TabIndex = 451
        '
        'sprO
        '
        Me.sprO.AccessibleDescription = ""
        Me.sprO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprO.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprO.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprO.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprO.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprO.HorizontalScrollBar.Renderer = FlatScrollBarRenderer7
        Me.sprO.HorizontalScrollBar.TabIndex = 62
        Me.sprO.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprO.Location = New System.Drawing.Point(19, 88)
        Me.sprO.Name = "sprO"
        Me.sprO.RetainSelectionBlock = False
        Me.sprO.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprO_Sheet1})
        Me.sprO.Size = New System.Drawing.Size(268, 256)
        Me.sprO.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprO.TabIndex = 2
        Me.sprO.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprO.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprO.VerticalScrollBar.Renderer = FlatScrollBarRenderer8
        Me.sprO.VerticalScrollBar.TabIndex = 63
        '
        'sprO_Sheet1
        '
        Me.sprO_Sheet1.Reset()
        Me.sprO_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprO_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprO_Sheet1.ColumnCount = 4
        Me.sprO_Sheet1.RowCount = 1
        Me.sprO_Sheet1.RowHeader.ColumnCount = 0
        Me.sprO_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprO_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprO_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprO_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprO_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprO_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprO_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprO_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprO_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "ID"
        Me.sprO_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "이름"
        Me.sprO_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "센터"
        Me.sprO_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "색"
        Me.sprO_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprO_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprO_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprO_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprO_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprO_Sheet1.Columns.Get(0).Label = "ID"
        Me.sprO_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprO_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprO_Sheet1.Columns.Get(1).Label = "이름"
        Me.sprO_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprO_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprO_Sheet1.Columns.Get(2).Label = "센터"
        Me.sprO_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprO_Sheet1.Columns.Get(2).Width = 107.0!
        Me.sprO_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprO_Sheet1.Columns.Get(3).Label = "색"
        Me.sprO_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprO_Sheet1.Columns.Get(3).Width = 22.0!
        Me.sprO_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprO_Sheet1.DefaultStyle.Locked = False
        Me.sprO_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprO_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprO_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprO_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprO_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprO_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprO_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprO_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprO_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprO_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprO_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprO_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprO_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprO_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprO_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprO_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprO_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprO_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprO_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprO_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprO_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "센터/장비 등록"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.PanelEx3)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(837, 362)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "종류/시간 등록"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolColor = System.Drawing.Color.Red
        Me.btnExit.SymbolSize = 12.0!
        Me.btnExit.Text = "종료"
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
        Me.UserResizeControl1.Size = New System.Drawing.Size(837, 390)
        Me.UserResizeControl1.TabIndex = 451
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(837, 390)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'FrmEMRTooSeokCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(837, 390)
        Me.Controls.Add(Me.sTab)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRTooSeokCode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "투석실 기초코드 등록"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprM_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.sprN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprN_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.dtiHm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprP_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTab.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        CType(Me.sprO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprO_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprM As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprM_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents txtMyungM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCodeM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprN As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprN_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents txtMyungN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCodeN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnDeleteM As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSaveM As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDeleteN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSaveN As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbCenterN As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnDeleteP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSaveP As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SprP As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SprP_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents txtMyungP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCodeP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents sTab As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbCenterNameO As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbUserO As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnDeleteO As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSaveO As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprO As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprO_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblColorO As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiHm As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
End Class
