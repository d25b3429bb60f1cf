Partial Class frmhEMRChimGu
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmhEMRChimGu))
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim FocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.ThinLine, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.ThinLine, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.ThinLine, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.ThinLine, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(FarPoint.Win.ComplexBorderSideStyle.None, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Me.sprList_완료.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_완료.Columns.Get(1).Label = "수진자"
        Me.sprList_완료.Columns.Get(1).Locked = True
        Me.sprList_완료.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(2).CellType = TextCellType10
        Me.sprList_완료.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(2).Label = "유형"
        Me.sprList_완료.Columns.Get(2).Locked = True
        Me.sprList_완료.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(2).Width = 30.0!
        Me.sprList_완료.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(3).Label = "성"
        Me.sprList_완료.Columns.Get(3).Locked = True
        Me.sprList_완료.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(3).Width = 30.0!
        Me.sprList_완료.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(4).Label = "나이"
        Me.sprList_완료.Columns.Get(4).Locked = True
        Me.sprList_완료.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(4).Width = 40.0!
        Me.sprList_완료.Columns.Get(5).CellType = TextCellType11
        Me.sprList_완료.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(5).Label = "진"
        Me.sprList_완료.Columns.Get(5).Locked = True
        Me.sprList_완료.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(5).Width = 30.0!
        Me.sprList_완료.Columns.Get(6).ForeColor = System.Drawing.Color.Red
        Me.sprList_완료.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(6).Label = "수납여부"
        Me.sprList_완료.Columns.Get(6).Locked = True
        Me.sprList_완료.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(6).Width = 70.0!
        Me.sprList_완료.Columns.Get(7).Label = "병실"
        Me.sprList_완료.Columns.Get(7).Locked = True
        Me.sprList_완료.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(7).Width = 70.0!
        Me.sprList_완료.Columns.Get(8).Label = "비고"
        Me.sprList_완료.Columns.Get(8).Locked = True
        Me.sprList_완료.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(9).Label = "시간"
        Me.sprList_완료.Columns.Get(9).Locked = True
        Me.sprList_완료.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(9).Width = 40.0!
        Me.sprList_완료.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(10).Label = "처방일자"
        Me.sprList_완료.Columns.Get(10).Locked = True
        Me.sprList_완료.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(10).Width = 100.0!
        Me.sprList_완료.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(11).Label = "구분"
        Me.sprList_완료.Columns.Get(11).Locked = True
        Me.sprList_완료.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(11).Width = 40.0!
        Me.sprList_완료.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_완료.Columns.Get(12).Label = "내원사유"
        Me.sprList_완료.Columns.Get(12).Locked = True
        Me.sprList_완료.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(12).Width = 250.0!
        Me.sprList_완료.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_완료.Columns.Get(13).Label = "UserName"
        Me.sprList_완료.Columns.Get(13).Locked = True
        Me.sprList_완료.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(13).Width = 80.0!
        Me.sprList_완료.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(14).Label = "gdAuto"
        Me.sprList_완료.Columns.Get(14).Locked = True
        Me.sprList_완료.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(15).CellType = TextCellType12
        Me.sprList_완료.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(15).Label = "사업"
        Me.sprList_완료.Columns.Get(15).Locked = True
        Me.sprList_완료.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(15).Width = 40.0!
        Me.sprList_완료.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(16).Label = "jrAuto"
        Me.sprList_완료.Columns.Get(16).Locked = True
        Me.sprList_완료.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_완료.Columns.Get(17).Label = "OrderDay"
        Me.sprList_완료.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(17).Width = 112.0!
        Me.sprList_완료.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(18).Label = "차트번호"
        Me.sprList_완료.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(18).Width = 70.0!
        Me.sprList_완료.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.DefaultStyle.Locked = False
        Me.sprList_완료.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_완료.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.FilterBar.DefaultStyle.Locked = False
        Me.sprList_완료.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_완료.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_완료.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.FilterBarHeaderStyle.Locked = False
        Me.sprList_완료.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_완료.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_완료.RowHeader.Columns.Default.Resizable = False
        Me.sprList_완료.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_완료.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.RowHeader.DefaultStyle.Locked = False
        Me.sprList_완료.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_완료.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_완료.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_완료.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.SheetCornerStyle.Locked = False
        Me.sprList_완료.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_완료.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_완료.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList_완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "DC"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 18
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprList_Sheet1.Cells.Get(0, 0).Value = False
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
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "진"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "수납여부"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "비고"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "시간"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "처방일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "구분"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "내원사유"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "UserName"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "gdAuto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "사업"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "jrAuto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "OrderDay"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType2
        Me.sprList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprList_Sheet1.Columns.Get(0).Locked = False
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(1).Label = "수진자"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).CellType = TextCellType13
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "유형"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "성"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "나이"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(5).CellType = TextCellType14
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "진"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(6).ForeColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "수납여부"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(7).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(8).Label = "비고"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Label = "시간"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Label = "처방일자"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 100.0!
        Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Label = "구분"
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(12).Label = "내원사유"
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Width = 250.0!
        Me.sprList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(13).Label = "UserName"
        Me.sprList_Sheet1.Columns.Get(13).Locked = True
        Me.sprList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(13).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(14).Label = "gdAuto"
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        Me.sprList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(15).CellType = TextCellType15
        Me.sprList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(15).Label = "사업"
        Me.sprList_Sheet1.Columns.Get(15).Locked = True
        Me.sprList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(15).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).Label = "jrAuto"
        Me.sprList_Sheet1.Columns.Get(16).Locked = True
        Me.sprList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(17).Label = "OrderDay"
        Me.sprList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(17).Width = 200.0!
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList_Sheet1.Visible = False
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sTabOrder
        '
        Me.sTabOrder.AutoSelectAttachedControl = False
        '
        '
        '
        Me.sTabOrder.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sTabOrder.ContainerControlProcessDialogKey = True
        Me.sTabOrder.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.sTabOrder.ControlBox.MenuBox.Name = ""
        Me.sTabOrder.ControlBox.MenuBox.Visible = False
        Me.sTabOrder.ControlBox.Name = ""
        Me.sTabOrder.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabOrder.ControlBox.MenuBox, Me.sTabOrder.ControlBox.CloseBox})
        Me.sTabOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.sTabOrder.Location = New System.Drawing.Point(0, 61)
        Me.sTabOrder.Name = "sTabOrder"
        Me.sTabOrder.ReorderTabsEnabled = False
        Me.sTabOrder.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTabOrder.SelectedTabIndex = 0
        Me.sTabOrder.Size = New System.Drawing.Size(335, 28)
        Me.sTabOrder.TabCloseButtonHot = Nothing
        Me.sTabOrder.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabOrder.TabIndex = 450
        Me.sTabOrder.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stabiAll, Me.stabiOrder, Me.stabiDC, Me.chkOrderDay})
        Me.sTabOrder.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Flat
        Me.sTabOrder.Text = "SuperTabStrip1"
        Me.sTabOrder.Visible = False
        '
        'stabiAll
        '
        Me.stabiAll.FixedTabSize = New System.Drawing.Size(60, 0)
        Me.stabiAll.GlobalItem = False
        Me.stabiAll.Name = "stabiAll"
        Me.stabiAll.Text = "당일"
        '
        'stabiOrder
        '
        Me.stabiOrder.FixedTabSize = New System.Drawing.Size(95, 0)
        Me.stabiOrder.GlobalItem = False
        Me.stabiOrder.Name = "stabiOrder"
        Me.stabiOrder.Text = "OrderList"
        Me.stabiOrder.Visible = False
        '
        'stabiDC
        '
        Me.stabiDC.GlobalItem = False
        Me.stabiDC.Name = "stabiDC"
        Me.stabiDC.Text = "DC"
        '
        'chkOrderDay
        '
        Me.chkOrderDay.Name = "chkOrderDay"
        Me.chkOrderDay.Text = "OdrDay"
        '
        'pnlYakGubun
        '
        Me.pnlYakGubun.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlYakGubun.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.pnlYakGubun.Controls.Add(Me.btnBatch)
        Me.pnlYakGubun.Controls.Add(Me.optHyang)
        Me.pnlYakGubun.Controls.Add(Me.optNormal)
        Me.pnlYakGubun.Controls.Add(Me.optAll)
        Me.pnlYakGubun.Controls.Add(Me.optMa)
        Me.pnlYakGubun.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlYakGubun.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlYakGubun.Location = New System.Drawing.Point(0, 27)
        Me.pnlYakGubun.Name = "pnlYakGubun"
        Me.pnlYakGubun.Size = New System.Drawing.Size(335, 34)
        '
        '
        '
        Me.pnlYakGubun.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlYakGubun.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlYakGubun.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlYakGubun.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.pnlYakGubun.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlYakGubun.Style.GradientAngle = 90
        Me.pnlYakGubun.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnlYakGubun.Style.MarginLeft = 5
        Me.pnlYakGubun.Style.MarginTop = 5
        Me.pnlYakGubun.TabIndex = 441
        '
        'btnBatch
        '
        Me.btnBatch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBatch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnBatch.FocusCuesEnabled = False
        Me.btnBatch.Image = CType(resources.GetObject("btnBatch.Image"), System.Drawing.Image)
        Me.btnBatch.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.btnBatch.Location = New System.Drawing.Point(266, 3)
        Me.btnBatch.Name = "btnBatch"
        Me.btnBatch.Size = New System.Drawing.Size(65, 30)
        Me.btnBatch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnBatch.TabIndex = 2
        Me.btnBatch.Text = "일괄처리"
        '
        'optHyang
        '
        Me.optHyang.AutoSize = True
        Me.optHyang.Location = New System.Drawing.Point(124, 9)
        Me.optHyang.Name = "optHyang"
        Me.optHyang.Size = New System.Drawing.Size(47, 16)
        Me.optHyang.TabIndex = 192
        Me.optHyang.Text = "향정"
        Me.optHyang.UseVisualStyleBackColor = True
        Me.optHyang.Visible = False
        '
        'optNormal
        '
        Me.optNormal.AutoSize = True
        Me.optNormal.Location = New System.Drawing.Point(53, 9)
        Me.optNormal.Name = "optNormal"
        Me.optNormal.Size = New System.Drawing.Size(71, 16)
        Me.optNormal.TabIndex = 190
        Me.optNormal.Text = "일반주사"
        Me.optNormal.UseVisualStyleBackColor = True
        Me.optNormal.Visible = False
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Checked = True
        Me.optAll.Location = New System.Drawing.Point(6, 9)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(47, 16)
        Me.optAll.TabIndex = 189
        Me.optAll.TabStop = True
        Me.optAll.Text = "전체"
        Me.optAll.UseVisualStyleBackColor = True
        Me.optAll.Visible = False
        '
        'optMa
        '
        Me.optMa.AutoSize = True
        Me.optMa.Location = New System.Drawing.Point(171, 9)
        Me.optMa.Name = "optMa"
        Me.optMa.Size = New System.Drawing.Size(47, 16)
        Me.optMa.TabIndex = 191
        Me.optMa.Text = "마약"
        Me.optMa.UseVisualStyleBackColor = True
        Me.optMa.Visible = False
        '
        'PanelEx10
        '
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx10.Controls.Add(Me.btnListload)
        Me.PanelEx10.Controls.Add(Me.cmbJin)
        Me.PanelEx10.Controls.Add(Me.btnIb)
        Me.PanelEx10.Controls.Add(Me.btnWe)
        Me.PanelEx10.Controls.Add(Me.cmbBD)
        Me.PanelEx10.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx10.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(335, 27)
        '
        '
        '
        Me.PanelEx10.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx10.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx10.Style.MarginLeft = 5
        Me.PanelEx10.Style.MarginTop = 5
        Me.PanelEx10.TabIndex = 435
        '
        'btnListload
        '
        Me.btnListload.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnListload.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnListload.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnListload.Location = New System.Drawing.Point(103, 4)
        Me.btnListload.Name = "btnListload"
        Me.btnListload.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnListload.Size = New System.Drawing.Size(29, 22)
        Me.btnListload.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnListload.Symbol = ChrW(&HF021)
        Me.btnListload.SymbolSize = 15.0!
        Me.btnListload.TabIndex = 340
        '
        'cmbJin
        '
        Me.cmbJin.DisplayMember = "Text"
        Me.cmbJin.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJin.FormattingEnabled = True
        Me.cmbJin.ItemHeight = 16
        Me.cmbJin.Items.AddRange(New Object() {Me.ComboItem17, Me.ComboItem18, Me.ComboItem19, Me.ComboItem20})
        Me.cmbJin.Location = New System.Drawing.Point(236, 3)
        Me.cmbJin.Name = "cmbJin"
        Me.cmbJin.Size = New System.Drawing.Size(95, 22)
        Me.cmbJin.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbJin.TabIndex = 339
        '
        'ComboItem17
        '
        Me.ComboItem17.Text = "1 매"
        '
        'ComboItem18
        '
        Me.ComboItem18.Text = "2 매"
        '
        'ComboItem19
        '
        Me.ComboItem19.Text = "3 매"
        '
        'ComboItem20
        '
        Me.ComboItem20.Text = "4 매"
        '
        'btnIb
        '
        Me.btnIb.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIb.AutoCheckOnClick = True
        Me.btnIb.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnIb.FocusCuesEnabled = False
        Me.btnIb.Location = New System.Drawing.Point(55, 3)
        Me.btnIb.Name = "btnIb"
        Me.btnIb.Size = New System.Drawing.Size(43, 23)
        Me.btnIb.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnIb.TabIndex = 1
        Me.btnIb.Text = "입원"
        '
        'btnWe
        '
        Me.btnWe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnWe.AutoCheckOnClick = True
        Me.btnWe.Checked = True
        Me.btnWe.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnWe.FocusCuesEnabled = False
        Me.btnWe.Location = New System.Drawing.Point(6, 3)
        Me.btnWe.Name = "btnWe"
        Me.btnWe.Size = New System.Drawing.Size(43, 23)
        Me.btnWe.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnWe.TabIndex = 0
        Me.btnWe.Text = "외래"
        '
        'cmbBD
        '
        Me.cmbBD.DisplayMember = "Text"
        Me.cmbBD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBD.FormattingEnabled = True
        Me.cmbBD.ItemHeight = 16
        Me.cmbBD.Items.AddRange(New Object() {Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16})
        Me.cmbBD.Location = New System.Drawing.Point(138, 3)
        Me.cmbBD.Name = "cmbBD"
        Me.cmbBD.Size = New System.Drawing.Size(95, 22)
        Me.cmbBD.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbBD.TabIndex = 336
        Me.cmbBD.Visible = False
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "1 매"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "2 매"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "3 매"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "4 매"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.sprCal)
        Me.PanelEx3.Controls.Add(Me.cmbBeep)
        Me.PanelEx3.Controls.Add(Me.cmbGubun)
        Me.PanelEx3.Controls.Add(Me.dtiYmd)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Location = New System.Drawing.Point(3, 3)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(337, 221)
        '
        '
        '
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 469
        '
        'sprCal
        '
        Me.sprCal.AccessibleDescription = "sprCal, Sheet1, Row 0, Column 0, "
        Me.sprCal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.sprCal.FocusRenderer = FocusIndicatorRenderer1
        Me.sprCal.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCal.HorizontalScrollBar.Name = ""
        Me.sprCal.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprCal.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprCal.Location = New System.Drawing.Point(11, 60)
        Me.sprCal.Name = "sprCal"
        Me.sprCal.RetainSelectionBlock = False
        Me.sprCal.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCal_Sheet1})
        Me.sprCal.Size = New System.Drawing.Size(312, 144)
        Me.sprCal.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprCal.TabIndex = 329
        Me.sprCal.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprCal_Sheet1
        '
        Me.sprCal_Sheet1.Reset()
        Me.sprCal_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCal_Sheet1.ColumnCount = 14
        Me.sprCal_Sheet1.RowCount = 6
        Me.sprCal_Sheet1.RowHeader.ColumnCount = 0
        Me.sprCal_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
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
        Me.sprCal_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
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
        Me.sprCal_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
    End Sub

End Class
