Partial Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Windows Form 디자이너에 필요한 코드입니다."
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim enhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim enhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim complexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Me.lblSaupKiho.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblSaupKiho.Visible = False
        Me.lblchkchk.AutoSize = True
        Me.lblchkchk.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblchkchk.Location = New System.Drawing.Point(294, 3)
        Me.lblchkchk.Name = "lblchkchk"
        Me.lblchkchk.Size = New System.Drawing.Size(14, 16)
        Me.lblchkchk.TabIndex = 200
        Me.lblchkchk.Text = "Y"
        Me.lblchkchk.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblchkchk.Visible = False
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.sprCal)
        Me.PanelEx3.Controls.Add(Me.LabelX5)
        Me.PanelEx3.Controls.Add(Me.cmbBeep)
        Me.PanelEx3.Controls.Add(Me.cmbSort)
        Me.PanelEx3.Controls.Add(Me.dtpTDBDate)
        Me.PanelEx3.Controls.Add(Me.LabelX29)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(307, 199)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 206
        '
        'sprCal
        '
        Me.sprCal.AccessibleDescription = "sprCal, Sheet1, Row 0, Column 0, "
        Me.sprCal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.sprCal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprCal.FocusRenderer = enhancedFocusIndicatorRenderer1
        Me.sprCal.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCal.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCal.HorizontalScrollBar.Name = ""
        Me.sprCal.HorizontalScrollBar.Renderer = enhancedScrollBarRenderer1
        Me.sprCal.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprCal.Location = New System.Drawing.Point(7, 54)
        Me.sprCal.Name = "sprCal"
        Me.sprCal.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCal_Sheet1})
        Me.sprCal.Size = New System.Drawing.Size(296, 142)
        Me.sprCal.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprCal.TabIndex = 5
        Me.sprCal.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprCal_Sheet1
        '
        Me.sprCal_Sheet1.Reset()
        Me.sprCal_Sheet1.SheetName = "Sheet1"
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCal_Sheet1.ColumnCount = 14
        Me.sprCal_Sheet1.RowCount = 6
        Me.sprCal_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCal_Sheet1.Cells.Get(0, 1).Border = complexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 3).Border = complexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 5).Border = complexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 7).Border = complexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 9).Border = complexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 11).Border = complexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 0).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 1).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 2).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 3).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 4).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 5).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 6).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 7).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 8).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 9).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 10).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 11).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 12).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 13).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 0).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 1).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 2).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 3).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 4).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 5).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 6).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 7).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 8).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 9).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 10).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 11).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 12).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 13).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 0).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 1).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 2).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 3).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 4).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 5).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 6).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 7).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 8).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 9).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 10).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 11).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 12).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 13).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 0).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 1).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 2).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 3).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 4).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 5).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 6).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 7).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 8).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 9).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 10).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 11).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 12).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 13).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 0).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 1).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 2).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 3).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 4).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 5).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 6).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 7).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 8).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 9).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 10).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 11).Border = complexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 12).Border = complexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 13).Border = complexBorder2
        Me.sprCal_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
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
        Me.sprCal_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.Columns.Get(0).Border = complexBorder4
        Me.sprCal_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.sprCal_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(0).Label = "일"
        Me.sprCal_Sheet1.Columns.Get(0).Locked = True
        Me.sprCal_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(0).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(1).Border = complexBorder4
        Me.sprCal_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(1).Label = "일"
        Me.sprCal_Sheet1.Columns.Get(1).Locked = True
        Me.sprCal_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(1).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(2).Label = "월"
        Me.sprCal_Sheet1.Columns.Get(2).Locked = True
        Me.sprCal_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(2).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(3).Label = "월"
        Me.sprCal_Sheet1.Columns.Get(3).Locked = True
        Me.sprCal_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(3).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(4).Label = "화"
        Me.sprCal_Sheet1.Columns.Get(4).Locked = True
        Me.sprCal_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(4).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(5).Label = "화"
        Me.sprCal_Sheet1.Columns.Get(5).Locked = True
        Me.sprCal_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(5).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(6).ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(6).Label = "수"
        Me.sprCal_Sheet1.Columns.Get(6).Locked = True
        Me.sprCal_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(6).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(7).ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(7).Label = "수"
        Me.sprCal_Sheet1.Columns.Get(7).Locked = True
        Me.sprCal_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(7).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(8).ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(8).Label = "목"
        Me.sprCal_Sheet1.Columns.Get(8).Locked = True
        Me.sprCal_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(8).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(9).ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(9).Label = "목"
        Me.sprCal_Sheet1.Columns.Get(9).Locked = True
        Me.sprCal_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(9).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(10).ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(10).Label = "금"
        Me.sprCal_Sheet1.Columns.Get(10).Locked = True
        Me.sprCal_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(10).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(11).ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(11).Label = "금"
        Me.sprCal_Sheet1.Columns.Get(11).Locked = True
        Me.sprCal_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(11).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(12).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(12).Label = "토"
        Me.sprCal_Sheet1.Columns.Get(12).Locked = True
        Me.sprCal_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(12).Width = 21.0!
        Me.sprCal_Sheet1.Columns.Get(13).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(13).Label = "토"
        Me.sprCal_Sheet1.Columns.Get(13).Locked = True
        Me.sprCal_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(13).Width = 21.0!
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
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.RowHeader.Visible = False
        Me.sprCal_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprCal_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Blue
        Me.LabelX5.Location = New System.Drawing.Point(5, 4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(55, 23)
        Me.LabelX5.TabIndex = 4
        Me.LabelX5.Text = "정렬"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbBeep
        '
        Me.cmbBeep.DisplayMember = "Text"
        Me.cmbBeep.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBeep.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBeep.FormattingEnabled = True
        Me.cmbBeep.ItemHeight = 17
        Me.cmbBeep.Location = New System.Drawing.Point(160, 4)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Size = New System.Drawing.Size(143, 23)
        Me.cmbBeep.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBeep.TabIndex = 2
        '
        'cmbSort
        '
        Me.cmbSort.DisplayMember = "Text"
        Me.cmbSort.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSort.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSort.FormattingEnabled = True
        Me.cmbSort.ItemHeight = 17
        Me.cmbSort.Location = New System.Drawing.Point(66, 4)
        Me.cmbSort.Name = "cmbSort"
        Me.cmbSort.Size = New System.Drawing.Size(92, 23)
        Me.cmbSort.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSort.TabIndex = 3
        '
        'dtpTDBDate
        '
        Me.dtpTDBDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpTDBDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpTDBDate.ButtonDropDown.Visible = True
        Me.dtpTDBDate.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpTDBDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpTDBDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dtpTDBDate.IsPopupCalendarOpen = False
        Me.dtpTDBDate.Location = New System.Drawing.Point(66, 29)
        Me.dtpTDBDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpTDBDate.MonthCalendar.ClearButtonVisible = True
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpTDBDate.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.TodayButtonVisible = True
        Me.dtpTDBDate.Name = "dtpTDBDate"
        Me.dtpTDBDate.ShowUpDown = True
        Me.dtpTDBDate.Size = New System.Drawing.Size(237, 22)
        Me.dtpTDBDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpTDBDate.TabIndex = 3
        Me.dtpTDBDate.Value = New Date(2017, 1, 19, 19, 15, 59, 0)
        '
        'LabelX29
        '
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX29.ForeColor = System.Drawing.Color.Black
        Me.LabelX29.Location = New System.Drawing.Point(5, 29)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(55, 21)
        Me.LabelX29.TabIndex = 2
        Me.LabelX29.Text = "일   자"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SlidePanel2
        '
        Me.SlidePanel2.Controls.Add(Me.iPnlEMRForm)
        Me.SlidePanel2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SlidePanel2.Location = New System.Drawing.Point(236, 74)
        Me.SlidePanel2.Name = "SlidePanel2"
        Me.SlidePanel2.Size = New System.Drawing.Size(170, 900)
        Me.SlidePanel2.SlideOutButtonVisible = False
        Me.SlidePanel2.TabIndex = 284
        Me.SlidePanel2.Text = "SlidePanel2"
        Me.SlidePanel2.UsesBlockingAnimation = False
        '
        'iPnlEMRForm
        '
        Me.iPnlEMRForm.AutoScroll = True
        Me.iPnlEMRForm.BackgroundStyle.Class = "ItemPanel"
        Me.iPnlEMRForm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iPnlEMRForm.ContainerControlProcessDialogKey = True
        Me.iPnlEMRForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iPnlEMRForm.DragDropSupport = True
        Me.iPnlEMRForm.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnForm, Me.btnFormList, Me.btnFormScan})
        Me.iPnlEMRForm.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.iPnlEMRForm.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.iPnlEMRForm.Location = New System.Drawing.Point(0, 0)
        Me.iPnlEMRForm.Name = "iPnlEMRForm"
        Me.iPnlEMRForm.Size = New System.Drawing.Size(170, 900)
        Me.iPnlEMRForm.TabIndex = 0
        Me.iPnlEMRForm.Text = "`"
        '
        'btnForm
        '
        Me.btnForm.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnForm.ImagePaddingHorizontal = 20
        Me.btnForm.ImagePaddingVertical = 30
        Me.btnForm.Name = "btnForm"
        Me.btnForm.Symbol = "57429"
        Me.btnForm.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnForm.SymbolSize = 15.0!
        Me.btnForm.Text = "서식"
        '
        'btnFormList
        '
        Me.btnFormList.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnFormList.ImagePaddingHorizontal = 20
        Me.btnFormList.ImagePaddingVertical = 30
        Me.btnFormList.Name = "btnFormList"
        Me.btnFormList.Symbol = "57429"
        Me.btnFormList.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnFormList.SymbolSize = 15.0!
        Me.btnFormList.Text = "서식리스트"
        '
        'btnFormScan
        '
        Me.btnFormScan.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnFormScan.ImagePaddingHorizontal = 20
        Me.btnFormScan.ImagePaddingVertical = 30
        Me.btnFormScan.Name = "btnFormScan"
        Me.btnFormScan.Symbol = "57429"
        Me.btnFormScan.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnFormScan.SymbolSize = 15.0!
        Me.btnFormScan.Text = "기록지스캔"
        '
        'SlidePanel1
        '
        Me.SlidePanel1.Controls.Add(Me.iPnlGumsa)
        Me.SlidePanel1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SlidePanel1.Location = New System.Drawing.Point(60, 74)
        Me.SlidePanel1.Name = "SlidePanel1"
        Me.SlidePanel1.Size = New System.Drawing.Size(170, 900)
        Me.SlidePanel1.SlideOutButtonVisible = False
        Me.SlidePanel1.TabIndex = 283
        Me.SlidePanel1.Text = "SlidePanel1"
        Me.SlidePanel1.UsesBlockingAnimation = False
        '
        'iPnlGumsa
        '
        Me.iPnlGumsa.BackgroundStyle.Class = "ItemPanel"
        Me.iPnlGumsa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iPnlGumsa.ContainerControlProcessDialogKey = True
        Me.iPnlGumsa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iPnlGumsa.DragDropSupport = True
        Me.iPnlGumsa.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnGumsaKicho, Me.btnGumsaCode, Me.btnEquipMent, Me.btnGumsaJo, Me.btnMGumsaJo, Me.btnSutakSend, Me.btnSutakReceive, Me.btnDemon, Me.btnMessage, Me.btnWorkList, Me.btnLabCount, Me.btnBlood})
        Me.iPnlGumsa.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.iPnlGumsa.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.iPnlGumsa.Location = New System.Drawing.Point(0, 0)
        Me.iPnlGumsa.Name = "iPnlGumsa"
        Me.iPnlGumsa.Size = New System.Drawing.Size(170, 900)
        Me.iPnlGumsa.TabIndex = 273
        Me.iPnlGumsa.Text = "ItemPanel1"
        '
        'btnGumsaKicho
        '
        Me.btnGumsaKicho.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnGumsaKicho.ImagePaddingHorizontal = 20
        Me.btnGumsaKicho.ImagePaddingVertical = 30
        Me.btnGumsaKicho.Name = "btnGumsaKicho"
        Me.btnGumsaKicho.Symbol = ChrW(&HF06A)
        Me.btnGumsaKicho.SymbolSize = 15.0!
        Me.btnGumsaKicho.Text = "검사기초등록"
        '
        'btnGumsaCode
        '
        Me.btnGumsaCode.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnGumsaCode.ImagePaddingHorizontal = 20
        Me.btnGumsaCode.ImagePaddingVertical = 30
        Me.btnGumsaCode.Name = "btnGumsaCode"
        Me.btnGumsaCode.Symbol = ChrW(&HF06A)
        Me.btnGumsaCode.SymbolSize = 15.0!
        Me.btnGumsaCode.Text = "검사코드등록"
        '
        'btnEquipMent
        '
        Me.btnEquipMent.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnEquipMent.ImagePaddingHorizontal = 20
        Me.btnEquipMent.ImagePaddingVertical = 30
        Me.btnEquipMent.Name = "btnEquipMent"
        Me.btnEquipMent.Symbol = ChrW(&HF06A)
        Me.btnEquipMent.SymbolSize = 15.0!
        Me.btnEquipMent.Text = "검사장비등록"
        '
        'btnGumsaJo
        '
        Me.btnGumsaJo.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnGumsaJo.ImagePaddingHorizontal = 20
        Me.btnGumsaJo.ImagePaddingVertical = 30
        Me.btnGumsaJo.Name = "btnGumsaJo"
        Me.btnGumsaJo.Symbol = ChrW(&HF06A)
        Me.btnGumsaJo.SymbolSize = 15.0!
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
        Me.btnMGumsaJo.Text = "미검사조회"
        '
        'btnSutakSend
        '
        Me.btnSutakSend.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnSutakSend.ImagePaddingHorizontal = 20
        Me.btnSutakSend.ImagePaddingVertical = 30
        Me.btnSutakSend.Name = "btnSutakSend"
        Me.btnSutakSend.Symbol = ChrW(&HF044)
        Me.btnSutakSend.SymbolSize = 15.0!
        Me.btnSutakSend.Text = "위탁검사전송"
        '
        'btnSutakReceive
        '
        Me.btnSutakReceive.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnSutakReceive.ImagePaddingHorizontal = 20
        Me.btnSutakReceive.ImagePaddingVertical = 30
        Me.btnSutakReceive.Name = "btnSutakReceive"
        Me.btnSutakReceive.Symbol = ChrW(&HF044)
        Me.btnSutakReceive.SymbolSize = 15.0!
        Me.btnSutakReceive.Text = "위탁검사결과조회"
        '
        'btnDemon
        '
        Me.btnDemon.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnDemon.ImagePaddingHorizontal = 20
        Me.btnDemon.ImagePaddingVertical = 30
        Me.btnDemon.Name = "btnDemon"
        Me.btnDemon.Symbol = ChrW(&HF003)
        Me.btnDemon.SymbolSize = 15.0!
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
        Me.btnMessage.Text = "처방추가삭제메세지"
        '
        'btnWorkList
        '
        Me.btnWorkList.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnWorkList.ImagePaddingHorizontal = 20
        Me.btnWorkList.ImagePaddingVertical = 30
        Me.btnWorkList.Name = "btnWorkList"
        Me.btnWorkList.Symbol = ChrW(&HF200)
        Me.btnWorkList.SymbolSize = 15.0!
        Me.btnWorkList.Text = "Work List"
        '
        'btnLabCount
        '
        Me.btnLabCount.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnLabCount.ImagePaddingHorizontal = 20
        Me.btnLabCount.ImagePaddingVertical = 30
        Me.btnLabCount.Name = "btnLabCount"
        Me.btnLabCount.Symbol = ChrW(&HF200)
        Me.btnLabCount.SymbolSize = 15.0!
        Me.btnLabCount.Text = "검사별집계"
        '
        'btnBlood
        '
        Me.btnBlood.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnBlood.ImagePaddingHorizontal = 20
        Me.btnBlood.ImagePaddingVertical = 30
        Me.btnBlood.Name = "btnBlood"
        Me.btnBlood.Symbol = "59517"
        Me.btnBlood.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnBlood.SymbolSize = 15.0!
        Me.btnBlood.Text = "혈액관리"
        '
        'grpForm
        '
        Me.grpForm.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grpForm.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpForm.BackStyle.BorderBottomWidth = 1
        Me.grpForm.BackStyle.BorderColor = System.Drawing.Color.White
        Me.grpForm.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpForm.BackStyle.BorderLeftWidth = 1
        Me.grpForm.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpForm.BackStyle.BorderRightWidth = 1
        Me.grpForm.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.grpForm.Expanded = True
        Me.grpForm.Name = "grpForm"
        Me.grpForm.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.ExplorerBar
        Me.grpForm.Text = "서식"
        Me.grpForm.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.grpForm.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grpForm.TitleHotStyle.CornerDiameter = 3
        Me.grpForm.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpForm.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpForm.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpForm.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grpForm.TitleStyle.BackColor = System.Drawing.Color.White
        Me.grpForm.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grpForm.TitleStyle.CornerDiameter = 3
        Me.grpForm.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpForm.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpForm.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpForm.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'ExplorerBarGroupItem1
        '
        Me.ExplorerBarGroupItem1.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem1.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderBottomWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.BorderColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem1.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderLeftWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderRightWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBarGroupItem1.Expanded = True
        Me.ExplorerBarGroupItem1.Name = "ExplorerBarGroupItem1"
        Me.ExplorerBarGroupItem1.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.ExplorerBar
        Me.ExplorerBarGroupItem1.Text = "서식"
        Me.ExplorerBarGroupItem1.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem1.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem1.TitleHotStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem1.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem1.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem1.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem1.TitleStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem1.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem1.TitleStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem1.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem1.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem1.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'ExplorerBarGroupItem2
        '
        Me.ExplorerBarGroupItem2.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem2.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem2.BackStyle.BorderBottomWidth = 1
        Me.ExplorerBarGroupItem2.BackStyle.BorderColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem2.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem2.BackStyle.BorderLeftWidth = 1
        Me.ExplorerBarGroupItem2.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem2.BackStyle.BorderRightWidth = 1
        Me.ExplorerBarGroupItem2.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBarGroupItem2.Expanded = True
        Me.ExplorerBarGroupItem2.Name = "ExplorerBarGroupItem2"
        Me.ExplorerBarGroupItem2.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.ExplorerBar
        Me.ExplorerBarGroupItem2.Text = "서식"
        Me.ExplorerBarGroupItem2.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem2.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem2.TitleHotStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem2.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem2.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem2.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem2.TitleStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem2.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem2.TitleStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem2.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem2.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'sTabMenu
        '
        Me.sTabMenu.AutoSelectAttachedControl = False
        Me.sTabMenu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sTabMenu.ContainerControlProcessDialogKey = True
        Me.sTabMenu.ControlBox.CloseBox.Name = ""
        Me.sTabMenu.ControlBox.MenuBox.Name = ""
        Me.sTabMenu.ControlBox.Name = ""
        Me.sTabMenu.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabMenu.ControlBox.MenuBox, Me.sTabMenu.ControlBox.CloseBox})
        Me.sTabMenu.ControlBox.Visible = False
        Me.sTabMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.sTabMenu.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabMenu.Location = New System.Drawing.Point(0, 0)
        Me.sTabMenu.Name = "sTabMenu"
        Me.sTabMenu.ReorderTabsEnabled = True
        Me.sTabMenu.SelectedTabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabMenu.SelectedTabIndex = 0
        Me.sTabMenu.Size = New System.Drawing.Size(34, 900)
        Me.sTabMenu.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.sTabMenu.TabCloseButtonHot = Nothing
        Me.sTabMenu.TabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabMenu.TabIndex = 266
    End Sub
#End Region
End Class
