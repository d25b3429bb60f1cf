Partial Public Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.cmbMaesu.TabIndex = 335
        Me.ComboItem5.Text = "1 매"
        Me.ComboItem6.Text = "2 매"
        Me.ComboItem7.Text = "3 매"
        Me.ComboItem8.Text = "4 매"
        Me.chkChartPrint.AutoSize = True
        Me.chkChartPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkChartPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkChartPrint.Location = New System.Drawing.Point(8, 3)
        Me.chkChartPrint.Name = "chkChartPrint"
        Me.chkChartPrint.Size = New System.Drawing.Size(94, 19)
        Me.chkChartPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkChartPrint.TabIndex = 333
        Me.chkChartPrint.Text = "환자별출력"
        Me.chkChartPrint.TextColor = System.Drawing.Color.Blue
        Me.chkDrugInfo.AutoSize = True
        Me.chkDrugInfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDrugInfo.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkDrugInfo.Location = New System.Drawing.Point(127, 3)
        Me.chkDrugInfo.Name = "chkDrugInfo"
        Me.chkDrugInfo.Size = New System.Drawing.Size(113, 19)
        Me.chkDrugInfo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDrugInfo.TabIndex = 332
        Me.chkDrugInfo.Text = "복약지도 출력"
        Me.chkDrugInfo.TextColor = System.Drawing.Color.DarkBlue
        Me.chkDrugInfo.Visible = False
        Me.chkInPrint.AutoSize = True
        Me.chkInPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkInPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkInPrint.Location = New System.Drawing.Point(3, 36)
        Me.chkInPrint.Name = "chkInPrint"
        Me.chkInPrint.Size = New System.Drawing.Size(99, 19)
        Me.chkInPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkInPrint.TabIndex = 319
        Me.chkInPrint.Text = "원내 처방전"
        Me.chkInPrint.TextColor = System.Drawing.Color.Blue
        Me.pnlPastMemo.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlPastMemo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlPastMemo.Controls.Add(Me.txtPastMemo)
        Me.pnlPastMemo.Controls.Add(Me.lbxPastMemo)
        Me.pnlPastMemo.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlPastMemo.Location = New System.Drawing.Point(412, 57)
        Me.pnlPastMemo.Name = "pnlPastMemo"
        Me.pnlPastMemo.Size = New System.Drawing.Size(373, 174)
        Me.pnlPastMemo.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlPastMemo.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlPastMemo.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlPastMemo.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.pnlPastMemo.Style.BorderWidth = 0
        Me.pnlPastMemo.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.pnlPastMemo.Style.ForeColor.Color = System.Drawing.Color.DarkViolet
        Me.pnlPastMemo.Style.GradientAngle = 90
        Me.pnlPastMemo.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnlPastMemo.Style.MarginLeft = 5
        Me.pnlPastMemo.Style.MarginTop = 5
        Me.pnlPastMemo.TabIndex = 403
        Me.pnlPastMemo.Text = "과거메모"
        Me.pnlPastMemo.Visible = False
        '
        'txtPastMemo
        '
        Me.txtPastMemo.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtPastMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtPastMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPastMemo.Location = New System.Drawing.Point(169, 28)
        Me.txtPastMemo.Name = "txtPastMemo"
        Me.txtPastMemo.ReadOnly = True
        Me.txtPastMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtPastMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtPastMemo.Size = New System.Drawing.Size(195, 138)
        Me.txtPastMemo.TabIndex = 410
        '
        'lbxPastMemo
        '
        Me.lbxPastMemo.AutoScroll = True
        Me.lbxPastMemo.BackgroundStyle.Class = "ListBoxAdv"
        Me.lbxPastMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbxPastMemo.CheckStateMember = Nothing
        Me.lbxPastMemo.ContainerControlProcessDialogKey = True
        Me.lbxPastMemo.DragDropSupport = True
        Me.lbxPastMemo.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.lbxPastMemo.Location = New System.Drawing.Point(19, 28)
        Me.lbxPastMemo.Name = "lbxPastMemo"
        Me.lbxPastMemo.Size = New System.Drawing.Size(144, 138)
        Me.lbxPastMemo.TabIndex = 0
        Me.lbxPastMemo.Text = "ListBoxAdv1"
        '
        'sprOrder
        '
        Me.sprOrder.AccessibleDescription = "sprOrder, 처방내역, Row 0, Column 0"
        Me.sprOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprOrder.Location = New System.Drawing.Point(0, 0)
        Me.sprOrder.Name = "sprOrder"
        Me.sprOrder.RetainSelectionBlock = False
        Me.sprOrder.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOrder_Sheet1})
        Me.sprOrder.Size = New System.Drawing.Size(892, 410)
        Me.sprOrder.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprOrder.TabIndex = 398
        Me.sprOrder.TabStripInsertTab = False
        Me.sprOrder.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.AsNeeded
        Me.sprOrder.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'sprOrder_Sheet1
        '
        Me.sprOrder_Sheet1.Reset()
        Me.sprOrder_Sheet1.SheetName = "처방내역"
        '  Formula-related properties
        Me.sprOrder_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '  Setting data
        Me.sprOrder_Sheet1.ColumnCount = 29
        Me.sprOrder_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprOrder_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "C"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "완"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Order"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "DC"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "코드"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "명칭"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "일자"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "예"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "감"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "구분"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "투여량"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "일투"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "D"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "총"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "용법"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "진료실 전달사항"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "금기구분"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "금기내용"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "UserName"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "ChAuto"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "JyAuto"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "Gumchk"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "P"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "DC사유"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "Saup"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "OrderDay"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "처방시간"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "주사user"
        Me.sprOrder_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(0).Label = " "
        Me.sprOrder_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(0).Width = 21.0!
        Me.sprOrder_Sheet1.Columns.Get(1).CellType = CheckBoxCellType1
        Me.sprOrder_Sheet1.Columns.Get(1).Label = "C"
        Me.sprOrder_Sheet1.Columns.Get(1).Tag = "C"
        Me.sprOrder_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(1).Width = 18.0!
        Me.sprOrder_Sheet1.Columns.Get(2).Label = "완"
        Me.sprOrder_Sheet1.Columns.Get(2).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(2).Tag = "완"
        Me.sprOrder_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(2).Width = 20.0!
        Me.sprOrder_Sheet1.Columns.Get(3).CellType = TextCellType16
        Me.sprOrder_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(3).Label = "Order"
        Me.sprOrder_Sheet1.Columns.Get(3).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(3).Tag = "Order"
        Me.sprOrder_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(3).Width = 38.0!
        Me.sprOrder_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(4).Label = "DC"
        Me.sprOrder_Sheet1.Columns.Get(4).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(4).Tag = "DC"
        Me.sprOrder_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(4).Width = 27.0!
        Me.sprOrder_Sheet1.Columns.Get(5).CellType = TextCellType17
        Me.sprOrder_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(5).Label = "코드"
        Me.sprOrder_Sheet1.Columns.Get(5).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(5).Tag = "코드"
        Me.sprOrder_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(5).Width = 55.0!
        Me.sprOrder_Sheet1.Columns.Get(6).CellType = TextCellType18
        Me.sprOrder_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(6).Label = "명칭"
        Me.sprOrder_Sheet1.Columns.Get(6).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(6).Tag = "명칭"
        Me.sprOrder_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(6).Width = 214.0!
        Me.sprOrder_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(7).Label = "일자"
        Me.sprOrder_Sheet1.Columns.Get(7).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(7).Tag = "일자"
        Me.sprOrder_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(7).Width = 143.0!
        Me.sprOrder_Sheet1.Columns.Get(8).CellType = TextCellType19
        Me.sprOrder_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(8).Label = "예"
        Me.sprOrder_Sheet1.Columns.Get(8).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(8).Tag = "예"
        Me.sprOrder_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(8).Width = 22.0!
        Me.sprOrder_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(9).Label = "감"
        Me.sprOrder_Sheet1.Columns.Get(9).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(9).Tag = "감"
        Me.sprOrder_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(9).Width = 22.0!
        Me.sprOrder_Sheet1.Columns.Get(10).CellType = TextCellType20
        Me.sprOrder_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(10).Label = "구분"
        Me.sprOrder_Sheet1.Columns.Get(10).Locked = False
        Me.sprOrder_Sheet1.Columns.Get(10).Tag = "구분"
        Me.sprOrder_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(10).Width = 46.0!
        Me.sprOrder_Sheet1.Columns.Get(11).CellType = TextCellType21
        Me.sprOrder_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(11).Label = "투여량"
        Me.sprOrder_Sheet1.Columns.Get(11).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(11).Tag = "투여량"
        Me.sprOrder_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(11).Width = 47.0!
        Me.sprOrder_Sheet1.Columns.Get(12).CellType = TextCellType22
        Me.sprOrder_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(12).Label = "일투"
        Me.sprOrder_Sheet1.Columns.Get(12).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(12).Tag = "일투"
        Me.sprOrder_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(12).Width = 43.0!
        Me.sprOrder_Sheet1.Columns.Get(13).CellType = TextCellType23
        Me.sprOrder_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(13).Label = "D"
        Me.sprOrder_Sheet1.Columns.Get(13).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(13).Tag = "D"
        Me.sprOrder_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(13).Width = 18.0!
        Me.sprOrder_Sheet1.Columns.Get(14).CellType = TextCellType24
        Me.sprOrder_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(14).Label = "총"
        Me.sprOrder_Sheet1.Columns.Get(14).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(14).Tag = "총"
        Me.sprOrder_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(14).Width = 35.0!
        Me.sprOrder_Sheet1.Columns.Get(15).CellType = TextCellType25
        Me.sprOrder_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(15).Label = "용법"
        Me.sprOrder_Sheet1.Columns.Get(15).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(15).Tag = "용법"
        Me.sprOrder_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(15).Width = 54.0!
        Me.sprOrder_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(16).Label = "진료실 전달사항"
        Me.sprOrder_Sheet1.Columns.Get(16).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(16).Tag = "진료실전달사항"
        Me.sprOrder_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(16).Width = 297.0!
        Me.sprOrder_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(17).Label = "금기구분"
        Me.sprOrder_Sheet1.Columns.Get(17).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(17).Tag = "금기구분"
        Me.sprOrder_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(18).Label = "금기내용"
        Me.sprOrder_Sheet1.Columns.Get(18).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(18).Tag = "금기내용"
        Me.sprOrder_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(18).Width = 191.0!
        Me.sprOrder_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(19).Label = "UserName"
        Me.sprOrder_Sheet1.Columns.Get(19).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(19).Tag = "UserName"
        Me.sprOrder_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(19).Width = 88.0!
        Me.sprOrder_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(20).Label = "ChAuto"
        Me.sprOrder_Sheet1.Columns.Get(20).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(21).Label = "JyAuto"
        Me.sprOrder_Sheet1.Columns.Get(21).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(22).Label = "Gumchk"
        Me.sprOrder_Sheet1.Columns.Get(22).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(23).Label = "P"
        Me.sprOrder_Sheet1.Columns.Get(23).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(23).Width = 25.0!
        Me.sprOrder_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(24).Label = "DC사유"
        Me.sprOrder_Sheet1.Columns.Get(24).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(25).Label = "Saup"
        Me.sprOrder_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(26).Label = "OrderDay"
        Me.sprOrder_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(26).Width = 75.0!
        Me.sprOrder_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(27).Label = "처방시간"
        Me.sprOrder_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(27).Width = 125.0!
        Me.sprOrder_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(28).Label = "주사user"
        Me.sprOrder_Sheet1.Columns.Get(28).Tag = "OpUser"
        Me.sprOrder_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprOrder_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.Protect = True
        Me.sprOrder_Sheet1.RowHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.sprOrder_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprOrder_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.SheetCornerStyle.Locked = False
        Me.sprOrder_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprOrder_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprOrder_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Location = New System.Drawing.Point(0, 348)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(892, 3)
        Me.Splitter3.TabIndex = 643
        Me.Splitter3.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel9)
        Me.Panel5.Controls.Add(Me.Splitter2)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(892, 348)
        Me.Panel5.TabIndex = 468
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.PanelEx1)
        Me.Panel9.Controls.Add(Me.Splitter5)
        Me.Panel9.Controls.Add(Me.PanelEx6)
        Me.Panel9.Controls.Add(Me.Splitter6)
        Me.Panel9.Controls.Add(Me.PanelEx5)
        Me.Panel9.Controls.Add(Me.Splitter4)
        Me.Panel9.Controls.Add(Me.PanelEx7)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 227)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(892, 121)
        Me.Panel9.TabIndex = 645
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.txtWardMemo)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(654, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(238, 121)
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx1.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx1.Style.MarginLeft = 5
        Me.PanelEx1.Style.MarginTop = 5
        Me.PanelEx1.TabIndex = 443
        Me.PanelEx1.Text = "병동메모"
        '
        'txtWardMemo
        '
        Me.txtWardMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWardMemo.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtWardMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtWardMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWardMemo.Location = New System.Drawing.Point(10, 28)
        Me.txtWardMemo.Name = "txtWardMemo"
        Me.txtWardMemo.ReadOnly = True
        Me.txtWardMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtWardMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtWardMemo.Size = New System.Drawing.Size(217, 87)
        Me.txtWardMemo.TabIndex = 409
        '
        'Splitter5
        '
        Me.Splitter5.Location = New System.Drawing.Point(651, 0)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(3, 121)
        Me.Splitter5.TabIndex = 515
        Me.Splitter5.TabStop = False
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.txtDayJung)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx6.Location = New System.Drawing.Point(436, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(215, 121)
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
        Me.PanelEx6.TabIndex = 396
        Me.PanelEx6.Text = "당일증상"
        '
        'txtDayJung
        '
        Me.txtDayJung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDayJung.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtDayJung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtDayJung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDayJung.Location = New System.Drawing.Point(10, 28)
        Me.txtDayJung.Name = "txtDayJung"
        Me.txtDayJung.ReadOnly = True
        Me.txtDayJung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtDayJung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtDayJung.Size = New System.Drawing.Size(197, 87)
        Me.txtDayJung.TabIndex = 408
        '
        'Splitter6
        '
        Me.Splitter6.Location = New System.Drawing.Point(433, 0)
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(3, 121)
        Me.Splitter6.TabIndex = 516
        Me.Splitter6.TabStop = False
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.txtJujung)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx5.Location = New System.Drawing.Point(218, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(215, 121)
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
        Me.PanelEx5.TabIndex = 395
        Me.PanelEx5.Text = "주요증상"
        '
        'txtJujung
        '
        Me.txtJujung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJujung.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtJujung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtJujung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJujung.Location = New System.Drawing.Point(10, 28)
        Me.txtJujung.Name = "txtJujung"
        Me.txtJujung.ReadOnly = True
        Me.txtJujung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtJujung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtJujung.Size = New System.Drawing.Size(197, 87)
        Me.txtJujung.TabIndex = 409
        '
        'Splitter4
        '
        Me.Splitter4.Location = New System.Drawing.Point(215, 0)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(3, 121)
        Me.Splitter4.TabIndex = 514
        Me.Splitter4.TabStop = False
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx7.Controls.Add(Me.txtTki)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx7.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(215, 121)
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
        Me.PanelEx7.TabIndex = 397
        Me.PanelEx7.Text = "특이사항"
        '
        'txtTki
        '
        Me.txtTki.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTki.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtTki.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtTki.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTki.Location = New System.Drawing.Point(10, 28)
        Me.txtTki.Name = "txtTki"
        Me.txtTki.ReadOnly = True
        Me.txtTki.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtTki.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtTki.Size = New System.Drawing.Size(197, 87)
        Me.txtTki.TabIndex = 407
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 224)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(892, 3)
        Me.Splitter2.TabIndex = 642
        Me.Splitter2.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.pnlMemo)
        Me.Panel7.Controls.Add(Me.Splitter7)
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Controls.Add(Me.Splitter1)
        Me.Panel7.Controls.Add(Me.PanelEx9)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(892, 224)
        Me.Panel7.TabIndex = 471
        '
        'pnlMemo
        '
        Me.pnlMemo.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlMemo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlMemo.Controls.Add(Me.txtMemo)
        Me.pnlMemo.Controls.Add(Me.btnPastMemo)
        Me.pnlMemo.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMemo.Location = New System.Drawing.Point(436, 113)
        Me.pnlMemo.Name = "pnlMemo"
        Me.pnlMemo.Size = New System.Drawing.Size(456, 111)
        Me.pnlMemo.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlMemo.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlMemo.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlMemo.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.pnlMemo.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.pnlMemo.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlMemo.Style.GradientAngle = 90
        Me.pnlMemo.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnlMemo.Style.MarginLeft = 5
        Me.pnlMemo.Style.MarginTop = 5
        Me.pnlMemo.TabIndex = 394
        Me.pnlMemo.Text = "메모"
        '
        'txtMemo
        '
        Me.txtMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMemo.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtMemo.Location = New System.Drawing.Point(10, 28)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtMemo.Size = New System.Drawing.Size(435, 73)
        Me.txtMemo.TabIndex = 410
        '
        'btnPastMemo
        '
        Me.btnPastMemo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPastMemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPastMemo.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnPastMemo.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPastMemo.Location = New System.Drawing.Point(416, 5)
        Me.btnPastMemo.Name = "btnPastMemo"
        Me.btnPastMemo.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnPastMemo.Size = New System.Drawing.Size(33, 19)
        Me.btnPastMemo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPastMemo.Symbol = "57391"
        Me.btnPastMemo.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnPastMemo.SymbolSize = 15.0!
        Me.btnPastMemo.TabIndex = 156
        '
        'Splitter7
        '
        Me.Splitter7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter7.Location = New System.Drawing.Point(436, 110)
        Me.Splitter7.Name = "Splitter7"
        Me.Splitter7.Size = New System.Drawing.Size(456, 3)
        Me.Splitter7.TabIndex = 651
        Me.Splitter7.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.sprSk)
        Me.Panel8.Controls.Add(Me.Panel10)
        Me.Panel8.Controls.Add(Me.Panel11)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(436, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(456, 110)
        Me.Panel8.TabIndex = 650
        '
        'sprSk
        '
        Me.sprSk.AccessibleDescription = "sprSk, Sheet1, Row 0, Column 0, "
        Me.sprSk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprSk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSk.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSk.HorizontalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprSk.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSk.Location = New System.Drawing.Point(0, 34)
        Me.sprSk.MaximumSize = New System.Drawing.Size(1900, 1000)
        Me.sprSk.Name = "sprSk"
        Me.sprSk.RetainSelectionBlock = False
        Me.sprSk.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSk_Sheet1})
        Me.sprSk.Size = New System.Drawing.Size(446, 76)
        Me.sprSk.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSk.TabIndex = 19
        Me.sprSk.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSk.VerticalScrollBar.Renderer = FlatScrollBarRenderer3
        '
        'sprSk_Sheet1
        '
        Me.sprSk_Sheet1.Reset()
        Me.sprSk_Sheet1.SheetName = "Sheet1"
        '  Formula-related properties
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '  Setting data
        Me.sprSk_Sheet1.ColumnCount = 9
        Me.sprSk_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSk_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSk_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
    End Sub

End Class
