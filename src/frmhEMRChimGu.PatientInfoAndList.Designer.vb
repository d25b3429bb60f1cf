Partial Class frmhEMRChimGu
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmhEMRChimGu))
        Dim ScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.Columns.Get(0).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.Columns.Get(0).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.Columns.Get(0).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(1).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.Columns.Get(1).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.Columns.Get(1).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(2).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.Columns.Get(2).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.Columns.Get(2).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(3).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.Columns.Get(3).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(4).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.Columns.Get(4).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.Columns.Get(4).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(5).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.Columns.Get(5).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(6).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.Columns.Get(6).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.Columns.Get(6).Width = 48.0!
        Me.sprPState_Sheet1.Columns.Get(7).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.Columns.Get(7).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.Columns.Get(7).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(8).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.Columns.Get(8).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.Columns.Get(8).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(9).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.Columns.Get(9).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.Columns.Get(9).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(10).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.Columns.Get(10).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.Columns.Get(10).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(11).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.Columns.Get(11).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.Columns.Get(11).Width = 25.0!
        Me.sprPState_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprPState_Sheet1.FilterBarHeaderStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.txtNai.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtNai.Border.Class = "TextBoxBorder"
        Me.txtNai.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNai.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNai.ForeColor = System.Drawing.Color.Red
        Me.txtNai.Location = New System.Drawing.Point(216, 33)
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
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX14.Location = New System.Drawing.Point(3, 5)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(65, 25)
        Me.LabelX14.TabIndex = 24
        Me.LabelX14.Text = "차트번호"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX13.Location = New System.Drawing.Point(3, 33)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(65, 25)
        Me.LabelX13.TabIndex = 25
        Me.LabelX13.Text = "수진자명"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblJumin
        '
        Me.lblJumin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJumin.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblJumin.ForeColor = System.Drawing.Color.Maroon
        Me.lblJumin.Location = New System.Drawing.Point(278, 33)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(118, 25)
        Me.lblJumin.TabIndex = 38
        Me.lblJumin.Text = "( 1977-01-01 )"
        Me.lblJumin.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX12.Location = New System.Drawing.Point(3, 90)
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
        Me.cmbYuhyung.Location = New System.Drawing.Point(180, 5)
        Me.cmbYuhyung.Name = "cmbYuhyung"
        Me.cmbYuhyung.Size = New System.Drawing.Size(97, 26)
        Me.cmbYuhyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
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
        Me.txtChartNum.Location = New System.Drawing.Point(74, 5)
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
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Red
        Me.LabelX2.Location = New System.Drawing.Point(249, 38)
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
        Me.txtSuname.Location = New System.Drawing.Point(74, 33)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(100, 25)
        Me.txtSuname.TabIndex = 28
        Me.txtSuname.Text = "김철수"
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
        Me.txtSex.Location = New System.Drawing.Point(180, 33)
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
        Me.txtJuso.Location = New System.Drawing.Point(74, 90)
        Me.txtJuso.Name = "txtJuso"
        Me.txtJuso.PreventEnterBeep = True
        Me.txtJuso.ReadOnly = True
        Me.txtJuso.Size = New System.Drawing.Size(348, 25)
        Me.txtJuso.TabIndex = 29
        Me.txtJuso.Text = "전주시 덕진구 샬라"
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
        Me.txtTel.Location = New System.Drawing.Point(74, 118)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.PreventEnterBeep = True
        Me.txtTel.ReadOnly = True
        Me.txtTel.Size = New System.Drawing.Size(173, 25)
        Me.txtTel.TabIndex = 33
        Me.txtTel.Text = "010-1111-1111"
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX11.Location = New System.Drawing.Point(3, 61)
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
        Me.cmbJinchal.Location = New System.Drawing.Point(74, 61)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(100, 26)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbJinchal.TabIndex = 32
        Me.cmbJinchal.Text = "01 홍길동"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX4.Location = New System.Drawing.Point(3, 118)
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
        Me.PageSliderPage2.Location = New System.Drawing.Point(915, 4)
        Me.PageSliderPage2.Name = "PageSliderPage2"
        Me.PageSliderPage2.Size = New System.Drawing.Size(863, 761)
        Me.PageSliderPage2.TabIndex = 4
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.PanelEx4.Controls.Add(Me.btnSearch)
        Me.PanelEx4.Controls.Add(Me.optALLShow)
        Me.PanelEx4.Controls.Add(Me.optOK)
        Me.PanelEx4.Controls.Add(Me.optNotOK)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Location = New System.Drawing.Point(270, 1)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(249, 33)
        '
        '
        '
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
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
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
        Me.btnBack.ColorTable = CType(8, DevComponents.DotNetBar.eButtonColor)
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.ImageFixedSize = New System.Drawing.Size(30, 30)
        Me.btnBack.Location = New System.Drawing.Point(776, 3)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(90, 31)
        Me.btnBack.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.btnBack.TabIndex = 334
        Me.btnBack.Text = "뒤로가기"
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.PanelEx8.Controls.Add(Me.dtiEymd)
        Me.PanelEx8.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx8.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(264, 34)
        '
        '
        '
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx8.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx8.Style.MarginLeft = 5
        Me.PanelEx8.Style.MarginTop = 8
        Me.PanelEx8.TabIndex = 304
        Me.PanelEx8.Text = "검색끝일자"
        '
        'dtiEymd
        '
        '
        '
        '
        Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.ButtonCustom.Text = "T"
        Me.dtiEymd.ButtonCustom.Visible = True
        '
        '
        '
        Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEymd.ButtonDropDown.Visible = True
        Me.dtiEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiEymd.InputHorizontalAlignment = CType(1, DevComponents.Editors.eHorizontalAlignment)
        '
        '
        '
        Me.dtiEymd.IsPopupCalendarOpen = False
        Me.dtiEymd.Location = New System.Drawing.Point(96, 6)
        '
        '
        '
        '
        '
        '
        Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(160, 22)
        Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.dtiEymd.TabIndex = 4
        Me.dtiEymd.Value = New Date(2017, 1, 10, 0, 0, 0, 0)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelEx3, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 29.51886!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.48115!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(343, 769)
        Me.TableLayoutPanel1.TabIndex = 478
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.sprList)
        Me.Panel4.Controls.Add(Me.sTabOrder)
        Me.Panel4.Controls.Add(Me.pnlYakGubun)
        Me.Panel4.Controls.Add(Me.PanelEx10)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 230)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(337, 536)
        Me.Panel4.TabIndex = 470
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, 대기, Row 0, Column 0, False"
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        ScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = ScrollBarRenderer1
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprList.Location = New System.Drawing.Point(0, 89)
        Me.sprList.Name = "sprList"
        Me.sprList.RetainSelectionBlock = False
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_대기, Me.sprList_완료, Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(335, 445)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 451
        Me.sprList.TabStripInsertTab = False
        Me.sprList.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Fixed
        '
        '
        '
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        ScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = ScrollBarRenderer3
        Me.sprList.ActiveSheetIndex = 1
        '
        'sprList_대기
        '
        Me.sprList_대기.Reset()
        Me.sprList_대기.SheetName = "대기"
        Me.sprList_대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_대기.ColumnCount = 19
        Me.sprList_대기.RowCount = 1
        Me.sprList_대기.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_대기.Cells.Get(0, 0).Value = False
        Me.sprList_대기.ColumnFooter.Columns.Default.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooter.DefaultStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_대기.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_대기.ColumnFooter.DefaultStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.ColumnFooter.DefaultStyle.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_대기.ColumnFooter.Rows.Default.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_대기.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_대기.ColumnFooterSheetCornerStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.ColumnFooterSheetCornerStyle.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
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
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 17).Value = "OrderDay"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 18).Value = "차트번호"
        Me.sprList_대기.ColumnHeader.Columns.Default.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnHeader.DefaultStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_대기.ColumnHeader.DefaultStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.ColumnHeader.DefaultStyle.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_대기.ColumnHeader.Rows.Default.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_대기.Columns.Get(0).CellType = CheckBoxCellType2
        Me.sprList_대기.Columns.Get(0).Label = "C"
        Me.sprList_대기.Columns.Get(0).Locked = False
        Me.sprList_대기.Columns.Get(0).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(0).Width = 20.0!
        Me.sprList_대기.Columns.Get(1).HorizontalAlignment = CType(1, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(1).Label = "수진자"
        Me.sprList_대기.Columns.Get(1).Locked = True
        Me.sprList_대기.Columns.Get(1).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(2).CellType = TextCellType1
        Me.sprList_대기.Columns.Get(2).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(2).Label = "유형"
        Me.sprList_대기.Columns.Get(2).Locked = True
        Me.sprList_대기.Columns.Get(2).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(2).Width = 30.0!
        Me.sprList_대기.Columns.Get(3).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(3).Label = "성"
        Me.sprList_대기.Columns.Get(3).Locked = True
        Me.sprList_대기.Columns.Get(3).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(3).Width = 30.0!
        Me.sprList_대기.Columns.Get(4).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(4).Label = "나이"
        Me.sprList_대기.Columns.Get(4).Locked = True
        Me.sprList_대기.Columns.Get(4).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(4).Width = 40.0!
        Me.sprList_대기.Columns.Get(5).CellType = TextCellType2
        Me.sprList_대기.Columns.Get(5).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(5).Label = "진"
        Me.sprList_대기.Columns.Get(5).Locked = True
        Me.sprList_대기.Columns.Get(5).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(5).Width = 30.0!
        Me.sprList_대기.Columns.Get(6).ForeColor = System.Drawing.Color.Red
        Me.sprList_대기.Columns.Get(6).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(6).Label = "수납여부"
        Me.sprList_대기.Columns.Get(6).Locked = True
        Me.sprList_대기.Columns.Get(6).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(6).Width = 70.0!
        Me.sprList_대기.Columns.Get(7).Label = "병실"
        Me.sprList_대기.Columns.Get(7).Locked = True
        Me.sprList_대기.Columns.Get(7).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(7).Width = 70.0!
        Me.sprList_대기.Columns.Get(8).Label = "비고"
        Me.sprList_대기.Columns.Get(8).Locked = True
        Me.sprList_대기.Columns.Get(9).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(9).Label = "시간"
        Me.sprList_대기.Columns.Get(9).Locked = True
        Me.sprList_대기.Columns.Get(9).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(9).Width = 40.0!
        Me.sprList_대기.Columns.Get(10).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(10).Label = "처방일자"
        Me.sprList_대기.Columns.Get(10).Locked = True
        Me.sprList_대기.Columns.Get(10).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(10).Width = 100.0!
        Me.sprList_대기.Columns.Get(11).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(11).Label = "구분"
        Me.sprList_대기.Columns.Get(11).Locked = True
        Me.sprList_대기.Columns.Get(11).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(11).Width = 40.0!
        Me.sprList_대기.Columns.Get(12).HorizontalAlignment = CType(1, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(12).Label = "내원사유"
        Me.sprList_대기.Columns.Get(12).Locked = True
        Me.sprList_대기.Columns.Get(12).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(12).Width = 250.0!
        Me.sprList_대기.Columns.Get(13).HorizontalAlignment = CType(1, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(13).Label = "UserName"
        Me.sprList_대기.Columns.Get(13).Locked = True
        Me.sprList_대기.Columns.Get(13).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(13).Width = 80.0!
        Me.sprList_대기.Columns.Get(14).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(14).Label = "gdAuto"
        Me.sprList_대기.Columns.Get(14).Locked = True
        Me.sprList_대기.Columns.Get(14).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(15).CellType = TextCellType3
        Me.sprList_대기.Columns.Get(15).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(15).Label = "사업"
        Me.sprList_대기.Columns.Get(15).Locked = True
        Me.sprList_대기.Columns.Get(15).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(15).Width = 40.0!
        Me.sprList_대기.Columns.Get(16).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(16).Label = "jrAuto"
        Me.sprList_대기.Columns.Get(16).Locked = True
        Me.sprList_대기.Columns.Get(16).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(17).HorizontalAlignment = CType(1, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(17).Label = "OrderDay"
        Me.sprList_대기.Columns.Get(17).Locked = True
        Me.sprList_대기.Columns.Get(17).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(17).Width = 112.0!
        Me.sprList_대기.Columns.Get(18).HorizontalAlignment = CType(2, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.Columns.Get(18).Label = "차트번호"
        Me.sprList_대기.Columns.Get(18).Locked = True
        Me.sprList_대기.Columns.Get(18).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.Columns.Get(18).Width = 70.0!
        Me.sprList_대기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.DefaultStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.DefaultStyle.Locked = False
        Me.sprList_대기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_대기.DefaultStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBar.DefaultStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.FilterBar.DefaultStyle.Locked = False
        Me.sprList_대기.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_대기.FilterBar.DefaultStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.FilterBar.DefaultStyle.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBarHeaderStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.FilterBarHeaderStyle.Locked = False
        Me.sprList_대기.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_대기.FilterBarHeaderStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.FilterBarHeaderStyle.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_대기.RowHeader.Columns.Default.Resizable = False
        Me.sprList_대기.RowHeader.Columns.Default.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.RowHeader.DefaultStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.RowHeader.DefaultStyle.Locked = False
        Me.sprList_대기.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_대기.RowHeader.DefaultStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.RowHeader.DefaultStyle.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_대기.RowHeader.Rows.Default.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_대기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.SheetCornerStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_대기.SheetCornerStyle.Locked = False
        Me.sprList_대기.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_대기.SheetCornerStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_대기.SheetCornerStyle.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_대기.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList_대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_완료
        '
        Me.sprList_완료.Reset()
        Me.sprList_완료.SheetName = "완료"
        Me.sprList_완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_완료.ColumnCount = 19
        Me.sprList_완료.RowCount = 1
        Me.sprList_완료.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_완료.Cells.Get(0, 0).Value = False
        Me.sprList_완료.ColumnFooter.Columns.Default.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_완료.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnFooter.DefaultStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_완료.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_완료.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_완료.ColumnFooter.DefaultStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_완료.ColumnFooter.DefaultStyle.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_완료.ColumnFooter.Rows.Default.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_완료.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnFooterSheetCornerStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_완료.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_완료.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_완료.ColumnFooterSheetCornerStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_완료.ColumnFooterSheetCornerStyle.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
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
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 17).Value = "OrderDay"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 18).Value = "차트번호"
        Me.sprList_완료.ColumnHeader.Columns.Default.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_완료.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnHeader.DefaultStyle.HorizontalAlignment = CType(0, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.sprList_완료.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_완료.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_완료.ColumnHeader.DefaultStyle.VerticalAlignment = CType(0, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_완료.ColumnHeader.DefaultStyle.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_완료.ColumnHeader.Rows.Default.VisualStyles = CType(0, FarPoint.Win.VisualStyles)
        Me.sprList_완료.Columns.Get(0).CellType = CheckBoxCellType3
        Me.sprList_완료.Columns.Get(0).Label = "C"
        Me.sprList_완료.Columns.Get(0).Locked = False
        Me.sprList_완료.Columns.Get(0).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.sprList_완료.Columns.Get(0).Width = 20.0!
    End Sub

End Class
