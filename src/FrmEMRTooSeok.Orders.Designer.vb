Imports miteNo
Partial Class FrmEMRTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim CellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType18 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType22 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim CellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Me.sprList_완료.Columns.Get(0).Locked = False
        Me.sprList_완료.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(0).Width = 20.0!
        Me.sprList_완료.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_완료.Columns.Get(1).Label = "수진자"
        Me.sprList_완료.Columns.Get(1).Locked = True
        Me.sprList_완료.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(2).CellType = CellType15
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
        Me.sprList_완료.Columns.Get(5).CellType = CellType16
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
        Me.sprList_완료.Columns.Get(15).CellType = CellType17
        Me.sprList_완료.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(15).Label = "사업"
        Me.sprList_완료.Columns.Get(15).Locked = True
        Me.sprList_완료.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(15).Width = 40.0!
        Me.sprList_완료.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(16).Label = "jrAuto"
        Me.sprList_완료.Columns.Get(16).Locked = True
        Me.sprList_완료.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.DefaultStyle.Locked = False
        Me.sprList_완료.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_완료.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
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
        Me.sprList_Sheet1.ColumnCount = 17
        Me.sprList_Sheet1.ActiveColumnIndex = 10
        Me.sprList_Sheet1.ActiveRowIndex = 16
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
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.Columns.Get(0).CellType = CellType18
        Me.sprList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprList_Sheet1.Columns.Get(0).Locked = False
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(1).Label = "수진자"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).CellType = CellType19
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
        Me.sprList_Sheet1.Columns.Get(5).CellType = CellType20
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
        Me.sprList_Sheet1.Columns.Get(15).CellType = CellType21
        Me.sprList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(15).Label = "사업"
        Me.sprList_Sheet1.Columns.Get(15).Locked = True
        Me.sprList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(15).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).Label = "jrAuto"
        Me.sprList_Sheet1.Columns.Get(16).Locked = True
        Me.sprList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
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
        Me.sprList_Sheet2.Columns.Get(0).CellType = CellType22
        Me.sprList_Sheet2.Columns.Get(0).Label = "C"
        Me.sprList_Sheet2.Columns.Get(0).Locked = False
        Me.sprList_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(0).Width = 20.0!
        Me.sprList_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(1).Label = "수진자"
        Me.sprList_Sheet2.Columns.Get(1).Locked = True
        Me.sprList_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(2).CellType = CellType23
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
        Me.sprList_Sheet2.Columns.Get(5).CellType = CellType24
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
        Me.sprList_Sheet2.Columns.Get(15).CellType = CellType25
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
        'PanelEx10
        '
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx10.Controls.Add(Me.mtxtT1)
        Me.PanelEx10.Controls.Add(Me.cmbBD)
        Me.PanelEx10.Controls.Add(Me.btnIb)
        Me.PanelEx10.Controls.Add(Me.btnWe)
        Me.PanelEx10.Controls.Add(Me.lbTime)
        Me.PanelEx10.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx10.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(336, 29)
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
        'mtxtT1
        '
        Me.mtxtT1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mtxtT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mtxtT1.Location = New System.Drawing.Point(292, 5)
        Me.mtxtT1.Mask = "##:##"
        Me.mtxtT1.Name = "mtxtT1"
        Me.mtxtT1.Size = New System.Drawing.Size(40, 21)
        Me.mtxtT1.TabIndex = 338
        Me.mtxtT1.Tag = ""
        Me.mtxtT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtT1.Visible = False
        '
        'cmbBD
        '
        Me.cmbBD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbBD.DisplayMember = "Text"
        Me.cmbBD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBD.FormattingEnabled = True
        Me.cmbBD.ItemHeight = 16
        Me.cmbBD.Items.AddRange(New Object() {Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16})
        Me.cmbBD.Location = New System.Drawing.Point(167, 4)
        Me.cmbBD.Name = "cmbBD"
        Me.cmbBD.Size = New System.Drawing.Size(64, 22)
        Me.cmbBD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBD.TabIndex = 337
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
        'btnIb
        '
        Me.btnIb.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIb.AutoCheckOnClick = True
        Me.btnIb.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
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
        Me.btnWe.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnWe.FocusCuesEnabled = False
        Me.btnWe.Location = New System.Drawing.Point(6, 3)
        Me.btnWe.Name = "btnWe"
        Me.btnWe.Size = New System.Drawing.Size(43, 23)
        Me.btnWe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnWe.TabIndex = 0
        Me.btnWe.Text = "외래"
        '
        'lbTime
        '
        Me.lbTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTime.BackColor = System.Drawing.Color.Transparent
        Me.lbTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTime.ForeColor = System.Drawing.Color.Black
        Me.lbTime.Location = New System.Drawing.Point(228, 6)
        Me.lbTime.Name = "lbTime"
        Me.lbTime.Size = New System.Drawing.Size(68, 21)
        Me.lbTime.TabIndex = 340
        Me.lbTime.Text = "시작시간 :"
        Me.lbTime.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'pnlOrderSend
        '
        Me.pnlOrderSend.Controls.Add(Me.Splitter1)
        Me.pnlOrderSend.Controls.Add(Me.UserOrderSend1)
        Me.pnlOrderSend.Controls.Add(Me.UserPickupActing1)
        Me.pnlOrderSend.Location = New System.Drawing.Point(9, 188)
        Me.pnlOrderSend.Name = "pnlOrderSend"
        Me.pnlOrderSend.Size = New System.Drawing.Size(804, 454)
        Me.pnlOrderSend.TabIndex = 623
        Me.pnlOrderSend.Tag = ""
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 280)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(804, 3)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.TabStop = False
        '
        'UserOrderSend1
        '
        Me.UserOrderSend1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserOrderSend1.Location = New System.Drawing.Point(0, 0)
        Me.UserOrderSend1.Name = "UserOrderSend1"
        Me.UserOrderSend1.Size = New System.Drawing.Size(804, 283)
        Me.UserOrderSend1.TabIndex = 0
        Me.UserOrderSend1.Tag = ""
        '
        'UserPickupActing1
        '
        Me.UserPickupActing1.Date = New Date(2017, 1, 2, 0, 0, 0, 0)
        Me.UserPickupActing1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UserPickupActing1.Location = New System.Drawing.Point(0, 283)
        Me.UserPickupActing1.Name = "UserPickupActing1"
        Me.UserPickupActing1.Size = New System.Drawing.Size(804, 171)
        Me.UserPickupActing1.TabIndex = 2
        Me.UserPickupActing1.Tag = ""
        '
        'sprOrder
        '
        Me.sprOrder.AccessibleDescription = "sprOrder, 처방내역, Row 0, Column 0, "
        Me.sprOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprOrder.Location = New System.Drawing.Point(0, 134)
        Me.sprOrder.Name = "sprOrder"
        Me.sprOrder.RetainSelectionBlock = False
        Me.sprOrder.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOrder_Sheet1})
        Me.sprOrder.Size = New System.Drawing.Size(881, 472)
        Me.sprOrder.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprOrder.TabIndex = 398
        Me.sprOrder.TabStripInsertTab = False
        Me.sprOrder.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.AsNeeded
        Me.sprOrder.SetViewportTopRow(0, 0, 18)
        '
        'sprOrder_Sheet1
        '
        Me.sprOrder_Sheet1.Reset()
        Me.sprOrder_Sheet1.SheetName = "처방내역"
        Me.sprOrder_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprOrder_Sheet1.ColumnCount = 16
        Me.sprOrder_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprOrder_Sheet1.Cells.Get(18, 0).Locked = False
        Me.sprOrder_Sheet1.Cells.Get(18, 1).Locked = False
        Me.sprOrder_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "A"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "용법"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "명칭"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "일투"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "D"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "시작시간"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "종료시간"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "진료실 전달사항"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "UserName"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "ChAuto"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "JyAuto"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "Gumchk"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "Saup"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "OrderDay"
        Me.sprOrder_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
    End Sub

#End Region
End Class
