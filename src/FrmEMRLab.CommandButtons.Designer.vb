Imports DevComponents.DotNetBar

Partial Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정했습니다.  
    'Code Editor를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRLab))
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Me.sprLab_Sheet2.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(12).Width = 200.0!
        Me.sprLab_Sheet2.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(13).Label = "정액"
        Me.sprLab_Sheet2.Columns.Get(13).Locked = True
        Me.sprLab_Sheet2.Columns.Get(13).Tag = "정액"
        Me.sprLab_Sheet2.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(13).Width = 40.0!
        Me.sprLab_Sheet2.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(14).Label = "구분"
        Me.sprLab_Sheet2.Columns.Get(14).Locked = True
        Me.sprLab_Sheet2.Columns.Get(14).Tag = "구분"
        Me.sprLab_Sheet2.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(14).Width = 40.0!
        Me.sprLab_Sheet2.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(15).Label = "세부"
        Me.sprLab_Sheet2.Columns.Get(15).Locked = True
        Me.sprLab_Sheet2.Columns.Get(15).Tag = "세부"
        Me.sprLab_Sheet2.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(15).Width = 40.0!
        Me.sprLab_Sheet2.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprLab_Sheet2.Columns.Get(16).Label = "Username"
        Me.sprLab_Sheet2.Columns.Get(16).Locked = True
        Me.sprLab_Sheet2.Columns.Get(16).Tag = "Username"
        Me.sprLab_Sheet2.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(16).Width = 70.0!
        Me.sprLab_Sheet2.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(17).Label = "일자"
        Me.sprLab_Sheet2.Columns.Get(17).Locked = True
        Me.sprLab_Sheet2.Columns.Get(17).Tag = "일자"
        Me.sprLab_Sheet2.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(17).Width = 70.0!
        Me.sprLab_Sheet2.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(18).Label = "ER"
        Me.sprLab_Sheet2.Columns.Get(18).Locked = True
        Me.sprLab_Sheet2.Columns.Get(18).Tag = "ER"
        Me.sprLab_Sheet2.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(18).Width = 23.0!
        Me.sprLab_Sheet2.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(19).Label = "Auto"
        Me.sprLab_Sheet2.Columns.Get(19).Locked = True
        Me.sprLab_Sheet2.Columns.Get(19).Tag = "Auto"
        Me.sprLab_Sheet2.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(19).Width = 32.0!
        Me.sprLab_Sheet2.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(20).Label = "jrAuto"
        Me.sprLab_Sheet2.Columns.Get(20).Locked = True
        Me.sprLab_Sheet2.Columns.Get(20).Tag = "jrAuto"
        Me.sprLab_Sheet2.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(20).Width = 39.0!
        Me.sprLab_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.DefaultStyle.Locked = False
        Me.sprLab_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprLab_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLab_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprLab_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprLab_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprLab_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLab_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprLab_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprLab_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprLab_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprLab_Sheet2.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprLab_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLab_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprLab_Sheet2.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprLab_Sheet2.Protect = True
        Me.sprLab_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprLab_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLab_Sheet2.RowHeader.Columns.Get(0).Width = 24.0!
        Me.sprLab_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLab_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprLab_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprLab_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprLab_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLab_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLab_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLab_Sheet2.SheetCornerStyle.Locked = False
        Me.sprLab_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprLab_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprLab_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLab_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.Panel2.Controls.Add(Me.LabelX3)
        Me.Panel2.Controls.Add(Me.BdLabel)
        Me.Panel2.Controls.Add(Me.JinComboBox)
        Me.Panel2.Controls.Add(Me.BdComboBox)
        Me.Panel2.Controls.Add(Me.optIB)
        Me.Panel2.Controls.Add(Me.optWe)
        Me.Panel2.Controls.Add(Me.optAll)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(307, 52)
        Me.Panel2.TabIndex = 247
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX3.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX3.Location = New System.Drawing.Point(7, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(48, 19)
        Me.LabelX3.TabIndex = 343
        Me.LabelX3.Text = "진료실"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'BdLabel
        '
        Me.BdLabel.AutoSize = True
        '
        '
        '
        Me.BdLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.BdLabel.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.BdLabel.ForeColor = System.Drawing.Color.Maroon
        Me.BdLabel.Location = New System.Drawing.Point(161, 6)
        Me.BdLabel.Name = "lblBD"
        Me.BdLabel.Size = New System.Drawing.Size(34, 19)
        Me.BdLabel.TabIndex = 342
        Me.BdLabel.Text = "병동"
        Me.BdLabel.TextAlignment = System.Drawing.StringAlignment.Far
        Me.BdLabel.Visible = False
        '
        'JinComboBox
        '
        Me.JinComboBox.DisplayMember = "Text"
        Me.JinComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.JinComboBox.FormattingEnabled = True
        Me.JinComboBox.ItemHeight = 16
        Me.JinComboBox.Items.AddRange(New Object() {Me.ComboItem17, Me.ComboItem18, Me.ComboItem19, Me.ComboItem20})
        Me.JinComboBox.Location = New System.Drawing.Point(60, 3)
        Me.JinComboBox.Name = "cmbJin"
        Me.JinComboBox.Size = New System.Drawing.Size(95, 22)
        Me.JinComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.JinComboBox.TabIndex = 341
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
        'BdComboBox
        '
        Me.BdComboBox.DisplayMember = "Text"
        Me.BdComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.BdComboBox.FormattingEnabled = True
        Me.BdComboBox.ItemHeight = 16
        Me.BdComboBox.Items.AddRange(New Object() {Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16})
        Me.BdComboBox.Location = New System.Drawing.Point(201, 3)
        Me.BdComboBox.Name = "cmbBD"
        Me.BdComboBox.Size = New System.Drawing.Size(95, 22)
        Me.BdComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BdComboBox.TabIndex = 340
        Me.BdComboBox.Visible = False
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
        'optIB
        '
        Me.optIB.AutoSize = True
        '
        '
        '
        Me.optIB.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optIB.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optIB.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optIB.Location = New System.Drawing.Point(7, 31)
        Me.optIB.Name = "optIB"
        Me.optIB.Size = New System.Drawing.Size(52, 18)
        Me.optIB.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optIB.TabIndex = 0
        Me.optIB.Text = "입원"
        '
        'optWe
        '
        Me.optWe.AutoSize = True
        '
        '
        '
        Me.optWe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optWe.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optWe.Checked = True
        Me.optWe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optWe.CheckValue = "Y"
        Me.optWe.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optWe.Location = New System.Drawing.Point(64, 31)
        Me.optWe.Name = "optWe"
        Me.optWe.Size = New System.Drawing.Size(52, 18)
        Me.optWe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optWe.TabIndex = 1
        Me.optWe.Text = "외래"
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        '
        '
        '
        Me.optAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optAll.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAll.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optAll.Location = New System.Drawing.Point(121, 31)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(52, 18)
        Me.optAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optAll.TabIndex = 2
        Me.optAll.Text = "전체"
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 199)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(307, 3)
        Me.Splitter2.TabIndex = 548
        Me.Splitter2.TabStop = False
        '
        'PanelEx12
        '
        Me.PanelEx12.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx12.Controls.Add(Me.LabelX15)
        Me.PanelEx12.Controls.Add(Me.LabelX10)
        Me.PanelEx12.Controls.Add(Me.LabelX9)
        Me.PanelEx12.Controls.Add(Me.LabelX8)
        Me.PanelEx12.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx12.Location = New System.Drawing.Point(0, 826)
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(307, 36)
        Me.PanelEx12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.PanelEx12.Style.GradientAngle = 90
        Me.PanelEx12.TabIndex = 495
        '
        'LabelX15
        '
        Me.LabelX15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        '
        '
        Me.LabelX15.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX15.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX15.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.LabelX15.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX15.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX15.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX15.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX15.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX15.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Location = New System.Drawing.Point(154, 7)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(65, 23)
        Me.LabelX15.TabIndex = 3
        Me.LabelX15.Text = "응급환자"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.LabelX10.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX10.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.LabelX10.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX10.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX10.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(83, 7)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(65, 23)
        Me.LabelX10.TabIndex = 2
        Me.LabelX10.Text = "퇴원당일"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX9.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX9.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX9.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.LabelX9.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX9.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX9.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX9.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX9.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX9.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.ForeColor = System.Drawing.Color.Blue
        Me.LabelX9.Location = New System.Drawing.Point(225, 7)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(65, 23)
        Me.LabelX9.TabIndex = 1
        Me.LabelX9.Text = "부분완료"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.LabelX8.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX8.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.LabelX8.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX8.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX8.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(12, 7)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(65, 23)
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = "부분채혈"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.btnMMSE)
        Me.Panel1.Controls.Add(Me.lblSaupKiho)
        Me.Panel1.Controls.Add(Me.lblchkchk)
        Me.Panel1.Controls.Add(Me.lblSaupMyung)
        Me.Panel1.Controls.Add(Me.MenuBar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1246, 38)
        Me.Panel1.TabIndex = 551
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdExit)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSetting)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdPrint)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdCancel)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdSave)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdResult)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdJupsu)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdReceipt)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnViewer)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdMeditong)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(380, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(866, 38)
        Me.FlowLayoutPanel1.TabIndex = 316
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(778, 3)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(87, 32)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnLOGIN, Me.btnLOGOUT, Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.SubItemsExpandWidth = 15
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 305
        Me.cmdExit.Text = "종료&X"
        '
        'btnLOGIN
        '
        Me.btnLOGIN.GlobalItem = False
        Me.btnLOGIN.Name = "btnLOGIN"
        Me.btnLOGIN.Text = "로그인"
        '
        'btnLOGOUT
        '
        Me.btnLOGOUT.GlobalItem = False
        Me.btnLOGOUT.Name = "btnLOGOUT"
        Me.btnLOGOUT.Text = "로그아웃"
        '
        'btn화면저장
        '
        Me.btn화면저장.BeginGroup = True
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
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(612, 3)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(81, 32)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 320
        Me.cmdPrint.Text = "출력&P"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(529, 3)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(81, 32)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 303
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(446, 3)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSave.Size = New System.Drawing.Size(81, 32)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 306
        Me.cmdSave.Text = "저장&S"
        '
        'cmdResult
        '
        Me.cmdResult.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdResult.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdResult.AutoExpandOnClick = True
        Me.cmdResult.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdResult.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdResult.Location = New System.Drawing.Point(363, 3)
        Me.cmdResult.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.cmdResult.Name = "cmdResult"
        Me.cmdResult.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdResult.Size = New System.Drawing.Size(81, 32)
        Me.cmdResult.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdResult.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnLabHistory, Me.btnLabResultList, Me.btnLabResultLabs, Me.bBtn검사변경이력조회})
        Me.cmdResult.SubItemsExpandWidth = 15
        Me.cmdResult.Symbol = "57679"
        Me.cmdResult.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.cmdResult.SymbolSize = 15.0!
        Me.cmdResult.TabIndex = 308
        Me.cmdResult.Text = "결과"
        '
        'btnLabHistory
        '
        Me.btnLabHistory.GlobalItem = False
        Me.btnLabHistory.Name = "btnLabHistory"
        Me.btnLabHistory.Text = "결과조회"
        '
        'btnLabResultList
        '
        Me.btnLabResultList.GlobalItem = False
        Me.btnLabResultList.Name = "btnLabResultList"
        Me.btnLabResultList.Text = "일자별결과리스트"
        '
        'btnLabResultLabs
        '
        Me.btnLabResultLabs.GlobalItem = False
        Me.btnLabResultLabs.Name = "btnLabResultLabs"
        Me.btnLabResultLabs.Text = "검사종류별결과"
        '
        'bBtn검사변경이력조회
        '
        Me.bBtn검사변경이력조회.GlobalItem = False
        Me.bBtn검사변경이력조회.Name = "bBtn검사변경이력조회"
        Me.bBtn검사변경이력조회.Text = "검사변경이력조회"
        '
        'cmdJupsu
        '
        Me.cmdJupsu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdJupsu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdJupsu.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdJupsu.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdJupsu.Location = New System.Drawing.Point(280, 3)
        Me.cmdJupsu.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.cmdJupsu.Name = "cmdJupsu"
        Me.cmdJupsu.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdJupsu.Size = New System.Drawing.Size(81, 32)
        Me.cmdJupsu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdJupsu.Symbol = ChrW(&HF007)
        Me.cmdJupsu.SymbolSize = 15.0!
        Me.cmdJupsu.TabIndex = 307
        Me.cmdJupsu.Text = "접수"
        '
        'cmdReceipt
        '
        Me.cmdReceipt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdReceipt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdReceipt.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdReceipt.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdReceipt.Location = New System.Drawing.Point(197, 3)
        Me.cmdReceipt.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.cmdReceipt.Name = "cmdReceipt"
        Me.cmdReceipt.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdReceipt.Size = New System.Drawing.Size(81, 32)
        Me.cmdReceipt.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdReceipt.Symbol = ChrW(&HF1FB)
        Me.cmdReceipt.SymbolSize = 15.0!
        Me.cmdReceipt.TabIndex = 310
        Me.cmdReceipt.Text = "채혈&B"
        '
        'btnViewer
        '
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(96, 3)
        Me.btnViewer.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnViewer.Size = New System.Drawing.Size(99, 32)
        Me.btnViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnViewer.Symbol = ChrW(&HF0EA)
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 311
        Me.btnViewer.Text = "&EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        '
        'cmdMeditong
        '
        Me.cmdMeditong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdMeditong.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdMeditong.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdMeditong.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdMeditong.Location = New System.Drawing.Point(4, 3)
        Me.cmdMeditong.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.cmdMeditong.Name = "cmdMeditong"
        Me.cmdMeditong.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdMeditong.Size = New System.Drawing.Size(90, 32)
        Me.cmdMeditong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdMeditong.Symbol = "59540"
        Me.cmdMeditong.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.cmdMeditong.SymbolSize = 14.0!
        Me.cmdMeditong.TabIndex = 315
        Me.cmdMeditong.Text = "환자안전" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사고보고"
        Me.cmdMeditong.Visible = False
        '
        'btnMMSE
        '
        Me.btnMMSE.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMMSE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMMSE.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnMMSE.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMMSE.Location = New System.Drawing.Point(3, 3)
        Me.btnMMSE.Name = "btnMMSE"
        Me.btnMMSE.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnMMSE.Size = New System.Drawing.Size(88, 32)
        Me.btnMMSE.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnMMSE.Symbol = ChrW(&HF15C)
        Me.btnMMSE.SymbolSize = 15.0!
        Me.btnMMSE.TabIndex = 314
        Me.btnMMSE.Text = "MMSE"
        '
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.MenuBar.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.검사결과, Me.검사체크})
        Me.MenuBar.Location = New System.Drawing.Point(324, 3)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(165, 26)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MenuBar.TabIndex = 309
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        '검사결과
        '
        Me.검사결과.AutoExpandOnClick = True
        Me.검사결과.Name = "검사결과"
        Me.검사결과.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.완료, Me.삭제, Me.다음})
        Me.검사결과.Text = "검사결과"
        '
        '완료
        '
        Me.완료.Name = "완료"
        Me.완료.Text = "완료"
        '
        '삭제
        '
        Me.삭제.Name = "삭제"
        Me.삭제.Text = "삭제"
        '
        '다음
        '
        Me.다음.Name = "다음"
        Me.다음.Text = "다음"
        '
        '검사체크
        '
        Me.검사체크.AutoExpandOnClick = True
        Me.검사체크.Name = "검사체크"
        Me.검사체크.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.전체체크, Me.전체체크취소, Me.mnuEyeResult, Me.변경이력조회})
        Me.검사체크.Text = "검사체크"
        '
        '전체체크
        '
        Me.전체체크.Name = "전체체크"
        Me.전체체크.Text = "전체체크"
        '
        '전체체크취소
        '
        Me.전체체크취소.Name = "전체체크취소"
        Me.전체체크취소.Text = "전체체크취소"
        '
        'mnuEyeResult
        '
        Me.mnuEyeResult.BeginGroup = True
        Me.mnuEyeResult.Name = "mnuEyeResult"
        Me.mnuEyeResult.Text = "안과결과조회"
        '
        '변경이력조회
        '
        Me.변경이력조회.Name = "변경이력조회"
        Me.변경이력조회.Text = "변경이력 조회"
        '
        'EmrFormContextMenuStrip1
        '
        Me.EmrFormContextMenuStrip1.ButtonVisible_EditAndEnrollment = False
        Me.EmrFormContextMenuStrip1.Name = "EmrFormContextMenuStrip1"
        Me.EmrFormContextMenuStrip1.PointerComponent = Me.stiForm
        Me.EmrFormContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'cmsHistory
        '
        Me.cmsHistory.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.조회ToolStripMenuItem})
        Me.cmsHistory.Name = "cmsHistory"
        Me.cmsHistory.Size = New System.Drawing.Size(99, 26)
        '
        '조회ToolStripMenuItem
        '
        Me.조회ToolStripMenuItem.Name = "조회ToolStripMenuItem"
        Me.조회ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.조회ToolStripMenuItem.Text = "조회"
        '
        'cmsLabList
        '
        Me.cmsLabList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.환자바코드출력})
        Me.cmsLabList.Name = "cmsHistory"
        Me.cmsLabList.Size = New System.Drawing.Size(159, 26)
        '
        '환자바코드출력
        '
        Me.환자바코드출력.Image = Global.miteNo.My.Resources.Resources.print_16x16
        Me.환자바코드출력.Name = "환자바코드출력"
        Me.환자바코드출력.Size = New System.Drawing.Size(158, 22)
        Me.환자바코드출력.Text = "환자바코드출력"
        '
        'FrmEMRLab
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 900)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.sTabMenu)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRLab"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "검사실"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTDBDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SlidePanel2.ResumeLayout(False)
        Me.SlidePanel1.ResumeLayout(False)
        CType(Me.sTabMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.UserFlyOutPanel1.ResumeLayout(False)
        CType(Me.sprResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprResult_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sTabLab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.sprHistoryResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHistoryResult_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHistory_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx10.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        CType(Me.sprSK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSK_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.LabSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprLab_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprLab_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelEx12.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsHistory.ResumeLayout(False)
        Me.cmsLabList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
