Partial Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.sprCal.FocusRenderer = EnhancedFocusIndicatorRenderer1
        CType(Me.sprCal.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCal.HorizontalScrollBar.Name = ""
        CType(Me.sprCal.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Renderer = EnhancedScrollBarRenderer1
        Me.sprCal.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprCal.Location = New System.Drawing.Point(3, 29)
        Me.sprCal.Name = "sprCal"
        Me.sprCal.RetainSelectionBlock = False
        Me.sprCal.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCal_Sheet1})
        Me.sprCal.Size = New System.Drawing.Size(310, 147)
        Me.sprCal.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprCal.TabIndex = 333
        Me.sprCal.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprCal_Sheet1
        '
        Me.sprCal_Sheet1.Reset()
        Me.sprCal_Sheet1.SheetName = "Sheet1"
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCal_Sheet1.ColumnCount = 14
        Me.sprCal_Sheet1.RowCount = 6
        Me.sprCal_Sheet1.RowHeader.ColumnCount = 0
        Me.sprCal_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCal_Sheet1.Cells.Get(0, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 1).ParseFormatString = "n"
        Me.sprCal_Sheet1.Cells.Get(0, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 1).ParseFormatString = "n"
        Me.sprCal_Sheet1.Cells.Get(1, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 2).ParseFormatString = "n"
        Me.sprCal_Sheet1.Cells.Get(1, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(5, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 11).Border = ComplexBorder3
        Me.sprCal_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "일"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 2).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "월"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 4).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "화"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 6).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "수"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 8).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "목"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "금"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "토"
        Me.sprCal_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(0).Label = "일"
        Me.sprCal_Sheet1.Columns.Get(0).Locked = True
        Me.sprCal_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(0).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(1).Locked = True
        Me.sprCal_Sheet1.Columns.Get(1).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(2).Label = "월"
        Me.sprCal_Sheet1.Columns.Get(2).Locked = True
        Me.sprCal_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(2).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(3).Locked = True
        Me.sprCal_Sheet1.Columns.Get(3).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(4).Label = "화"
        Me.sprCal_Sheet1.Columns.Get(4).Locked = True
        Me.sprCal_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(4).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(5).Locked = True
        Me.sprCal_Sheet1.Columns.Get(5).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(6).Label = "수"
        Me.sprCal_Sheet1.Columns.Get(6).Locked = True
        Me.sprCal_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(6).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(7).Locked = True
        Me.sprCal_Sheet1.Columns.Get(7).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(8).Label = "목"
        Me.sprCal_Sheet1.Columns.Get(8).Locked = True
        Me.sprCal_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(8).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(9).Locked = True
        Me.sprCal_Sheet1.Columns.Get(9).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(10).Label = "금"
        Me.sprCal_Sheet1.Columns.Get(10).Locked = True
        Me.sprCal_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(10).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(11).Locked = True
        Me.sprCal_Sheet1.Columns.Get(11).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(12).Label = "토"
        Me.sprCal_Sheet1.Columns.Get(12).Locked = True
        Me.sprCal_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(12).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(13).Locked = True
        Me.sprCal_Sheet1.Columns.Get(13).Width = 17.0!
        Me.sprCal_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprCal_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprCal_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCal_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCal_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprCal_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprCal_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCal_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprCal_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX2.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(3, 3)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 22)
        Me.LabelX2.TabIndex = 332
        Me.LabelX2.Text = "일자"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtiYmd
        '
        Me.dtiYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.ButtonCustom.Text = "T"
        Me.dtiYmd.ButtonCustom.Visible = True
        Me.dtiYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiYmd.ButtonDropDown.Visible = True
        Me.dtiYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiYmd.IsPopupCalendarOpen = False
        Me.dtiYmd.Location = New System.Drawing.Point(84, 3)
        '
        '
        '
        Me.dtiYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtiYmd.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtiYmd.Name = "dtiYmd"
        Me.dtiYmd.Size = New System.Drawing.Size(229, 22)
        Me.dtiYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiYmd.TabIndex = 331
        Me.dtiYmd.Value = New Date(2017, 1, 2, 0, 0, 0, 0)
        '
        'UserOrderSend1
        '
        Me.UserOrderSend1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserOrderSend1.Location = New System.Drawing.Point(379, 53)
        Me.UserOrderSend1.Name = "UserOrderSend1"
        Me.UserOrderSend1.Size = New System.Drawing.Size(227, 237)
        Me.UserOrderSend1.TabIndex = 63
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.gbNs)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 37)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(671, 974)
        Me.Panel2.TabIndex = 8
        '
        'gbNs
        '
        Me.gbNs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbNs.Controls.Add(Me.TableLayoutPanel1)
        Me.gbNs.Location = New System.Drawing.Point(3, 464)
        Me.gbNs.Name = "gbNs"
        Me.gbNs.Size = New System.Drawing.Size(665, 518)
        Me.gbNs.TabIndex = 336
        Me.gbNs.TabStop = False
        Me.gbNs.Text = "정보"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabInfo2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tabInfo1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 17)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(659, 498)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'tabInfo2
        '
        Me.tabInfo2.BackColor = System.Drawing.Color.White
        Me.tabInfo2.CanReorderTabs = True
        Me.tabInfo2.ColorScheme.TabBackground = System.Drawing.Color.White
        Me.tabInfo2.ColorScheme.TabBorder = System.Drawing.Color.Black
        Me.tabInfo2.ColorScheme.TabItemBackground = System.Drawing.Color.LightGray
        Me.tabInfo2.Controls.Add(Me.TabControlPanel4)
        Me.tabInfo2.Controls.Add(Me.TabControlPanel5)
        Me.tabInfo2.Controls.Add(Me.TabControlPanel6)
        Me.tabInfo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabInfo2.FixedTabSize = New System.Drawing.Size(73, 0)
        Me.tabInfo2.Location = New System.Drawing.Point(3, 252)
        Me.tabInfo2.Name = "tabInfo2"
        Me.tabInfo2.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabInfo2.SelectedTabIndex = 0
        Me.tabInfo2.Size = New System.Drawing.Size(653, 243)
        Me.tabInfo2.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.tabInfo2.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.tabInfo2.TabIndex = 1
        Me.tabInfo2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabInfo2.Tabs.Add(Me.tabiInfo_Gumsa)
        Me.tabInfo2.Tabs.Add(Me.tabiInfo_Toyak)
        Me.tabInfo2.Tabs.Add(Me.tabiInfo_Xray)
        Me.tabInfo2.Text = "TabControl2"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.sprGumsa)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(76, 0)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(577, 243)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.LightGray
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.TabIndex = 1
        Me.TabControlPanel4.TabItem = Me.tabiInfo_Gumsa
        '
        'sprGumsa
        '
        Me.sprGumsa.AccessibleDescription = "sprGumsa, 검사기록, Row 0, Column 0, "
        Me.sprGumsa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprGumsa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprGumsa.FocusRenderer = EnhancedFocusIndicatorRenderer1
        CType(Me.sprGumsa.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprGumsa.HorizontalScrollBar.Name = ""
        CType(Me.sprGumsa.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Renderer = EnhancedScrollBarRenderer2
        Me.sprGumsa.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprGumsa.Location = New System.Drawing.Point(1, 1)
        Me.sprGumsa.Name = "sprGumsa"
        Me.sprGumsa.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprGumsa_검사기록})
        Me.sprGumsa.Size = New System.Drawing.Size(575, 241)
        Me.sprGumsa.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprGumsa.TabIndex = 15
        Me.sprGumsa.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        '
        'sprGumsa_검사기록
        '
        Me.sprGumsa_검사기록.Reset()
        Me.sprGumsa_검사기록.SheetName = "검사기록"
        Me.sprGumsa_검사기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGumsa_검사기록.ColumnCount = 5
        Me.sprGumsa_검사기록.RowCount = 1
        Me.sprGumsa_검사기록.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprGumsa_검사기록.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGumsa_검사기록.ColumnFooter.DefaultStyle.Locked = False
        Me.sprGumsa_검사기록.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprGumsa_검사기록.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprGumsa_검사기록.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGumsa_검사기록.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprGumsa_검사기록.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprGumsa_검사기록.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprGumsa_검사기록.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.sprGumsa_검사기록.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprGumsa_검사기록.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprGumsa_검사기록.ColumnHeader.Cells.Get(0, 3).Value = "결과"
        Me.sprGumsa_검사기록.ColumnHeader.Cells.Get(0, 4).Value = "정상치"
        Me.sprGumsa_검사기록.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGumsa_검사기록.ColumnHeader.DefaultStyle.Locked = False
        Me.sprGumsa_검사기록.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprGumsa_검사기록.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprGumsa_검사기록.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.Columns.Get(0).Label = "일자"
        Me.sprGumsa_검사기록.Columns.Get(0).Locked = True
        Me.sprGumsa_검사기록.Columns.Get(0).Tag = "일자"
        Me.sprGumsa_검사기록.Columns.Get(0).Width = 75.0!
        Me.sprGumsa_검사기록.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGumsa_검사기록.Columns.Get(1).Label = "코드"
        Me.sprGumsa_검사기록.Columns.Get(1).Locked = True
        Me.sprGumsa_검사기록.Columns.Get(1).Tag = "코드"
        Me.sprGumsa_검사기록.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGumsa_검사기록.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGumsa_검사기록.Columns.Get(2).Label = "명칭"
        Me.sprGumsa_검사기록.Columns.Get(2).Locked = True
        Me.sprGumsa_검사기록.Columns.Get(2).Tag = "명칭"
        Me.sprGumsa_검사기록.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGumsa_검사기록.Columns.Get(2).Width = 500.0!
        TextCellType1.Multiline = True
        TextCellType1.WordWrap = True
        Me.sprGumsa_검사기록.Columns.Get(3).CellType = TextCellType1
        Me.sprGumsa_검사기록.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGumsa_검사기록.Columns.Get(3).Label = "결과"
        Me.sprGumsa_검사기록.Columns.Get(3).Locked = True
        Me.sprGumsa_검사기록.Columns.Get(3).Tag = "결과"
        Me.sprGumsa_검사기록.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGumsa_검사기록.Columns.Get(3).Width = 110.0!
        Me.sprGumsa_검사기록.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGumsa_검사기록.Columns.Get(4).Label = "정상치"
        Me.sprGumsa_검사기록.Columns.Get(4).Locked = True
        Me.sprGumsa_검사기록.Columns.Get(4).Tag = "정상치"
        Me.sprGumsa_검사기록.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGumsa_검사기록.Columns.Get(4).Width = 110.0!
        Me.sprGumsa_검사기록.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.DefaultStyle.Locked = False
        Me.sprGumsa_검사기록.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprGumsa_검사기록.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGumsa_검사기록.FilterBar.DefaultStyle.Locked = False
        Me.sprGumsa_검사기록.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprGumsa_검사기록.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprGumsa_검사기록.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprGumsa_검사기록.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprGumsa_검사기록.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGumsa_검사기록.FilterBarHeaderStyle.Locked = False
        Me.sprGumsa_검사기록.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprGumsa_검사기록.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGumsa_검사기록.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprGumsa_검사기록.RowHeader.Columns.Default.Resizable = False
        Me.sprGumsa_검사기록.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGumsa_검사기록.RowHeader.DefaultStyle.Locked = False
        Me.sprGumsa_검사기록.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprGumsa_검사기록.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprGumsa_검사기록.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGumsa_검사기록.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGumsa_검사기록.SheetCornerStyle.Locked = False
        Me.sprGumsa_검사기록.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprGumsa_검사기록.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprGumsa_검사기록.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprGumsa_검사기록.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabiInfo_Gumsa
        '
        Me.tabiInfo_Gumsa.AttachedControl = Me.TabControlPanel4
        Me.tabiInfo_Gumsa.Name = "tabiInfo_Gumsa"
        Me.tabiInfo_Gumsa.Text = "검사"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.sprToyak)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(76, 0)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(577, 243)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.LightGray
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.tabiInfo_Toyak
        '
        'sprToyak
        '
        Me.sprToyak.AccessibleDescription = "sprToyak, 투약_주사기록, Row 0, Column 0, "
        Me.sprToyak.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprToyak.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprToyak.FocusRenderer = EnhancedFocusIndicatorRenderer1
        CType(Me.sprToyak.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprToyak.HorizontalScrollBar.Name = ""
        CType(Me.sprToyak.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Renderer = EnhancedScrollBarRenderer3
        Me.sprToyak.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprToyak.Location = New System.Drawing.Point(1, 1)
        Me.sprToyak.Name = "sprToyak"
        Me.sprToyak.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SheetView2})
        Me.sprToyak.Size = New System.Drawing.Size(575, 241)
        Me.sprToyak.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprToyak.TabIndex = 16
        Me.sprToyak.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        '
        'SheetView2
        '
        Me.SheetView2.Reset()
        Me.SheetView2.SheetName = "투약_주사기록"
        Me.SheetView2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SheetView2.ColumnCount = 10
        Me.SheetView2.RowCount = 1
        Me.SheetView2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SheetView2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.ColumnFooter.DefaultStyle.Locked = False
        Me.SheetView2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.SheetView2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.SheetView2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.ColumnFooterSheetCornerStyle.Locked = False
        Me.SheetView2.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.SheetView2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.SheetView2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 1).Value = "M/I"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 3).Value = "R"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 4).Value = "명칭"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 5).Value = "예"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 6).Value = "일투"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 7).Value = "D"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 8).Value = "용법"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 9).Value = "참고사항"
        Me.SheetView2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.ColumnHeader.DefaultStyle.Locked = False
        Me.SheetView2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.SheetView2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.SheetView2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView2.Columns.Get(0).Label = "일자"
        Me.SheetView2.Columns.Get(0).Locked = True
        Me.SheetView2.Columns.Get(0).Tag = "일자"
        Me.SheetView2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(0).Width = 75.0!
        Me.SheetView2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView2.Columns.Get(1).Label = "M/I"
        Me.SheetView2.Columns.Get(1).Locked = True
        Me.SheetView2.Columns.Get(1).Tag = "M/I"
        Me.SheetView2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(1).Width = 29.0!
        Me.SheetView2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView2.Columns.Get(2).Label = "코드"
        Me.SheetView2.Columns.Get(2).Locked = True
        Me.SheetView2.Columns.Get(2).Tag = "코드"
        Me.SheetView2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView2.Columns.Get(3).Label = "R"
        Me.SheetView2.Columns.Get(3).Locked = True
        Me.SheetView2.Columns.Get(3).Tag = "R"
        Me.SheetView2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(3).Width = 20.0!
        Me.SheetView2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView2.Columns.Get(4).Label = "명칭"
        Me.SheetView2.Columns.Get(4).Locked = True
        Me.SheetView2.Columns.Get(4).Tag = "명칭"
        Me.SheetView2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(4).Width = 400.0!
        Me.SheetView2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView2.Columns.Get(5).Label = "예"
        Me.SheetView2.Columns.Get(5).Locked = True
        Me.SheetView2.Columns.Get(5).Tag = "예"
        Me.SheetView2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(5).Width = 21.0!
        Me.SheetView2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView2.Columns.Get(6).Label = "일투"
        Me.SheetView2.Columns.Get(6).Locked = True
        Me.SheetView2.Columns.Get(6).Tag = "일투"
        Me.SheetView2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(6).Width = 45.0!
        Me.SheetView2.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView2.Columns.Get(7).Label = "D"
        Me.SheetView2.Columns.Get(7).Locked = True
        Me.SheetView2.Columns.Get(7).Tag = "D"
        Me.SheetView2.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(7).Width = 20.0!
        Me.SheetView2.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView2.Columns.Get(8).Label = "용법"
        Me.SheetView2.Columns.Get(8).Locked = True
        Me.SheetView2.Columns.Get(8).Tag = "용법"
        Me.SheetView2.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(8).Width = 80.0!
        Me.SheetView2.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView2.Columns.Get(9).Label = "참고사항"
        Me.SheetView2.Columns.Get(9).Locked = True
        Me.SheetView2.Columns.Get(9).Tag = "참고사항"
        Me.SheetView2.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(9).Width = 115.0!
        Me.SheetView2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView2.DefaultStyle.Locked = False
        Me.SheetView2.DefaultStyle.Parent = "DataAreaDefault"
        Me.SheetView2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.FilterBar.DefaultStyle.Locked = False
        Me.SheetView2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.SheetView2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.SheetView2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView2.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.FilterBarHeaderStyle.Locked = False
        Me.SheetView2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.SheetView2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.SheetView2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.GrayAreaBackColor = System.Drawing.Color.White
        Me.SheetView2.RowHeader.Columns.Default.Resizable = False
        Me.SheetView2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.RowHeader.DefaultStyle.Locked = False
        Me.SheetView2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.SheetView2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.SheetView2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.SheetCornerStyle.Locked = False
        Me.SheetView2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.SheetView2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.SheetView2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SheetView2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabiInfo_Toyak
        '
        Me.tabiInfo_Toyak.AttachedControl = Me.TabControlPanel5
        Me.tabiInfo_Toyak.Name = "tabiInfo_Toyak"
        Me.tabiInfo_Toyak.Text = "투약/주사"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.sprXray)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(76, 0)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(577, 243)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.LightGray
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Top) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.TabIndex = 9
        Me.TabControlPanel6.TabItem = Me.tabiInfo_Xray
        '
        'sprXray
        '
        Me.sprXray.AccessibleDescription = "sprXray, Xray, Row 0, Column 0, "
        Me.sprXray.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprXray.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprXray.FocusRenderer = EnhancedFocusIndicatorRenderer1
    End Sub

End Class
