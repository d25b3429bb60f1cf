Partial Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm

    ' 참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    ' Windows Form 디자이너를 사용하여 수정하십시오.  
    ' 코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        CType(sprXray.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        CType(sprXray.HorizontalScrollBar, System.Windows.Forms.Control).Name = ""
        CType(sprXray.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Renderer = EnhancedScrollBarRenderer1
        sprXray.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        sprXray.Location = New System.Drawing.Point(1, 1)
        sprXray.Name = "sprXray"
        sprXray.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {sprXray_Xray})
        sprXray.Size = New System.Drawing.Size(575, 241)
        sprXray.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        sprXray.TabIndex = 16
        sprXray.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        '
        'sprXray_Xray
        '
        sprXray_Xray.Reset()
        sprXray_Xray.SheetName = "Xray"
        ' Formulas and custom names must be loaded with R1C1 reference style
        sprXray_Xray.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        sprXray_Xray.ColumnCount = 8
        sprXray_Xray.RowCount = 1
        sprXray_Xray.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        sprXray_Xray.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        sprXray_Xray.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        sprXray_Xray.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprXray_Xray.ColumnFooter.DefaultStyle.Locked = False
        sprXray_Xray.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        sprXray_Xray.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprXray_Xray.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        sprXray_Xray.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        sprXray_Xray.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprXray_Xray.ColumnFooterSheetCornerStyle.Locked = False
        sprXray_Xray.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        sprXray_Xray.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprXray_Xray.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        sprXray_Xray.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        sprXray_Xray.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        sprXray_Xray.ColumnHeader.Cells.Get(0, 3).Value = "Pacs"
        sprXray_Xray.ColumnHeader.Cells.Get(0, 4).Value = "일투"
        sprXray_Xray.ColumnHeader.Cells.Get(0, 5).Value = "D"
        sprXray_Xray.ColumnHeader.Cells.Get(0, 6).Value = "용법"
        sprXray_Xray.ColumnHeader.Cells.Get(0, 7).Value = "참고사항"
        sprXray_Xray.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        sprXray_Xray.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        sprXray_Xray.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprXray_Xray.ColumnHeader.DefaultStyle.Locked = False
        sprXray_Xray.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        sprXray_Xray.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprXray_Xray.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprXray_Xray.Columns.Get(0).Label = "일자"
        sprXray_Xray.Columns.Get(0).Tag = "일자"
        sprXray_Xray.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprXray_Xray.Columns.Get(0).Width = 75.0!
        sprXray_Xray.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        sprXray_Xray.Columns.Get(1).Label = "코드"
        sprXray_Xray.Columns.Get(1).Locked = True
        sprXray_Xray.Columns.Get(1).Tag = "코드"
        sprXray_Xray.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprXray_Xray.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        sprXray_Xray.Columns.Get(2).Label = "명칭"
        sprXray_Xray.Columns.Get(2).Locked = True
        sprXray_Xray.Columns.Get(2).Tag = "명칭"
        sprXray_Xray.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprXray_Xray.Columns.Get(2).Width = 300.0!
        sprXray_Xray.Columns.Get(3).Label = "Pacs"
        sprXray_Xray.Columns.Get(3).Tag = "Pacs"
        sprXray_Xray.Columns.Get(3).Width = 40.0!
        sprXray_Xray.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        sprXray_Xray.Columns.Get(4).Label = "일투"
        sprXray_Xray.Columns.Get(4).Locked = True
        sprXray_Xray.Columns.Get(4).Tag = "일투"
        sprXray_Xray.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprXray_Xray.Columns.Get(4).Width = 45.0!
        sprXray_Xray.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        sprXray_Xray.Columns.Get(5).Label = "D"
        sprXray_Xray.Columns.Get(5).Locked = True
        sprXray_Xray.Columns.Get(5).Tag = "D"
        sprXray_Xray.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprXray_Xray.Columns.Get(5).Width = 20.0!
        sprXray_Xray.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        sprXray_Xray.Columns.Get(6).Label = "용법"
        sprXray_Xray.Columns.Get(6).Locked = True
        sprXray_Xray.Columns.Get(6).Tag = "용법"
        sprXray_Xray.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprXray_Xray.Columns.Get(6).Width = 80.0!
        sprXray_Xray.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        sprXray_Xray.Columns.Get(7).Label = "참고사항"
        sprXray_Xray.Columns.Get(7).Locked = True
        sprXray_Xray.Columns.Get(7).Tag = "참고사항"
        sprXray_Xray.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprXray_Xray.Columns.Get(7).Width = 115.0!
        sprXray_Xray.DefaultStyle.BackColor = System.Drawing.Color.Empty
        sprXray_Xray.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        sprXray_Xray.DefaultStyle.Locked = False
        sprXray_Xray.DefaultStyle.Parent = "DataAreaDefault"
        sprXray_Xray.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        sprXray_Xray.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        sprXray_Xray.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprXray_Xray.FilterBar.DefaultStyle.Locked = False
        sprXray_Xray.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        sprXray_Xray.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprXray_Xray.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        sprXray_Xray.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        sprXray_Xray.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        sprXray_Xray.FilterBarHeaderStyle.Locked = False
        sprXray_Xray.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        sprXray_Xray.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        sprXray_Xray.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.GrayAreaBackColor = System.Drawing.Color.White
        sprXray_Xray.RowHeader.Columns.Default.Resizable = False
        sprXray_Xray.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        sprXray_Xray.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        sprXray_Xray.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprXray_Xray.RowHeader.DefaultStyle.Locked = False
        sprXray_Xray.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        sprXray_Xray.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprXray_Xray.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        sprXray_Xray.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        sprXray_Xray.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        sprXray_Xray.SheetCornerStyle.Locked = False
        sprXray_Xray.SheetCornerStyle.Parent = "CornerEnhanced"
        sprXray_Xray.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        sprXray_Xray.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        sprXray_Xray.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabiInfo_Xray
        '
        tabiInfo_Xray.AttachedControl = TabControlPanel6
        tabiInfo_Xray.Name = "tabiInfo_Xray"
        tabiInfo_Xray.Text = "Xray"
        '
        'tabInfo1
        '
        tabInfo1.BackColor = System.Drawing.Color.White
        tabInfo1.CanReorderTabs = True
        tabInfo1.ColorScheme.TabBackground = System.Drawing.Color.White
        tabInfo1.ColorScheme.TabBorder = System.Drawing.Color.Black
        tabInfo1.ColorScheme.TabItemBackground = System.Drawing.Color.LightGray
        tabInfo1.Controls.Add(Me.TabControlPanel1)
        tabInfo1.Controls.Add(Me.pnlNurseRecord_Ib)
        tabInfo1.Controls.Add(Me.pnlNurseRecord_We)
        tabInfo1.Controls.Add(Me.pnlIOSheet)
        tabInfo1.Controls.Add(Me.pnlVital)
        tabInfo1.Dock = System.Windows.Forms.DockStyle.Fill
        tabInfo1.FixedTabSize = New System.Drawing.Size(73, 0)
        tabInfo1.Location = New System.Drawing.Point(3, 3)
        tabInfo1.Name = "tabInfo1"
        tabInfo1.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        tabInfo1.SelectedTabIndex = 0
        tabInfo1.Size = New System.Drawing.Size(653, 243)
        tabInfo1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        tabInfo1.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        tabInfo1.TabIndex = 0
        tabInfo1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        tabInfo1.Tabs.Add(Me.tabiInfo_Kicho)
        tabInfo1.Tabs.Add(Me.tabiInfo_Vital)
        tabInfo1.Tabs.Add(Me.tabiInfo_NsWe)
        tabInfo1.Tabs.Add(Me.tabiInfo_NsIb)
        tabInfo1.Tabs.Add(Me.tabiInfo_IOSheet)
        tabInfo1.Text = "TabControl1"
        '
        'TabControlPanel1 
        '
        TabControlPanel1.Controls.Add(Me.UserOrderSend1)
        TabControlPanel1.Controls.Add(Me.gpnlPA)
        TabControlPanel1.Controls.Add(Me.sprKichoGumsa)
        TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        TabControlPanel1.Location = New System.Drawing.Point(76, 0)
        TabControlPanel1.Name = "TabControlPanel1"
        TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        TabControlPanel1.Size = New System.Drawing.Size(577, 243)
        TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.LightGray
        TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.White
        TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.Black
        TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Top Or DevComponents.DotNetBar.eBorderSide.Right) _
        Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        TabControlPanel1.TabIndex = 1
        TabControlPanel1.TabItem = Me.tabiInfo_Kicho
        '
        'gpnlPA
        '
        Me.gpnlPA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gpnlPA.BackColor = System.Drawing.Color.Transparent
        Me.gpnlPA.CanvasColor = System.Drawing.SystemColors.Control
        Me.gpnlPA.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.gpnlPA.Controls.Add(Me.UserPickupActing1)
        Me.gpnlPA.DisabledBackColor = System.Drawing.Color.Empty
        Me.gpnlPA.Location = New System.Drawing.Point(32, 53)
        Me.gpnlPA.Name = "gpnlPA"
        Me.gpnlPA.Size = New System.Drawing.Size(328, 145)
        Me.gpnlPA.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.gpnlPA.Style.BackColorGradientAngle = 90
        Me.gpnlPA.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.gpnlPA.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gpnlPA.Style.BorderBottomWidth = 1
        Me.gpnlPA.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.gpnlPA.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gpnlPA.Style.BorderLeftWidth = 1
        Me.gpnlPA.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gpnlPA.Style.BorderRightWidth = 1
        Me.gpnlPA.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gpnlPA.Style.BorderTopWidth = 1
        Me.gpnlPA.Style.CornerDiameter = 4
        Me.gpnlPA.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.gpnlPA.Style.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gpnlPA.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.gpnlPA.Style.TextColor = System.Drawing.Color.Black
        Me.gpnlPA.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.gpnlPA.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.gpnlPA.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.gpnlPA.TabIndex = 418
        Me.gpnlPA.Text = "수술 처방 Pickup/Acting"
        '
        'UserPickupActing1
        '
        Me.UserPickupActing1.Date = New Date(2017, 1, 2, 0, 0, 0, 0)
        Me.UserPickupActing1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserPickupActing1.Location = New System.Drawing.Point(0, 0)
        Me.UserPickupActing1.Name = "UserPickupActing1"
        Me.UserPickupActing1.Size = New System.Drawing.Size(322, 121)
        Me.UserPickupActing1.TabIndex = 337
        '
        'sprKichoGumsa
        '
        sprKichoGumsa.AccessibleDescription = "sprCBSk, 상병내역, Row 0, Column 0, "
        Me.sprKichoGumsa.AllowDragDrop = True
        sprKichoGumsa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        sprKichoGumsa.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        sprKichoGumsa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprKichoGumsa.EditModeReplace = True
        CType(Me.sprKichoGumsa.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        CType(Me.sprKichoGumsa.HorizontalScrollBar, System.Windows.Forms.Control).Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CType(Me.sprKichoGumsa.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Renderer = FlatScrollBarRenderer1
        Me.sprKichoGumsa.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprKichoGumsa.Location = New System.Drawing.Point(1, 1)
        Me.sprKichoGumsa.Name = "sprKichoGumsa"
        Me.sprKichoGumsa.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprKichoGumsa_기초검사})
        Me.sprKichoGumsa.Size = New System.Drawing.Size(575, 241)
        Me.sprKichoGumsa.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprKichoGumsa.TabIndex = 2
        Me.sprKichoGumsa.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.Always
        Me.sprKichoGumsa.TabStripInsertTab = False
        Me.sprKichoGumsa.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprKichoGumsa.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Fixed
        CType(Me.sprKichoGumsa.VerticalScrollBar, FarPoint.Win.Spread.FpScrollBar).Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        CType(Me.sprKichoGumsa.VerticalScrollBar, System.Windows.Forms.Control).Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        CType(Me.sprKichoGumsa.VerticalScrollBar, FarPoint.Win.Spread.FpScrollBar).Renderer = FlatScrollBarRenderer2
        '
        'sprKichoGumsa_기초검사
        '
        Me.sprKichoGumsa_기초검사.Reset()
        Me.sprKichoGumsa_기초검사.SheetName = "기초검사"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprKichoGumsa_기초검사.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprKichoGumsa_기초검사.ColumnCount = 13
        Me.sprKichoGumsa_기초검사.RowCount = 1
        Me.sprKichoGumsa_기초검사.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprKichoGumsa_기초검사.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprKichoGumsa_기초검사.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKichoGumsa_기초검사.ColumnFooter.DefaultStyle.Locked = False
        Me.sprKichoGumsa_기초검사.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprKichoGumsa_기초검사.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKichoGumsa_기초검사.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprKichoGumsa_기초검사.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprKichoGumsa_기초검사.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKichoGumsa_기초검사.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprKichoGumsa_기초검사.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprKichoGumsa_기초검사.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKichoGumsa_기초검사.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprKichoGumsa_기초검사.ColumnHeader.Cells.Get(0, 0).Value = "검사일자"
        Me.sprKichoGumsa_기초검사.ColumnHeader.Cells.Get(0, 1).Value = "시간"
        Me.sprKichoGumsa_기초검사.ColumnHeader.Cells.Get(0, 12).Value = "UserName"
        Me.sprKichoGumsa_기초검사.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprKichoGumsa_기초검사.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKichoGumsa_기초검사.ColumnHeader.DefaultStyle.Locked = False
        Me.sprKichoGumsa_기초검사.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprKichoGumsa_기초검사.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKichoGumsa_기초검사.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprKichoGumsa_기초검사.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2025, 4, 17, 20, 23, 31, 0)
        Me.sprKichoGumsa_기초검사.Columns.Get(0).CellType = DateTimeCellType1
        Me.sprKichoGumsa_기초검사.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(0).Label = "검사일자"
        Me.sprKichoGumsa_기초검사.Columns.Get(0).Tag = "검사일자"
        Me.sprKichoGumsa_기초검사.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(0).Width = 70.0!
        DateTimeCellType2.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.TimeDefault = New Date(2025, 4, 17, 20, 24, 1, 0)
        DateTimeCellType2.UserDefinedFormat = "HH:mm"
        Me.sprKichoGumsa_기초검사.Columns.Get(1).CellType = DateTimeCellType2
        Me.sprKichoGumsa_기초검사.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(1).Label = "시간"
        Me.sprKichoGumsa_기초검사.Columns.Get(1).Tag = "시간"
        Me.sprKichoGumsa_기초검사.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(2).Tag = "g1"
        Me.sprKichoGumsa_기초검사.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(2).Width = 80.0!
        Me.sprKichoGumsa_기초검사.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(3).Tag = "g2"
        Me.sprKichoGumsa_기초검사.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(3).Width = 80.0!
        Me.sprKichoGumsa_기초검사.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(4).Tag = "g3"
        Me.sprKichoGumsa_기초검사.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(4).Width = 80.0!
        Me.sprKichoGumsa_기초검사.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(5).Tag = "g4"
        Me.sprKichoGumsa_기초검사.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(5).Width = 80.0!
        Me.sprKichoGumsa_기초검사.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(6).Tag = "g5"
        Me.sprKichoGumsa_기초검사.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(6).Width = 80.0!
        Me.sprKichoGumsa_기초검사.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(7).Tag = "g6"
        Me.sprKichoGumsa_기초검사.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(7).Width = 80.0!
        Me.sprKichoGumsa_기초검사.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(8).Tag = "g7"
        Me.sprKichoGumsa_기초검사.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(8).Width = 80.0!
        Me.sprKichoGumsa_기초검사.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(9).Tag = "g8"
        Me.sprKichoGumsa_기초검사.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(9).Width = 80.0!
        Me.sprKichoGumsa_기초검사.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(10).Tag = "g9"
        Me.sprKichoGumsa_기초검사.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(10).Width = 80.0!
        Me.sprKichoGumsa_기초검사.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(11).Tag = "g10"
        Me.sprKichoGumsa_기초검사.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(11).Width = 80.0!
        Me.sprKichoGumsa_기초검사.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(12).Label = "UserName"
        Me.sprKichoGumsa_기초검사.Columns.Get(12).Locked = True
        Me.sprKichoGumsa_기초검사.Columns.Get(12).Tag = "UserName"
        Me.sprKichoGumsa_기초검사.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprKichoGumsa_기초검사.Columns.Get(12).Width = 80.0!
        Me.sprKichoGumsa_기초검사.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.DefaultStyle.Locked = False
        Me.sprKichoGumsa_기초검사.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprKichoGumsa_기초검사.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKichoGumsa_기초검사.FilterBar.DefaultStyle.Locked = False
        Me.sprKichoGumsa_기초검사.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprKichoGumsa_기초검사.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKichoGumsa_기초검사.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprKichoGumsa_기초검사.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKichoGumsa_기초검사.FilterBarHeaderStyle.Locked = False
        Me.sprKichoGumsa_기초검사.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprKichoGumsa_기초검사.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKichoGumsa_기초검사.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprKichoGumsa_기초검사.RowHeader.Columns.Default.Resizable = False
        Me.sprKichoGumsa_기초검사.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprKichoGumsa_기초검사.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKichoGumsa_기초검사.RowHeader.DefaultStyle.Locked = False
        Me.sprKichoGumsa_기초검사.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprKichoGumsa_기초검사.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKichoGumsa_기초검사.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprKichoGumsa_기초검사.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprKichoGumsa_기초검사.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprKichoGumsa_기초검사.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKichoGumsa_기초검사.SheetCornerStyle.Locked = False
        Me.sprKichoGumsa_기초검사.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprKichoGumsa_기초검사.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKichoGumsa_기초검사.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprKichoGumsa_기초검사.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabiInfo_Kicho
        '
        Me.tabiInfo_Kicho.AttachedControl = Me.TabControlPanel1
        Me.tabiInfo_Kicho.Name = "tabiInfo_Kicho"
        Me.tabiInfo_Kicho.Text = "기초검사"
        '
        'pnlNurseRecord_Ib
        '
        Me.pnlNurseRecord_Ib.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlNurseRecord_Ib.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNurseRecord_Ib.Location = New System.Drawing.Point(76, 0)
        Me.pnlNurseRecord_Ib.Name = "pnlNurseRecord_Ib"
        Me.pnlNurseRecord_Ib.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlNurseRecord_Ib.Size = New System.Drawing.Size(577, 243)
        Me.pnlNurseRecord_Ib.Style.BackColor1.Color = System.Drawing.Color.LightGray
        Me.pnlNurseRecord_Ib.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlNurseRecord_Ib.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlNurseRecord_Ib.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.pnlNurseRecord_Ib.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Top Or DevComponents.DotNetBar.eBorderSide.Right) _
        Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnlNurseRecord_Ib.TabIndex = 23
        Me.pnlNurseRecord_Ib.TabItem = Me.tabiInfo_NsIb
        '
        'tabiInfo_NsIb
        '
        Me.tabiInfo_NsIb.AttachedControl = Me.pnlNurseRecord_Ib
        Me.tabiInfo_NsIb.Name = "tabiInfo_NsIb"
        Me.tabiInfo_NsIb.Text = "간호(입원)"
        '
        'pnlNurseRecord_We
        '
        Me.pnlNurseRecord_We.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlNurseRecord_We.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNurseRecord_We.Location = New System.Drawing.Point(76, 0)
        Me.pnlNurseRecord_We.Name = "pnlNurseRecord_We"
        Me.pnlNurseRecord_We.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlNurseRecord_We.Size = New System.Drawing.Size(577, 243)
        Me.pnlNurseRecord_We.Style.BackColor1.Color = System.Drawing.Color.LightGray
        Me.pnlNurseRecord_We.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlNurseRecord_We.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlNurseRecord_We.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.pnlNurseRecord_We.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Top Or DevComponents.DotNetBar.eBorderSide.Right) _
        Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnlNurseRecord_We.TabIndex = 13
        Me.pnlNurseRecord_We.TabItem = Me.tabiInfo_NsWe
        '
        'tabiInfo_NsWe
        '
        Me.tabiInfo_NsWe.AttachedControl = Me.pnlNurseRecord_We
        Me.tabiInfo_NsWe.Name = "tabiInfo_NsWe"
        Me.tabiInfo_NsWe.Text = "간호(외래)"
        '
        'pnlIOSheet
        '
        Me.pnlIOSheet.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlIOSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlIOSheet.Location = New System.Drawing.Point(76, 0)
        Me.pnlIOSheet.Name = "pnlIOSheet"
        Me.pnlIOSheet.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlIOSheet.Size = New System.Drawing.Size(577, 243)
        Me.pnlIOSheet.Style.BackColor1.Color = System.Drawing.Color.LightGray
        Me.pnlIOSheet.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlIOSheet.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlIOSheet.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.pnlIOSheet.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Top Or DevComponents.DotNetBar.eBorderSide.Right) _
        Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnlIOSheet.TabIndex = 9
        Me.pnlIOSheet.TabItem = Me.tabiInfo_IOSheet
        '
        'tabiInfo_IOSheet
        '
        Me.tabiInfo_IOSheet.AttachedControl = Me.pnlIOSheet
        Me.tabiInfo_IOSheet.Name = "tabiInfo_IOSheet"
        Me.tabiInfo_IOSheet.Text = "I/O Sheet"
        '
        'pnlVital
        '
        Me.pnlVital.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlVital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlVital.Location = New System.Drawing.Point(76, 0)
        Me.pnlVital.Name = "pnlVital"
        Me.pnlVital.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlVital.Size = New System.Drawing.Size(577, 243)
        Me.pnlVital.Style.BackColor1.Color = System.Drawing.Color.LightGray
        Me.pnlVital.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlVital.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlVital.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.pnlVital.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Top Or DevComponents.DotNetBar.eBorderSide.Right) _
        Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnlVital.TabIndex = 5
        Me.pnlVital.TabItem = Me.tabiInfo_Vital
        '
        'tabiInfo_Vital
        '
        Me.tabiInfo_Vital.AttachedControl = Me.pnlVital
        Me.tabiInfo_Vital.Name = "tabiInfo_Vital"
        Me.tabiInfo_Vital.Text = "바이탈사인"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.UserSelect1)
        Me.GroupBox3.Controls.Add(Me.pnlBar)
        Me.GroupBox3.Controls.Add(Me.tabList)
        Me.GroupBox3.Controls.Add(Me.sprList)
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Controls.Add(Me.cmb_S_Room)
        Me.GroupBox3.Controls.Add(Me.LabelX22)
        Me.GroupBox3.Controls.Add(Me.cmb_S_Doctor)
        Me.GroupBox3.Controls.Add(Me.LabelX21)
        Me.GroupBox3.Controls.Add(Me.btnRe)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(665, 459)
        Me.GroupBox3.TabIndex = 335
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "환자 리스트"
        '
        'UserSelect1
        '
        Me.UserSelect1.BackColor = System.Drawing.SystemColors.Highlight
        Me.UserSelect1.Location = New System.Drawing.Point(461, 187)
        Me.UserSelect1.Name = "UserSelect1"
        Me.UserSelect1.Size = New System.Drawing.Size(182, 46)
        Me.UserSelect1.TabIndex = 63
        Me.UserSelect1.Visible = False
        '
        'pnlBar
        '
        Me.pnlBar.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBar.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.pnlBar.Controls.Add(Me.Bar)
        Me.pnlBar.Controls.Add(Me.LabelX27)
        Me.pnlBar.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBar.Location = New System.Drawing.Point(133, 168)
        Me.pnlBar.Name = "pnlBar"
        Me.pnlBar.Size = New System.Drawing.Size(280, 77)
        Me.pnlBar.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBar.Style.BackColor1.Color = System.Drawing.Color.DimGray
        Me.pnlBar.Style.BackColor2.Color = System.Drawing.Color.Silver
        Me.pnlBar.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlBar.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.pnlBar.Style.BorderWidth = 5
        Me.pnlBar.Style.Font = New System.Drawing.Font("맑은 고딕", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlBar.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlBar.Style.GradientAngle = 90
        Me.pnlBar.Style.WordWrap = True
        Me.pnlBar.TabIndex = 414
        Me.pnlBar.Visible = False
        '
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Location = New System.Drawing.Point(9, 45)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(263, 23)
        Me.Bar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.Bar.TabIndex = 0
        Me.Bar.TextVisible = True
        '
        'LabelX27
        '
        Me.LabelX27.AutoSize = True
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX27.ForeColor = System.Drawing.Color.White
        Me.LabelX27.Location = New System.Drawing.Point(8, 10)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(264, 29)
        Me.LabelX27.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61446)
        Me.LabelX27.TabIndex = 1
        Me.LabelX27.Text = "환자의 정보를 읽는 중입니다."
        '
        'tabList
        '
        Me.tabList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabList.AutoHideSystemBox = True
        Me.tabList.AutoSelectAttachedControl = True
        Me.tabList.CanReorderTabs = False
        Me.tabList.CloseButtonVisible = False
        Me.tabList.ColorScheme.TabBackground = System.Drawing.Color.Transparent
        Me.tabList.ColorScheme.TabBackground2 = System.Drawing.Color.Transparent
        Me.tabList.ColorScheme.TabBorder = System.Drawing.Color.Empty
        Me.tabList.ColorScheme.TabItemBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(248, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(247, Byte), Integer)), 1.0!)})
        Me.tabList.ColorScheme.TabItemHotBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(235, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(168, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(89, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(141, Byte), Integer)), 1.0!)})
        Me.tabList.ColorScheme.TabItemSelectedBackgroundColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.White, 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 0.45!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer)), 1.0!)})
        Me.tabList.Location = New System.Drawing.Point(6, 45)
        Me.tabList.Name = "tabList"
        Me.tabList.SelectedTab = Me.tabiList_All
        Me.tabList.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabList.Size = New System.Drawing.Size(544, 23)
        Me.tabList.Style = DevComponents.DotNetBar.eTabStripStyle.OneNote
        Me.tabList.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Top
        Me.tabList.TabIndex = 38
        Me.tabList.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabList.Tabs.Add(Me.tabiList_All)
        Me.tabList.Tabs.Add(Me.tabiList_Yeyak)
        Me.tabList.Tabs.Add(Me.tabiList_Susul)
        Me.tabList.Tabs.Add(Me.tabiList_Heal)
        Me.tabList.Tabs.Add(Me.tabiList_Complete)
        Me.tabList.Tabs.Add(Me.tabiList_Tomorrow)
        Me.tabList.Text = "TabStrip1"
        '
        'tabiList_All
        '
        Me.tabiList_All.Name = "tabiList_All"
        Me.tabiList_All.Text = "전체"
        '
        'tabiList_Yeyak
        '
        Me.tabiList_Yeyak.Name = "tabiList_Yeyak"
        Me.tabiList_Yeyak.Text = "예약/확정"
        '
        'tabiList_Susul
        '
        Me.tabiList_Susul.Name = "tabiList_Susul"
        Me.tabiList_Susul.Text = "수술중"
        '
        'tabiList_Heal
        '
        Me.tabiList_Heal.Name = "tabiList_Heal"
        Me.tabiList_Heal.Text = "회복"
        '
        'tabiList_Complete
        '
        Me.tabiList_Complete.Name = "tabiList_Complete"
        Me.tabiList_Complete.Text = "완료"
        '
        'tabiList_Tomorrow
        '
        Me.tabiList_Tomorrow.Name = "tabiList_Tomorrow"
        Me.tabiList_Tomorrow.Text = "당일 이후 예약환자리스트"
        '
        'sprList
        '
        sprList.AccessibleDescription = "sprList, 리스트, Row 0, Column 0"
        Me.sprList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        sprList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprList.Location = New System.Drawing.Point(6, 68)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1, Me.sprList_Sheet2})
        Me.sprList.Size = New System.Drawing.Size(653, 384)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 37
        Me.sprList.TabStripInsertTab = False
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "리스트"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 13
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "State"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "구분"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Date"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Time"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Chart"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Name"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Sex"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "O/I"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "Op.Dr"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "Diagnosis.N"
    End Sub

End Class
