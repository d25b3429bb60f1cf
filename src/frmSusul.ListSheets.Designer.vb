Imports miteNo
Imports FarPoint.Win.Spread.CellType

Partial Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSusul))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "Op.Name"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "Anesth"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "Memo"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "State"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "State"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "구분"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "구분"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "Date"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "Date"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "Time"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "Time"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 38.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "Chart"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "Chart"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 55.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(5).Label = "Name"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "Name"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 55.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "Sex"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "Sex"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(7).Label = "O/I"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "O/I"
        Me.sprList_Sheet1.Columns.Get(7).Width = 31.0!
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(8).Label = "Op.Dr"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Tag = "Op.Dr"
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Width = 55.0!
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(9).Label = "Diagnosis.N"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Tag = "Diagnosis.N"
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Width = 200.0!
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(10).Label = "Op.Name"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Tag = "Op.Name"
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 200.0!
        Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(11).Label = "Anesth"
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).Tag = "Anesth"
        Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Width = 59.0!
        Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(12).Label = "Memo"
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).Tag = "Memo"
        Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Width = 200.0!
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
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_Sheet2
        '
        Me.sprList_Sheet2.Reset()
        Me.sprList_Sheet2.SheetName = "DC리스트"
        Me.sprList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet2.ColumnCount = 14
        Me.sprList_Sheet2.RowCount = 1
        Me.sprList_Sheet2.ActiveColumnIndex = 1
        Me.sprList_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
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
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "State"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "구분"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "Date"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "Time"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "Chart"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "Name"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "Sex"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 7).Value = "O/I"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 8).Value = "Op.Dr"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 9).Value = "Diagnosis.N"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 10).Value = "Op.Name"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 11).Value = "DC사유"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 12).Value = "Anesth"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 13).Value = "Memo"
        Me.sprList_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(0).Label = "State"
        Me.sprList_Sheet2.Columns.Get(0).Locked = True
        Me.sprList_Sheet2.Columns.Get(0).Tag = "State"
        Me.sprList_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(0).Width = 50.0!
        Me.sprList_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(1).Label = "구분"
        Me.sprList_Sheet2.Columns.Get(1).Locked = True
        Me.sprList_Sheet2.Columns.Get(1).Tag = "구분"
        Me.sprList_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(1).Width = 40.0!
        Me.sprList_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(2).Label = "Date"
        Me.sprList_Sheet2.Columns.Get(2).Locked = True
        Me.sprList_Sheet2.Columns.Get(2).Tag = "Date"
        Me.sprList_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(2).Width = 70.0!
        Me.sprList_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(3).Label = "Time"
        Me.sprList_Sheet2.Columns.Get(3).Locked = True
        Me.sprList_Sheet2.Columns.Get(3).Tag = "Time"
        Me.sprList_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(3).Width = 38.0!
        Me.sprList_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(4).Label = "Chart"
        Me.sprList_Sheet2.Columns.Get(4).Locked = True
        Me.sprList_Sheet2.Columns.Get(4).Tag = "Chart"
        Me.sprList_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(4).Width = 55.0!
        Me.sprList_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(5).Label = "Name"
        Me.sprList_Sheet2.Columns.Get(5).Locked = True
        Me.sprList_Sheet2.Columns.Get(5).Tag = "Name"
        Me.sprList_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(5).Width = 55.0!
        Me.sprList_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(6).Label = "Sex"
        Me.sprList_Sheet2.Columns.Get(6).Locked = True
        Me.sprList_Sheet2.Columns.Get(6).Tag = "Sex"
        Me.sprList_Sheet2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(6).Width = 40.0!
        Me.sprList_Sheet2.Columns.Get(7).Label = "O/I"
        Me.sprList_Sheet2.Columns.Get(7).Locked = True
        Me.sprList_Sheet2.Columns.Get(7).Tag = "O/I"
        Me.sprList_Sheet2.Columns.Get(7).Width = 31.0!
        Me.sprList_Sheet2.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(8).Label = "Op.Dr"
        Me.sprList_Sheet2.Columns.Get(8).Locked = True
        Me.sprList_Sheet2.Columns.Get(8).Tag = "Op.Dr"
        Me.sprList_Sheet2.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(8).Width = 55.0!
        Me.sprList_Sheet2.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(9).Label = "Diagnosis.N"
        Me.sprList_Sheet2.Columns.Get(9).Locked = True
        Me.sprList_Sheet2.Columns.Get(9).Tag = "Diagnosis.N"
        Me.sprList_Sheet2.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(9).Width = 200.0!
        Me.sprList_Sheet2.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(10).Label = "Op.Name"
        Me.sprList_Sheet2.Columns.Get(10).Locked = True
        Me.sprList_Sheet2.Columns.Get(10).Tag = "Op.Name"
        Me.sprList_Sheet2.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(10).Width = 200.0!
        Me.sprList_Sheet2.Columns.Get(11).Label = "DC사유"
        Me.sprList_Sheet2.Columns.Get(11).Locked = True
        Me.sprList_Sheet2.Columns.Get(11).Tag = "DC사유"
        Me.sprList_Sheet2.Columns.Get(11).Width = 274.0!
        Me.sprList_Sheet2.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(12).Label = "Anesth"
        Me.sprList_Sheet2.Columns.Get(12).Locked = True
        Me.sprList_Sheet2.Columns.Get(12).Tag = "Anesth"
        Me.sprList_Sheet2.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(12).Width = 59.0!
        Me.sprList_Sheet2.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(13).Label = "Memo"
        Me.sprList_Sheet2.Columns.Get(13).Locked = True
        Me.sprList_Sheet2.Columns.Get(13).Tag = "Memo"
        Me.sprList_Sheet2.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(13).Width = 200.0!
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
        Me.sprList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel3
        '
        Panel3.BorderStyle = BorderStyle.FixedSingle
        Panel3.Controls.Add(Me.opt_S_ALL)
        Panel3.Controls.Add(Me.opt_S_We)
        Panel3.Controls.Add(Me.opt_S_Ib)
        Panel3.Location = New System.Drawing.Point(391, 17)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(159, 23)
        Panel3.TabIndex = 36

        opt_S_ALL.AutoSize = True
        opt_S_ALL.Checked = True
        opt_S_ALL.Location = New System.Drawing.Point(3, 2)
        opt_S_ALL.Name = "opt_S_ALL"
        opt_S_ALL.Size = New System.Drawing.Size(47, 16)
        opt_S_ALL.TabIndex = 37
        opt_S_ALL.TabStop = True
        opt_S_ALL.Text = "전체"
        opt_S_ALL.UseVisualStyleBackColor = True

        opt_S_We.AutoSize = True
        opt_S_We.Location = New System.Drawing.Point(106, 2)
        opt_S_We.Name = "opt_S_We"
        opt_S_We.Size = New System.Drawing.Size(47, 16)
        opt_S_We.TabIndex = 36
        opt_S_We.Text = "외래"
        opt_S_We.UseVisualStyleBackColor = True

        opt_S_Ib.AutoSize = True
        opt_S_Ib.Location = New System.Drawing.Point(56, 2)
        opt_S_Ib.Name = "opt_S_Ib"
        opt_S_Ib.Size = New System.Drawing.Size(47, 16)
        opt_S_Ib.TabIndex = 35
        opt_S_Ib.Text = "입원"
        opt_S_Ib.UseVisualStyleBackColor = True
        '
        'cmb_S_Room
        '
        cmb_S_Room.DisplayMember = "Text"
        cmb_S_Room.DrawMode = DrawMode.OwnerDrawFixed
        cmb_S_Room.DropDownStyle = ComboBoxStyle.DropDownList
        cmb_S_Room.FormattingEnabled = True
        cmb_S_Room.ItemHeight = 16
        cmb_S_Room.Location = New System.Drawing.Point(278, 17)
        cmb_S_Room.Name = "cmb_S_Room"
        cmb_S_Room.Size = New System.Drawing.Size(107, 22)
        cmb_S_Room.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        cmb_S_Room.TabIndex = 35
        '
        'LabelX22
        '
        LabelX22.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX22.BackgroundStyle.BorderBottomWidth = 1
        LabelX22.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        LabelX22.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX22.BackgroundStyle.BorderLeftWidth = 1
        LabelX22.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX22.BackgroundStyle.BorderRightWidth = 1
        LabelX22.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX22.BackgroundStyle.BorderTopWidth = 1
        LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX22.Location = New System.Drawing.Point(200, 17)
        LabelX22.Name = "LabelX22"
        LabelX22.Size = New System.Drawing.Size(75, 22)
        LabelX22.TabIndex = 34
        LabelX22.Text = "수술실"
        LabelX22.TextAlignment = StringAlignment.Center
        '
        'cmb_S_Doctor
        '
        cmb_S_Doctor.DisplayMember = "Text"
        cmb_S_Doctor.DrawMode = DrawMode.OwnerDrawFixed
        cmb_S_Doctor.DropDownStyle = ComboBoxStyle.DropDownList
        cmb_S_Doctor.FormattingEnabled = True
        cmb_S_Doctor.ItemHeight = 16
        cmb_S_Doctor.Location = New System.Drawing.Point(87, 17)
        cmb_S_Doctor.Name = "cmb_S_Doctor"
        cmb_S_Doctor.Size = New System.Drawing.Size(107, 22)
        cmb_S_Doctor.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        cmb_S_Doctor.TabIndex = 33
        '
        'LabelX21
        '
        LabelX21.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX21.BackgroundStyle.BorderBottomWidth = 1
        LabelX21.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        LabelX21.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX21.BackgroundStyle.BorderLeftWidth = 1
        LabelX21.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX21.BackgroundStyle.BorderRightWidth = 1
        LabelX21.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        LabelX21.BackgroundStyle.BorderTopWidth = 1
        LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        LabelX21.Location = New System.Drawing.Point(9, 17)
        LabelX21.Name = "LabelX21"
        LabelX21.Size = New System.Drawing.Size(75, 22)
        LabelX21.TabIndex = 32
        LabelX21.Text = "집도의"
        LabelX21.TextAlignment = StringAlignment.Center
        '
        'btnRe
        '
        btnRe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        btnRe.Anchor = AnchorStyles.Right Or AnchorStyles.Top
        btnRe.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        btnRe.Font = New System.Drawing.Font("굴림", 9.0!)
        btnRe.Location = New System.Drawing.Point(556, 13)
        btnRe.Name = "btnRe"
        btnRe.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        btnRe.Size = New System.Drawing.Size(106, 49)
        btnRe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        btnRe.Symbol = ChrW(&HF1DA)
        btnRe.SymbolSize = 15.0!
        btnRe.TabIndex = 418
        btnRe.Text = "새로고침"
        '
        'EmrFormContextMenuStrip1
        '
        EmrFormContextMenuStrip1.ButtonVisible_EditAndEnrollment = False
        EmrFormContextMenuStrip1.Name = "EmrFormContextMenuStrip1"
        EmrFormContextMenuStrip1.PointerComponent = Me.btnForms
        EmrFormContextMenuStrip1.PointerSide = cspControls.EMRFormContextMenuStrip.ePointerSide.TopRight
        EmrFormContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'frmSusul
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        BackColor = Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1479, 1011)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlTop)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSusul"
        Me.Text = "수술실"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        pnlTop.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        gbProgress.ResumeLayout(False)
        gbProgress.PerformLayout()
        CType(Me.sprProg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProg_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProg_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprProg_Sheet3, System.ComponentModel.ISupportInitialize).EndInit()
        Panel4.ResumeLayout(False)
        Panel4.PerformLayout()
        PanelEx2.ResumeLayout(False)
        CType(Me.iiFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        PanelEx1.ResumeLayout(False)
        CType(Me.dtiYmd_Prog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiTime_Prog, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        Panel6.ResumeLayout(False)
        Panel6.PerformLayout()
        Panel7.ResumeLayout(False)
        Panel7.PerformLayout()
        Panel5.ResumeLayout(False)
        Panel5.PerformLayout()
        CType(Me.dti_H_EDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dti_H_SDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiEDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dti_M_EDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dti_M_SDate, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox1.ResumeLayout(False)
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Panel2.ResumeLayout(False)
        gbNs.ResumeLayout(False)
        TableLayoutPanel1.ResumeLayout(False)
        CType(Me.tabInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabInfo2.ResumeLayout(False)
        TabControlPanel4.ResumeLayout(False)
        CType(Me.sprGumsa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGumsa_검사기록, System.ComponentModel.ISupportInitialize).EndInit()
        TabControlPanel5.ResumeLayout(False)
        CType(Me.sprToyak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SheetView2, System.ComponentModel.ISupportInitialize).EndInit()
        TabControlPanel6.ResumeLayout(False)
        CType(Me.sprXray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprXray_Xray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabInfo1.ResumeLayout(False)
        TabControlPanel1.ResumeLayout(False)
        gpnlPA.ResumeLayout(False)
        CType(Me.sprKichoGumsa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprKichoGumsa_기초검사, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox3.ResumeLayout(False)
        pnlBar.ResumeLayout(False)
        pnlBar.PerformLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Panel3.ResumeLayout(False)
        Panel3.PerformLayout()
        ResumeLayout(False)

    End Sub

End Class
