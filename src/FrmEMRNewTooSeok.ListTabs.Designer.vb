Partial Class FrmEMRNewTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.sprList_완료.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.FilterBarHeaderStyle.Locked = False
        Me.sprList_완료.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_완료.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_완료.Protect = True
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
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "완료"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 18
        Me.sprList_Sheet1.ActiveColumnIndex = 5
        Me.sprList_Sheet1.ActiveRowIndex = 2
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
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
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "진"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "수납여부"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "비고"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "시간"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "처방일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "구분"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "내원사유"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "UserName"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "gdAuto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "사업"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "jrAuto"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprList_Sheet1.Columns.Get(0).Locked = False
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 73.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(2).Label = "수진자"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "수진자"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "유형"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "유형"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "성"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "성"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "나이"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "나이"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(6).CellType = TextCellType2
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "진"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "진"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(7).ForeColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Label = "수납여부"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "수납여부"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(8).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Tag = "병실"
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(9).Label = "비고"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Tag = "비고"
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Label = "시간"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Tag = "시간"
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Label = "처방일자"
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).Tag = "처방일자"
        Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Width = 100.0!
        Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Label = "구분"
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).Tag = "구분"
        Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(13).Label = "내원사유"
        Me.sprList_Sheet1.Columns.Get(13).Locked = True
        Me.sprList_Sheet1.Columns.Get(13).Tag = "내원사유"
        Me.sprList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(13).Width = 250.0!
        Me.sprList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(14).Label = "UserName"
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        Me.sprList_Sheet1.Columns.Get(14).Tag = "UserName"
        Me.sprList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(14).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(15).Label = "gdAuto"
        Me.sprList_Sheet1.Columns.Get(15).Locked = True
        Me.sprList_Sheet1.Columns.Get(15).Tag = "gdAuto"
        Me.sprList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).CellType = TextCellType3
        Me.sprList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).Label = "사업"
        Me.sprList_Sheet1.Columns.Get(16).Locked = True
        Me.sprList_Sheet1.Columns.Get(16).Tag = "사업"
        Me.sprList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(17).Label = "jrAuto"
        Me.sprList_Sheet1.Columns.Get(17).Locked = True
        Me.sprList_Sheet1.Columns.Get(17).Tag = "jrAuto"
        Me.sprList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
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
        Me.sprList_Sheet1.Protect = True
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
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_Sheet2
        '
        Me.sprList_Sheet2.Reset()
        Me.sprList_Sheet2.SheetName = "DC"
        Me.sprList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet2.ColumnCount = 17
        Me.sprList_Sheet2.ActiveColumnIndex = 12
        Me.sprList_Sheet2.ActiveRowIndex = 22
        Me.sprList_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet2.Cells.Get(0, 0).Value = False
        Me.sprList_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "수진자"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "진"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "수납여부"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 8).Value = "비고"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 9).Value = "시간"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 10).Value = "처방일자"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 11).Value = "구분"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 12).Value = "내원사유"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 13).Value = "UserName"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 14).Value = "gdAuto"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 15).Value = "사업"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 16).Value = "jrAuto"
        Me.sprList_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.Columns.Get(0).CellType = CheckBoxCellType2
        Me.sprList_Sheet2.Columns.Get(0).Label = "C"
        Me.sprList_Sheet2.Columns.Get(0).Locked = False
        Me.sprList_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(0).Width = 20.0!
        Me.sprList_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(1).Label = "수진자"
        Me.sprList_Sheet2.Columns.Get(1).Locked = True
        Me.sprList_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(2).CellType = TextCellType4
        Me.sprList_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(2).Label = "유형"
        Me.sprList_Sheet2.Columns.Get(2).Locked = True
        Me.sprList_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(2).Width = 30.0!
        Me.sprList_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(3).Label = "성"
        Me.sprList_Sheet2.Columns.Get(3).Locked = True
        Me.sprList_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(3).Width = 30.0!
        Me.sprList_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(4).Label = "나이"
        Me.sprList_Sheet2.Columns.Get(4).Locked = True
        Me.sprList_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(4).Width = 40.0!
        Me.sprList_Sheet2.Columns.Get(5).CellType = TextCellType5
        Me.sprList_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(5).Label = "진"
        Me.sprList_Sheet2.Columns.Get(5).Locked = True
        Me.sprList_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(5).Width = 30.0!
        Me.sprList_Sheet2.Columns.Get(6).ForeColor = System.Drawing.Color.Red
        Me.sprList_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(6).Label = "수납여부"
        Me.sprList_Sheet2.Columns.Get(6).Locked = True
        Me.sprList_Sheet2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(6).Width = 70.0!
        Me.sprList_Sheet2.Columns.Get(7).Label = "병실"
        Me.sprList_Sheet2.Columns.Get(7).Locked = True
        Me.sprList_Sheet2.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(7).Width = 70.0!
        Me.sprList_Sheet2.Columns.Get(8).Label = "비고"
        Me.sprList_Sheet2.Columns.Get(8).Locked = True
        Me.sprList_Sheet2.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(9).Label = "시간"
        Me.sprList_Sheet2.Columns.Get(9).Locked = True
        Me.sprList_Sheet2.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(9).Width = 40.0!
        Me.sprList_Sheet2.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(10).Label = "처방일자"
        Me.sprList_Sheet2.Columns.Get(10).Locked = True
        Me.sprList_Sheet2.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(10).Width = 100.0!
        Me.sprList_Sheet2.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(11).Label = "구분"
        Me.sprList_Sheet2.Columns.Get(11).Locked = True
        Me.sprList_Sheet2.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(11).Width = 40.0!
        Me.sprList_Sheet2.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(12).Label = "내원사유"
        Me.sprList_Sheet2.Columns.Get(12).Locked = True
        Me.sprList_Sheet2.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(12).Width = 250.0!
        Me.sprList_Sheet2.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(13).Label = "UserName"
        Me.sprList_Sheet2.Columns.Get(13).Locked = True
        Me.sprList_Sheet2.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(13).Width = 80.0!
        Me.sprList_Sheet2.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(14).Label = "gdAuto"
        Me.sprList_Sheet2.Columns.Get(14).Locked = True
        Me.sprList_Sheet2.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(15).CellType = TextCellType6
        Me.sprList_Sheet2.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(15).Label = "사업"
        Me.sprList_Sheet2.Columns.Get(15).Locked = True
        Me.sprList_Sheet2.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(15).Width = 40.0!
        Me.sprList_Sheet2.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(16).Label = "jrAuto"
        Me.sprList_Sheet2.Columns.Get(16).Locked = True
        Me.sprList_Sheet2.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.DefaultStyle.Locked = False
        Me.sprList_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet2.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.Protect = True
        Me.sprList_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.SheetCornerStyle.Locked = False
        Me.sprList_Sheet2.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList_Sheet2.Visible = False
        Me.sprList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sTabOrder
        '
        Me.sTabOrder.AutoSelectAttachedControl = False
        Me.sTabOrder.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sTabOrder.ContainerControlProcessDialogKey = True
        Me.sTabOrder.ControlBox.CloseBox.Name = ""
        Me.sTabOrder.ControlBox.MenuBox.Name = ""
        Me.sTabOrder.ControlBox.MenuBox.Visible = False
        Me.sTabOrder.ControlBox.Name = ""
        Me.sTabOrder.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabOrder.ControlBox.MenuBox, Me.sTabOrder.ControlBox.CloseBox})
        Me.sTabOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.sTabOrder.Location = New System.Drawing.Point(0, 29)
        Me.sTabOrder.Name = "sTabOrder"
        Me.sTabOrder.ReorderTabsEnabled = False
        Me.sTabOrder.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTabOrder.SelectedTabIndex = 0
        Me.sTabOrder.Size = New System.Drawing.Size(447, 28)
        Me.sTabOrder.TabCloseButtonHot = Nothing
        Me.sTabOrder.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabOrder.TabIndex = 451
        Me.sTabOrder.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stabiAll, Me.stabiOrder, Me.stabiAdd, Me.stabiDC, Me.SuperTabItem5})
        Me.sTabOrder.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.WinMediaPlayer12
        Me.sTabOrder.Text = "SuperTabStrip1"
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
        'stabiAdd
        '
        Me.stabiAdd.GlobalItem = False
        Me.stabiAdd.Name = "stabiAdd"
        Me.stabiAdd.Text = "추가오더"
        '
        'stabiDC
        '
        Me.stabiDC.GlobalItem = False
        Me.stabiDC.Name = "stabiDC"
        Me.stabiDC.Text = "DC"
        '
        'SuperTabItem5
        '
        Me.SuperTabItem5.GlobalItem = False
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "기타"
        Me.SuperTabItem5.Visible = False
        '
        'PanelEx10
        '
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx10.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx10.Controls.Add(Me.btnAll)
        Me.PanelEx10.Controls.Add(Me.btnListload)
        Me.PanelEx10.Controls.Add(Me.btnIb)
        Me.PanelEx10.Controls.Add(Me.btnWe)
        Me.PanelEx10.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx10.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(447, 29)
        Me.PanelEx10.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx10.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx10.Style.MarginLeft = 5
        Me.PanelEx10.Style.MarginTop = 5
        Me.PanelEx10.TabIndex = 435
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.cmbJin)
        Me.FlowLayoutPanel1.Controls.Add(Me.lbTime)
        Me.FlowLayoutPanel1.Controls.Add(Me.mtxtT1)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(190, 4)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(253, 23)
        Me.FlowLayoutPanel1.TabIndex = 451
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'cmbJin
        '
        Me.cmbJin.DisplayMember = "Text"
        Me.cmbJin.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJin.FormattingEnabled = True
        Me.cmbJin.ItemHeight = 16
        Me.cmbJin.Items.AddRange(New Object() {Me.ComboItem17, Me.ComboItem18, Me.ComboItem19, Me.ComboItem20})
        Me.cmbJin.Location = New System.Drawing.Point(0, 0)
        Me.cmbJin.Margin = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.cmbJin.Name = "cmbJin"
        Me.cmbJin.Size = New System.Drawing.Size(131, 22)
        Me.cmbJin.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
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
        'lbTime
        '
        Me.lbTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTime.BackColor = System.Drawing.Color.Transparent
        Me.lbTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTime.ForeColor = System.Drawing.Color.Black
        Me.lbTime.Location = New System.Drawing.Point(135, 3)
        Me.lbTime.Name = "lbTime"
        Me.lbTime.Size = New System.Drawing.Size(68, 21)
        Me.lbTime.TabIndex = 340
        Me.lbTime.Text = "시작시간 :"
        Me.lbTime.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'mtxtT1
        '
        Me.mtxtT1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mtxtT1.Location = New System.Drawing.Point(209, 3)
        Me.mtxtT1.Mask = "##:##"
        Me.mtxtT1.Name = "mtxtT1"
        Me.mtxtT1.Size = New System.Drawing.Size(42, 21)
        Me.mtxtT1.TabIndex = 338
        Me.mtxtT1.Tag = ""
        Me.mtxtT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtT1.Visible = False
        '
        'btnAll
        '
        Me.btnAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAll.AutoCheckOnClick = True
        Me.btnAll.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnAll.FocusCuesEnabled = False
        Me.btnAll.Location = New System.Drawing.Point(104, 3)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(43, 23)
        Me.btnAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAll.TabIndex = 343
        Me.btnAll.Text = "전체"
        '
        'btnListload
        '
        Me.btnListload.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnListload.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnListload.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnListload.Location = New System.Drawing.Point(150, 4)
        Me.btnListload.Name = "btnListload"
        Me.btnListload.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnListload.Size = New System.Drawing.Size(22, 22)
        Me.btnListload.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnListload.Symbol = ChrW(&HF021)
        Me.btnListload.SymbolSize = 13.0!
        Me.btnListload.TabIndex = 342
        '
        'btnIb
        '
        Me.btnIb.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIb.AutoCheckOnClick = True
        Me.btnIb.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnIb.FocusCuesEnabled = False
        Me.btnIb.Location = New System.Drawing.Point(55, 3)
        Me.btnIb.Name = "btnIb"
        Me.btnIb.Size = New System.Drawing.Size(43, 23)
        Me.btnIb.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnIb.TabIndex = 1
        Me.btnIb.Text = "입원"
        '
        'btnWe
        '
        Me.btnWe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnWe.AutoCheckOnClick = True
        Me.btnWe.Checked = True
        Me.btnWe.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnWe.FocusCuesEnabled = False
        Me.btnWe.Location = New System.Drawing.Point(6, 3)
        Me.btnWe.Name = "btnWe"
        Me.btnWe.Size = New System.Drawing.Size(43, 23)
        Me.btnWe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnWe.TabIndex = 0
        Me.btnWe.Text = "외래"
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 197)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(449, 3)
        Me.Splitter2.TabIndex = 652
        Me.Splitter2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.dtiYmd)
        Me.Panel2.Controls.Add(Me.cmbBeep)
        Me.Panel2.Controls.Add(Me.uCalendar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(449, 197)
        Me.Panel2.TabIndex = 592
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
        Me.dtiYmd.Location = New System.Drawing.Point(7, 8)
        Me.dtiYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiYmd.MonthCalendar.ClearButtonVisible = True
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtiYmd.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtiYmd.Name = "dtiYmd"
        Me.dtiYmd.Size = New System.Drawing.Size(181, 22)
        Me.dtiYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiYmd.TabIndex = 489
        Me.dtiYmd.Value = New Date(2017, 1, 2, 0, 0, 0, 0)
        '
        'cmbBeep
        '
        Me.cmbBeep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbBeep.Location = New System.Drawing.Point(321, 9)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Properties.AutoHeight = False
        Me.cmbBeep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBeep.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.cmbBeep.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbBeep.Size = New System.Drawing.Size(120, 20)
        Me.cmbBeep.TabIndex = 491
        '
        'uCalendar
        '
        Me.uCalendar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uCalendar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uCalendar.EndDate = New Date(CType(0, Long))
        Me.uCalendar.Location = New System.Drawing.Point(7, 32)
        Me.uCalendar.Name = "uCalendar"
        Me.uCalendar.Size = New System.Drawing.Size(434, 161)
        Me.uCalendar.StartDate = New Date(CType(0, Long))
        Me.uCalendar.TabIndex = 490
        '
        'cmbBD
        '
        Me.cmbBD.DisplayMember = "Text"
        Me.cmbBD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBD.FormattingEnabled = True
        Me.cmbBD.ItemHeight = 16
        Me.cmbBD.Location = New System.Drawing.Point(280, 77)
        Me.cmbBD.Margin = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.cmbBD.Name = "cmbBD"
        Me.cmbBD.Size = New System.Drawing.Size(131, 22)
        Me.cmbBD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBD.TabIndex = 336
        Me.cmbBD.Visible = False
        '
        'pnlBody_Top
        '
        Me.pnlBody_Top.Controls.Add(Me.Splitter9)
        Me.pnlBody_Top.Controls.Add(Me.pnlBody_Top_Mid)
        Me.pnlBody_Top.Controls.Add(Me.pnlBody_Top_Left)
        Me.pnlBody_Top.Controls.Add(Me.pnlBody_Top_Right)
        Me.pnlBody_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBody_Top.Location = New System.Drawing.Point(0, 0)
        Me.pnlBody_Top.Name = "pnlBody_Top"
        Me.pnlBody_Top.Size = New System.Drawing.Size(1334, 198)
        Me.pnlBody_Top.TabIndex = 590
        '
        'Splitter9
        '
        Me.Splitter9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter9.Location = New System.Drawing.Point(912, 0)
        Me.Splitter9.Name = "Splitter9"
        Me.Splitter9.Size = New System.Drawing.Size(3, 198)
        Me.Splitter9.TabIndex = 691
        Me.Splitter9.TabStop = False
        '
        'pnlBody_Top_Mid
        '
        Me.pnlBody_Top_Mid.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlBody_Top_Mid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody_Top_Mid.Location = New System.Drawing.Point(426, 0)
        Me.pnlBody_Top_Mid.Name = "pnlBody_Top_Mid"
        Me.pnlBody_Top_Mid.Size = New System.Drawing.Size(489, 198)
        Me.pnlBody_Top_Mid.TabIndex = 26
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupPanel6, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupPanel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupPanel4, 1, 0)
    End Sub

End Class
