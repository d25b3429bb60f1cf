<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class userOrderSend
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnSend = New DevComponents.DotNetBar.ButtonX()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.UserYs = New cspControls.UserYsSearch()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.UserMc = New cspControls.UserMcSearch()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.sprYsList = New FarPoint.Win.Spread.FpSpread()
        Me.sprYsList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.sprYsList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYsList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btnSend)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(760, 25)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 6
        '
        'btnSend
        '
        Me.btnSend.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSend.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSend.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSend.Location = New System.Drawing.Point(573, 2)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSend.Size = New System.Drawing.Size(107, 21)
        Me.btnSend.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSend.TabIndex = 2
        Me.btnSend.Text = "진료실 처방 전송"
        Me.btnSend.TextColor = System.Drawing.Color.Maroon
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnClose.Location = New System.Drawing.Point(682, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnClose.Size = New System.Drawing.Size(75, 21)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "닫기"
        '
        'TabControl1
        '
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(362, 470)
        Me.TabControl1.TabIndex = 7
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.SingleLineFixed
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.UserYs)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(362, 444)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'UserYs
        '
        Me.UserYs.BackColor = System.Drawing.Color.White
        Me.UserYs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserYs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserYs.Location = New System.Drawing.Point(1, 1)
        Me.UserYs.Name = "UserYs"
        Me.UserYs.Size = New System.Drawing.Size(360, 442)
        Me.UserYs.TabIndex = 0
        Me.UserYs.비급여 = False
        Me.UserYs.원내 = True
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "약수가조회"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.UserMc)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(362, 444)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'UserMc
        '
        Me.UserMc.BackColor = System.Drawing.Color.White
        Me.UserMc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserMc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserMc.Location = New System.Drawing.Point(1, 1)
        Me.UserMc.Name = "UserMc"
        Me.UserMc.Size = New System.Drawing.Size(360, 442)
        Me.UserMc.TabIndex = 0
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "묶음조회"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(362, 25)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 470)
        Me.Splitter1.TabIndex = 8
        Me.Splitter1.TabStop = False
        '
        'sprYsList
        '
        Me.sprYsList.AccessibleDescription = "sprYsList, Sheet1, Row 0, Column 0, "
        Me.sprYsList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprYsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprYsList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYsList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprYsList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprYsList.Location = New System.Drawing.Point(365, 25)
        Me.sprYsList.Name = "sprYsList"
        Me.sprYsList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYsList_Sheet1})
        Me.sprYsList.Size = New System.Drawing.Size(395, 470)
        Me.sprYsList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprYsList.TabIndex = 16
        Me.sprYsList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYsList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprYsList.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprYsList_Sheet1
        '
        Me.sprYsList_Sheet1.Reset()
        Me.sprYsList_Sheet1.SheetName = "Sheet1"
        Me.sprYsList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprYsList_Sheet1.ColumnCount = 9
        Me.sprYsList_Sheet1.RowCount = 5
        Me.sprYsList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprYsList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprYsList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprYsList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprYsList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprYsList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "G"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "예"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "일투"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "D"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "총투"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "용법"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "참고사항"
        Me.sprYsList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprYsList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprYsList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.ColumnHeader.Rows.Get(0).Height = 29.0!
        Me.sprYsList_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.sprYsList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYsList_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprYsList_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprYsList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(0).Width = 65.0!
        Me.sprYsList_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.sprYsList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYsList_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprYsList_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprYsList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(1).Width = 151.0!
        Me.sprYsList_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.sprYsList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYsList_Sheet1.Columns.Get(2).Label = "G"
        Me.sprYsList_Sheet1.Columns.Get(2).Tag = "G"
        Me.sprYsList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(2).Width = 18.0!
        Me.sprYsList_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.sprYsList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYsList_Sheet1.Columns.Get(3).Label = "예"
        Me.sprYsList_Sheet1.Columns.Get(3).Tag = "예"
        Me.sprYsList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(3).Width = 18.0!
        NumberCellType1.DecimalPlaces = 4
        NumberCellType1.MaximumValue = 99999.0R
        NumberCellType1.MinimumValue = 0.0R
        Me.sprYsList_Sheet1.Columns.Get(4).CellType = NumberCellType1
        Me.sprYsList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYsList_Sheet1.Columns.Get(4).Label = "일투"
        Me.sprYsList_Sheet1.Columns.Get(4).Tag = "일투"
        Me.sprYsList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(4).Width = 50.0!
        NumberCellType2.DecimalPlaces = 0
        NumberCellType2.MaximumValue = 999.0R
        NumberCellType2.MinimumValue = 1.0R
        Me.sprYsList_Sheet1.Columns.Get(5).CellType = NumberCellType2
        Me.sprYsList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYsList_Sheet1.Columns.Get(5).Label = "D"
        Me.sprYsList_Sheet1.Columns.Get(5).Tag = "D"
        Me.sprYsList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(5).Width = 18.0!
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.MaximumValue = 999.0R
        NumberCellType3.MinimumValue = -999.0R
        Me.sprYsList_Sheet1.Columns.Get(6).CellType = NumberCellType3
        Me.sprYsList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYsList_Sheet1.Columns.Get(6).Label = "총투"
        Me.sprYsList_Sheet1.Columns.Get(6).Tag = "총"
        Me.sprYsList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(6).Width = 22.0!
        Me.sprYsList_Sheet1.Columns.Get(7).CellType = TextCellType5
        Me.sprYsList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYsList_Sheet1.Columns.Get(7).Label = "용법"
        Me.sprYsList_Sheet1.Columns.Get(7).Tag = "용법"
        Me.sprYsList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(8).CellType = TextCellType6
        Me.sprYsList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYsList_Sheet1.Columns.Get(8).Label = "참고사항"
        Me.sprYsList_Sheet1.Columns.Get(8).Tag = "참고사항"
        Me.sprYsList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(8).Width = 163.0!
        Me.sprYsList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.DefaultStyle.Locked = False
        Me.sprYsList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprYsList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprYsList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprYsList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprYsList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprYsList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprYsList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprYsList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprYsList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprYsList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprYsList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprYsList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'userOrderSend
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprYsList)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Name = "userOrderSend"
        Me.Size = New System.Drawing.Size(760, 495)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.sprYsList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYsList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnSend As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents UserMc As cspControls.UserMcSearch
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents UserYs As cspControls.UserYsSearch
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents sprYsList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprYsList_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
