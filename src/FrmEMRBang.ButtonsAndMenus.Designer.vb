Partial Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRBang))
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Me.sprCal.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCal.HorizontalScrollBar.Name = ""
        Me.sprCal.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprCal.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprCal.Location = New System.Drawing.Point(9, 56)
        Me.sprCal.Name = "sprCal"
        Me.sprCal.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCal_Sheet1})
        Me.sprCal.Size = New System.Drawing.Size(410, 174)
        Me.sprCal.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprCal.TabIndex = 2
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
        Me.sprCal_Sheet1.Cells.Get(0, 1).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 3).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 5).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 7).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 9).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 11).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 0).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 2).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 4).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 6).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 8).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 10).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 11).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 12).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 13).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 0).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 2).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 4).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 6).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 8).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 10).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 11).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 12).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 13).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 0).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 2).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 4).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 6).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 8).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 10).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 11).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 12).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 13).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 0).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 2).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 4).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 6).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 8).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 10).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 11).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 12).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 13).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 0).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 2).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 4).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 6).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 8).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 10).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 11).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 12).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 13).Border = ComplexBorder2
        Me.sprCal_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "일"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "일"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 2).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "월"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "월"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 4).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "화"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "화"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 6).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "수"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "수"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 8).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "목"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "목"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "금"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "금"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "토"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 13).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 13).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "토"
        Me.sprCal_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.Columns.Get(0).Border = ComplexBorder4
        Me.sprCal_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.sprCal_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(0).Label = "일"
        Me.sprCal_Sheet1.Columns.Get(0).Locked = True
        Me.sprCal_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(0).Width = 41.0!
        Me.sprCal_Sheet1.Columns.Get(1).Border = ComplexBorder4
        Me.sprCal_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(1).Label = "일"
        Me.sprCal_Sheet1.Columns.Get(1).Locked = True
        Me.sprCal_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(1).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(2).Label = "월"
        Me.sprCal_Sheet1.Columns.Get(2).Locked = True
        Me.sprCal_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(2).Width = 41.0!
        Me.sprCal_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(3).Label = "월"
        Me.sprCal_Sheet1.Columns.Get(3).Locked = True
        Me.sprCal_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(3).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(4).Label = "화"
        Me.sprCal_Sheet1.Columns.Get(4).Locked = True
        Me.sprCal_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(4).Width = 41.0!
        Me.sprCal_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(5).Label = "화"
        Me.sprCal_Sheet1.Columns.Get(5).Locked = True
        Me.sprCal_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(5).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(6).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(6).Label = "수"
        Me.sprCal_Sheet1.Columns.Get(6).Locked = True
        Me.sprCal_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(6).Width = 41.0!
        Me.sprCal_Sheet1.Columns.Get(7).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(7).Label = "수"
        Me.sprCal_Sheet1.Columns.Get(7).Locked = True
        Me.sprCal_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(7).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(8).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(8).Label = "목"
        Me.sprCal_Sheet1.Columns.Get(8).Locked = True
        Me.sprCal_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(8).Width = 41.0!
        Me.sprCal_Sheet1.Columns.Get(9).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(9).Label = "목"
        Me.sprCal_Sheet1.Columns.Get(9).Locked = True
        Me.sprCal_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(9).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(10).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(10).Label = "금"
        Me.sprCal_Sheet1.Columns.Get(10).Locked = True
        Me.sprCal_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(10).Width = 41.0!
        Me.sprCal_Sheet1.Columns.Get(11).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(11).Label = "금"
        Me.sprCal_Sheet1.Columns.Get(11).Locked = True
        Me.sprCal_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(11).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(12).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(12).Label = "토"
        Me.sprCal_Sheet1.Columns.Get(12).Locked = True
        Me.sprCal_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(12).Width = 41.0!
        Me.sprCal_Sheet1.Columns.Get(13).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(13).Label = "토"
        Me.sprCal_Sheet1.Columns.Get(13).Locked = True
        Me.sprCal_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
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
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprCal_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprCal_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCal_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCal_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprCal_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprCal_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCal_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.Rows.Get(0).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(1).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(2).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(3).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(4).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(5).Height = 25.0!
        Me.sprCal_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX29
        '
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX29.ForeColor = System.Drawing.Color.Black
        Me.LabelX29.Location = New System.Drawing.Point(5, 30)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(55, 21)
        Me.LabelX29.TabIndex = 2
        Me.LabelX29.Text = "일   자"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.cmdExit)
        Me.StackPanel1.Controls.Add(Me.btnSetting)
        Me.StackPanel1.Controls.Add(Me.cmdPrint)
        Me.StackPanel1.Controls.Add(Me.cmdCancel)
        Me.StackPanel1.Controls.Add(Me.cmdSave)
        Me.StackPanel1.Controls.Add(Me.cmdNext)
        Me.StackPanel1.Controls.Add(Me.cmdJupsu)
        Me.StackPanel1.Controls.Add(Me.btnViewer)
        Me.StackPanel1.Controls.Add(Me.cmdMeditong)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(1230, 36)
        Me.StackPanel1.TabIndex = 604
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1152, 2)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(2, 3, 0, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New System.Drawing.Size(78, 32)
        Me.cmdExit.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSETUP, Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.SubItemsExpandWidth = 15
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 168
        Me.cmdExit.Text = "종료"
        '
        'btnSETUP
        '
        Me.btnSETUP.GlobalItem = False
        Me.btnSETUP.Name = "btnSETUP"
        Me.btnSETUP.Text = "설정"
        '
        'btn화면저장
        '
        Me.btn화면저장.GlobalItem = False
        Me.btn화면저장.Name = "btn화면저장"
        Me.btn화면저장.Text = "화면저장"
        '
        'btn화면초기화
        '
        Me.btn화면초기화.GlobalItem = False
        Me.btn화면초기화.Name = "btn화면초기화"
        Me.btn화면초기화.Text = "화면초기화"
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetting.Location = New System.Drawing.Point(1074, 2)
        Me.btnSetting.Margin = New System.Windows.Forms.Padding(2, 3, 0, 3)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSetting.Size = New System.Drawing.Size(76, 32)
        Me.btnSetting.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnSetting.Symbol = ChrW(&HF013)
        Me.btnSetting.SymbolSize = 15.0!
        Me.btnSetting.TabIndex = 539
        Me.btnSetting.Text = "설정"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(996, 2)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(2, 3, 0, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdPrint.Size = New System.Drawing.Size(76, 32)
        Me.cmdPrint.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 167
        Me.cmdPrint.Text = "출력"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(918, 2)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(2, 3, 0, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdCancel.Size = New System.Drawing.Size(76, 32)
        Me.cmdCancel.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 166
        Me.cmdCancel.Text = "취소"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(840, 2)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(2, 3, 0, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdSave.Size = New System.Drawing.Size(76, 32)
        Me.cmdSave.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 165
        Me.cmdSave.Text = "저장"
        '
        'cmdNext
        '
        Me.cmdNext.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdNext.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdNext.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(762, 2)
        Me.cmdNext.Margin = New System.Windows.Forms.Padding(2, 3, 0, 3)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdNext.Size = New System.Drawing.Size(76, 32)
        Me.cmdNext.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdNext.Symbol = ChrW(&HF01D)
        Me.cmdNext.SymbolSize = 15.0!
        Me.cmdNext.TabIndex = 169
        Me.cmdNext.Text = "Next"
        '
        'cmdJupsu
        '
        Me.cmdJupsu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdJupsu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdJupsu.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdJupsu.Location = New System.Drawing.Point(674, 2)
        Me.cmdJupsu.Margin = New System.Windows.Forms.Padding(2, 3, 0, 3)
        Me.cmdJupsu.Name = "cmdJupsu"
        Me.cmdJupsu.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdJupsu.Size = New System.Drawing.Size(86, 32)
        Me.cmdJupsu.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdJupsu.Symbol = ChrW(&HF007)
        Me.cmdJupsu.SymbolSize = 15.0!
        Me.cmdJupsu.TabIndex = 170
        Me.cmdJupsu.Text = "접수대기"
        '
        'btnViewer
        '
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(573, 2)
        Me.btnViewer.Margin = New System.Windows.Forms.Padding(2, 3, 0, 3)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnViewer.Size = New System.Drawing.Size(99, 32)
        Me.btnViewer.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnViewer.Symbol = ChrW(&HF0EA)
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 573
        Me.btnViewer.Text = "EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        '
        'cmdMeditong
        '
        Me.cmdMeditong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdMeditong.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdMeditong.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdMeditong.Location = New System.Drawing.Point(476, 2)
        Me.cmdMeditong.Name = "cmdMeditong"
        Me.cmdMeditong.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdMeditong.Size = New System.Drawing.Size(92, 32)
        Me.cmdMeditong.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdMeditong.Symbol = "59540"
        Me.cmdMeditong.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.cmdMeditong.SymbolSize = 14.0!
        Me.cmdMeditong.TabIndex = 594
        Me.cmdMeditong.Text = "환자안전" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사고보고"
        '
        'pnlSetting
        '
        Me.pnlSetting.BackColor = System.Drawing.Color.White
        Me.pnlSetting.Controls.Add(Me.GroupBox2)
        Me.pnlSetting.Location = New System.Drawing.Point(905, 436)
        Me.pnlSetting.Name = "pnlSetting"
        Me.pnlSetting.Size = New System.Drawing.Size(236, 69)
        Me.pnlSetting.TabIndex = 538
        Me.pnlSetting.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optAll)
        Me.GroupBox2.Controls.Add(Me.optWe)
        Me.GroupBox2.Controls.Add(Me.optIb)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 47)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "환자리스트 기본 탭 설정"
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Location = New System.Drawing.Point(126, 21)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(51, 17)
        Me.optAll.TabIndex = 4
        Me.optAll.Text = "전체"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'optWe
        '
        Me.optWe.AutoSize = True
        Me.optWe.Checked = True
        Me.optWe.Location = New System.Drawing.Point(12, 21)
        Me.optWe.Name = "optWe"
        Me.optWe.Size = New System.Drawing.Size(51, 17)
        Me.optWe.TabIndex = 2
        Me.optWe.TabStop = True
        Me.optWe.Text = "외래"
        Me.optWe.UseVisualStyleBackColor = True
        '
        'optIb
        '
        Me.optIb.AutoSize = True
        Me.optIb.Location = New System.Drawing.Point(69, 21)
        Me.optIb.Name = "optIb"
        Me.optIb.Size = New System.Drawing.Size(51, 17)
        Me.optIb.TabIndex = 3
        Me.optIb.Text = "입원"
        Me.optIb.UseVisualStyleBackColor = True
        '
        'Menubar
        '
        Me.Menubar.AntiAlias = True
        Me.Menubar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Menubar.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Menubar.IsMaximized = False
        Me.Menubar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.처방팝업})
        Me.Menubar.Location = New System.Drawing.Point(264, 40)
        Me.Menubar.Name = "Menubar"
        Me.Menubar.Size = New System.Drawing.Size(78, 27)
        Me.Menubar.Stretch = True
        Me.Menubar.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.Menubar.TabIndex = 175
        Me.Menubar.TabStop = False
        Me.Menubar.Text = "ContextMenuBar1"
        '
        '처방팝업
        '
        Me.처방팝업.AutoExpandOnClick = True
        Me.처방팝업.Name = "처방팝업"
        Me.처방팝업.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.모두선택, Me.모두선택해제, Me.해당코드선택, Me.해당코드해제})
        Me.처방팝업.Text = "처방팝업"
        '
        '모두선택
        '
        Me.모두선택.Name = "모두선택"
        Me.모두선택.Text = "모두선택"
        '
        '모두선택해제
        '
        Me.모두선택해제.Name = "모두선택해제"
        Me.모두선택해제.Text = "모두선택해제"
        '
        '해당코드선택
        '
        Me.해당코드선택.Name = "해당코드선택"
        Me.해당코드선택.Text = "해당코드선택"
        '
        '해당코드해제
        '
        Me.해당코드해제.Name = "해당코드해제"
        Me.해당코드해제.Text = "해당코드해제"
        '
        'SlidePanel1
        '
        Me.SlidePanel1.Controls.Add(Me.iPnlMenu)
        Me.SlidePanel1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SlidePanel1.Location = New System.Drawing.Point(88, 41)
        Me.SlidePanel1.Name = "SlidePanel1"
        Me.SlidePanel1.Size = New System.Drawing.Size(170, 763)
        Me.SlidePanel1.SlideOutButtonVisible = False
        Me.SlidePanel1.TabIndex = 432
        Me.SlidePanel1.Text = "SlidePanel1"
        Me.SlidePanel1.UsesBlockingAnimation = False
        '
        'iPnlMenu
        '
        Me.iPnlMenu.BackgroundStyle.Class = "ItemPanel"
        Me.iPnlMenu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iPnlMenu.ContainerControlProcessDialogKey = True
        Me.iPnlMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iPnlMenu.DragDropSupport = True
        Me.iPnlMenu.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnGumsaJo, Me.btnMGumsaJo, Me.btnDemon, Me.btnMessage, Me.btnBangCount, Me.btnListPrint})
        Me.iPnlMenu.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.iPnlMenu.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.iPnlMenu.Location = New System.Drawing.Point(0, 0)
        Me.iPnlMenu.Name = "iPnlMenu"
        Me.iPnlMenu.Size = New System.Drawing.Size(170, 763)
        Me.iPnlMenu.TabIndex = 273
        Me.iPnlMenu.Text = "ItemPanel1"
        '
        'btnGumsaJo
        '
        Me.btnGumsaJo.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnGumsaJo.ImagePaddingHorizontal = 20
        Me.btnGumsaJo.ImagePaddingVertical = 30
        Me.btnGumsaJo.Name = "btnGumsaJo"
        Me.btnGumsaJo.Symbol = ChrW(&HF06A)
        Me.btnGumsaJo.SymbolSize = 15.0!
        Me.btnGumsaJo.Tag = "0"
        Me.btnGumsaJo.Text = "기록조회"
        '
        'btnMGumsaJo
        '
        Me.btnMGumsaJo.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMGumsaJo.ImagePaddingHorizontal = 20
        Me.btnMGumsaJo.ImagePaddingVertical = 30
        Me.btnMGumsaJo.Name = "btnMGumsaJo"
        Me.btnMGumsaJo.Symbol = ChrW(&HF06A)
        Me.btnMGumsaJo.SymbolSize = 15.0!
        Me.btnMGumsaJo.Tag = "0"
        Me.btnMGumsaJo.Text = "미치료조회"
        '
        'btnDemon
        '
        Me.btnDemon.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnDemon.ImagePaddingHorizontal = 20
        Me.btnDemon.ImagePaddingVertical = 30
        Me.btnDemon.Name = "btnDemon"
        Me.btnDemon.Symbol = ChrW(&HF003)
        Me.btnDemon.SymbolSize = 15.0!
        Me.btnDemon.Tag = "1"
        Me.btnDemon.Text = "쪽지"
        '
        'btnMessage
        '
        Me.btnMessage.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMessage.ImagePaddingHorizontal = 20
        Me.btnMessage.ImagePaddingVertical = 30
        Me.btnMessage.Name = "btnMessage"
        Me.btnMessage.Symbol = ChrW(&HF003)
        Me.btnMessage.SymbolSize = 15.0!
        Me.btnMessage.Tag = "1"
        Me.btnMessage.Text = "처방추가삭제메세지"
        '
        'btnBangCount
        '
        Me.btnBangCount.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnBangCount.ImagePaddingHorizontal = 20
        Me.btnBangCount.ImagePaddingVertical = 30
        Me.btnBangCount.Name = "btnBangCount"
        Me.btnBangCount.Symbol = ChrW(&HF022)
        Me.btnBangCount.SymbolSize = 15.0!
        Me.btnBangCount.Tag = "2"
        Me.btnBangCount.Text = "집계"
        '
        'btnListPrint
        '
        Me.btnListPrint.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnListPrint.ImagePaddingHorizontal = 20
        Me.btnListPrint.ImagePaddingVertical = 30
        Me.btnListPrint.Name = "btnListPrint"
        Me.btnListPrint.Symbol = ChrW(&HF022)
        Me.btnListPrint.SymbolSize = 15.0!
        Me.btnListPrint.Tag = "2"
        Me.btnListPrint.Text = "리스트"
        '
        'FlyoutMemo
        '
        Me.FlyoutMemo.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.AutoHide
        Me.FlyoutMemo.DropShadow = False
        Me.FlyoutMemo.PointerSide = DevComponents.DotNetBar.Controls.ePointerSide.Left
        '
        'FlyoutSetting
        '
        Me.FlyoutSetting.Content = Me.pnlSetting
        Me.FlyoutSetting.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.AutoHide
        Me.FlyoutSetting.DropShadow = False
        Me.FlyoutSetting.Parent = Me
        Me.FlyoutSetting.TargetControl = Me.btnSetting
        '
        'EmrFormContextMenuStrip1
        '
        Me.EmrFormContextMenuStrip1.ButtonVisible_EditAndEnrollment = False
        Me.EmrFormContextMenuStrip1.Name = "EmrFormContextMenuStrip1"
        Me.EmrFormContextMenuStrip1.PointerComponent = Me.stiForm
        Me.EmrFormContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'FrmEMRBang
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 861)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.sTabMenu)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRBang"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "방사선"
        CType(Me.sTabMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.sprHis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHis_처방내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHis_과거내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHis_과거메모, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.PanelEx10.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.pnlMemo.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx9.ResumeLayout(False)
        Me.PanelEx9.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        CType(Me.dtpTDBDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.pnlSetting.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Menubar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SlidePanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
