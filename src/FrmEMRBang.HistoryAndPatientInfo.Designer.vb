Partial Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim FocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType3 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType4 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.sprHis.FocusRenderer = FocusIndicatorRenderer1
        Me.sprHis.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprHis.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHis.HorizontalScrollBar.Name = ""
        Me.sprHis.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprHis.Location = New System.Drawing.Point(0, 368)
        Me.sprHis.Name = "sprHis"
        Me.sprHis.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHis_처방내역, Me.sprHis_과거내역, Me.sprHis_과거메모})
        Me.sprHis.Size = New System.Drawing.Size(805, 457)
        Me.sprHis.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprHis.TabIndex = 171
        Me.sprHis.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.sprHis.TabStripInsertTab = False
        Me.sprHis.SetActiveViewport(1, -1, -1)
        Me.sprHis.SetActiveViewport(2, -1, -1)
        '
        'sprHis_처방내역
        '
        Me.sprHis_처방내역.Reset()
        Me.sprHis_처방내역.SheetName = "처방내역"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprHis_처방내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHis_처방내역.ColumnCount = 22
        Me.sprHis_처방내역.RowCount = 0
        Me.sprHis_처방내역.ActiveColumnIndex = -1
        Me.sprHis_처방내역.ActiveRowIndex = -1
        Me.sprHis_처방내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHis_처방내역.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 2).Value = "용법"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 3).Value = "명     칭"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 4).Value = "예"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 5).Value = "일투"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 6).Value = "D"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 7).Value = "총투"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 8).Value = "진 료 실 전 달 사 항"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 9).Value = "시작일자"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 10).Value = "시간"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 11).Value = "종료일자"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 12).Value = "시간"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 13).Value = "UserName"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 14).Value = "Dup1"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 15).Value = "Chauto"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 16).Value = "Jyauto"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 17).Value = "oYongbu"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 18).Value = "oilto"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 19).Value = "oHaesu"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 20).Value = "P"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 21).Value = "M"
        Me.sprHis_처방내역.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CheckBoxCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictureRight
        Me.sprHis_처방내역.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprHis_처방내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(0).Label = "C"
        Me.sprHis_처방내역.Columns.Get(0).Locked = False
        Me.sprHis_처방내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(0).Width = 30.0!
        Me.sprHis_처방내역.Columns.Get(1).CellType = TextCellType1
        Me.sprHis_처방내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(1).Label = "코드"
        Me.sprHis_처방내역.Columns.Get(1).Locked = True
        Me.sprHis_처방내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(2).Label = "용법"
        Me.sprHis_처방내역.Columns.Get(2).Locked = True
        Me.sprHis_처방내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(2).Width = 40.0!
        Me.sprHis_처방내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(3).Label = "명     칭"
        Me.sprHis_처방내역.Columns.Get(3).Locked = True
        Me.sprHis_처방내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(3).Width = 250.0!
        Me.sprHis_처방내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(4).Label = "예"
        Me.sprHis_처방내역.Columns.Get(4).Locked = True
        Me.sprHis_처방내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(4).Width = 30.0!
        Me.sprHis_처방내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprHis_처방내역.Columns.Get(5).Label = "일투"
        Me.sprHis_처방내역.Columns.Get(5).Locked = True
        Me.sprHis_처방내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(5).Width = 50.0!
        Me.sprHis_처방내역.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprHis_처방내역.Columns.Get(6).Label = "D"
        Me.sprHis_처방내역.Columns.Get(6).Locked = True
        Me.sprHis_처방내역.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(6).Width = 25.0!
        Me.sprHis_처방내역.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprHis_처방내역.Columns.Get(7).Label = "총투"
        Me.sprHis_처방내역.Columns.Get(7).Locked = True
        Me.sprHis_처방내역.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(7).Width = 35.0!
        Me.sprHis_처방내역.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(8).Label = "진 료 실 전 달 사 항"
        Me.sprHis_처방내역.Columns.Get(8).Locked = True
        Me.sprHis_처방내역.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(8).Width = 180.0!
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.Custom
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2025, 2, 28, 13, 45, 52, 0)
        DateTimeCellType1.UserDefinedFormat = "yyyy-MM-dd"
        Me.sprHis_처방내역.Columns.Get(9).CellType = DateTimeCellType1
        Me.sprHis_처방내역.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(9).Label = "시작일자"
        Me.sprHis_처방내역.Columns.Get(9).Locked = False
        Me.sprHis_처방내역.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(9).Width = 80.0!
        DateTimeCellType2.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.Custom
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.TimeDefault = New Date(2025, 2, 28, 13, 46, 7, 0)
        DateTimeCellType2.UserDefinedFormat = "HH:mm"
        Me.sprHis_처방내역.Columns.Get(10).CellType = DateTimeCellType2
        Me.sprHis_처방내역.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(10).Label = "시간"
        Me.sprHis_처방내역.Columns.Get(10).Locked = False
        Me.sprHis_처방내역.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(10).Width = 40.0!
        DateTimeCellType3.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType3.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType3.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.Custom
        DateTimeCellType3.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType3.TimeDefault = New Date(2025, 2, 28, 13, 45, 52, 0)
        DateTimeCellType3.UserDefinedFormat = "yyyy-MM-dd"
        Me.sprHis_처방내역.Columns.Get(11).CellType = DateTimeCellType3
        Me.sprHis_처방내역.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(11).Label = "종료일자"
        Me.sprHis_처방내역.Columns.Get(11).Locked = False
        Me.sprHis_처방내역.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(11).Width = 80.0!
        DateTimeCellType4.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType4.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType4.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.Custom
        DateTimeCellType4.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType4.TimeDefault = New Date(2025, 2, 28, 13, 46, 7, 0)
        DateTimeCellType4.UserDefinedFormat = "HH:mm"
        Me.sprHis_처방내역.Columns.Get(12).CellType = DateTimeCellType4
        Me.sprHis_처방내역.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(12).Label = "시간"
        Me.sprHis_처방내역.Columns.Get(12).Locked = False
        Me.sprHis_처방내역.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(12).Width = 40.0!
        Me.sprHis_처방내역.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(13).Label = "UserName"
        Me.sprHis_처방내역.Columns.Get(13).Locked = True
        Me.sprHis_처방내역.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(13).Width = 80.0!
        Me.sprHis_처방내역.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(14).Label = "Dup1"
        Me.sprHis_처방내역.Columns.Get(14).Locked = True
        Me.sprHis_처방내역.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(14).Width = 40.0!
        Me.sprHis_처방내역.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(15).Label = "Chauto"
        Me.sprHis_처방내역.Columns.Get(15).Locked = True
        Me.sprHis_처방내역.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(16).Label = "Jyauto"
        Me.sprHis_처방내역.Columns.Get(16).Locked = True
        Me.sprHis_처방내역.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(17).Label = "oYongbu"
        Me.sprHis_처방내역.Columns.Get(17).Locked = True
        Me.sprHis_처방내역.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(17).Visible = False
        Me.sprHis_처방내역.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(18).Label = "oilto"
        Me.sprHis_처방내역.Columns.Get(18).Locked = True
        Me.sprHis_처방내역.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(18).Visible = False
        Me.sprHis_처방내역.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(19).Label = "oHaesu"
        Me.sprHis_처방내역.Columns.Get(19).Locked = True
        Me.sprHis_처방내역.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(19).Visible = False
        Me.sprHis_처방내역.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(20).Label = "P"
        Me.sprHis_처방내역.Columns.Get(20).Locked = True
        Me.sprHis_처방내역.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(20).Width = 30.0!
        Me.sprHis_처방내역.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(21).Label = "M"
        Me.sprHis_처방내역.Columns.Get(21).Locked = True
        Me.sprHis_처방내역.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.DefaultStyle.Locked = False
        Me.sprHis_처방내역.DefaultStyle.Parent = "DataAreaDefault"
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
        Me.sprHis_처방내역.RowHeader.Columns.Default.Resizable = False
        Me.sprHis_처방내역.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.RowHeader.DefaultStyle.Locked = False
        Me.sprHis_처방내역.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprHis_처방내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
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
        Me.sprHis_과거내역.ColumnCount = 12
        Me.sprHis_과거내역.RowCount = 0
        Me.sprHis_과거내역.ActiveColumnIndex = -1
        Me.sprHis_과거내역.ActiveRowIndex = -1
        Me.sprHis_과거내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHis_과거내역.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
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
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 4).Value = "명     칭"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 5).Value = "예"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 6).Value = "일투"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 7).Value = "D"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 8).Value = "총투"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 9).Value = "진 료 실 전 달 사 항"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 10).Value = "UserName"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 11).Value = "방사User"
        Me.sprHis_과거내역.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(0).Label = "처방일자"
        Me.sprHis_과거내역.Columns.Get(0).Locked = True
        Me.sprHis_과거내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(0).Width = 80.0!
        Me.sprHis_과거내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(1).Label = "치료일자"
        Me.sprHis_과거내역.Columns.Get(1).Locked = True
        Me.sprHis_과거내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(1).Width = 80.0!
        Me.sprHis_과거내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(2).Label = "코드"
        Me.sprHis_과거내역.Columns.Get(2).Locked = True
        Me.sprHis_과거내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(3).Label = "용법"
        Me.sprHis_과거내역.Columns.Get(3).Locked = True
        Me.sprHis_과거내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(3).Width = 40.0!
        Me.sprHis_과거내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(4).Label = "명     칭"
        Me.sprHis_과거내역.Columns.Get(4).Locked = True
        Me.sprHis_과거내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(4).Width = 260.0!
        Me.sprHis_과거내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(5).Label = "예"
        Me.sprHis_과거내역.Columns.Get(5).Locked = True
        Me.sprHis_과거내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(6).Label = "일투"
        Me.sprHis_과거내역.Columns.Get(6).Locked = True
        Me.sprHis_과거내역.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(6).Width = 40.0!
        Me.sprHis_과거내역.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(7).Label = "D"
        Me.sprHis_과거내역.Columns.Get(7).Locked = True
        Me.sprHis_과거내역.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(7).Width = 30.0!
        Me.sprHis_과거내역.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(8).Label = "총투"
        Me.sprHis_과거내역.Columns.Get(8).Locked = True
        Me.sprHis_과거내역.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(8).Width = 40.0!
        Me.sprHis_과거내역.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(9).Label = "진 료 실 전 달 사 항"
        Me.sprHis_과거내역.Columns.Get(9).Locked = True
        Me.sprHis_과거내역.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(9).Width = 260.0!
        Me.sprHis_과거내역.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(10).Label = "UserName"
        Me.sprHis_과거내역.Columns.Get(10).Locked = True
        Me.sprHis_과거내역.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(10).Width = 80.0!
        Me.sprHis_과거내역.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(11).Label = "방사User"
        Me.sprHis_과거내역.Columns.Get(11).Locked = True
        Me.sprHis_과거내역.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(11).Width = 80.0!
        Me.sprHis_과거내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.DefaultStyle.Locked = False
        Me.sprHis_과거내역.DefaultStyle.Parent = "DataAreaDefault"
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
        Me.sprHis_과거내역.RowHeader.Columns.Default.Resizable = False
        Me.sprHis_과거내역.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.RowHeader.DefaultStyle.Locked = False
        Me.sprHis_과거내역.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprHis_과거내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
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
        Me.sprHis_과거메모.ColumnCount = 12
        Me.sprHis_과거메모.RowCount = 0
        Me.sprHis_과거메모.ActiveColumnIndex = -1
        Me.sprHis_과거메모.ActiveRowIndex = -1
        Me.sprHis_과거메모.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHis_과거메모.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 1).Value = "용법"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 2).Value = "명     칭"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 3).Value = "예"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 4).Value = "일투"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 5).Value = "D"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 6).Value = "총투"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 7).Value = "진 료 실 전 달 사 항"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 8).Value = "UserName"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 9).Value = "Dup1"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 10).Value = "Chauto"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 11).Value = "Jyauto"
        Me.sprHis_과거메모.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.Columns.Get(0).Label = "코드"
        Me.sprHis_과거메모.Columns.Get(0).Locked = True
        Me.sprHis_과거메모.Columns.Get(1).Label = "용법"
        Me.sprHis_과거메모.Columns.Get(1).Locked = True
        Me.sprHis_과거메모.Columns.Get(1).Width = 40.0!
        Me.sprHis_과거메모.Columns.Get(2).Label = "명     칭"
        Me.sprHis_과거메모.Columns.Get(2).Locked = True
        Me.sprHis_과거메모.Columns.Get(2).Width = 260.0!
        Me.sprHis_과거메모.Columns.Get(3).Label = "예"
        Me.sprHis_과거메모.Columns.Get(3).Locked = True
        Me.sprHis_과거메모.Columns.Get(4).Label = "일투"
        Me.sprHis_과거메모.Columns.Get(4).Locked = True
        Me.sprHis_과거메모.Columns.Get(4).Width = 40.0!
        Me.sprHis_과거메모.Columns.Get(5).Label = "D"
        Me.sprHis_과거메모.Columns.Get(5).Locked = True
        Me.sprHis_과거메모.Columns.Get(5).Width = 30.0!
        Me.sprHis_과거메모.Columns.Get(6).Label = "총투"
        Me.sprHis_과거메모.Columns.Get(6).Locked = True
        Me.sprHis_과거메모.Columns.Get(6).Width = 40.0!
        Me.sprHis_과거메모.Columns.Get(7).Label = "진 료 실 전 달 사 항"
        Me.sprHis_과거메모.Columns.Get(7).Locked = True
        Me.sprHis_과거메모.Columns.Get(7).Width = 260.0!
        Me.sprHis_과거메모.Columns.Get(8).Label = "UserName"
        Me.sprHis_과거메모.Columns.Get(8).Locked = True
        Me.sprHis_과거메모.Columns.Get(8).Width = 80.0!
        Me.sprHis_과거메모.Columns.Get(9).Label = "Dup1"
        Me.sprHis_과거메모.Columns.Get(9).Locked = True
        Me.sprHis_과거메모.Columns.Get(9).Width = 40.0!
        Me.sprHis_과거메모.Columns.Get(10).Label = "Chauto"
        Me.sprHis_과거메모.Columns.Get(10).Locked = True
        Me.sprHis_과거메모.Columns.Get(11).Label = "Jyauto"
        Me.sprHis_과거메모.Columns.Get(11).Locked = True
        Me.sprHis_과거메모.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.DefaultStyle.Locked = False
        Me.sprHis_과거메모.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprHis_과거메모.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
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
        Me.sprHis_과거메모.RowHeader.Columns.Default.Resizable = False
        Me.sprHis_과거메모.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.RowHeader.DefaultStyle.Locked = False
        Me.sprHis_과거메모.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprHis_과거메모.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.SheetCornerStyle.Locked = False
        Me.sprHis_과거메모.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHis_과거메모.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel9)
        Me.Panel3.Controls.Add(Me.Splitter8)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(805, 368)
        Me.Panel3.TabIndex = 645
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.PanelEx10)
        Me.Panel9.Controls.Add(Me.Splitter6)
        Me.Panel9.Controls.Add(Me.PanelEx6)
        Me.Panel9.Controls.Add(Me.Splitter5)
        Me.Panel9.Controls.Add(Me.PanelEx4)
        Me.Panel9.Controls.Add(Me.Splitter4)
        Me.Panel9.Controls.Add(Me.PanelEx7)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 238)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(805, 130)
        Me.Panel9.TabIndex = 644
        '
        'PanelEx10
        '
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx10.Controls.Add(Me.txtWardMemo)
        Me.PanelEx10.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx10.Location = New System.Drawing.Point(609, 0)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(196, 130)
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
        Me.PanelEx10.TabIndex = 504
        Me.PanelEx10.Text = "병동메모"
        '
        'txtWardMemo
        '
        Me.txtWardMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtWardMemo.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtWardMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtWardMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWardMemo.Location = New System.Drawing.Point(10, 28)
        Me.txtWardMemo.Name = "txtWardMemo"
        Me.txtWardMemo.ReadOnly = True
        Me.txtWardMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fnil" &
    "\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtWardMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtWardMemo.Size = New System.Drawing.Size(179, 96)
        Me.txtWardMemo.TabIndex = 407
        '
        'Splitter6
        '
        Me.Splitter6.Location = New System.Drawing.Point(606, 0)
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(3, 130)
        Me.Splitter6.TabIndex = 516
        Me.Splitter6.TabStop = False
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.txtDayJung)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx6.Location = New System.Drawing.Point(410, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(196, 130)
        Me.PanelEx6.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx6.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx6.Style.MarginLeft = 5
        Me.PanelEx6.Style.MarginTop = 5
        Me.PanelEx6.TabIndex = 428
        Me.PanelEx6.Text = "당일증상"
        '
        'txtDayJung
        '
        Me.txtDayJung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtDayJung.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtDayJung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtDayJung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDayJung.Location = New System.Drawing.Point(10, 28)
        Me.txtDayJung.Name = "txtDayJung"
        Me.txtDayJung.ReadOnly = True
        Me.txtDayJung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fnil" &
    "\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtDayJung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtDayJung.Size = New System.Drawing.Size(179, 96)
        Me.txtDayJung.TabIndex = 408
        '
        'Splitter5
        '
        Me.Splitter5.Location = New System.Drawing.Point(407, 0)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(3, 130)
        Me.Splitter5.TabIndex = 515
        Me.Splitter5.TabStop = False
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.txtJujung)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx4.Location = New System.Drawing.Point(205, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(202, 130)
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx4.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx4.Style.MarginLeft = 5
        Me.PanelEx4.Style.MarginTop = 5
        Me.PanelEx4.TabIndex = 427
        Me.PanelEx4.Text = "주요증상"
        '
        'txtJujung
        '
        Me.txtJujung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtJujung.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtJujung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtJujung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJujung.Location = New System.Drawing.Point(10, 28)
        Me.txtJujung.Name = "txtJujung"
        Me.txtJujung.ReadOnly = True
        Me.txtJujung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fnil" &
    "\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtJujung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtJujung.Size = New System.Drawing.Size(185, 96)
        Me.txtJujung.TabIndex = 409
        '
        'Splitter4
        '
        Me.Splitter4.Location = New System.Drawing.Point(202, 0)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(3, 130)
        Me.Splitter4.TabIndex = 514
        Me.Splitter4.TabStop = False
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx7.Controls.Add(Me.txtTki)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx7.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(202, 130)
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
        Me.PanelEx7.TabIndex = 429
        Me.PanelEx7.Text = "특이사항"
        '
        'txtTki
        '
        Me.txtTki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtTki.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtTki.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtTki.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTki.Location = New System.Drawing.Point(10, 28)
        Me.txtTki.Name = "txtTki"
        Me.txtTki.ReadOnly = True
        Me.txtTki.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fnil" &
    "\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtTki.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtTki.Size = New System.Drawing.Size(185, 96)
        Me.txtTki.TabIndex = 407
        '
        'Splitter8
        '
        Me.Splitter8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter8.Location = New System.Drawing.Point(0, 235)
        Me.Splitter8.Name = "Splitter8"
        Me.Splitter8.Size = New System.Drawing.Size(805, 3)
        Me.Splitter8.TabIndex = 640
        Me.Splitter8.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(805, 235)
        Me.Panel2.TabIndex = 639
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Splitter3)
        Me.Panel8.Controls.Add(Me.Panel6)
        Me.Panel8.Controls.Add(Me.PanelEx1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(805, 235)
        Me.Panel8.TabIndex = 643
        '
        'Splitter3
        '
        Me.Splitter3.Location = New System.Drawing.Point(407, 0)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(3, 235)
        Me.Splitter3.TabIndex = 644
        Me.Splitter3.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.pnlMemo)
        Me.Panel6.Controls.Add(Me.Splitter2)
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(407, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(398, 235)
        Me.Panel6.TabIndex = 642
        '
        'pnlMemo
        '
        Me.pnlMemo.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlMemo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlMemo.Controls.Add(Me.BtnPastMemo1)
        Me.pnlMemo.Controls.Add(Me.txtMemo)
        Me.pnlMemo.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMemo.Location = New System.Drawing.Point(0, 117)
        Me.pnlMemo.Name = "pnlMemo"
        Me.pnlMemo.Size = New System.Drawing.Size(398, 118)
        Me.pnlMemo.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlMemo.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlMemo.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlMemo.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.pnlMemo.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.pnlMemo.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlMemo.Style.GradientAngle = 90
        Me.pnlMemo.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnlMemo.Style.MarginLeft = 5
        Me.pnlMemo.Style.MarginTop = 5
        Me.pnlMemo.TabIndex = 426
        Me.pnlMemo.Text = "메모"
        '
        'BtnPastMemo1
        '
        Me.BtnPastMemo1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnPastMemo1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.BtnPastMemo1.Location = New System.Drawing.Point(280, 3)
        Me.BtnPastMemo1.Name = "BtnPastMemo1"
        Me.BtnPastMemo1.Size = New System.Drawing.Size(109, 23)
        Me.BtnPastMemo1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnPastMemo1.Symbol = "57391"
        Me.BtnPastMemo1.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.BtnPastMemo1.SymbolSize = 15.0!
        Me.BtnPastMemo1.TabIndex = 412
        Me.BtnPastMemo1.Text = "과거내역"
        Me.BtnPastMemo1.Visible = False
        '
        'txtMemo
        '
        Me.txtMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtMemo.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtMemo.Location = New System.Drawing.Point(11, 28)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fnil" &
    "\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtMemo.Size = New System.Drawing.Size(380, 84)
        Me.txtMemo.TabIndex = 410
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 114)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(398, 3)
        Me.Splitter2.TabIndex = 641
        Me.Splitter2.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.sprSk)
        Me.Panel7.Controls.Add(Me.PanelEx9)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(398, 114)
        Me.Panel7.TabIndex = 640
        '
        'sprSk
        '
        Me.sprSk.AccessibleDescription = "sprSk, Sheet1, Row 0, Column 0, "
        Me.sprSk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprSk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSk.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSk.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprSk.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSk.Location = New System.Drawing.Point(0, 33)
        Me.sprSk.MaximumSize = New System.Drawing.Size(1900, 1000)
        Me.sprSk.Name = "sprSk"
        Me.sprSk.RetainSelectionBlock = False
        Me.sprSk.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSk_Sheet1})
        Me.sprSk.Size = New System.Drawing.Size(398, 81)
        Me.sprSk.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSk.TabIndex = 497
        Me.sprSk.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSk.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprSk_Sheet1
        '
        Me.sprSk_Sheet1.Reset()
        Me.sprSk_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSk_Sheet1.ColumnCount = 9
        Me.sprSk_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSk_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명     칭"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "P"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "과"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "개시일자"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "결"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "상"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "특정기호"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "UserName"
        Me.sprSk_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprSk_Sheet1.Columns.Get(0).Locked = True
        Me.sprSk_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprSk_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(1).Label = "명     칭"
        Me.sprSk_Sheet1.Columns.Get(1).Locked = True
        Me.sprSk_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(1).Width = 160.0!
        Me.sprSk_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(2).Label = "P"
        Me.sprSk_Sheet1.Columns.Get(2).Locked = True
        Me.sprSk_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(2).Width = 25.0!
        Me.sprSk_Sheet1.Columns.Get(3).Label = "과"
        Me.sprSk_Sheet1.Columns.Get(3).Locked = True
        Me.sprSk_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(4).Label = "개시일자"
        Me.sprSk_Sheet1.Columns.Get(4).Locked = True
        Me.sprSk_Sheet1.Columns.Get(4).Width = 75.0!
        Me.sprSk_Sheet1.Columns.Get(5).Label = "결"
        Me.sprSk_Sheet1.Columns.Get(5).Locked = True
        Me.sprSk_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(6).Label = "상"
        Me.sprSk_Sheet1.Columns.Get(6).Locked = True
        Me.sprSk_Sheet1.Columns.Get(6).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(7).Label = "특정기호"
        Me.sprSk_Sheet1.Columns.Get(7).Locked = True
        Me.sprSk_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprSk_Sheet1.Columns.Get(8).Label = "UserName"
        Me.sprSk_Sheet1.Columns.Get(8).Locked = True
        Me.sprSk_Sheet1.Columns.Get(8).Width = 80.0!
        Me.sprSk_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSk_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSk_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.Rows.Default.Height = 18.0!
        Me.sprSk_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx9
        '
        Me.PanelEx9.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx9.Controls.Add(Me.txtIbMonhap)
        Me.PanelEx9.Controls.Add(Me.txtWeMonhap)
        Me.PanelEx9.Controls.Add(Me.txtIbDayhap)
        Me.PanelEx9.Controls.Add(Me.txtWeDayhap)
        Me.PanelEx9.Controls.Add(Me.LabelX38)
        Me.PanelEx9.Controls.Add(Me.LabelX39)
        Me.PanelEx9.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx9.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(398, 33)
        Me.PanelEx9.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx9.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx9.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx9.Style.MarginLeft = 5
        Me.PanelEx9.Style.MarginTop = 5
        Me.PanelEx9.TabIndex = 496
        '
        'txtIbMonhap
        '
        Me.txtIbMonhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtIbMonhap.Border.Class = "TextBoxBorder"
        Me.txtIbMonhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbMonhap.Location = New System.Drawing.Point(335, 6)
        Me.txtIbMonhap.Name = "txtIbMonhap"
        Me.txtIbMonhap.PreventEnterBeep = True
        Me.txtIbMonhap.ReadOnly = True
        Me.txtIbMonhap.Size = New System.Drawing.Size(54, 22)
        Me.txtIbMonhap.TabIndex = 36
        Me.txtIbMonhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeMonhap
        '
        Me.txtWeMonhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtWeMonhap.Border.Class = "TextBoxBorder"
        Me.txtWeMonhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeMonhap.Location = New System.Drawing.Point(141, 6)
        Me.txtWeMonhap.Name = "txtWeMonhap"
        Me.txtWeMonhap.PreventEnterBeep = True
        Me.txtWeMonhap.ReadOnly = True
        Me.txtWeMonhap.Size = New System.Drawing.Size(54, 22)
        Me.txtWeMonhap.TabIndex = 35
        Me.txtWeMonhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIbDayhap
        '
        Me.txtIbDayhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtIbDayhap.Border.Class = "TextBoxBorder"
        Me.txtIbDayhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbDayhap.Location = New System.Drawing.Point(293, 6)
        Me.txtIbDayhap.Name = "txtIbDayhap"
        Me.txtIbDayhap.PreventEnterBeep = True
        Me.txtIbDayhap.ReadOnly = True
        Me.txtIbDayhap.Size = New System.Drawing.Size(39, 22)
        Me.txtIbDayhap.TabIndex = 30
        Me.txtIbDayhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeDayhap
        '
        Me.txtWeDayhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtWeDayhap.Border.Class = "TextBoxBorder"
        Me.txtWeDayhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeDayhap.Location = New System.Drawing.Point(100, 6)
        Me.txtWeDayhap.Name = "txtWeDayhap"
        Me.txtWeDayhap.PreventEnterBeep = True
        Me.txtWeDayhap.ReadOnly = True
        Me.txtWeDayhap.Size = New System.Drawing.Size(38, 22)
        Me.txtWeDayhap.TabIndex = 29
        Me.txtWeDayhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX38
        '
        Me.LabelX38.AutoSize = True
        Me.LabelX38.BackColor = System.Drawing.Color.Transparent
        Me.LabelX38.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX38.ForeColor = System.Drawing.Color.Black
        Me.LabelX38.Location = New System.Drawing.Point(196, 7)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(102, 19)
        Me.LabelX38.TabIndex = 28
        Me.LabelX38.Text = "입원일계/월계 :"
        Me.LabelX38.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX39
        '
        Me.LabelX39.AutoSize = True
        Me.LabelX39.BackColor = System.Drawing.Color.Transparent
        Me.LabelX39.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX39.ForeColor = System.Drawing.Color.Black
        Me.LabelX39.Location = New System.Drawing.Point(3, 7)
        Me.LabelX39.Name = "LabelX39"
        Me.LabelX39.Size = New System.Drawing.Size(102, 19)
        Me.LabelX39.TabIndex = 27
        Me.LabelX39.Text = "외래일계/월계 :"
        Me.LabelX39.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.txtHpTel)
        Me.PanelEx1.Controls.Add(Me.txtChartNum)
        Me.PanelEx1.Controls.Add(Me.ltxtBsCode)
        Me.PanelEx1.Controls.Add(Me.sprPState)
        Me.PanelEx1.Controls.Add(Me.chkPan)
        Me.PanelEx1.Controls.Add(Me.lblJumin)
        Me.PanelEx1.Controls.Add(Me.cmbYuhyung)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.txtNai)
        Me.PanelEx1.Controls.Add(Me.txtSex)
        Me.PanelEx1.Controls.Add(Me.txtXray)
        Me.PanelEx1.Controls.Add(Me.txtTel)
        Me.PanelEx1.Controls.Add(Me.cmbJinchal)
        Me.PanelEx1.Controls.Add(Me.LabelX3)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.LabelX11)
        Me.PanelEx1.Controls.Add(Me.txtJuso)
        Me.PanelEx1.Controls.Add(Me.txtSuname)
        Me.PanelEx1.Controls.Add(Me.LabelX12)
        Me.PanelEx1.Controls.Add(Me.LabelX13)
        Me.PanelEx1.Controls.Add(Me.LabelX14)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(407, 235)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 159
        '
        'txtHpTel
        '
        '
        '
        '
        Me.txtHpTel.Border.Class = "TextBoxBorder"
        Me.txtHpTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHpTel.Enabled = False
        Me.txtHpTel.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHpTel.Location = New System.Drawing.Point(236, 126)
        Me.txtHpTel.Name = "txtHpTel"
        Me.txtHpTel.PreventEnterBeep = True
        Me.txtHpTel.Size = New System.Drawing.Size(148, 22)
        Me.txtHpTel.TabIndex = 605
        '
        'txtChartNum
        '
        '
        '
        '
        Me.txtChartNum.Border.Class = "TextBoxBorder"
        Me.txtChartNum.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChartNum.ButtonCustom.Symbol = ChrW(&HF00D)
        Me.txtChartNum.ButtonCustom2.Symbol = ChrW(&HF002)
        Me.txtChartNum.ButtonCustom2.Visible = True
        Me.txtChartNum.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.txtChartNum.Location = New System.Drawing.Point(81, 9)
        Me.txtChartNum.Name = "txtChartNum"
        Me.txtChartNum.PreventEnterBeep = True
        Me.txtChartNum.Size = New System.Drawing.Size(101, 22)
        Me.txtChartNum.TabIndex = 604
        '
        'ltxtBsCode
        '
        Me.ltxtBsCode.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.ltxtBsCode.ForeColor = System.Drawing.Color.Maroon
        Me.ltxtBsCode.LabelBackColor = System.Drawing.Color.Transparent
        Me.ltxtBsCode.LabelFont = New System.Drawing.Font("굴림", 9.75!)
        Me.ltxtBsCode.LabelForeColor = System.Drawing.Color.Maroon
        Me.ltxtBsCode.LabelText = "병실"
        Me.ltxtBsCode.LabelWidth = 36
        Me.ltxtBsCode.Location = New System.Drawing.Point(224, 69)
        Me.ltxtBsCode.Margin = New System.Windows.Forms.Padding(4)
        Me.ltxtBsCode.MaximumSize = New System.Drawing.Size(999, 22)
        Me.ltxtBsCode.MinimumSize = New System.Drawing.Size(20, 22)
        Me.ltxtBsCode.Name = "ltxtBsCode"
        Me.ltxtBsCode.ReadOnly = False
        Me.ltxtBsCode.Size = New System.Drawing.Size(158, 22)
        Me.ltxtBsCode.TabIndex = 226
        Me.ltxtBsCode.TextBackColor = System.Drawing.SystemColors.Window
        Me.ltxtBsCode.TextFont = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ltxtBsCode.TextForeColor = System.Drawing.SystemColors.WindowText
        Me.ltxtBsCode.Visible = False
        '
        'sprPState
        '
        Me.sprPState.AccessibleDescription = "sprPState, Sheet1, Row 0, Column 0, 환자정보:"
        Me.sprPState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprPState.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprPState.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Location = New System.Drawing.Point(6, 182)
        Me.sprPState.Name = "sprPState"
        Me.sprPState.RetainSelectionBlock = False
        Me.sprPState.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPState_Sheet1})
        Me.sprPState.Size = New System.Drawing.Size(385, 42)
        Me.sprPState.TabIndex = 222
        Me.sprPState.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Visible = False
        '
        'sprPState_Sheet1
        '
        Me.sprPState_Sheet1.Reset()
        Me.sprPState_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPState_Sheet1.ColumnCount = 12
        Me.sprPState_Sheet1.ColumnHeader.RowCount = 0
        Me.sprPState_Sheet1.RowCount = 2
        Me.sprPState_Sheet1.RowHeader.ColumnCount = 0
        Me.sprPState_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprPState_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(0, 0).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 0).Value = "환자정보:"
        Me.sprPState_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(0, 1).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 2).ColumnSpan = 10
        Me.sprPState_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPState_Sheet1.Cells.Get(0, 2).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 2).Tag = "환자정보"
        Me.sprPState_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(0, 3).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 4).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 5).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 6).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 7).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 8).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 9).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 10).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 11).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 0).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 0).Value = "낙상:"
        Me.sprPState_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 1).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 1).Tag = "낙상"
        Me.sprPState_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 2).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 2).Value = "욕창:"
        Me.sprPState_Sheet1.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 3).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 3).Tag = "욕창"
        Me.sprPState_Sheet1.Cells.Get(1, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 4).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 4).Value = "통증:"
        Me.sprPState_Sheet1.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 5).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 5).Tag = "통증"
        Me.sprPState_Sheet1.Cells.Get(1, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 6).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 6).Value = "MMSE:"
        Me.sprPState_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 7).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 7).Tag = "MMSE"
        Me.sprPState_Sheet1.Cells.Get(1, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 8).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 8).Value = "GDS:"
        Me.sprPState_Sheet1.Cells.Get(1, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 9).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 9).Tag = "GDS"
        Me.sprPState_Sheet1.Cells.Get(1, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 10).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 10).Value = "CDR:"
        Me.sprPState_Sheet1.Cells.Get(1, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 11).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 11).Tag = "CDR"
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(0).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(1).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(2).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(4).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(6).Width = 48.0!
        Me.sprPState_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(7).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(8).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(9).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(10).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(11).Width = 25.0!
        Me.sprPState_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprPState_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPState_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'chkPan
        '
        Me.chkPan.BackColor = System.Drawing.Color.Transparent
        Me.chkPan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPan.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkPan.Location = New System.Drawing.Point(291, 9)
        Me.chkPan.Name = "chkPan"
        Me.chkPan.Size = New System.Drawing.Size(101, 26)
        Me.chkPan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPan.TabIndex = 23
        Me.chkPan.Text = "판독실전송"
        Me.chkPan.TextColor = System.Drawing.Color.DarkGreen
        '
        'lblJumin
        '
        Me.lblJumin.AutoSize = True
        Me.lblJumin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJumin.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblJumin.ForeColor = System.Drawing.Color.Maroon
        Me.lblJumin.Location = New System.Drawing.Point(285, 44)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(104, 17)
        Me.lblJumin.TabIndex = 21
        Me.lblJumin.Text = "( 1977-01-01 )"
        Me.lblJumin.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbYuhyung
        '
        Me.cmbYuhyung.DisplayMember = "Text"
        Me.cmbYuhyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYuhyung.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbYuhyung.FormattingEnabled = True
        Me.cmbYuhyung.ItemHeight = 17
        Me.cmbYuhyung.Location = New System.Drawing.Point(188, 9)
        Me.cmbYuhyung.Name = "cmbYuhyung"
        Me.cmbYuhyung.Size = New System.Drawing.Size(97, 23)
        Me.cmbYuhyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbYuhyung.TabIndex = 20
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Red
        Me.LabelX2.Location = New System.Drawing.Point(260, 39)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(25, 25)
        Me.LabelX2.TabIndex = 19
        Me.LabelX2.Text = "세"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtNai
        '
        '
        '
        '
        Me.txtNai.Border.Class = "TextBoxBorder"
        Me.txtNai.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNai.Enabled = False
        Me.txtNai.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNai.ForeColor = System.Drawing.Color.Red
        Me.txtNai.Location = New System.Drawing.Point(224, 39)
        Me.txtNai.Name = "txtNai"
        Me.txtNai.PreventEnterBeep = True
        Me.txtNai.Size = New System.Drawing.Size(30, 22)
        Me.txtNai.TabIndex = 18
        Me.txtNai.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSex
        '
        '
        '
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Enabled = False
        Me.txtSex.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSex.ForeColor = System.Drawing.Color.Red
        Me.txtSex.Location = New System.Drawing.Point(188, 39)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.Size = New System.Drawing.Size(30, 22)
        Me.txtSex.TabIndex = 17
        Me.txtSex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtXray
        '
        '
        '
        '
        Me.txtXray.Border.Class = "TextBoxBorder"
        Me.txtXray.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtXray.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtXray.Location = New System.Drawing.Point(82, 154)
        Me.txtXray.Name = "txtXray"
        Me.txtXray.PreventEnterBeep = True
        Me.txtXray.Size = New System.Drawing.Size(165, 22)
        Me.txtXray.TabIndex = 16
        Me.txtXray.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTel
        '
        '
        '
        '
        Me.txtTel.Border.Class = "TextBoxBorder"
        Me.txtTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTel.Enabled = False
        Me.txtTel.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTel.Location = New System.Drawing.Point(82, 126)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.PreventEnterBeep = True
        Me.txtTel.Size = New System.Drawing.Size(148, 22)
        Me.txtTel.TabIndex = 14
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 17
        Me.cmbJinchal.Location = New System.Drawing.Point(82, 68)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(136, 23)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 13
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX3.Location = New System.Drawing.Point(-4, 154)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(83, 25)
        Me.LabelX3.TabIndex = 11
        Me.LabelX3.Text = "X-Ray번호"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX4.Location = New System.Drawing.Point(6, 126)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(74, 25)
        Me.LabelX4.TabIndex = 10
        Me.LabelX4.Text = "전화번호"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX11.Location = New System.Drawing.Point(6, 68)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(74, 26)
        Me.LabelX11.TabIndex = 9
        Me.LabelX11.Text = "진  료  실"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtJuso
        '
        Me.txtJuso.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.txtJuso.Border.Class = "TextBoxBorder"
        Me.txtJuso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJuso.Enabled = False
        Me.txtJuso.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtJuso.Location = New System.Drawing.Point(82, 98)
        Me.txtJuso.Name = "txtJuso"
        Me.txtJuso.PreventEnterBeep = True
        Me.txtJuso.Size = New System.Drawing.Size(302, 22)
        Me.txtJuso.TabIndex = 8
        '
        'txtSuname
        '
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Enabled = False
        Me.txtSuname.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSuname.ForeColor = System.Drawing.Color.Blue
        Me.txtSuname.Location = New System.Drawing.Point(82, 38)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.Size = New System.Drawing.Size(100, 22)
        Me.txtSuname.TabIndex = 7
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX12.Location = New System.Drawing.Point(6, 98)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(74, 25)
        Me.LabelX12.TabIndex = 5
        Me.LabelX12.Text = "주       소"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX13.Location = New System.Drawing.Point(6, 38)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(74, 25)
        Me.LabelX13.TabIndex = 4
        Me.LabelX13.Text = "수진자명"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX14.Location = New System.Drawing.Point(6, 9)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(74, 25)
        Me.LabelX14.TabIndex = 3
        Me.LabelX14.Text = "차트번호"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.Splitter1)
        Me.Panel4.Controls.Add(Me.PanelEx3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 36)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(425, 825)
        Me.Panel4.TabIndex = 640
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PanelEx5)
        Me.Panel1.Controls.Add(Me.PanelEx2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 237)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(425, 588)
        Me.Panel1.TabIndex = 636
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.PatientList1)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(425, 550)
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx5.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx5.Style.MarginLeft = 5
        Me.PanelEx5.Style.MarginTop = 5
        Me.PanelEx5.TabIndex = 434
        '
        'PatientList1
        '
        Me.PatientList1.ActiveSheetIndex = 0
        Me.PatientList1.Ctms = Nothing
        Me.PatientList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PatientList1.DtiYmd = Me.dtpTDBDate
        Me.PatientList1.Kind = PatientList.GallevelKind.방사선실
        Me.PatientList1.Location = New System.Drawing.Point(0, 0)
        Me.PatientList1.Name = "PatientList1"
        Me.PatientList1.SelectedTabIndex = 0
        Me.PatientList1.Size = New System.Drawing.Size(425, 550)
        Me.PatientList1.TabIndex = 607
        Me.PatientList1.Weibgu = "2"
        '
        'dtpTDBDate
        '
        '
        '
        '
        Me.dtpTDBDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpTDBDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpTDBDate.ButtonDropDown.Visible = True
        Me.dtpTDBDate.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpTDBDate.Format = DevComponents.Editors.eDateTimePickerFormat.Long
        Me.dtpTDBDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpTDBDate.IsPopupCalendarOpen = False
        Me.dtpTDBDate.Location = New System.Drawing.Point(66, 30)
        '
        '
        '
        Me.dtpTDBDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpTDBDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpTDBDate.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.TodayButtonVisible = True
        Me.dtpTDBDate.Name = "dtpTDBDate"
        Me.dtpTDBDate.ShowUpDown = True
        Me.dtpTDBDate.Size = New System.Drawing.Size(353, 22)
        Me.dtpTDBDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpTDBDate.TabIndex = 3
        Me.dtpTDBDate.Value = New Date(2017, 1, 19, 19, 15, 59, 0)
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Label11)
        Me.PanelEx2.Controls.Add(Me.Label12)
        Me.PanelEx2.Controls.Add(Me.Label5)
        Me.PanelEx2.Controls.Add(Me.Label6)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.Label8)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx2.Location = New System.Drawing.Point(0, 550)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(425, 38)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 176
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(211, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "미수납"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Red
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(155, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 15)
        Me.Label12.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(63, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "퇴원환자"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(145, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(7, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 15)
        Me.Label6.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(63, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "입원환자"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(7, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 15)
        Me.Label8.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(357, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "응급환자"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(301, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 15)
        Me.Label1.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 234)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(425, 3)
        Me.Splitter1.TabIndex = 640
        Me.Splitter1.TabStop = False
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.cmbBeep)
        Me.PanelEx3.Controls.Add(Me.cmbGubun)
        Me.PanelEx3.Controls.Add(Me.dtpTDBDate)
        Me.PanelEx3.Controls.Add(Me.sprCal)
        Me.PanelEx3.Controls.Add(Me.LabelX29)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(425, 234)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 158
        Me.PanelEx3.Text = "PanelEx3"
        '
        'cmbBeep
        '
        Me.cmbBeep.DisplayMember = "Text"
        Me.cmbBeep.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBeep.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBeep.FormattingEnabled = True
        Me.cmbBeep.ItemHeight = 17
        Me.cmbBeep.Location = New System.Drawing.Point(283, 3)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Size = New System.Drawing.Size(136, 23)
        Me.cmbBeep.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBeep.TabIndex = 2
        Me.cmbBeep.Text = "해당없음"
        '
        'cmbGubun
        '
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 17
        Me.cmbGubun.Location = New System.Drawing.Point(66, 3)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(215, 23)
        Me.cmbGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbGubun.TabIndex = 3
        Me.cmbGubun.Text = "00 X-Ray실"
        '
        'sprCal
        '
        Me.sprCal.AccessibleDescription = "sprCal, Sheet1, Row 0, Column 0, "
        Me.sprCal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.sprCal.FocusRenderer = FocusIndicatorRenderer1
    End Sub

End Class
