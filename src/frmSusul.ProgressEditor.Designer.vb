Partial Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements miteNo.Op.Controller.IOp

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        CType(Me.sprProg_Sheet1.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016Colorful"
        Me.sprProg_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet1.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet1.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet1.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016Colorful"
        Me.sprProg_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprProg_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        CType(Me.sprProg_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        CType(Me.sprProg_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet1.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet1.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet1.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016Colorful"
        Me.sprProg_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet1.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet1.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet1.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet1.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016Colorful"
        Me.sprProg_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprProg_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprProg_Sheet2
        '
        Me.sprProg_Sheet2.Reset()
        Me.sprProg_Sheet2.SheetName = "핫키"
        Me.sprProg_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProg_Sheet2.ColumnCount = 4
        Me.sprProg_Sheet2.RowCount = 1
        Me.sprProg_Sheet2.RowHeader.ColumnCount = 0
        Me.sprProg_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        CType(Me.sprProg_Sheet2.ColumnFooter.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet2.ColumnFooter.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet2.ColumnFooter.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet2.ColumnFooter.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016Colorful"
        Me.sprProg_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet2.ColumnFooter.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprProg_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprProg_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "이름"
        Me.sprProg_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "내용"
        CType(Me.sprProg_Sheet2.ColumnHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet2.ColumnHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet2.ColumnHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet2.ColumnHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016Colorful"
        Me.sprProg_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet2.ColumnHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProg_Sheet2.Columns.Get(0).Label = " "
        Me.sprProg_Sheet2.Columns.Get(0).Locked = False
        Me.sprProg_Sheet2.Columns.Get(0).Tag = ""
        Me.sprProg_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprProg_Sheet2.Columns.Get(0).Width = 26.0!
        Me.sprProg_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProg_Sheet2.Columns.Get(1).Label = "코드"
        Me.sprProg_Sheet2.Columns.Get(1).Locked = True
        Me.sprProg_Sheet2.Columns.Get(1).Tag = "코드"
        Me.sprProg_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprProg_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProg_Sheet2.Columns.Get(2).Label = "이름"
        Me.sprProg_Sheet2.Columns.Get(2).Locked = True
        Me.sprProg_Sheet2.Columns.Get(2).Tag = "이름"
        Me.sprProg_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprProg_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProg_Sheet2.Columns.Get(3).Label = "내용"
        Me.sprProg_Sheet2.Columns.Get(3).Locked = True
        Me.sprProg_Sheet2.Columns.Get(3).Tag = "내용"
        Me.sprProg_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprProg_Sheet2.Columns.Get(3).Width = 250.0!
        CType(Me.sprProg_Sheet2.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet2.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet2.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        CType(Me.sprProg_Sheet2.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet2.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet2.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016Colorful"
        Me.sprProg_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet2.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet2.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet2.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet2.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016Colorful"
        Me.sprProg_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet2.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        CType(Me.sprProg_Sheet2.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        CType(Me.sprProg_Sheet2.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet2.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet2.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet2.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016Colorful"
        Me.sprProg_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet2.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet2.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet2.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet2.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet2.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016Colorful"
        Me.sprProg_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprProg_Sheet3
        '
        Me.sprProg_Sheet3.Reset()
        Me.sprProg_Sheet3.SheetName = "진료실별핫키"
        Me.sprProg_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProg_Sheet3.ColumnCount = 4
        Me.sprProg_Sheet3.RowCount = 1
        Me.sprProg_Sheet3.RowHeader.ColumnCount = 0
        Me.sprProg_Sheet3.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        CType(Me.sprProg_Sheet3.ColumnFooter.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet3.ColumnFooter.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet3.ColumnFooter.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet3.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet3.ColumnFooter.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet3.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016Colorful"
        Me.sprProg_Sheet3.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet3.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet3.ColumnFooter.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet3.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprProg_Sheet3.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprProg_Sheet3.ColumnHeader.Cells.Get(0, 2).Value = "이름"
        Me.sprProg_Sheet3.ColumnHeader.Cells.Get(0, 3).Value = "내용"
        CType(Me.sprProg_Sheet3.ColumnHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet3.ColumnHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet3.ColumnHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet3.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet3.ColumnHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet3.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016Colorful"
        Me.sprProg_Sheet3.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet3.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet3.ColumnHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet3.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProg_Sheet3.Columns.Get(0).Label = " "
        Me.sprProg_Sheet3.Columns.Get(0).Locked = False
        Me.sprProg_Sheet3.Columns.Get(0).Tag = ""
        Me.sprProg_Sheet3.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprProg_Sheet3.Columns.Get(0).Width = 26.0!
        Me.sprProg_Sheet3.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProg_Sheet3.Columns.Get(1).Label = "코드"
        Me.sprProg_Sheet3.Columns.Get(1).Locked = True
        Me.sprProg_Sheet3.Columns.Get(1).Tag = "코드"
        Me.sprProg_Sheet3.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprProg_Sheet3.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProg_Sheet3.Columns.Get(2).Label = "이름"
        Me.sprProg_Sheet3.Columns.Get(2).Locked = True
        Me.sprProg_Sheet3.Columns.Get(2).Tag = "이름"
        Me.sprProg_Sheet3.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprProg_Sheet3.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProg_Sheet3.Columns.Get(3).Label = "내용"
        Me.sprProg_Sheet3.Columns.Get(3).Locked = True
        Me.sprProg_Sheet3.Columns.Get(3).Tag = "내용"
        Me.sprProg_Sheet3.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprProg_Sheet3.Columns.Get(3).Width = 250.0!
        CType(Me.sprProg_Sheet3.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet3.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet3.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet3.DefaultStyle.Parent = "DataAreaDefault"
        CType(Me.sprProg_Sheet3.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet3.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet3.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet3.FilterBar.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet3.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016Colorful"
        Me.sprProg_Sheet3.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet3.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet3.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet3.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet3.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet3.FilterBarHeaderStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet3.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016Colorful"
        Me.sprProg_Sheet3.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet3.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet3.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        CType(Me.sprProg_Sheet3.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet3.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet3.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet3.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet3.RowHeader.DefaultStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet3.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016Colorful"
        Me.sprProg_Sheet3.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet3.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet3.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprProg_Sheet3.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).BackColor = System.Drawing.Color.Empty
        CType(Me.sprProg_Sheet3.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet3.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        CType(Me.sprProg_Sheet3.SheetCornerStyle, GrapeCity.Spreadsheet.Win.BaseStyleInfo).Locked = False
        Me.sprProg_Sheet3.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016Colorful"
        Me.sprProg_Sheet3.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet3.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.Black
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(357, 45)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(2, 365)
        Me.Splitter1.TabIndex = 48
        Me.Splitter1.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtProgress)
        Me.Panel4.Controls.Add(Me.lblSelected)
        Me.Panel4.Controls.Add(Me.PanelEx2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(359, 45)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(437, 365)
        Me.Panel4.TabIndex = 47
        '
        'txtProgress
        '
        Me.txtProgress.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtProgress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProgress.EnableAutoDragDrop = True
        Me.txtProgress.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.txtProgress.Location = New System.Drawing.Point(0, 44)
        Me.txtProgress.Name = "txtProgress"
        Me.txtProgress.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\f" &
    "nil\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtProgress.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtProgress.Size = New System.Drawing.Size(437, 321)
        Me.txtProgress.TabIndex = 46
        '
        'lblSelected
        '
        Me.lblSelected.AutoSize = True
        Me.lblSelected.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSelected.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelected.ForeColor = System.Drawing.Color.Blue
        Me.lblSelected.Location = New System.Drawing.Point(0, 28)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.Size = New System.Drawing.Size(70, 16)
        Me.lblSelected.TabIndex = 45
        Me.lblSelected.Text = "lblSelected"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.cmbFontStyle)
        Me.PanelEx2.Controls.Add(Me.ItemPanel1)
        Me.PanelEx2.Controls.Add(Me.iiFontSize)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(437, 28)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 43
        '
        'cmbFontStyle
        '
        Me.cmbFontStyle.DisplayMember = "Text"
        Me.cmbFontStyle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbFontStyle.FormattingEnabled = True
        Me.cmbFontStyle.ItemHeight = 15
        Me.cmbFontStyle.Location = New System.Drawing.Point(6, 4)
        Me.cmbFontStyle.Name = "cmbFontStyle"
        Me.cmbFontStyle.Size = New System.Drawing.Size(104, 21)
        Me.cmbFontStyle.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbFontStyle.TabIndex = 0
        '
        'ItemPanel1
        '
        Me.ItemPanel1.BackgroundStyle.Class = "ItemPanel"
        Me.ItemPanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanel1.ContainerControlProcessDialogKey = True
        Me.ItemPanel1.DragDropSupport = True
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnBold, Me.btnItalic, Me.btnUnderline, Me.btnStrike, Me.btnTextColor})
        Me.ItemPanel1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemPanel1.Location = New System.Drawing.Point(167, 4)
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.Size = New System.Drawing.Size(153, 21)
        Me.ItemPanel1.TabIndex = 13
        Me.ItemPanel1.Text = "ItemPanel1"
        '
        'btnBold
        '
        Me.btnBold.Name = "btnBold"
        Me.btnBold.Symbol = ChrW(&HF032)
        Me.btnBold.SymbolSize = 10.0!
        '
        'btnItalic
        '
        Me.btnItalic.Name = "btnItalic"
        Me.btnItalic.Symbol = ChrW(&HF033)
        Me.btnItalic.SymbolSize = 10.0!
        '
        'btnUnderline
        '
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.Symbol = ChrW(&HF0CD)
        Me.btnUnderline.SymbolSize = 10.0!
        '
        'btnStrike
        '
        Me.btnStrike.Name = "btnStrike"
        Me.btnStrike.Symbol = ChrW(&HF0CC)
        Me.btnStrike.SymbolSize = 10.0!
        '
        'btnTextColor
        '
        Me.btnTextColor.Name = "btnTextColor"
        Me.btnTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(0, 13, 16, 3)
        Me.btnTextColor.Symbol = ChrW(&HF1FC)
        Me.btnTextColor.SymbolSize = 10.0!
        '
        'iiFontSize
        '
        Me.iiFontSize.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiFontSize.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iiFontSize.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiFontSize.Location = New System.Drawing.Point(112, 4)
        Me.iiFontSize.MaxValue = 100
        Me.iiFontSize.MinValue = 1
        Me.iiFontSize.Name = "iiFontSize"
        Me.iiFontSize.ShowUpDown = True
        Me.iiFontSize.Size = New System.Drawing.Size(52, 21)
        Me.iiFontSize.TabIndex = 3
        Me.iiFontSize.Value = 10
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btnHotKey)
        Me.PanelEx1.Controls.Add(Me.btnHotKeyAdd)
        Me.PanelEx1.Controls.Add(Me.txtName_Prog)
        Me.PanelEx1.Controls.Add(Me.LabelX18)
        Me.PanelEx1.Controls.Add(Me.dtiYmd_Prog)
        Me.PanelEx1.Controls.Add(Me.dtiTime_Prog)
        Me.PanelEx1.Controls.Add(Me.LabelX12)
        Me.PanelEx1.Controls.Add(Me.btnCancel_Prog)
        Me.PanelEx1.Controls.Add(Me.btnDelete_Prog)
        Me.PanelEx1.Controls.Add(Me.btnSave_Prog)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(3, 17)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(793, 28)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 33
        '
        'btnHotKey
        '
        Me.btnHotKey.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnHotKey.BackColor = System.Drawing.Color.SeaGreen
        Me.btnHotKey.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnHotKey.Location = New System.Drawing.Point(598, 4)
        Me.btnHotKey.Name = "btnHotKey"
        Me.btnHotKey.Size = New System.Drawing.Size(42, 21)
        Me.btnHotKey.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnHotKey.SymbolSize = 12.0!
        Me.btnHotKey.TabIndex = 335
        Me.btnHotKey.Text = "F9"
        Me.btnHotKey.TextColor = System.Drawing.Color.White
        '
        'btnHotKeyAdd
        '
        Me.btnHotKeyAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnHotKeyAdd.BackColor = System.Drawing.Color.SeaGreen
        Me.btnHotKeyAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnHotKeyAdd.Location = New System.Drawing.Point(526, 4)
        Me.btnHotKeyAdd.Name = "btnHotKeyAdd"
        Me.btnHotKeyAdd.Size = New System.Drawing.Size(71, 21)
        Me.btnHotKeyAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnHotKeyAdd.SymbolSize = 12.0!
        Me.btnHotKeyAdd.TabIndex = 83
        Me.btnHotKeyAdd.Text = "핫키 등록"
        Me.btnHotKeyAdd.TextColor = System.Drawing.Color.White
        '
        'txtName_Prog
        '
        Me.txtName_Prog.Border.Class = "TextBoxBorder"
        Me.txtName_Prog.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName_Prog.Location = New System.Drawing.Point(359, 4)
        Me.txtName_Prog.Name = "txtName_Prog"
        Me.txtName_Prog.PreventEnterBeep = True
        Me.txtName_Prog.Size = New System.Drawing.Size(97, 21)
        Me.txtName_Prog.TabIndex = 334
        '
        'LabelX18
        '
        Me.LabelX18.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX18.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX18.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX18.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX18.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX18.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX18.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX18.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX18.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Location = New System.Drawing.Point(293, 4)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(63, 21)
        Me.LabelX18.TabIndex = 333
        Me.LabelX18.Text = "작성자"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtiYmd_Prog
        '
        Me.dtiYmd_Prog.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiYmd_Prog.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd_Prog.ButtonCustom.Text = "T"
        Me.dtiYmd_Prog.ButtonCustom.Visible = True
        Me.dtiYmd_Prog.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiYmd_Prog.ButtonDropDown.Visible = True
        Me.dtiYmd_Prog.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiYmd_Prog.IsPopupCalendarOpen = False
        Me.dtiYmd_Prog.Location = New System.Drawing.Point(70, 3)
        Me.dtiYmd_Prog.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd_Prog.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiYmd_Prog.MonthCalendar.ClearButtonVisible = True
        Me.dtiYmd_Prog.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiYmd_Prog.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd_Prog.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiYmd_Prog.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiYmd_Prog.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiYmd_Prog.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiYmd_Prog.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd_Prog.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtiYmd_Prog.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.dtiYmd_Prog.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiYmd_Prog.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd_Prog.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiYmd_Prog.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd_Prog.MonthCalendar.TodayButtonVisible = True
        Me.dtiYmd_Prog.Name = "dtiYmd_Prog"
        Me.dtiYmd_Prog.Size = New System.Drawing.Size(145, 21)
        Me.dtiYmd_Prog.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiYmd_Prog.TabIndex = 332
        Me.dtiYmd_Prog.Value = New Date(2017, 1, 2, 0, 0, 0, 0)
        '
        'dtiTime_Prog
        '
        Me.dtiTime_Prog.AllowEmptyState = False
        Me.dtiTime_Prog.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiTime_Prog.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiTime_Prog.ButtonCustom.Text = "N"
        Me.dtiTime_Prog.ButtonCustom.Visible = True
        Me.dtiTime_Prog.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiTime_Prog.CustomFormat = "HH:mm"
        Me.dtiTime_Prog.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiTime_Prog.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiTime_Prog.IsPopupCalendarOpen = False
        Me.dtiTime_Prog.Location = New System.Drawing.Point(217, 4)
        Me.dtiTime_Prog.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiTime_Prog.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiTime_Prog.MonthCalendar.ClearButtonVisible = True
        Me.dtiTime_Prog.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiTime_Prog.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiTime_Prog.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiTime_Prog.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiTime_Prog.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiTime_Prog.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiTime_Prog.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiTime_Prog.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        Me.dtiTime_Prog.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiTime_Prog.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiTime_Prog.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiTime_Prog.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiTime_Prog.MonthCalendar.TodayButtonVisible = True
        Me.dtiTime_Prog.Name = "dtiTime_Prog"
        Me.dtiTime_Prog.Size = New System.Drawing.Size(68, 21)
        Me.dtiTime_Prog.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiTime_Prog.TabIndex = 79
        Me.dtiTime_Prog.Value = New Date(2019, 11, 13, 17, 54, 44, 668)
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX12.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX12.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX12.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX12.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(3, 4)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(63, 21)
        Me.LabelX12.TabIndex = 38
        Me.LabelX12.Text = "시간"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnCancel_Prog
        '
        Me.btnCancel_Prog.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel_Prog.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnCancel_Prog.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel_Prog.Location = New System.Drawing.Point(743, 4)
        Me.btnCancel_Prog.Name = "btnCancel_Prog"
        Me.btnCancel_Prog.Size = New System.Drawing.Size(47, 21)
        Me.btnCancel_Prog.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel_Prog.SymbolSize = 12.0!
        Me.btnCancel_Prog.TabIndex = 82
        Me.btnCancel_Prog.Text = "취소"
        Me.btnCancel_Prog.TextColor = System.Drawing.Color.White
        '
        'btnDelete_Prog
        '
        Me.btnDelete_Prog.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete_Prog.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnDelete_Prog.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDelete_Prog.Location = New System.Drawing.Point(693, 4)
        Me.btnDelete_Prog.Name = "btnDelete_Prog"
        Me.btnDelete_Prog.Size = New System.Drawing.Size(47, 21)
        Me.btnDelete_Prog.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDelete_Prog.SymbolSize = 12.0!
        Me.btnDelete_Prog.TabIndex = 81
        Me.btnDelete_Prog.Text = "삭제"
        Me.btnDelete_Prog.TextColor = System.Drawing.Color.White
        '
        'btnSave_Prog
        '
        Me.btnSave_Prog.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave_Prog.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnSave_Prog.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave_Prog.Location = New System.Drawing.Point(643, 4)
        Me.btnSave_Prog.Name = "btnSave_Prog"
        Me.btnSave_Prog.Size = New System.Drawing.Size(47, 21)
        Me.btnSave_Prog.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave_Prog.SymbolSize = 12.0!
        Me.btnSave_Prog.TabIndex = 80
        Me.btnSave_Prog.Text = "저장"
        Me.btnSave_Prog.TextColor = System.Drawing.Color.White
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PrevSusulControl1)
        Me.GroupBox2.Controls.Add(Me.txtCirc)
        Me.GroupBox2.Controls.Add(Me.txtScrub)
        Me.GroupBox2.Controls.Add(Me.txtAsst2)
        Me.GroupBox2.Controls.Add(Me.txtAsst1)
        Me.GroupBox2.Controls.Add(Me.txtDrains)
        Me.GroupBox2.Controls.Add(Me.LabelX33)
        Me.GroupBox2.Controls.Add(Me.txtSponge)
        Me.GroupBox2.Controls.Add(Me.LabelX32)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.LabelX31)
        Me.GroupBox2.Controls.Add(Me.LabelX30)
        Me.GroupBox2.Controls.Add(Me.LabelX29)
        Me.GroupBox2.Controls.Add(Me.btnOrder)
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.txtSusul)
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.LabelX28)
        Me.GroupBox2.Controls.Add(Me.btnCancel)
        Me.GroupBox2.Controls.Add(Me.btnDelete)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.optGubun5)
        Me.GroupBox2.Controls.Add(Me.optGubun4)
        Me.GroupBox2.Controls.Add(Me.optGubun3)
        Me.GroupBox2.Controls.Add(Me.txt_Y_EDate)
        Me.GroupBox2.Controls.Add(Me.txt_Y_SDate)
        Me.GroupBox2.Controls.Add(Me.dti_H_EDate)
        Me.GroupBox2.Controls.Add(Me.dti_H_SDate)
        Me.GroupBox2.Controls.Add(Me.dtiEDate)
        Me.GroupBox2.Controls.Add(Me.dtiSDate)
        Me.GroupBox2.Controls.Add(Me.dti_M_EDate)
        Me.GroupBox2.Controls.Add(Me.dti_M_SDate)
        Me.GroupBox2.Controls.Add(Me.LabelX16)
        Me.GroupBox2.Controls.Add(Me.LabelX5)
        Me.GroupBox2.Controls.Add(Me.LabelX13)
        Me.GroupBox2.Controls.Add(Me.cmbSusulPosition)
        Me.GroupBox2.Controls.Add(Me.lbSusulPosition)
        Me.GroupBox2.Controls.Add(Me.txtJindan)
        Me.GroupBox2.Controls.Add(Me.optGubun2)
        Me.GroupBox2.Controls.Add(Me.optGubun1)
        Me.GroupBox2.Controls.Add(Me.LabelX26)
        Me.GroupBox2.Controls.Add(Me.txtMemo)
        Me.GroupBox2.Controls.Add(Me.LabelX17)
        Me.GroupBox2.Controls.Add(Me.lbJindanMyung)
        Me.GroupBox2.Controls.Add(Me.cmbRoom)
        Me.GroupBox2.Controls.Add(Me.cmbDoctor)
        Me.GroupBox2.Controls.Add(Me.lbSusulMyung)
        Me.GroupBox2.Controls.Add(Me.LabelX10)
        Me.GroupBox2.Controls.Add(Me.lbDoctor)
        Me.GroupBox2.Controls.Add(Me.lbRoom)
        Me.GroupBox2.Controls.Add(Me.btnBaseS02)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 181)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(795, 373)
        Me.GroupBox2.TabIndex = 335
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "수술 정보"
        '
        'PrevSusulControl1
        '
        Me.PrevSusulControl1.Location = New System.Drawing.Point(-1, 0)
        Me.PrevSusulControl1.Name = "PrevSusulControl1"
        Me.PrevSusulControl1.Size = New System.Drawing.Size(807, 898)
        Me.PrevSusulControl1.TabIndex = 215
        Me.PrevSusulControl1.Visible = False
        '
        'txtCirc
        '
        Me.txtCirc.Border.Class = "TextBoxBorder"
        Me.txtCirc.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCirc.Location = New System.Drawing.Point(655, 160)
        Me.txtCirc.Name = "txtCirc"
        Me.txtCirc.PreventEnterBeep = True
        Me.txtCirc.Size = New System.Drawing.Size(106, 21)
        Me.txtCirc.TabIndex = 214
        '
        'txtScrub
        '
        Me.txtScrub.Border.Class = "TextBoxBorder"
        Me.txtScrub.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtScrub.Location = New System.Drawing.Point(548, 160)
        Me.txtScrub.Name = "txtScrub"
        Me.txtScrub.PreventEnterBeep = True
        Me.txtScrub.Size = New System.Drawing.Size(106, 21)
        Me.txtScrub.TabIndex = 213
        '
        'txtAsst2
        '
        Me.txtAsst2.Border.Class = "TextBoxBorder"
        Me.txtAsst2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAsst2.Location = New System.Drawing.Point(655, 135)
        Me.txtAsst2.Name = "txtAsst2"
        Me.txtAsst2.PreventEnterBeep = True
        Me.txtAsst2.Size = New System.Drawing.Size(106, 21)
        Me.txtAsst2.TabIndex = 212
        '
        'txtAsst1
        '
        Me.txtAsst1.Border.Class = "TextBoxBorder"
        Me.txtAsst1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAsst1.Location = New System.Drawing.Point(548, 135)
        Me.txtAsst1.Name = "txtAsst1"
        Me.txtAsst1.PreventEnterBeep = True
        Me.txtAsst1.Size = New System.Drawing.Size(106, 21)
        Me.txtAsst1.TabIndex = 211
        '
        'txtDrains
        '
        Me.txtDrains.Border.Class = "TextBoxBorder"
        Me.txtDrains.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDrains.Location = New System.Drawing.Point(548, 185)
        Me.txtDrains.Name = "txtDrains"
        Me.txtDrains.PreventEnterBeep = True
        Me.txtDrains.Size = New System.Drawing.Size(213, 21)
        Me.txtDrains.TabIndex = 210
        '
        'LabelX33
        '
        Me.LabelX33.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX33.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX33.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX33.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX33.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX33.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX33.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX33.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX33.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.Location = New System.Drawing.Point(468, 234)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(77, 23)
        Me.LabelX33.TabIndex = 209
        Me.LabelX33.Text = "Biosy"
        Me.LabelX33.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtSponge
        '
        Me.txtSponge.Border.Class = "TextBoxBorder"
        Me.txtSponge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSponge.Location = New System.Drawing.Point(567, 210)
    End Sub

End Class
