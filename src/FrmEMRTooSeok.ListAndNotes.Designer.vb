Partial Class FrmEMRTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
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
        Me.sprCal_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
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
        'cmbBeep
        '
        Me.cmbBeep.DisplayMember = "Text"
        Me.cmbBeep.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBeep.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBeep.FormattingEnabled = True
        Me.cmbBeep.ItemHeight = 17
        Me.cmbBeep.Location = New System.Drawing.Point(80, 4)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Size = New System.Drawing.Size(124, 23)
        Me.cmbBeep.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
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
        Me.cmbGubun.Location = New System.Drawing.Point(9, 4)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(65, 23)
        Me.cmbGubun.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbGubun.TabIndex = 3
        Me.cmbGubun.Text = "투석실"
        '
        'DateInput
        '
        '
        '
        '
        Me.DateInput.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.ButtonCustom.Text = "T"
        Me.DateInput.ButtonCustom.Visible = True
        Me.DateInput.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DateInput.ButtonDropDown.Visible = True
        Me.DateInput.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DateInput.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.DateInput.IsPopupCalendarOpen = False
        Me.DateInput.Location = New System.Drawing.Point(11, 32)
        '
        '
        '
        Me.DateInput.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DateInput.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.DateInput.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.MonthCalendar.TodayButtonVisible = True
        Me.DateInput.Name = "DateInput"
        Me.DateInput.ShowUpDown = True
        Me.DateInput.Size = New System.Drawing.Size(312, 22)
        Me.DateInput.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.DateInput.TabIndex = 3
        Me.DateInput.Value = New Date(2017, 1, 2, 0, 0, 0, 0)
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx7.Controls.Add(Me.txtTki)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx7.Location = New System.Drawing.Point(3, 1)
        Me.PanelEx7.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(214, 129)
        '
        '
        '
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
        Me.PanelEx7.TabIndex = 486
        Me.PanelEx7.Text = "특이사항"
        '
        'txtTki
        '
        Me.txtTki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtTki.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtTki.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtTki.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTki.Location = New System.Drawing.Point(10, 28)
        Me.txtTki.Name = "txtTki"
        Me.txtTki.ReadOnly = True
        Me.txtTki.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" &
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.txtTki.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtTki.Size = New System.Drawing.Size(197, 95)
        Me.txtTki.TabIndex = 407
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx5.Controls.Add(Me.txtJujung)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Location = New System.Drawing.Point(223, 1)
        Me.PanelEx5.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(214, 129)
        '
        '
        '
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
        Me.PanelEx5.TabIndex = 484
        Me.PanelEx5.Text = "주요증상"
        '
        'txtJujung
        '
        Me.txtJujung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtJujung.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtJujung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtJujung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJujung.Location = New System.Drawing.Point(10, 28)
        Me.txtJujung.Name = "txtJujung"
        Me.txtJujung.ReadOnly = True
        Me.txtJujung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" &
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.txtJujung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtJujung.Size = New System.Drawing.Size(197, 95)
        Me.txtJujung.TabIndex = 409
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx6.Controls.Add(Me.txtDayJung)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx6.Location = New System.Drawing.Point(443, 1)
        Me.PanelEx6.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(214, 129)
        '
        '
        '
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
        Me.PanelEx6.TabIndex = 485
        Me.PanelEx6.Text = "당일증상"
        '
        'txtDayJung
        '
        Me.txtDayJung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtDayJung.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtDayJung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtDayJung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDayJung.Location = New System.Drawing.Point(10, 28)
        Me.txtDayJung.Name = "txtDayJung"
        Me.txtDayJung.ReadOnly = True
        Me.txtDayJung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" &
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.txtDayJung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtDayJung.Size = New System.Drawing.Size(197, 95)
        Me.txtDayJung.TabIndex = 408
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.sprList)
        Me.Panel1.Controls.Add(Me.PanelEx10)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 218)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(338, 609)
        Me.Panel1.TabIndex = 487
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, 대기, Row 0, Column 0"
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprList.Location = New System.Drawing.Point(0, 29)
        Me.sprList.Name = "sprList"
        Me.sprList.RetainSelectionBlock = False
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_대기, Me.sprList_완료, Me.sprList_Sheet1, Me.sprList_Sheet2})
        Me.sprList.Size = New System.Drawing.Size(336, 578)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 443
        Me.sprList.TabStripInsertTab = False
        '
        'sprList_대기
        '
        Me.sprList_대기.Reset()
        Me.sprList_대기.SheetName = "대기"
        Me.sprList_대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_대기.ColumnCount = 17
        Me.sprList_대기.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_대기.Cells.Get(0, 0).Value = False
        Me.sprList_대기.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_대기.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_대기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_대기.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 1).Value = "수진자"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 5).Value = "진"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 6).Value = "수납여부"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 8).Value = "비고"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 9).Value = "시간"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 10).Value = "처방일자"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 11).Value = "구분"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 12).Value = "내원사유"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 13).Value = "UserName"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 14).Value = "gdAuto"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 15).Value = "사업"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 16).Value = "jrAuto"
        Me.sprList_대기.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.Columns.Get(0).CellType = CheckBoxCellType3
        Me.sprList_대기.Columns.Get(0).Label = "C"
        Me.sprList_대기.Columns.Get(0).Locked = False
        Me.sprList_대기.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(0).Width = 20.0!
        Me.sprList_대기.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_대기.Columns.Get(1).Label = "수진자"
        Me.sprList_대기.Columns.Get(1).Locked = True
        Me.sprList_대기.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(2).CellType = TextCellType12
        Me.sprList_대기.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(2).Label = "유형"
        Me.sprList_대기.Columns.Get(2).Locked = True
        Me.sprList_대기.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(2).Width = 30.0!
        Me.sprList_대기.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(3).Label = "성"
        Me.sprList_대기.Columns.Get(3).Locked = True
        Me.sprList_대기.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(3).Width = 30.0!
        Me.sprList_대기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(4).Label = "나이"
        Me.sprList_대기.Columns.Get(4).Locked = True
        Me.sprList_대기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(4).Width = 40.0!
        Me.sprList_대기.Columns.Get(5).CellType = TextCellType13
        Me.sprList_대기.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(5).Label = "진"
        Me.sprList_대기.Columns.Get(5).Locked = True
        Me.sprList_대기.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(5).Width = 30.0!
        Me.sprList_대기.Columns.Get(6).ForeColor = System.Drawing.Color.Red
        Me.sprList_대기.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(6).Label = "수납여부"
        Me.sprList_대기.Columns.Get(6).Locked = True
        Me.sprList_대기.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(6).Width = 70.0!
        Me.sprList_대기.Columns.Get(7).Label = "병실"
        Me.sprList_대기.Columns.Get(7).Locked = True
        Me.sprList_대기.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(7).Width = 70.0!
        Me.sprList_대기.Columns.Get(8).Label = "비고"
        Me.sprList_대기.Columns.Get(8).Locked = True
        Me.sprList_대기.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(9).Label = "시간"
        Me.sprList_대기.Columns.Get(9).Locked = True
        Me.sprList_대기.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(9).Width = 40.0!
        Me.sprList_대기.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(10).Label = "처방일자"
        Me.sprList_대기.Columns.Get(10).Locked = True
        Me.sprList_대기.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(10).Width = 100.0!
        Me.sprList_대기.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(11).Label = "구분"
        Me.sprList_대기.Columns.Get(11).Locked = True
        Me.sprList_대기.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(11).Width = 40.0!
        Me.sprList_대기.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_대기.Columns.Get(12).Label = "내원사유"
        Me.sprList_대기.Columns.Get(12).Locked = True
        Me.sprList_대기.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(12).Width = 250.0!
        Me.sprList_대기.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_대기.Columns.Get(13).Label = "UserName"
        Me.sprList_대기.Columns.Get(13).Locked = True
        Me.sprList_대기.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(13).Width = 80.0!
        Me.sprList_대기.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(14).Label = "gdAuto"
        Me.sprList_대기.Columns.Get(14).Locked = True
        Me.sprList_대기.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(15).CellType = TextCellType14
        Me.sprList_대기.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(15).Label = "사업"
        Me.sprList_대기.Columns.Get(15).Locked = True
        Me.sprList_대기.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(15).Width = 40.0!
        Me.sprList_대기.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(16).Label = "jrAuto"
        Me.sprList_대기.Columns.Get(16).Locked = True
        Me.sprList_대기.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.DefaultStyle.Locked = False
        Me.sprList_대기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_대기.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.FilterBar.DefaultStyle.Locked = False
        Me.sprList_대기.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_대기.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.FilterBarHeaderStyle.Locked = False
        Me.sprList_대기.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.Protect = True
        Me.sprList_대기.RowHeader.Columns.Default.Resizable = False
        Me.sprList_대기.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.RowHeader.DefaultStyle.Locked = False
        Me.sprList_대기.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.SheetCornerStyle.Locked = False
        Me.sprList_대기.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_대기.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList_대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_완료
        '
        Me.sprList_완료.Reset()
        Me.sprList_완료.SheetName = "처리"
        Me.sprList_완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_완료.ColumnCount = 17
        Me.sprList_완료.ActiveColumnIndex = 8
        Me.sprList_완료.ActiveRowIndex = 8
        Me.sprList_완료.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_완료.Cells.Get(0, 0).Value = False
        Me.sprList_완료.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_완료.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_완료.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_완료.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_완료.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_완료.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_완료.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_완료.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 1).Value = "수진자"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 5).Value = "진"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 6).Value = "수납여부"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 8).Value = "비고"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 9).Value = "시간"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 10).Value = "처방일자"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 11).Value = "구분"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 12).Value = "내원사유"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 13).Value = "UserName"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 14).Value = "gdAuto"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 15).Value = "사업"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 16).Value = "jrAuto"
        Me.sprList_완료.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_완료.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_완료.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_완료.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_완료.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_완료.Columns.Get(0).CellType = CheckBoxCellType4
        Me.sprList_완료.Columns.Get(0).Label = "C"
    End Sub

End Class
