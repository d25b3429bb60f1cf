Partial Class FrmEMRNewTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType3 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType4 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 16
        Me.GroupPanel2.Text = "처방내역"
        '
        'sprOrder
        '
        Me.sprOrder.AccessibleDescription = "sprOrder, 처방내역, Row 0, Column 0"
        Me.sprOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprOrder.Location = New System.Drawing.Point(0, 0)
        Me.sprOrder.Name = "sprOrder"
        Me.sprOrder.RetainSelectionBlock = False
        Me.sprOrder.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOrder_처방내역})
        Me.sprOrder.Size = New System.Drawing.Size(909, 648)
        Me.sprOrder.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprOrder.TabIndex = 399
        Me.sprOrder.TabStripInsertTab = False
        Me.sprOrder.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.AsNeeded
        Me.sprOrder.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'sprOrder_처방내역
        '
        Me.sprOrder_처방내역.Reset()
        Me.sprOrder_처방내역.SheetName = "처방내역"
        '관계식 참조 형식을 설정합니다.
        Me.sprOrder_처방내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprOrder_처방내역.ColumnCount = 18
        Me.sprOrder_처방내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprOrder_처방내역.Cells.Get(18, 0).Locked = False
        Me.sprOrder_처방내역.Cells.Get(18, 1).Locked = False
        Me.sprOrder_처방내역.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_처방내역.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 1).Value = "A"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 2).Value = "Order"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 3).Value = "DC"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 4).Value = "코드"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 5).Value = "용법"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 6).Value = "명칭"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 7).Value = "일투"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 8).Value = "D"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 9).Value = "시작시간"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 10).Value = "종료시간"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 11).Value = "진료실 전달사항"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 12).Value = "UserName"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 13).Value = "ChAuto"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 14).Value = "JyAuto"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 15).Value = "Gumchk"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 16).Value = "Saup"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 17).Value = "OrderDay"
        Me.sprOrder_처방내역.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_처방내역.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_처방내역.Columns.Get(0).CellType = CheckBoxCellType3
        Me.sprOrder_처방내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(0).Label = "C"
        Me.sprOrder_처방내역.Columns.Get(0).Tag = "C"
        Me.sprOrder_처방내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(0).Width = 20.0!
        Me.sprOrder_처방내역.Columns.Get(1).CellType = CheckBoxCellType4
        Me.sprOrder_처방내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(1).Label = "A"
        Me.sprOrder_처방내역.Columns.Get(1).Tag = "A"
        Me.sprOrder_처방내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(1).Width = 20.0!
        Me.sprOrder_처방내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(2).Label = "Order"
        Me.sprOrder_처방내역.Columns.Get(2).Locked = True
        Me.sprOrder_처방내역.Columns.Get(2).Tag = "Order"
        Me.sprOrder_처방내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(2).Width = 38.0!
        Me.sprOrder_처방내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(3).Label = "DC"
        Me.sprOrder_처방내역.Columns.Get(3).Locked = True
        Me.sprOrder_처방내역.Columns.Get(3).Tag = "DC"
        Me.sprOrder_처방내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(3).Visible = False
        Me.sprOrder_처방내역.Columns.Get(3).Width = 24.0!
        Me.sprOrder_처방내역.Columns.Get(4).CellType = TextCellType4
        Me.sprOrder_처방내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(4).Label = "코드"
        Me.sprOrder_처방내역.Columns.Get(4).Locked = True
        Me.sprOrder_처방내역.Columns.Get(4).Tag = "코드"
        Me.sprOrder_처방내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(4).Width = 55.0!
        Me.sprOrder_처방내역.Columns.Get(5).CellType = TextCellType5
        Me.sprOrder_처방내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(5).Label = "용법"
        Me.sprOrder_처방내역.Columns.Get(5).Locked = True
        Me.sprOrder_처방내역.Columns.Get(5).Tag = "용법"
        Me.sprOrder_처방내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(5).Width = 54.0!
        Me.sprOrder_처방내역.Columns.Get(6).CellType = TextCellType6
        Me.sprOrder_처방내역.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(6).Label = "명칭"
        Me.sprOrder_처방내역.Columns.Get(6).Locked = True
        Me.sprOrder_처방내역.Columns.Get(6).Tag = "명칭"
        Me.sprOrder_처방내역.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(6).Width = 214.0!
        Me.sprOrder_처방내역.Columns.Get(7).CellType = TextCellType7
        Me.sprOrder_처방내역.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_처방내역.Columns.Get(7).Label = "일투"
        Me.sprOrder_처방내역.Columns.Get(7).Locked = True
        Me.sprOrder_처방내역.Columns.Get(7).Tag = "일투"
        Me.sprOrder_처방내역.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(7).Width = 43.0!
        Me.sprOrder_처방내역.Columns.Get(8).CellType = TextCellType8
        Me.sprOrder_처방내역.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_처방내역.Columns.Get(8).Label = "D"
        Me.sprOrder_처방내역.Columns.Get(8).Locked = True
        Me.sprOrder_처방내역.Columns.Get(8).Tag = "D"
        Me.sprOrder_처방내역.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(8).Width = 18.0!
        DateTimeCellType3.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType3.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType3.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType3.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType3.TimeDefault = New Date(2025, 5, 14, 11, 26, 46, 0)
        DateTimeCellType3.UserDefinedFormat = "HH:mm"
        Me.sprOrder_처방내역.Columns.Get(9).CellType = DateTimeCellType3
        Me.sprOrder_처방내역.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(9).Label = "시작시간"
        Me.sprOrder_처방내역.Columns.Get(9).Tag = "시작시간"
        Me.sprOrder_처방내역.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        DateTimeCellType4.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType4.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType4.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType4.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType4.TimeDefault = New Date(2025, 5, 14, 11, 26, 46, 0)
        DateTimeCellType4.UserDefinedFormat = "HH:mm"
        Me.sprOrder_처방내역.Columns.Get(10).CellType = DateTimeCellType4
        Me.sprOrder_처방내역.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(10).Label = "종료시간"
        Me.sprOrder_처방내역.Columns.Get(10).Tag = "종료시간"
        Me.sprOrder_처방내역.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(11).Label = "진료실 전달사항"
        Me.sprOrder_처방내역.Columns.Get(11).Locked = True
        Me.sprOrder_처방내역.Columns.Get(11).Tag = "진료실전달사항"
        Me.sprOrder_처방내역.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(11).Width = 297.0!
        Me.sprOrder_처방내역.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(12).Label = "UserName"
        Me.sprOrder_처방내역.Columns.Get(12).Locked = True
        Me.sprOrder_처방내역.Columns.Get(12).Tag = "UserName"
        Me.sprOrder_처방내역.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(12).Width = 88.0!
        Me.sprOrder_처방내역.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(13).Label = "ChAuto"
        Me.sprOrder_처방내역.Columns.Get(13).Locked = True
        Me.sprOrder_처방내역.Columns.Get(13).Tag = "ChAuto"
        Me.sprOrder_처방내역.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(14).Label = "JyAuto"
        Me.sprOrder_처방내역.Columns.Get(14).Locked = True
        Me.sprOrder_처방내역.Columns.Get(14).Tag = "JyAuto"
        Me.sprOrder_처방내역.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(15).Label = "Gumchk"
        Me.sprOrder_처방내역.Columns.Get(15).Locked = True
        Me.sprOrder_처방내역.Columns.Get(15).Tag = "Gumchk"
        Me.sprOrder_처방내역.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(16).Label = "Saup"
        Me.sprOrder_처방내역.Columns.Get(16).Locked = True
        Me.sprOrder_처방내역.Columns.Get(16).Tag = "Saup"
        Me.sprOrder_처방내역.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(17).Label = "OrderDay"
        Me.sprOrder_처방내역.Columns.Get(17).Locked = True
        Me.sprOrder_처방내역.Columns.Get(17).Tag = "OrderDay"
        Me.sprOrder_처방내역.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(17).Width = 75.0!
        Me.sprOrder_처방내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.DefaultStyle.Locked = False
        Me.sprOrder_처방내역.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprOrder_처방내역.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.Locked = False
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_처방내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.FilterBarHeaderStyle.Locked = False
        Me.sprOrder_처방내역.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprOrder_처방내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_처방내역.Protect = True
        Me.sprOrder_처방내역.RowHeader.Columns.Default.Resizable = False
        Me.sprOrder_처방내역.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.Locked = False
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_처방내역.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_처방내역.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.SheetCornerStyle.Locked = False
        Me.sprOrder_처방내역.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprOrder_처방내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        '관계식 참조 형식을 설정합니다.
        Me.sprOrder_처방내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.tabHistory)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(915, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(419, 672)
        Me.Panel7.TabIndex = 690
        '
        'Tab투석결과
        '
        Me.Tab투석결과.Caption = "투석결과"
        Me.Tab투석결과.Controls.Add(Me.pnl투석결과)
        Me.Tab투석결과.Name = "Tab투석결과"
        Me.Tab투석결과.Size = New System.Drawing.Size(1334, 672)
        '
        'pnl투석결과
        '
        Me.pnl투석결과.Controls.Add(Me.prevTab)
        Me.pnl투석결과.Controls.Add(Me.pnlBody_tooInfo)
        Me.pnl투석결과.Controls.Add(Me.Splitter13)
        Me.pnl투석결과.Controls.Add(Me.Panel9)
        Me.pnl투석결과.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl투석결과.Location = New System.Drawing.Point(0, 0)
        Me.pnl투석결과.Name = "pnl투석결과"
        Me.pnl투석결과.Size = New System.Drawing.Size(1334, 672)
        Me.pnl투석결과.TabIndex = 1
        '
        'prevTab
        '
        Me.prevTab.AllowDrop = True
        Me.prevTab.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.prevTab.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold)
        Me.prevTab.Appearance.Options.UseBackColor = True
        Me.prevTab.Appearance.Options.UseFont = True
        Me.prevTab.AppearancePage.Header.BackColor = System.Drawing.Color.LightSteelBlue
        Me.prevTab.AppearancePage.Header.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.prevTab.AppearancePage.Header.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.prevTab.AppearancePage.Header.Options.UseBackColor = True
        Me.prevTab.AppearancePage.Header.Options.UseFont = True
        Me.prevTab.AppearancePage.HeaderActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.prevTab.AppearancePage.HeaderActive.Options.UseBackColor = True
        Me.prevTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prevTab.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.prevTab.Location = New System.Drawing.Point(2, 310)
        Me.prevTab.LookAndFeel.SkinMaskColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.prevTab.LookAndFeel.SkinName = "WXI"
        Me.prevTab.LookAndFeel.UseDefaultLookAndFeel = False
        Me.prevTab.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.prevTab.Name = "prevTab"
        Me.prevTab.SelectedTabPage = Me.Tab기초검사
        Me.prevTab.Size = New System.Drawing.Size(1330, 360)
        Me.prevTab.TabIndex = 692
        Me.prevTab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Tab기초검사, Me.Tab혈액투석과거력})
        '
        'Tab기초검사
        '
        Me.Tab기초검사.Appearance.Header.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Tab기초검사.Appearance.Header.Options.UseFont = True
        Me.Tab기초검사.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tab기초검사.Appearance.PageClient.Options.UseBackColor = True
        Me.Tab기초검사.AutoScroll = True
        Me.Tab기초검사.Controls.Add(Me.pnlEnd)
        Me.Tab기초검사.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tab기초검사.Name = "Tab기초검사"
        Me.Tab기초검사.Size = New System.Drawing.Size(1328, 329)
        Me.Tab기초검사.Text = "기초검사"
        '
        'pnlEnd
        '
        Me.pnlEnd.Controls.Add(Me.pnlKichoBody)
        Me.pnlEnd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEnd.Location = New System.Drawing.Point(0, 0)
        Me.pnlEnd.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.pnlEnd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlEnd.Name = "pnlEnd"
        Me.pnlEnd.Size = New System.Drawing.Size(1328, 329)
        Me.pnlEnd.TabIndex = 711
        '
        'pnlKichoBody
        '
        Me.pnlKichoBody.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlKichoBody.Controls.Add(Me.pnlKicho)
        Me.pnlKichoBody.Controls.Add(Me.Splitter6)
        Me.pnlKichoBody.Controls.Add(Me.pnlKichoHistory)
        Me.pnlKichoBody.Controls.Add(Me.Splitter1)
        Me.pnlKichoBody.Controls.Add(Me.PanelControl3)
        Me.pnlKichoBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlKichoBody.Location = New System.Drawing.Point(2, 2)
        Me.pnlKichoBody.Name = "pnlKichoBody"
        Me.pnlKichoBody.Size = New System.Drawing.Size(1324, 325)
        Me.pnlKichoBody.TabIndex = 710
        '
        'pnlKicho
        '
        Me.pnlKicho.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlKicho.Controls.Add(Me.btnGraph)
        Me.pnlKicho.Controls.Add(Me.ToosukChart1)
        Me.pnlKicho.Controls.Add(Me.btnPrevKicho)
        Me.pnlKicho.Controls.Add(Me.ToosukBaseKicho1)
        Me.pnlKicho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlKicho.Location = New System.Drawing.Point(0, 0)
        Me.pnlKicho.Name = "pnlKicho"
        Me.pnlKicho.Size = New System.Drawing.Size(1324, 155)
        Me.pnlKicho.TabIndex = 592
        '
        'btnGraph
        '
        Me.btnGraph.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnGraph.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnGraph.Appearance.Options.UseFont = True
        Me.btnGraph.Appearance.Options.UseForeColor = True
        Me.btnGraph.ImageOptions.Image = Global.miteNo.My.Resources.Resources.add_16x16
        Me.btnGraph.Location = New System.Drawing.Point(252, 2)
        Me.btnGraph.LookAndFeel.SkinName = "WXI"
        Me.btnGraph.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnGraph.Margin = New System.Windows.Forms.Padding(3, 3, 40, 3)
        Me.btnGraph.Name = "btnGraph"
        Me.btnGraph.Size = New System.Drawing.Size(81, 28)
        Me.btnGraph.TabIndex = 711
        Me.btnGraph.Text = "그래프"
        '
        'ToosukChart1
        '
        Me.ToosukChart1.Location = New System.Drawing.Point(424, 50)
        Me.ToosukChart1.Name = "ToosukChart1"
        Me.ToosukChart1.Size = New System.Drawing.Size(174, 101)
        Me.ToosukChart1.TabIndex = 710
        Me.ToosukChart1.Title = False
        Me.ToosukChart1.Visible = False
        '
        'btnPrevKicho
        '
        Me.btnPrevKicho.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrevKicho.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnPrevKicho.Appearance.Options.UseFont = True
        Me.btnPrevKicho.Appearance.Options.UseForeColor = True
        Me.btnPrevKicho.ImageOptions.Image = Global.miteNo.My.Resources.Resources.add_16x16
        Me.btnPrevKicho.Location = New System.Drawing.Point(167, 2)
        Me.btnPrevKicho.LookAndFeel.SkinName = "WXI"
        Me.btnPrevKicho.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnPrevKicho.Margin = New System.Windows.Forms.Padding(3, 3, 40, 3)
        Me.btnPrevKicho.Name = "btnPrevKicho"
        Me.btnPrevKicho.Size = New System.Drawing.Size(81, 28)
        Me.btnPrevKicho.TabIndex = 709
        Me.btnPrevKicho.Text = "과거력"
        '
        'ToosukBaseKicho1
        '
        Me.ToosukBaseKicho1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToosukBaseKicho1.IsLocked = False
        Me.ToosukBaseKicho1.Location = New System.Drawing.Point(0, 0)
        Me.ToosukBaseKicho1.Name = "ToosukBaseKicho1"
        Me.ToosukBaseKicho1.ShowHeader = True
        Me.ToosukBaseKicho1.ShowSave = True
        Me.ToosukBaseKicho1.ShowYmd = False
        Me.ToosukBaseKicho1.Size = New System.Drawing.Size(1324, 155)
        Me.ToosukBaseKicho1.TabIndex = 0
        Me.ToosukBaseKicho1.Title = "▣ 당 일 기 초 검 사 ▣"
        Me.ToosukBaseKicho1.TitleLableVisible = True
        '
        'Splitter6
        '
        Me.Splitter6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter6.Location = New System.Drawing.Point(0, 155)
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(1324, 3)
        Me.Splitter6.TabIndex = 718
        Me.Splitter6.TabStop = False
        '
        'pnlKichoHistory
        '
        Me.pnlKichoHistory.Controls.Add(Me.ToosukBaseKichoHistory)
        Me.pnlKichoHistory.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKichoHistory.Location = New System.Drawing.Point(0, 158)
        Me.pnlKichoHistory.Name = "pnlKichoHistory"
        Me.pnlKichoHistory.Size = New System.Drawing.Size(1324, 117)
        Me.pnlKichoHistory.TabIndex = 591
        Me.pnlKichoHistory.Visible = False
        '
        'ToosukBaseKichoHistory
        '
        Me.ToosukBaseKichoHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToosukBaseKichoHistory.IsLocked = True
        Me.ToosukBaseKichoHistory.Location = New System.Drawing.Point(0, 0)
        Me.ToosukBaseKichoHistory.Name = "ToosukBaseKichoHistory"
        Me.ToosukBaseKichoHistory.ShowHeader = True
        Me.ToosukBaseKichoHistory.ShowSave = False
        Me.ToosukBaseKichoHistory.ShowYmd = True
        Me.ToosukBaseKichoHistory.Size = New System.Drawing.Size(1324, 117)
        Me.ToosukBaseKichoHistory.TabIndex = 1
        Me.ToosukBaseKichoHistory.Title = "▣ 기초검사 과거력 ▣"
        Me.ToosukBaseKichoHistory.TitleLableVisible = True
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 275)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1324, 3)
        Me.Splitter1.TabIndex = 717
        Me.Splitter1.TabStop = False
        '
        'Tab혈액투석과거력
        '
        Me.Tab혈액투석과거력.Appearance.Header.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab혈액투석과거력.Appearance.Header.Options.UseFont = True
        Me.Tab혈액투석과거력.AutoScroll = True
        Me.Tab혈액투석과거력.Controls.Add(Me.pnlRecordHistory)
        Me.Tab혈액투석과거력.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tab혈액투석과거력.Name = "Tab혈액투석과거력"
        Me.Tab혈액투석과거력.Size = New System.Drawing.Size(1328, 329)
        Me.Tab혈액투석과거력.Text = "혈액투석과거력"
        '
        'pnlRecordHistory
        '
        Me.pnlRecordHistory.Controls.Add(Me.ToosukHistory1)
        Me.pnlRecordHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRecordHistory.Location = New System.Drawing.Point(0, 0)
        Me.pnlRecordHistory.Name = "pnlRecordHistory"
        Me.pnlRecordHistory.Size = New System.Drawing.Size(1328, 329)
        Me.pnlRecordHistory.TabIndex = 1
        '
        'ToosukHistory1
        '
        Me.ToosukHistory1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToosukHistory1.Location = New System.Drawing.Point(2, 2)
        Me.ToosukHistory1.Name = "ToosukHistory1"
        Me.ToosukHistory1.Size = New System.Drawing.Size(1324, 325)
        Me.ToosukHistory1.TabIndex = 0
        '
        'pnlBody_tooInfo
        '
        Me.pnlBody_tooInfo.BackColor = System.Drawing.Color.Transparent
        Me.pnlBody_tooInfo.Controls.Add(Me.PanelControl1)
        Me.pnlBody_tooInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBody_tooInfo.Location = New System.Drawing.Point(2, 197)
        Me.pnlBody_tooInfo.Name = "pnlBody_tooInfo"
        Me.pnlBody_tooInfo.Size = New System.Drawing.Size(1330, 113)
        Me.pnlBody_tooInfo.TabIndex = 28
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.ToosukRecord1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1330, 113)
        Me.PanelControl1.TabIndex = 300
        '
        'ToosukRecord1
        '
        Me.ToosukRecord1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.ToosukRecord1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToosukRecord1.Location = New System.Drawing.Point(0, 0)
        Me.ToosukRecord1.Name = "ToosukRecord1"
        Me.ToosukRecord1.ShowHistory = False
        Me.ToosukRecord1.ShowKicho = False
        Me.ToosukRecord1.Size = New System.Drawing.Size(1330, 113)
        Me.ToosukRecord1.TabIndex = 0
        '
        'Splitter13
        '
        Me.Splitter13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter13.Location = New System.Drawing.Point(2, 194)
        Me.Splitter13.Name = "Splitter13"
        Me.Splitter13.Size = New System.Drawing.Size(1330, 3)
        Me.Splitter13.TabIndex = 707
        Me.Splitter13.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.pnlBody_Bottom)
        Me.Panel9.Controls.Add(Me.Splitter12)
        Me.Panel9.Controls.Add(Me.Splitter11)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(2, 2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1330, 192)
        Me.Panel9.TabIndex = 29
        '
        'pnlBody_Bottom
        '
        Me.pnlBody_Bottom.Controls.Add(Me.pnlBody_Bottom_Right)
        Me.pnlBody_Bottom.Controls.Add(Me.Splitter7)
        Me.pnlBody_Bottom.Controls.Add(Me.pnlBody_Bottom_Left)
        Me.pnlBody_Bottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody_Bottom.Location = New System.Drawing.Point(3, 0)
        Me.pnlBody_Bottom.Name = "pnlBody_Bottom"
        Me.pnlBody_Bottom.Size = New System.Drawing.Size(1324, 192)
        Me.pnlBody_Bottom.TabIndex = 25
        '
        'pnlBody_Bottom_Right
        '
        Me.pnlBody_Bottom_Right.Controls.Add(Me.GroupPanel8)
        Me.pnlBody_Bottom_Right.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody_Bottom_Right.Location = New System.Drawing.Point(672, 0)
        Me.pnlBody_Bottom_Right.Name = "pnlBody_Bottom_Right"
        Me.pnlBody_Bottom_Right.Size = New System.Drawing.Size(652, 192)
        Me.pnlBody_Bottom_Right.TabIndex = 27
        '
        'GroupPanel8
        '
        Me.GroupPanel8.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel8.Controls.Add(Me.uProHis)
        Me.GroupPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel8.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel8.Name = "GroupPanel8"
        Me.GroupPanel8.Size = New System.Drawing.Size(652, 192)
        '
        '
        '
        Me.GroupPanel8.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel8.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel8.Style.BackColorGradientAngle = 90
        Me.GroupPanel8.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderBottomWidth = 1
        Me.GroupPanel8.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.GroupPanel8.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderLeftWidth = 1
        Me.GroupPanel8.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderRightWidth = 1
        Me.GroupPanel8.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderTopWidth = 1
        Me.GroupPanel8.Style.CornerDiameter = 4
        Me.GroupPanel8.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel8.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel8.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel8.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.TabIndex = 8
        Me.GroupPanel8.Text = "진료실 경과기록"
        '
        'uProHis
        '
        Me.uProHis.Column1Width = 155
        Me.uProHis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uProHis.Kind_ProgressNote = CType(1, cspControls.userProgressNote.Kind)
    End Sub

End Class
