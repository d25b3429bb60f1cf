Partial Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRJusa))
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명     칭"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "P"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "과"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "개시일자"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "결"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "상"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "특정기호"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "UserName"
        Me.sprSk_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprSk_Sheet1.Columns.Get(0).Locked = True
        Me.sprSk_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprSk_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(1).Label = "명     칭"
        Me.sprSk_Sheet1.Columns.Get(1).Locked = True
        Me.sprSk_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(1).Width = 160.0!
        Me.sprSk_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(2).Label = "P"
        Me.sprSk_Sheet1.Columns.Get(2).Locked = True
        Me.sprSk_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(2).Width = 25.0!
        Me.sprSk_Sheet1.Columns.Get(3).Label = "과"
        Me.sprSk_Sheet1.Columns.Get(3).Locked = True
        Me.sprSk_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(4).Label = "개시일자"
        Me.sprSk_Sheet1.Columns.Get(4).Locked = True
        Me.sprSk_Sheet1.Columns.Get(4).Width = 75.0!
        Me.sprSk_Sheet1.Columns.Get(5).Label = "결"
        Me.sprSk_Sheet1.Columns.Get(5).Locked = True
        Me.sprSk_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(6).Label = "상"
        Me.sprSk_Sheet1.Columns.Get(6).Locked = True
        Me.sprSk_Sheet1.Columns.Get(6).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(7).Label = "특정기호"
        Me.sprSk_Sheet1.Columns.Get(7).Locked = True
        Me.sprSk_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprSk_Sheet1.Columns.Get(8).Label = "UserName"
        Me.sprSk_Sheet1.Columns.Get(8).Locked = True
        Me.sprSk_Sheet1.Columns.Get(8).Width = 80.0!
        Me.sprSk_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSk_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSk_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.Rows.Default.Height = 18.0!
        Me.sprSk_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.PanelEx2)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(446, 34)
        Me.Panel10.TabIndex = 397
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.txtIbMonhap)
        Me.PanelEx2.Controls.Add(Me.txtWeMonhap)
        Me.PanelEx2.Controls.Add(Me.txtIbDayhap)
        Me.PanelEx2.Controls.Add(Me.txtWeDayhap)
        Me.PanelEx2.Controls.Add(Me.LabelX38)
        Me.PanelEx2.Controls.Add(Me.LabelX39)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(446, 78)
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx2.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx2.Style.MarginLeft = 5
        Me.PanelEx2.Style.MarginTop = 5
        Me.PanelEx2.TabIndex = 393
        '
        'txtIbMonhap
        '
        Me.txtIbMonhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtIbMonhap.Border.Class = "TextBoxBorder"
        Me.txtIbMonhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbMonhap.Location = New System.Drawing.Point(372, 6)
        Me.txtIbMonhap.Name = "txtIbMonhap"
        Me.txtIbMonhap.PreventEnterBeep = True
        Me.txtIbMonhap.ReadOnly = True
        Me.txtIbMonhap.Size = New System.Drawing.Size(54, 21)
        Me.txtIbMonhap.TabIndex = 36
        Me.txtIbMonhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeMonhap
        '
        Me.txtWeMonhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtWeMonhap.Border.Class = "TextBoxBorder"
        Me.txtWeMonhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeMonhap.Location = New System.Drawing.Point(156, 6)
        Me.txtWeMonhap.Name = "txtWeMonhap"
        Me.txtWeMonhap.PreventEnterBeep = True
        Me.txtWeMonhap.ReadOnly = True
        Me.txtWeMonhap.Size = New System.Drawing.Size(54, 21)
        Me.txtWeMonhap.TabIndex = 35
        Me.txtWeMonhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIbDayhap
        '
        Me.txtIbDayhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtIbDayhap.Border.Class = "TextBoxBorder"
        Me.txtIbDayhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbDayhap.Location = New System.Drawing.Point(315, 6)
        Me.txtIbDayhap.Name = "txtIbDayhap"
        Me.txtIbDayhap.PreventEnterBeep = True
        Me.txtIbDayhap.ReadOnly = True
        Me.txtIbDayhap.Size = New System.Drawing.Size(54, 21)
        Me.txtIbDayhap.TabIndex = 30
        Me.txtIbDayhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeDayhap
        '
        Me.txtWeDayhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtWeDayhap.Border.Class = "TextBoxBorder"
        Me.txtWeDayhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeDayhap.Location = New System.Drawing.Point(99, 6)
        Me.txtWeDayhap.Name = "txtWeDayhap"
        Me.txtWeDayhap.PreventEnterBeep = True
        Me.txtWeDayhap.ReadOnly = True
        Me.txtWeDayhap.Size = New System.Drawing.Size(54, 21)
        Me.txtWeDayhap.TabIndex = 29
        Me.txtWeDayhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX38
        '
        Me.LabelX38.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX38.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX38.ForeColor = System.Drawing.Color.Black
        Me.LabelX38.Location = New System.Drawing.Point(219, 6)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(95, 21)
        Me.LabelX38.TabIndex = 28
        Me.LabelX38.Text = "입원일계/월계 :"
        Me.LabelX38.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX39
        '
        Me.LabelX39.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX39.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX39.ForeColor = System.Drawing.Color.Black
        Me.LabelX39.Location = New System.Drawing.Point(3, 6)
        Me.LabelX39.Name = "LabelX39"
        Me.LabelX39.Size = New System.Drawing.Size(95, 21)
        Me.LabelX39.TabIndex = 27
        Me.LabelX39.Text = "외래일계/월계 :"
        Me.LabelX39.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel11
        '
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel11.Location = New System.Drawing.Point(446, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(10, 110)
        Me.Panel11.TabIndex = 398
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(433, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 224)
        Me.Splitter1.TabIndex = 649
        Me.Splitter1.TabStop = False
        '
        'PanelEx9
        '
        Me.PanelEx9.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx9.Controls.Add(Me.txtHpTel)
        Me.PanelEx9.Controls.Add(Me.ltxtBsCode)
        Me.PanelEx9.Controls.Add(Me.sprPState)
        Me.PanelEx9.Controls.Add(Me.txtNai)
        Me.PanelEx9.Controls.Add(Me.LabelX14)
        Me.PanelEx9.Controls.Add(Me.LabelX13)
        Me.PanelEx9.Controls.Add(Me.lblJumin)
        Me.PanelEx9.Controls.Add(Me.LabelX12)
        Me.PanelEx9.Controls.Add(Me.cmbYuhyung)
        Me.PanelEx9.Controls.Add(Me.txtChartNum)
        Me.PanelEx9.Controls.Add(Me.LabelX2)
        Me.PanelEx9.Controls.Add(Me.txtSuname)
        Me.PanelEx9.Controls.Add(Me.txtSex)
        Me.PanelEx9.Controls.Add(Me.txtJuso)
        Me.PanelEx9.Controls.Add(Me.txtTel)
        Me.PanelEx9.Controls.Add(Me.LabelX11)
        Me.PanelEx9.Controls.Add(Me.cmbJinchal)
        Me.PanelEx9.Controls.Add(Me.LabelX4)
        Me.PanelEx9.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx9.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx9.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(433, 224)
        Me.PanelEx9.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx9.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx9.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx9.Style.MarginLeft = 5
        Me.PanelEx9.Style.MarginTop = 5
        Me.PanelEx9.TabIndex = 399
        '
        'txtHpTel
        '
        Me.txtHpTel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtHpTel.Border.Class = "TextBoxBorder"
        Me.txtHpTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHpTel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHpTel.Location = New System.Drawing.Point(218, 143)
        Me.txtHpTel.Name = "txtHpTel"
        Me.txtHpTel.PreventEnterBeep = True
        Me.txtHpTel.ReadOnly = True
        Me.txtHpTel.Size = New System.Drawing.Size(204, 25)
        Me.txtHpTel.TabIndex = 225
        Me.txtHpTel.Text = "010-1111-1111"
        '
        'ltxtBsCode
        '
        Me.ltxtBsCode.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ltxtBsCode.ForeColor = System.Drawing.Color.Maroon
        Me.ltxtBsCode.LabelBackColor = System.Drawing.Color.Transparent
        Me.ltxtBsCode.LabelFont = New System.Drawing.Font("돋움", 11.25!)
        Me.ltxtBsCode.LabelForeColor = System.Drawing.Color.Maroon
        Me.ltxtBsCode.LabelText = "병실"
        Me.ltxtBsCode.LabelWidth = 40
        Me.ltxtBsCode.Location = New System.Drawing.Point(180, 81)
        Me.ltxtBsCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ltxtBsCode.MaximumSize = New System.Drawing.Size(999, 25)
        Me.ltxtBsCode.MinimumSize = New System.Drawing.Size(20, 25)
        Me.ltxtBsCode.Name = "ltxtBsCode"
        Me.ltxtBsCode.ReadOnly = False
        Me.ltxtBsCode.Size = New System.Drawing.Size(158, 25)
        Me.ltxtBsCode.TabIndex = 224
        Me.ltxtBsCode.TextBackColor = System.Drawing.SystemColors.Window
        Me.ltxtBsCode.TextFont = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ltxtBsCode.TextForeColor = System.Drawing.SystemColors.WindowText
        Me.ltxtBsCode.Visible = False
        '
        'sprPState
        '
        Me.sprPState.AccessibleDescription = "sprPState, Sheet1, Row 0, Column 0, 환자정보:"
        Me.sprPState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprPState.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprPState.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Location = New System.Drawing.Point(37, 170)
        Me.sprPState.Name = "sprPState"
        Me.sprPState.RetainSelectionBlock = False
        Me.sprPState.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPState_Sheet1})
        Me.sprPState.Size = New System.Drawing.Size(385, 42)
        Me.sprPState.TabIndex = 222
        Me.sprPState.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Visible = False
        '
        'sprPState_Sheet1
        '
        Me.sprPState_Sheet1.Reset()
        Me.sprPState_Sheet1.SheetName = "Sheet1"
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPState_Sheet1.ColumnCount = 12
        Me.sprPState_Sheet1.ColumnHeader.RowCount = 0
        Me.sprPState_Sheet1.RowCount = 2
        Me.sprPState_Sheet1.RowHeader.ColumnCount = 0
        Me.sprPState_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprPState_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(0, 0).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 0).Value = "환자정보:"
        Me.sprPState_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(0, 1).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 2).ColumnSpan = 10
        Me.sprPState_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPState_Sheet1.Cells.Get(0, 2).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 2).Tag = "환자정보"
        Me.sprPState_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(0, 3).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 4).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 5).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 6).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 7).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 8).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 9).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 10).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 11).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 0).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 0).Value = "낙상:"
        Me.sprPState_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 1).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 1).Tag = "낙상"
        Me.sprPState_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 2).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 2).Value = "욕창:"
        Me.sprPState_Sheet1.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 3).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 3).Tag = "욕창"
        Me.sprPState_Sheet1.Cells.Get(1, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 4).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 4).Value = "통증:"
        Me.sprPState_Sheet1.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 5).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 5).Tag = "통증"
        Me.sprPState_Sheet1.Cells.Get(1, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 6).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 6).Value = "MMSE:"
        Me.sprPState_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 7).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 7).Tag = "MMSE"
        Me.sprPState_Sheet1.Cells.Get(1, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 8).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 8).Value = "GDS:"
        Me.sprPState_Sheet1.Cells.Get(1, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 9).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 9).Tag = "GDS"
        Me.sprPState_Sheet1.Cells.Get(1, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 10).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 10).Value = "CDR:"
        Me.sprPState_Sheet1.Cells.Get(1, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 11).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 11).Tag = "CDR"
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(0).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(1).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(2).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(4).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(6).Width = 48.0!
        Me.sprPState_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(7).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(8).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(9).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(10).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(11).Width = 25.0!
        Me.sprPState_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprPState_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPState_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtNai
        '
        Me.txtNai.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtNai.Border.Class = "TextBoxBorder"
        Me.txtNai.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNai.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNai.ForeColor = System.Drawing.Color.Red
        Me.txtNai.Location = New System.Drawing.Point(216, 48)
        Me.txtNai.Name = "txtNai"
        Me.txtNai.PreventEnterBeep = True
        Me.txtNai.ReadOnly = True
        Me.txtNai.Size = New System.Drawing.Size(35, 25)
        Me.txtNai.TabIndex = 35
        Me.txtNai.Text = "28"
        Me.txtNai.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX14.Location = New System.Drawing.Point(3, 16)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(65, 25)
        Me.LabelX14.TabIndex = 24
        Me.LabelX14.Text = "차트번호"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX13
        '
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX13.Location = New System.Drawing.Point(3, 48)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(65, 25)
        Me.LabelX13.TabIndex = 25
        Me.LabelX13.Text = "수진자명"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblJumin
        '
        '
        '
        '
        Me.lblJumin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJumin.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblJumin.ForeColor = System.Drawing.Color.Maroon
        Me.lblJumin.Location = New System.Drawing.Point(278, 48)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(118, 25)
        Me.lblJumin.TabIndex = 38
        Me.lblJumin.Text = "( 1977-01-01 )"
        Me.lblJumin.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX12.Location = New System.Drawing.Point(3, 112)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(65, 25)
        Me.LabelX12.TabIndex = 26
        Me.LabelX12.Text = "주       소"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbYuhyung
        '
        Me.cmbYuhyung.DisplayMember = "Text"
        Me.cmbYuhyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYuhyung.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbYuhyung.FormattingEnabled = True
        Me.cmbYuhyung.ItemHeight = 20
        Me.cmbYuhyung.Location = New System.Drawing.Point(180, 16)
        Me.cmbYuhyung.Name = "cmbYuhyung"
        Me.cmbYuhyung.Size = New System.Drawing.Size(97, 26)
        Me.cmbYuhyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbYuhyung.TabIndex = 37
        '
        'txtChartNum
        '
        Me.txtChartNum.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtChartNum.Border.Class = "TextBoxBorder"
        Me.txtChartNum.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChartNum.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtChartNum.ForeColor = System.Drawing.Color.Blue
        Me.txtChartNum.Location = New System.Drawing.Point(74, 16)
        Me.txtChartNum.Name = "txtChartNum"
        Me.txtChartNum.PreventEnterBeep = True
        Me.txtChartNum.ReadOnly = True
        Me.txtChartNum.Size = New System.Drawing.Size(100, 25)
        Me.txtChartNum.TabIndex = 27
        Me.txtChartNum.Text = "00000001"
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Red
        Me.LabelX2.Location = New System.Drawing.Point(249, 53)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(23, 22)
        Me.LabelX2.TabIndex = 36
        Me.LabelX2.Text = "세"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtSuname
        '
        Me.txtSuname.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSuname.ForeColor = System.Drawing.Color.Blue
        Me.txtSuname.Location = New System.Drawing.Point(74, 48)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(100, 25)
        Me.txtSuname.TabIndex = 28
        Me.txtSuname.Text = "김예시"
        '
        'txtSex
        '
        Me.txtSex.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSex.ForeColor = System.Drawing.Color.Red
        Me.txtSex.Location = New System.Drawing.Point(180, 48)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.ReadOnly = True
        Me.txtSex.Size = New System.Drawing.Size(30, 25)
        Me.txtSex.TabIndex = 34
        Me.txtSex.Text = "남"
        Me.txtSex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtJuso
        '
        Me.txtJuso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtJuso.Border.Class = "TextBoxBorder"
        Me.txtJuso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJuso.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtJuso.Location = New System.Drawing.Point(74, 112)
        Me.txtJuso.Name = "txtJuso"
        Me.txtJuso.PreventEnterBeep = True
        Me.txtJuso.ReadOnly = True
        Me.txtJuso.Size = New System.Drawing.Size(348, 25)
        Me.txtJuso.TabIndex = 29
        Me.txtJuso.Text = "서울시 중구 예시로"
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtTel.Border.Class = "TextBoxBorder"
        Me.txtTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTel.Location = New System.Drawing.Point(74, 143)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.PreventEnterBeep = True
        Me.txtTel.ReadOnly = True
        Me.txtTel.Size = New System.Drawing.Size(138, 25)
        Me.txtTel.TabIndex = 33
        Me.txtTel.Text = "010-1111-1111"
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX11.Location = New System.Drawing.Point(3, 80)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(65, 26)
        Me.LabelX11.TabIndex = 30
        Me.LabelX11.Text = "진  료  실"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 20
        Me.cmbJinchal.Location = New System.Drawing.Point(74, 80)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(100, 26)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 32
        Me.cmbJinchal.Text = "01 홍길동"
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX4.Location = New System.Drawing.Point(3, 143)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(65, 25)
        Me.LabelX4.TabIndex = 31
        Me.LabelX4.Text = "전화번호"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PageSliderPage2
        '
        Me.PageSliderPage2.Controls.Add(Me.PanelEx4)
        Me.PageSliderPage2.Controls.Add(Me.pnlBatch)
        Me.PageSliderPage2.Controls.Add(Me.btnBack)
        Me.PageSliderPage2.Controls.Add(Me.PanelEx8)
        Me.PageSliderPage2.Location = New System.Drawing.Point(944, 4)
        Me.PageSliderPage2.Name = "PageSliderPage2"
        Me.PageSliderPage2.Size = New System.Drawing.Size(892, 761)
        Me.PageSliderPage2.TabIndex = 4
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.btnSearch)
        Me.PanelEx4.Controls.Add(Me.optALLShow)
        Me.PanelEx4.Controls.Add(Me.optOK)
        Me.PanelEx4.Controls.Add(Me.optNotOK)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Location = New System.Drawing.Point(270, 1)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(249, 33)
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx4.Style.MarginLeft = 5
        Me.PanelEx4.Style.MarginTop = 8
        Me.PanelEx4.TabIndex = 362
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Location = New System.Drawing.Point(178, 5)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSearch.Size = New System.Drawing.Size(64, 23)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearch.Symbol = ChrW(&HF002)
        Me.btnSearch.SymbolSize = 13.0!
        Me.btnSearch.TabIndex = 463
        Me.btnSearch.Text = "조회"
        '
        'optALLShow
        '
        Me.optALLShow.AutoSize = True
        Me.optALLShow.Location = New System.Drawing.Point(125, 8)
        Me.optALLShow.Name = "optALLShow"
        Me.optALLShow.Size = New System.Drawing.Size(47, 16)
        Me.optALLShow.TabIndex = 2
        Me.optALLShow.Text = "전체"
        Me.optALLShow.UseVisualStyleBackColor = True
        '
        'optOK
        '
        Me.optOK.AutoSize = True
        Me.optOK.Location = New System.Drawing.Point(72, 8)
        Me.optOK.Name = "optOK"
        Me.optOK.Size = New System.Drawing.Size(47, 16)
        Me.optOK.TabIndex = 1
        Me.optOK.Text = "처리"
        Me.optOK.UseVisualStyleBackColor = True
        '
        'optNotOK
        '
        Me.optNotOK.AutoSize = True
        Me.optNotOK.Checked = True
        Me.optNotOK.Location = New System.Drawing.Point(7, 8)
        Me.optNotOK.Name = "optNotOK"
        Me.optNotOK.Size = New System.Drawing.Size(59, 16)
        Me.optNotOK.TabIndex = 0
        Me.optNotOK.TabStop = True
        Me.optNotOK.Text = "미처리"
        Me.optNotOK.UseVisualStyleBackColor = True
        '
        'pnlBatch
        '
        Me.pnlBatch.Location = New System.Drawing.Point(0, 40)
        Me.pnlBatch.Name = "pnlBatch"
        Me.pnlBatch.Size = New System.Drawing.Size(867, 715)
        Me.pnlBatch.TabIndex = 355
        '
        'btnBack
        '
        Me.btnBack.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBack.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.ImageFixedSize = New System.Drawing.Size(30, 30)
        Me.btnBack.Location = New System.Drawing.Point(776, 3)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(90, 31)
        Me.btnBack.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBack.TabIndex = 334
        Me.btnBack.Text = "뒤로가기"
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx8.Controls.Add(Me.dtiEymd)
        Me.PanelEx8.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx8.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(264, 34)
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx8.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx8.Style.MarginLeft = 5
    End Sub

End Class
