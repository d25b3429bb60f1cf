Partial Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim GcTextBoxCellType1 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType2 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer20 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim FlatScrollBarRenderer7 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer8 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer21 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim FlatScrollBarRenderer9 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer10 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer22 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Me.sprResult_Sheet1.Columns.Get(53).Width = 70.0!
        Me.sprResult_Sheet1.Columns.Get(54).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(54).Label = "이전시작일자"
        Me.sprResult_Sheet1.Columns.Get(54).Locked = True
        Me.sprResult_Sheet1.Columns.Get(54).Tag = "이전시작일자"
        Me.sprResult_Sheet1.Columns.Get(54).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(54).Visible = False
        Me.sprResult_Sheet1.Columns.Get(54).Width = 130.0!
        Me.sprResult_Sheet1.Columns.Get(55).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(55).Label = "이전종료일시"
        Me.sprResult_Sheet1.Columns.Get(55).Locked = True
        Me.sprResult_Sheet1.Columns.Get(55).Tag = "이전종료일시"
        Me.sprResult_Sheet1.Columns.Get(55).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(55).Visible = False
        Me.sprResult_Sheet1.Columns.Get(55).Width = 130.0!
        GcTextBoxCellType1.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Bottom)
        GcTextBoxCellType1.ClearCollection = True
        GcTextBoxCellType1.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprResult_Sheet1.Columns.Get(56).CellType = GcTextBoxCellType1
        Me.sprResult_Sheet1.Columns.Get(56).Label = "이전결과"
        Me.sprResult_Sheet1.Columns.Get(56).Locked = True
        Me.sprResult_Sheet1.Columns.Get(56).Tag = "이전결과"
        Me.sprResult_Sheet1.Columns.Get(56).Visible = False
        Me.sprResult_Sheet1.Columns.Get(56).Width = 0.0!
        GcTextBoxCellType2.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Bottom)
        GcTextBoxCellType2.ClearCollection = True
        GcTextBoxCellType2.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprResult_Sheet1.Columns.Get(57).CellType = GcTextBoxCellType2
        Me.sprResult_Sheet1.Columns.Get(57).Label = "이전참고치"
        Me.sprResult_Sheet1.Columns.Get(57).Locked = True
        Me.sprResult_Sheet1.Columns.Get(57).Tag = "이전참고치"
        Me.sprResult_Sheet1.Columns.Get(57).Visible = False
        Me.sprResult_Sheet1.Columns.Get(57).Width = 0.0!
        Me.sprResult_Sheet1.Columns.Get(58).CellType = CheckBoxCellType7
        Me.sprResult_Sheet1.Columns.Get(58).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(58).Label = "계산항목"
        Me.sprResult_Sheet1.Columns.Get(58).Tag = "계산항목"
        Me.sprResult_Sheet1.Columns.Get(58).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(58).Width = 59.0!
        Me.sprResult_Sheet1.Columns.Get(59).CellType = CheckBoxCellType7
        Me.sprResult_Sheet1.Columns.Get(59).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(59).Label = "사구체여과율계산"
        Me.sprResult_Sheet1.Columns.Get(59).Tag = "사구체여과율계산"
        Me.sprResult_Sheet1.Columns.Get(59).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.Columns.Get(59).Width = 111.0!
        Me.sprResult_Sheet1.Columns.Get(60).Label = "eGFR 종류"
        Me.sprResult_Sheet1.Columns.Get(60).Tag = "eGFR 종류"
        Me.sprResult_Sheet1.Columns.Get(60).Width = 73.0!
        Me.sprResult_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.DefaultStyle.Locked = False
        Me.sprResult_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprResult_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprResult_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprResult_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprResult_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprResult_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprResult_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprResult_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprResult_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprResult_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        EnhancedRowHeaderRenderer20.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer20.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer20.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer20.Font = Nothing
        EnhancedRowHeaderRenderer20.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer20.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer20.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer20.Name = Nothing
        EnhancedRowHeaderRenderer20.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer20.VerticalAlignment = FarPoint.Win.VerticalAlignment.Bottom
        Me.sprResult_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer20
        Me.sprResult_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprResult_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprResult_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprResult_Sheet1.Protect = True
        Me.sprResult_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprResult_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprResult_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprResult_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprResult_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprResult_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprResult_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprResult_Sheet1.RowHeader.Visible = False
        Me.sprResult_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprResult_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprResult_Sheet1.SheetCornerStyle.Locked = False
        Me.sprResult_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprResult_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprResult_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sTabLab
        '
        Me.sTabLab.AutoSelectAttachedControl = False
        Me.sTabLab.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sTabLab.ContainerControlProcessDialogKey = True
        Me.sTabLab.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.sTabLab.ControlBox.MenuBox.Name = ""
        Me.sTabLab.ControlBox.Name = ""
        Me.sTabLab.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabLab.ControlBox.MenuBox, Me.sTabLab.ControlBox.CloseBox})
        Me.sTabLab.Dock = System.Windows.Forms.DockStyle.Top
        Me.sTabLab.Location = New System.Drawing.Point(0, 0)
        Me.sTabLab.Name = "sTabLab"
        Me.sTabLab.ReorderTabsEnabled = False
        Me.sTabLab.SelectedTabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabLab.SelectedTabIndex = 0
        Me.sTabLab.Size = New System.Drawing.Size(936, 26)
        Me.sTabLab.TabCloseButtonHot = Nothing
        Me.sTabLab.TabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabLab.TabIndex = 300
        Me.sTabLab.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1})
        Me.sTabLab.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.sTabLab.Text = "SuperTabStrip1"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Symbol = "59525"
        Me.SuperTabItem1.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.SuperTabItem1.SymbolSize = 8.0!
        Me.SuperTabItem1.Tag = "t000"
        Me.SuperTabItem1.Text = "전체"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.sprHistoryResult)
        Me.Panel3.Controls.Add(Me.Splitter1)
        Me.Panel3.Controls.Add(Me.sprHistory)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 504)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(936, 156)
        Me.Panel3.TabIndex = 301
        '
        'sprHistoryResult
        '
        Me.sprHistoryResult.AccessibleDescription = "sprHistoryResult, Sheet1, Row 0, Column 0, "
        Me.sprHistoryResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprHistoryResult.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprHistoryResult.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHistoryResult.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprHistoryResult.HorizontalScrollBar.Renderer = FlatScrollBarRenderer7
        Me.sprHistoryResult.Location = New System.Drawing.Point(229, 0)
        Me.sprHistoryResult.Name = "sprHistoryResult"
        Me.sprHistoryResult.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHistoryResult_Sheet1})
        Me.sprHistoryResult.Size = New System.Drawing.Size(707, 156)
        Me.sprHistoryResult.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprHistoryResult.TabIndex = 304
        Me.sprHistoryResult.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHistoryResult.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprHistoryResult.VerticalScrollBar.Renderer = FlatScrollBarRenderer8
        '
        'sprHistoryResult_Sheet1
        '
        Me.sprHistoryResult_Sheet1.Reset()
        Me.sprHistoryResult_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprHistoryResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHistoryResult_Sheet1.ColumnCount = 15
        Me.sprHistoryResult_Sheet1.RowCount = 10
        Me.sprHistoryResult_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHistoryResult_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistoryResult_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHistoryResult_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprHistoryResult_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistoryResult_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistoryResult_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHistoryResult_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprHistoryResult_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistoryResult_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "약수가명칭"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "검사명칭"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "검체"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "결과치"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "참고치"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "참고사항"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "단위"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "위탁"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "검사일자"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "용법"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "검사코드"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "Dup1"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "Dup"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "Username"
        Me.sprHistoryResult_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistoryResult_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHistoryResult_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprHistoryResult_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistoryResult_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprHistoryResult_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprHistoryResult_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprHistoryResult_Sheet1.Columns.Get(1).Label = "약수가명칭"
        Me.sprHistoryResult_Sheet1.Columns.Get(1).Tag = "약수가명칭"
        Me.sprHistoryResult_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(1).Width = 150.0!
        Me.sprHistoryResult_Sheet1.Columns.Get(2).Label = "검사명칭"
        Me.sprHistoryResult_Sheet1.Columns.Get(2).Tag = "검사명칭"
        Me.sprHistoryResult_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(2).Width = 120.0!
        Me.sprHistoryResult_Sheet1.Columns.Get(3).Label = "검체"
        Me.sprHistoryResult_Sheet1.Columns.Get(3).Tag = "검체"
        Me.sprHistoryResult_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(3).Width = 50.0!
        Me.sprHistoryResult_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.sprHistoryResult_Sheet1.Columns.Get(4).Label = "결과치"
        Me.sprHistoryResult_Sheet1.Columns.Get(4).Tag = "결과치"
        Me.sprHistoryResult_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(4).Width = 140.0!
        Me.sprHistoryResult_Sheet1.Columns.Get(5).Label = "참고치"
        Me.sprHistoryResult_Sheet1.Columns.Get(5).Tag = "참고치"
        Me.sprHistoryResult_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(5).Width = 100.0!
        Me.sprHistoryResult_Sheet1.Columns.Get(6).Label = "참고사항"
        Me.sprHistoryResult_Sheet1.Columns.Get(6).Tag = "참고사항"
        Me.sprHistoryResult_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(6).Width = 120.0!
        Me.sprHistoryResult_Sheet1.Columns.Get(7).Label = "단위"
        Me.sprHistoryResult_Sheet1.Columns.Get(7).Tag = "단위"
        Me.sprHistoryResult_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(7).Width = 50.0!
        Me.sprHistoryResult_Sheet1.Columns.Get(8).Label = "위탁"
        Me.sprHistoryResult_Sheet1.Columns.Get(8).Tag = "위탁"
        Me.sprHistoryResult_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(8).Width = 40.0!
        Me.sprHistoryResult_Sheet1.Columns.Get(9).Label = "검사일자"
        Me.sprHistoryResult_Sheet1.Columns.Get(9).Tag = "검사일자"
        Me.sprHistoryResult_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(9).Width = 80.0!
        Me.sprHistoryResult_Sheet1.Columns.Get(10).Label = "용법"
        Me.sprHistoryResult_Sheet1.Columns.Get(10).Tag = "용법"
        Me.sprHistoryResult_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(11).Label = "검사코드"
        Me.sprHistoryResult_Sheet1.Columns.Get(11).Tag = "검사코드"
        Me.sprHistoryResult_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(12).Label = "Dup1"
        Me.sprHistoryResult_Sheet1.Columns.Get(12).Tag = "Dup1"
        Me.sprHistoryResult_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(13).Label = "Dup"
        Me.sprHistoryResult_Sheet1.Columns.Get(13).Tag = "Dup"
        Me.sprHistoryResult_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(13).Width = 10.0!
        Me.sprHistoryResult_Sheet1.Columns.Get(14).Label = "Username"
        Me.sprHistoryResult_Sheet1.Columns.Get(14).Tag = "Username"
        Me.sprHistoryResult_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.Columns.Get(14).Width = 80.0!
        Me.sprHistoryResult_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.DefaultStyle.Locked = False
        Me.sprHistoryResult_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprHistoryResult_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistoryResult_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprHistoryResult_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprHistoryResult_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistoryResult_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprHistoryResult_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprHistoryResult_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistoryResult_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprHistoryResult_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        EnhancedRowHeaderRenderer21.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer21.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer21.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer21.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer21.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer21.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer21.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer21.Name = "EnhancedRowHeaderRenderer35"
        EnhancedRowHeaderRenderer21.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer21.VerticalAlignment = FarPoint.Win.VerticalAlignment.Bottom
        Me.sprHistoryResult_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer21
        Me.sprHistoryResult_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistoryResult_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprHistoryResult_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprHistoryResult_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprHistoryResult_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistoryResult_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprHistoryResult_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprHistoryResult_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistoryResult_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.RowHeader.Visible = False
        Me.sprHistoryResult_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprHistoryResult_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprHistoryResult_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistoryResult_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistoryResult_Sheet1.SheetCornerStyle.Locked = False
        Me.sprHistoryResult_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprHistoryResult_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistoryResult_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistoryResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(226, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 156)
        Me.Splitter1.TabIndex = 302
        Me.Splitter1.TabStop = False
        '
        'sprHistory
        '
        Me.sprHistory.AccessibleDescription = "sprHistory, Sheet1, Row 0, Column 0, "
        Me.sprHistory.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprHistory.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprHistory.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHistory.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprHistory.HorizontalScrollBar.Renderer = FlatScrollBarRenderer9
        Me.sprHistory.Location = New System.Drawing.Point(0, 0)
        Me.sprHistory.Name = "sprHistory"
        Me.sprHistory.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHistory_Sheet1})
        Me.sprHistory.Size = New System.Drawing.Size(226, 156)
        Me.sprHistory.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprHistory.TabIndex = 301
        Me.sprHistory.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHistory.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprHistory.VerticalScrollBar.Renderer = FlatScrollBarRenderer10
        '
        'sprHistory_Sheet1
        '
        Me.sprHistory_Sheet1.Reset()
        Me.sprHistory_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHistory_Sheet1.ColumnCount = 8
        Me.sprHistory_Sheet1.RowCount = 10
        Me.sprHistory_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHistory_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "외/입"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "진"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "사"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "구분"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "세부"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "gdAuto"
        Me.sprHistory_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.sprHistory_Sheet1.Columns.Get(0).Tag = "처방일자"
        Me.sprHistory_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprHistory_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(1).Label = "외/입"
        Me.sprHistory_Sheet1.Columns.Get(1).Tag = "외/입"
        Me.sprHistory_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(1).Width = 50.0!
        Me.sprHistory_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(2).Label = "진"
        Me.sprHistory_Sheet1.Columns.Get(2).Tag = "진"
        Me.sprHistory_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(2).Width = 30.0!
        Me.sprHistory_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(3).Label = "유형"
        Me.sprHistory_Sheet1.Columns.Get(3).Tag = "유형"
        Me.sprHistory_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(3).Width = 50.0!
        Me.sprHistory_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(4).Label = "사"
        Me.sprHistory_Sheet1.Columns.Get(4).Tag = "사"
        Me.sprHistory_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(4).Width = 30.0!
        Me.sprHistory_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(5).Label = "구분"
        Me.sprHistory_Sheet1.Columns.Get(5).Tag = "구분"
        Me.sprHistory_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprHistory_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(6).Label = "세부"
        Me.sprHistory_Sheet1.Columns.Get(6).Tag = "세부"
        Me.sprHistory_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(6).Width = 40.0!
        Me.sprHistory_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(7).Label = "gdAuto"
        Me.sprHistory_Sheet1.Columns.Get(7).Tag = "gdAuto"
        Me.sprHistory_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprHistory_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        EnhancedRowHeaderRenderer22.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer22.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer22.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer22.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer22.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer22.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer22.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer22.Name = "EnhancedRowHeaderRenderer36"
        EnhancedRowHeaderRenderer22.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer22.VerticalAlignment = FarPoint.Win.VerticalAlignment.Bottom
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer22
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprHistory_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprHistory_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprHistory_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.RowHeader.Visible = False
        Me.sprHistory_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprHistory_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprHistory_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.SheetCornerStyle.Locked = False
        Me.sprHistory_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprHistory_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter7
        '
        Me.Splitter7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter7.Location = New System.Drawing.Point(310, 237)
        Me.Splitter7.Name = "Splitter7"
        Me.Splitter7.Size = New System.Drawing.Size(936, 3)
        Me.Splitter7.TabIndex = 559
        Me.Splitter7.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel5.Controls.Add(Me.Splitter6)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Splitter4)
        Me.Panel5.Controls.Add(Me.PanelEx1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(310, 38)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(936, 199)
        Me.Panel5.TabIndex = 554
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelEx7, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelEx10, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelEx5, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(401, 87)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(535, 112)
        Me.TableLayoutPanel1.TabIndex = 547
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx7.Controls.Add(Me.txtTki)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx7.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx7.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(178, 112)
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx7.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx7.Style.MarginLeft = 5
        Me.PanelEx7.Style.MarginTop = 5
        Me.PanelEx7.TabIndex = 515
        Me.PanelEx7.Text = "특이사항"
        '
        'txtTki
        '
        Me.txtTki.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTki.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtTki.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtTki.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTki.Location = New System.Drawing.Point(10, 28)
        Me.txtTki.Name = "txtTki"
        Me.txtTki.ReadOnly = True
        Me.txtTki.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fnil" &
    "\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtTki.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtTki.Size = New System.Drawing.Size(164, 80)
        Me.txtTki.TabIndex = 407
        '
        'PanelEx10
        '
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx10.Controls.Add(Me.txtWardMemo)
        Me.PanelEx10.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx10.Location = New System.Drawing.Point(356, 0)
        Me.PanelEx10.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(179, 112)
        Me.PanelEx10.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx10.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx10.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx10.Style.MarginLeft = 5
        Me.PanelEx10.Style.MarginTop = 5
        Me.PanelEx10.TabIndex = 503
        Me.PanelEx10.Text = "병동메모"
        '
        'txtWardMemo
        '
        Me.txtWardMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWardMemo.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtWardMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtWardMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWardMemo.Location = New System.Drawing.Point(10, 28)
        Me.txtWardMemo.Name = "txtWardMemo"
        Me.txtWardMemo.ReadOnly = True
    End Sub

End Class
