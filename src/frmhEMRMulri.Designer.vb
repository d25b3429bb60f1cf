Partial Class frmhEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim GcDateTimeCellType1 As GrapeCity.Win.Spread.InputMan.CellType.GcDateTimeCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcDateTimeCellType()
        Dim DateHourFieldInfo1 As GrapeCity.Win.Spread.InputMan.CellType.Fields.DateHourFieldInfo = New GrapeCity.Win.Spread.InputMan.CellType.Fields.DateHourFieldInfo()
        Dim DateLiteralFieldInfo1 As GrapeCity.Win.Spread.InputMan.CellType.Fields.DateLiteralFieldInfo = New GrapeCity.Win.Spread.InputMan.CellType.Fields.DateLiteralFieldInfo()
        Dim DateMinuteFieldInfo1 As GrapeCity.Win.Spread.InputMan.CellType.Fields.DateMinuteFieldInfo = New GrapeCity.Win.Spread.InputMan.CellType.Fields.DateMinuteFieldInfo()
        Dim GcDateTimeCellType2 As GrapeCity.Win.Spread.InputMan.CellType.GcDateTimeCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcDateTimeCellType()
        Dim DateHourFieldInfo2 As GrapeCity.Win.Spread.InputMan.CellType.Fields.DateHourFieldInfo = New GrapeCity.Win.Spread.InputMan.CellType.Fields.DateHourFieldInfo()
        Dim DateLiteralFieldInfo2 As GrapeCity.Win.Spread.InputMan.CellType.Fields.DateLiteralFieldInfo = New GrapeCity.Win.Spread.InputMan.CellType.Fields.DateLiteralFieldInfo()
        Dim DateMinuteFieldInfo2 As GrapeCity.Win.Spread.InputMan.CellType.Fields.DateMinuteFieldInfo = New GrapeCity.Win.Spread.InputMan.CellType.Fields.DateMinuteFieldInfo()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderFlatOffice2016White")
        Dim FlatColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarFlatOffice2016White")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarHeaderFlatOffice2016White")
        Dim FlatFilterBarHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterFlatOffice2016White")
        Dim FlatColumnFooterRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderFlatOffice2016White")
        Dim FlatRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerHeaderFlatOffice2016White")
        Dim FlatCornerHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin1 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer(1, System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(70, Byte), Integer)), System.Drawing.Color.White)
        Dim FlatInterfaceRenderer1 As FarPoint.Win.Spread.FlatInterfaceRenderer = New FarPoint.Win.Spread.FlatInterfaceRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim StatusBarSkin1 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        GcDateTimeCellType1.BackgroundImage = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcDateTimeCellType1.ClearCollection = True
        DateLiteralFieldInfo1.Text = ":"
        GcDateTimeCellType1.Fields.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.Fields.DateFieldInfo() {DateHourFieldInfo1, DateLiteralFieldInfo1, DateMinuteFieldInfo1})
        GcDateTimeCellType1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        GcDateTimeCellType1.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F5, "SetNow"), New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.sprHis_처방내역.Columns.Get(7).CellType = GcDateTimeCellType1
        Me.sprHis_처방내역.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(7).Label = "시작시간"
        Me.sprHis_처방내역.Columns.Get(7).Locked = False
        Me.sprHis_처방내역.Columns.Get(7).Tag = "시작시간"
        Me.sprHis_처방내역.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(7).Width = 70.0!
        Me.sprHis_처방내역.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        GcDateTimeCellType2.BackgroundImage = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcDateTimeCellType2.ClearCollection = True
        DateLiteralFieldInfo2.Text = ":"
        GcDateTimeCellType2.Fields.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.Fields.DateFieldInfo() {DateHourFieldInfo2, DateLiteralFieldInfo2, DateMinuteFieldInfo2})
        GcDateTimeCellType2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        GcDateTimeCellType2.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear"), New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F5, "SetNow"), New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control, "ApplyRecommendedValue")})
        Me.sprHis_처방내역.Columns.Get(8).CellType = GcDateTimeCellType2
        Me.sprHis_처방내역.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(8).Label = "종료시간"
        Me.sprHis_처방내역.Columns.Get(8).Locked = False
        Me.sprHis_처방내역.Columns.Get(8).Tag = "종료시간"
        Me.sprHis_처방내역.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(8).Width = 70.0!
        Me.sprHis_처방내역.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(9).Label = "진료실 전달사항"
        Me.sprHis_처방내역.Columns.Get(9).Locked = True
        Me.sprHis_처방내역.Columns.Get(9).Tag = "진료실전달사항"
        Me.sprHis_처방내역.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(9).Width = 350.0!
        Me.sprHis_처방내역.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(10).Label = "UserName"
        Me.sprHis_처방내역.Columns.Get(10).Locked = True
        Me.sprHis_처방내역.Columns.Get(10).Tag = "UserName"
        Me.sprHis_처방내역.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(10).Width = 80.0!
        Me.sprHis_처방내역.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(11).Label = "Dup1"
        Me.sprHis_처방내역.Columns.Get(11).Locked = True
        Me.sprHis_처방내역.Columns.Get(11).Tag = "Dup1"
        Me.sprHis_처방내역.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(11).Width = 45.0!
        Me.sprHis_처방내역.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(12).Label = "Chauto"
        Me.sprHis_처방내역.Columns.Get(12).Locked = True
        Me.sprHis_처방내역.Columns.Get(12).Tag = "Chauto"
        Me.sprHis_처방내역.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(13).Label = "Jyauto"
        Me.sprHis_처방내역.Columns.Get(13).Locked = True
        Me.sprHis_처방내역.Columns.Get(13).Tag = "Jyauto"
        Me.sprHis_처방내역.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(14).Label = "oYongbup"
        Me.sprHis_처방내역.Columns.Get(14).Locked = True
        Me.sprHis_처방내역.Columns.Get(14).Tag = "oYongbup"
        Me.sprHis_처방내역.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(14).Width = 72.0!
        Me.sprHis_처방내역.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(15).Label = "oilto"
        Me.sprHis_처방내역.Columns.Get(15).Locked = True
        Me.sprHis_처방내역.Columns.Get(15).Tag = "oilto"
        Me.sprHis_처방내역.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(16).Label = "plAuto"
        Me.sprHis_처방내역.Columns.Get(16).Locked = True
        Me.sprHis_처방내역.Columns.Get(16).Tag = "plAuto"
        Me.sprHis_처방내역.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.DefaultStyle.Locked = False
        Me.sprHis_처방내역.DefaultStyle.Parent = "DataAreaDefault"
        '
        'sprHis_처방내역.FilterBar
        '
        '
        'sprHis_처방내역.FilterBar.DefaultStyle
        '
        Me.sprHis_처방내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.FilterBar.DefaultStyle.Locked = False
        Me.sprHis_처방내역.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprHis_처방내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprHis_처방내역.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprHis_처방내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.FilterBarHeaderStyle.Locked = False
        Me.sprHis_처방내역.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprHis_처방내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprHis_처방내역.Protect = True
        '
        'sprHis_처방내역.RowHeader
        '
        Me.sprHis_처방내역.RowHeader.Columns.Default.Resizable = False
        Me.sprHis_처방내역.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        '
        'sprHis_처방내역.RowHeader.DefaultStyle
        '
        Me.sprHis_처방내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.RowHeader.DefaultStyle.Locked = False
        Me.sprHis_처방내역.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprHis_처방내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        '
        'sprHis_처방내역.SheetCornerStyle
        '
        Me.sprHis_처방내역.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.SheetCornerStyle.Locked = False
        Me.sprHis_처방내역.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHis_처방내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprHis_과거내역
        '
        Me.sprHis_과거내역.Reset()
        Me.sprHis_과거내역.SheetName = "과거내역"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprHis_과거내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHis_과거내역.ColumnCount = 14
        Me.sprHis_과거내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        '
        'sprHis_과거내역.ColumnFooter
        '
        Me.sprHis_과거내역.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        '
        'sprHis_과거내역.ColumnFooter.DefaultStyle
        '
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        '
        'sprHis_과거내역.ColumnFooterSheetCornerStyle
        '
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 1).Value = "치료일자"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 3).Value = "용법"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 4).Value = "명칭"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 5).Value = "일투"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 6).Value = "D"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 7).Value = "순번"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 8).Value = "시작시간"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 9).Value = "종료시간"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 10).Value = "진 료 실 전 달 사 항"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 11).Value = "UserName"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 12).Value = "물리User"
        '
        'sprHis_과거내역.ColumnHeader
        '
        Me.sprHis_과거내역.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        '
        'sprHis_과거내역.ColumnHeader.DefaultStyle
        '
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(0).Label = "처방일자"
        Me.sprHis_과거내역.Columns.Get(0).Locked = True
        Me.sprHis_과거내역.Columns.Get(0).Tag = "처방일자"
        Me.sprHis_과거내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(0).Width = 80.0!
        Me.sprHis_과거내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(1).Label = "치료일자"
        Me.sprHis_과거내역.Columns.Get(1).Locked = True
        Me.sprHis_과거내역.Columns.Get(1).Tag = "치료일자"
        Me.sprHis_과거내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(1).Width = 80.0!
        Me.sprHis_과거내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(2).Label = "코드"
        Me.sprHis_과거내역.Columns.Get(2).Locked = True
        Me.sprHis_과거내역.Columns.Get(2).Tag = "코드"
        Me.sprHis_과거내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(3).Label = "용법"
        Me.sprHis_과거내역.Columns.Get(3).Locked = True
        Me.sprHis_과거내역.Columns.Get(3).Tag = "용법"
        Me.sprHis_과거내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(3).Width = 40.0!
        Me.sprHis_과거내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(4).Label = "명칭"
        Me.sprHis_과거내역.Columns.Get(4).Locked = True
        Me.sprHis_과거내역.Columns.Get(4).Tag = "명칭"
        Me.sprHis_과거내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(4).Width = 200.0!
        Me.sprHis_과거내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(5).Label = "일투"
        Me.sprHis_과거내역.Columns.Get(5).Locked = True
        Me.sprHis_과거내역.Columns.Get(5).Tag = "일투"
        Me.sprHis_과거내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(5).Width = 50.0!
        Me.sprHis_과거내역.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(6).Label = "D"
        Me.sprHis_과거내역.Columns.Get(6).Locked = True
        Me.sprHis_과거내역.Columns.Get(6).Tag = "D"
        Me.sprHis_과거내역.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(6).Width = 30.0!
        Me.sprHis_과거내역.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(7).Label = "순번"
        Me.sprHis_과거내역.Columns.Get(7).Locked = True
        Me.sprHis_과거내역.Columns.Get(7).Tag = "순번"
        Me.sprHis_과거내역.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(7).Width = 40.0!
        Me.sprHis_과거내역.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprHis_과거내역.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(8).Label = "시작시간"
        Me.sprHis_과거내역.Columns.Get(8).Locked = True
        Me.sprHis_과거내역.Columns.Get(8).Tag = "시작시간"
        Me.sprHis_과거내역.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(8).Width = 70.0!
        Me.sprHis_과거내역.Columns.Get(9).BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprHis_과거내역.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(9).Label = "종료시간"
        Me.sprHis_과거내역.Columns.Get(9).Locked = True
        Me.sprHis_과거내역.Columns.Get(9).Tag = "종료시간"
        Me.sprHis_과거내역.Columns.Get(9).Width = 70.0!
        Me.sprHis_과거내역.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(10).Label = "진 료 실 전 달 사 항"
        Me.sprHis_과거내역.Columns.Get(10).Locked = True
        Me.sprHis_과거내역.Columns.Get(10).Tag = "진료실전달사항"
        Me.sprHis_과거내역.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(10).Width = 260.0!
        Me.sprHis_과거내역.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(11).Label = "UserName"
        Me.sprHis_과거내역.Columns.Get(11).Locked = True
        Me.sprHis_과거내역.Columns.Get(11).Tag = "UserName"
        Me.sprHis_과거내역.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(11).Width = 80.0!
        Me.sprHis_과거내역.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(12).Label = "물리User"
        Me.sprHis_과거내역.Columns.Get(12).Locked = True
        Me.sprHis_과거내역.Columns.Get(12).Tag = "물리User"
        Me.sprHis_과거내역.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(12).Width = 80.0!
        Me.sprHis_과거내역.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(13).Locked = True
        Me.sprHis_과거내역.Columns.Get(13).Tag = "N"
        Me.sprHis_과거내역.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(13).Width = 41.0!
        Me.sprHis_과거내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.DefaultStyle.Locked = False
        Me.sprHis_과거내역.DefaultStyle.Parent = "DataAreaDefault"
        '
        'sprHis_과거내역.FilterBar
        '
        '
        'sprHis_과거내역.FilterBar.DefaultStyle
        '
        Me.sprHis_과거내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.FilterBar.DefaultStyle.Locked = False
        Me.sprHis_과거내역.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprHis_과거내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprHis_과거내역.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprHis_과거내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.FilterBarHeaderStyle.Locked = False
        Me.sprHis_과거내역.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprHis_과거내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprHis_과거내역.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprHis_과거내역.Protect = True
        '
        'sprHis_과거내역.RowHeader
        '
        Me.sprHis_과거내역.RowHeader.Columns.Default.Resizable = False
        Me.sprHis_과거내역.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        '
        'sprHis_과거내역.RowHeader.DefaultStyle
        '
        Me.sprHis_과거내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.RowHeader.DefaultStyle.Locked = False
        Me.sprHis_과거내역.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprHis_과거내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprHis_과거내역.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '
        'sprHis_과거내역.SheetCornerStyle
        '
        Me.sprHis_과거내역.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.SheetCornerStyle.Locked = False
        Me.sprHis_과거내역.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHis_과거내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprHis_과거메모
        '
        Me.sprHis_과거메모.Reset()
        Me.sprHis_과거메모.SheetName = "DC처방"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprHis_과거메모.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHis_과거메모.ColumnCount = 10
        Me.sprHis_과거메모.ActiveColumnIndex = 1
        Me.sprHis_과거메모.ActiveRowIndex = 27
        Me.sprHis_과거메모.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        '
        'sprHis_과거메모.ColumnFooter
        '
        Me.sprHis_과거메모.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        '
        'sprHis_과거메모.ColumnFooter.DefaultStyle
        '
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        '
        'sprHis_과거메모.ColumnFooterSheetCornerStyle
        '
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 1).Value = "용법"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 3).Value = "일투"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 4).Value = "D"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 5).Value = "진 료 실 전 달 사 항"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 6).Value = "UserName"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 7).Value = "Dup1"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 8).Value = "Chauto"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 9).Value = "Jyauto"
        '
        'sprHis_과거메모.ColumnHeader
        '
        Me.sprHis_과거메모.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        '
        'sprHis_과거메모.ColumnHeader.DefaultStyle
        '
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(0).Label = "코드"
        Me.sprHis_과거메모.Columns.Get(0).Locked = True
        Me.sprHis_과거메모.Columns.Get(0).Tag = "코드"
        Me.sprHis_과거메모.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(1).Label = "용법"
        Me.sprHis_과거메모.Columns.Get(1).Locked = True
        Me.sprHis_과거메모.Columns.Get(1).Tag = "용법"
        Me.sprHis_과거메모.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(1).Width = 40.0!
        Me.sprHis_과거메모.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(2).Label = "명칭"
        Me.sprHis_과거메모.Columns.Get(2).Locked = True
        Me.sprHis_과거메모.Columns.Get(2).Tag = "명칭"
        Me.sprHis_과거메모.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(2).Width = 200.0!
        Me.sprHis_과거메모.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(3).Label = "일투"
        Me.sprHis_과거메모.Columns.Get(3).Locked = True
        Me.sprHis_과거메모.Columns.Get(3).Tag = "일투"
        Me.sprHis_과거메모.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(3).Width = 50.0!
        Me.sprHis_과거메모.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(4).Label = "D"
        Me.sprHis_과거메모.Columns.Get(4).Locked = True
        Me.sprHis_과거메모.Columns.Get(4).Tag = "D"
        Me.sprHis_과거메모.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(4).Width = 30.0!
        Me.sprHis_과거메모.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(5).Label = "진 료 실 전 달 사 항"
        Me.sprHis_과거메모.Columns.Get(5).Locked = True
        Me.sprHis_과거메모.Columns.Get(5).Tag = "진료실전달사항"
        Me.sprHis_과거메모.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(5).Width = 260.0!
        Me.sprHis_과거메모.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(6).Label = "UserName"
        Me.sprHis_과거메모.Columns.Get(6).Locked = True
        Me.sprHis_과거메모.Columns.Get(6).Tag = "UserName"
        Me.sprHis_과거메모.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(6).Width = 80.0!
        Me.sprHis_과거메모.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(7).Label = "Dup1"
        Me.sprHis_과거메모.Columns.Get(7).Locked = True
        Me.sprHis_과거메모.Columns.Get(7).Tag = "Dup1"
        Me.sprHis_과거메모.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(7).Width = 45.0!
        Me.sprHis_과거메모.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(8).Label = "Chauto"
        Me.sprHis_과거메모.Columns.Get(8).Locked = True
        Me.sprHis_과거메모.Columns.Get(8).Tag = "Chauto"
        Me.sprHis_과거메모.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(9).Label = "Jyauto"
        Me.sprHis_과거메모.Columns.Get(9).Locked = True
        Me.sprHis_과거메모.Columns.Get(9).Tag = "Jyauto"
        Me.sprHis_과거메모.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.DefaultStyle.Locked = False
        Me.sprHis_과거메모.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprHis_과거메모.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        '
        'sprHis_과거메모.FilterBar
        '
        '
        'sprHis_과거메모.FilterBar.DefaultStyle
        '
        Me.sprHis_과거메모.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.FilterBar.DefaultStyle.Locked = False
        Me.sprHis_과거메모.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprHis_과거메모.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprHis_과거메모.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprHis_과거메모.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거메모.FilterBarHeaderStyle.Locked = False
        Me.sprHis_과거메모.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprHis_과거메모.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprHis_과거메모.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprHis_과거메모.Protect = True
        '
        'sprHis_과거메모.RowHeader
        '
        Me.sprHis_과거메모.RowHeader.Columns.Default.Resizable = False
        Me.sprHis_과거메모.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        '
        'sprHis_과거메모.RowHeader.DefaultStyle
        '
        Me.sprHis_과거메모.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.RowHeader.DefaultStyle.Locked = False
        Me.sprHis_과거메모.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprHis_과거메모.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprHis_과거메모.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        '
        'sprHis_과거메모.SheetCornerStyle
        '
        Me.sprHis_과거메모.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.SheetCornerStyle.Locked = False
        Me.sprHis_과거메모.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHis_과거메모.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabItem5
        '
        Me.SuperTabItem5.AttachedControl = Me.SuperTabControlPanel4
        Me.SuperTabItem5.GlobalItem = False
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "물리치료내역"
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Controls.Add(Me.Panel3)
        Me.SuperTabControlPanel5.Controls.Add(Me.Panel2)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(0, 32)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(814, 446)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItem6
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.sprProgressHistory)
        Me.Panel3.Controls.Add(Me.cmdInput)
        Me.Panel3.Controls.Add(Me.LabelX1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(408, 446)
        Me.Panel3.TabIndex = 163
        '
        'sprProgressHistory
        '
        Me.sprProgressHistory.AccessibleDescription = "sprProgressHistory, 과거내역, Row 0, Column 0, "
        Me.sprProgressHistory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.sprProgressHistory.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprProgressHistory.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprProgressHistory.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprProgressHistory.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprProgressHistory.Location = New System.Drawing.Point(-1, 32)
        Me.sprProgressHistory.Name = "sprProgressHistory"
        NamedStyle1.BackColor = System.Drawing.Color.White
        NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnHeaderRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.Font = Nothing
        FlatColumnHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        FlatColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.Name = "FlatColumnHeaderRenderer1"
        FlatColumnHeaderRenderer1.TextRotationAngle = 0R
        FlatColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle1.Renderer = FlatColumnHeaderRenderer1
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle2.BackColor = System.Drawing.Color.White
        FilterBarCellType1.FormatString = ""
        NamedStyle2.CellType = FilterBarCellType1
        NamedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.Renderer = FilterBarCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle3.BackColor = System.Drawing.Color.White
        NamedStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatFilterBarHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.Font = Nothing
        FlatFilterBarHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        FlatFilterBarHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.Name = "FlatFilterBarHeaderRenderer1"
        FlatFilterBarHeaderRenderer1.TextRotationAngle = 0R
        FlatFilterBarHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle3.Renderer = FlatFilterBarHeaderRenderer1
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.White
        NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnFooterRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnFooterRenderer1.BackColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.Font = Nothing
        FlatColumnFooterRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        FlatColumnFooterRenderer1.LightColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.Name = "FlatColumnFooterRenderer1"
        FlatColumnFooterRenderer1.TextRotationAngle = 0R
        FlatColumnFooterRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle4.Renderer = FlatColumnFooterRenderer1
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.BackColor = System.Drawing.Color.White
        NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatRowHeaderRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.Font = Nothing
        FlatRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        FlatRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.Name = "FlatRowHeaderRenderer1"
        FlatRowHeaderRenderer1.TextRotationAngle = 0R
        FlatRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle5.Renderer = FlatRowHeaderRenderer1
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle6.BackColor = System.Drawing.Color.White
        NamedStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.Renderer = FlatCornerHeaderRenderer1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle7.BackColor = System.Drawing.SystemColors.Window
        NamedStyle7.CellType = GeneralCellType1
        NamedStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle7.Renderer = GeneralCellType1
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProgressHistory.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprProgressHistory_Sheet1, Me.sprProgressHistory_Sheet2})
        Me.sprProgressHistory.Size = New System.Drawing.Size(403, 408)
        SpreadSkin1.ColumnFooterDefaultStyle = NamedStyle4
        SpreadSkin1.ColumnHeaderDefaultStyle = NamedStyle1
        SpreadSkin1.CornerDefaultStyle = NamedStyle6
        SpreadSkin1.DefaultStyle = NamedStyle7
        SpreadSkin1.FilterBarDefaultStyle = NamedStyle2
        SpreadSkin1.FilterBarHeaderDefaultStyle = NamedStyle3
        FlatFocusIndicatorRenderer1.Thickness = 1
        SpreadSkin1.FocusRenderer = FlatFocusIndicatorRenderer1
        FlatInterfaceRenderer1.ArrowColorDisabled = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        FlatInterfaceRenderer1.ArrowColorEnabled = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatInterfaceRenderer1.SplitBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        SpreadSkin1.InterfaceRenderer = FlatInterfaceRenderer1
        SpreadSkin1.Name = "CustomSkin2"
        SpreadSkin1.RowHeaderDefaultStyle = NamedStyle5
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SpreadSkin1.ScrollBarRenderer = FlatScrollBarRenderer2
        SpreadSkin1.SelectionRenderer = New FarPoint.Win.Spread.FlatSelectionRenderer()
        StatusBarSkin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(70, Byte), Integer))
        StatusBarSkin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        StatusBarSkin1.ForeColor = System.Drawing.Color.White
        StatusBarSkin1.Name = "Office2016White"
        StatusBarSkin1.ZoomButtonHoverColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(103, Byte), Integer))
        StatusBarSkin1.ZoomSliderColor = System.Drawing.Color.White
        StatusBarSkin1.ZoomSliderHoverColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(103, Byte), Integer))
        StatusBarSkin1.ZoomSliderTrackColor = System.Drawing.Color.White
        SpreadSkin1.StatusBarSkin = StatusBarSkin1
        Me.sprProgressHistory.Skin = SpreadSkin1
        Me.sprProgressHistory.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7})
        Me.sprProgressHistory.TabIndex = 2
        Me.sprProgressHistory.TabStripInsertTab = False
        Me.sprProgressHistory.TabStripRatio = 0.64716006884681581R
        Me.sprProgressHistory.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprProgressHistory.VerticalScrollBar.Name = ""
    End Sub

End Class
