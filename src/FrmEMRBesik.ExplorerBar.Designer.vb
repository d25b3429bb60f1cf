Partial Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.ExplorerBarGroupItem2.TitleStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem2.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem2.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem2.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'btnNewCount
        '
        Me.btnNewCount.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
        Me.btnNewCount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNewCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnNewCount.HotFontUnderline = True
        Me.btnNewCount.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnNewCount.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnNewCount.Name = "btnNewCount"
        Me.btnNewCount.Text = "집계"
        '
        'btnCount
        '
        Me.btnCount.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
        Me.btnCount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnCount.HotFontUnderline = True
        Me.btnCount.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCount.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnCount.Name = "btnCount"
        Me.btnCount.Text = "이전배식집계"
        Me.btnCount.Visible = False
        '
        'ExplorerBarGroupItem3
        '
        Me.ExplorerBarGroupItem3.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem3.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem3.BackStyle.BorderBottomWidth = 1
        Me.ExplorerBarGroupItem3.BackStyle.BorderColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem3.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem3.BackStyle.BorderLeftWidth = 1
        Me.ExplorerBarGroupItem3.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem3.BackStyle.BorderRightWidth = 1
        Me.ExplorerBarGroupItem3.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBarGroupItem3.Expanded = True
        Me.ExplorerBarGroupItem3.Name = "ExplorerBarGroupItem3"
        Me.ExplorerBarGroupItem3.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Custom
        Me.ExplorerBarGroupItem3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnLabelPrint, Me.btnLabel3x6, Me.btnLabel2x6, Me.btnLabelPrintBixolon, Me.LabelItem2, Me.ControlContainerItem2, Me.lblMargin, Me.cmbMargin, Me.chkPreview})
        Me.ExplorerBarGroupItem3.Text = "라벨"
        Me.ExplorerBarGroupItem3.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem3.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem3.TitleHotStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem3.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem3.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem3.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem3.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem3.TitleStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem3.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem3.TitleStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem3.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem3.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem3.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem3.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'btnLabelPrint
        '
        Me.btnLabelPrint.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
        Me.btnLabelPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLabelPrint.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnLabelPrint.HotFontUnderline = True
        Me.btnLabelPrint.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLabelPrint.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnLabelPrint.Name = "btnLabelPrint"
        Me.btnLabelPrint.Text = "라벨출력"
        '
        'btnLabel3x6
        '
        Me.btnLabel3x6.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
        Me.btnLabel3x6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLabel3x6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnLabel3x6.HotFontUnderline = True
        Me.btnLabel3x6.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLabel3x6.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnLabel3x6.Name = "btnLabel3x6"
        Me.btnLabel3x6.Text = "라벨(3*6)"
        '
        'btnLabel2x6
        '
        Me.btnLabel2x6.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
        Me.btnLabel2x6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLabel2x6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnLabel2x6.HotFontUnderline = True
        Me.btnLabel2x6.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLabel2x6.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnLabel2x6.Name = "btnLabel2x6"
        Me.btnLabel2x6.Text = "라벨(2*6)"
        '
        'btnLabelPrintBixolon
        '
        Me.btnLabelPrintBixolon.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
        Me.btnLabelPrintBixolon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLabelPrintBixolon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnLabelPrintBixolon.HotFontUnderline = True
        Me.btnLabelPrintBixolon.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnLabelPrintBixolon.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnLabelPrintBixolon.Name = "btnLabelPrintBixolon"
        Me.btnLabelPrintBixolon.Text = "라벨(Bixolon-60*40)"
        '
        'LabelItem2
        '
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.Text = "Bixolon 프린터명 :"
        '
        'ControlContainerItem2
        '
        Me.ControlContainerItem2.AllowItemResize = False
        Me.ControlContainerItem2.Control = Me.cmbBixPrinter
        Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem2.Name = "ControlContainerItem2"
        '
        'lblMargin
        '
        Me.lblMargin.Name = "lblMargin"
        Me.lblMargin.Text = "◎BottomMargin조정"
        '
        'cmbMargin
        '
        Me.cmbMargin.DropDownHeight = 106
        Me.cmbMargin.ItemHeight = 16
        Me.cmbMargin.Name = "cmbMargin"
        Me.cmbMargin.Text = "ComboBoxItem1"
        '
        'chkPreview
        '
        Me.chkPreview.Name = "chkPreview"
        Me.chkPreview.Text = "미리보기"
        Me.chkPreview.Tooltip = "Bixolon을 제외한 라벨 미리보기 설정입니다."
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
        Me.grpForm.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Custom
        Me.grpForm.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnForm, Me.btnFormList, Me.btnFormScan})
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
        'btnForm
        '
        Me.btnForm.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
        Me.btnForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnForm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnForm.HotFontUnderline = True
        Me.btnForm.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnForm.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnForm.Name = "btnForm"
        Me.btnForm.Text = "서식"
        '
        'btnFormList
        '
        Me.btnFormList.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
        Me.btnFormList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFormList.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnFormList.HotFontUnderline = True
        Me.btnFormList.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnFormList.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnFormList.Name = "btnFormList"
        Me.btnFormList.Text = "서식리스트"
        '
        'btnFormScan
        '
        Me.btnFormScan.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
        Me.btnFormScan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFormScan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnFormScan.HotFontUnderline = True
        Me.btnFormScan.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnFormScan.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnFormScan.Name = "btnFormScan"
        Me.btnFormScan.Text = "기록지스캔"
        '
        'ExplorerBarGroupItem4
        '
        Me.ExplorerBarGroupItem4.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem4.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem4.BackStyle.BorderBottomWidth = 1
        Me.ExplorerBarGroupItem4.BackStyle.BorderColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem4.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem4.BackStyle.BorderLeftWidth = 1
        Me.ExplorerBarGroupItem4.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem4.BackStyle.BorderRightWidth = 1
        Me.ExplorerBarGroupItem4.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBarGroupItem4.Expanded = True
        Me.ExplorerBarGroupItem4.Name = "ExplorerBarGroupItem4"
        Me.ExplorerBarGroupItem4.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Custom
        Me.ExplorerBarGroupItem4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화, Me.chk출력시합계표시안함})
        Me.ExplorerBarGroupItem4.Text = "설정"
        Me.ExplorerBarGroupItem4.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem4.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem4.TitleHotStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem4.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem4.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem4.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem4.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem4.TitleStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem4.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem4.TitleStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem4.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem4.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem4.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'btn화면저장
        '
        Me.btn화면저장.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
        Me.btn화면저장.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn화면저장.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btn화면저장.HotFontUnderline = True
        Me.btn화면저장.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn화면저장.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btn화면저장.Name = "btn화면저장"
        Me.btn화면저장.Text = "화면저장"
        '
        'btn화면초기화
        '
        Me.btn화면초기화.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
        Me.btn화면초기화.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn화면초기화.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btn화면초기화.HotFontUnderline = True
        Me.btn화면초기화.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn화면초기화.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btn화면초기화.Name = "btn화면초기화"
        Me.btn화면초기화.Text = "화면초기화"
        '
        'chk출력시합계표시안함
        '
        Me.chk출력시합계표시안함.Name = "chk출력시합계표시안함"
        Me.chk출력시합계표시안함.Text = "출력 합계" & Global.Microsoft.VisualBasic.ChrW(13) & " 표시 안함"
        '
        'ExplorerBarGroupItem5
        '
        Me.ExplorerBarGroupItem5.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem5.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem5.BackStyle.BorderBottomWidth = 1
        Me.ExplorerBarGroupItem5.BackStyle.BorderColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem5.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem5.BackStyle.BorderLeftWidth = 1
        Me.ExplorerBarGroupItem5.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem5.BackStyle.BorderRightWidth = 1
        Me.ExplorerBarGroupItem5.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBarGroupItem5.Expanded = True
        Me.ExplorerBarGroupItem5.Name = "ExplorerBarGroupItem5"
        Me.ExplorerBarGroupItem5.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.Custom
        Me.ExplorerBarGroupItem5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn환자체크리스트})
        Me.ExplorerBarGroupItem5.Text = "현황조회"
        Me.ExplorerBarGroupItem5.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem5.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem5.TitleHotStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem5.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem5.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem5.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem5.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExplorerBarGroupItem5.TitleStyle.BackColor = System.Drawing.Color.White
        Me.ExplorerBarGroupItem5.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ExplorerBarGroupItem5.TitleStyle.CornerDiameter = 3
        Me.ExplorerBarGroupItem5.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBarGroupItem5.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem5.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExplorerBarGroupItem5.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'btn환자체크리스트
        '
        Me.btn환자체크리스트.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.TextOnlyAlways
        Me.btn환자체크리스트.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn환자체크리스트.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btn환자체크리스트.HotFontUnderline = True
        Me.btn환자체크리스트.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn환자체크리스트.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btn환자체크리스트.Name = "btn환자체크리스트"
        Me.btn환자체크리스트.Text = "환자체크리스트"
        '
        'DockContainerItem1
        '
        Me.DockContainerItem1.Control = Me.PanelDockContainer1
        Me.DockContainerItem1.Name = "DockContainerItem1"
        Me.DockContainerItem1.Text = "기타메뉴"
        '
        'DockSite2
        '
        Me.DockSite2.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite2.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite2.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite2.Location = New System.Drawing.Point(1415, 0)
        Me.DockSite2.Name = "DockSite2"
        Me.DockSite2.Size = New System.Drawing.Size(0, 900)
        Me.DockSite2.TabIndex = 76
        Me.DockSite2.TabStop = False
        '
        'DockSite8
        '
        Me.DockSite8.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite8.Location = New System.Drawing.Point(0, 900)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(1415, 0)
        Me.DockSite8.TabIndex = 82
        Me.DockSite8.TabStop = False
        '
        'DockSite5
        '
        Me.DockSite5.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite5.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite5.Location = New System.Drawing.Point(0, 0)
        Me.DockSite5.Name = "DockSite5"
        Me.DockSite5.Size = New System.Drawing.Size(0, 900)
        Me.DockSite5.TabIndex = 79
        Me.DockSite5.TabStop = False
        '
        'DockSite6
        '
        Me.DockSite6.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite6.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite6.Location = New System.Drawing.Point(1415, 0)
        Me.DockSite6.Name = "DockSite6"
        Me.DockSite6.Size = New System.Drawing.Size(0, 900)
        Me.DockSite6.TabIndex = 80
        Me.DockSite6.TabStop = False
        '
        'DockSite7
        '
        Me.DockSite7.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite7.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite7.Location = New System.Drawing.Point(0, 0)
        Me.DockSite7.Name = "DockSite7"
        Me.DockSite7.Size = New System.Drawing.Size(1415, 0)
        Me.DockSite7.TabIndex = 81
        Me.DockSite7.TabStop = False
        '
        'DockSite3
        '
        Me.DockSite3.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite3.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite3.Location = New System.Drawing.Point(0, 0)
        Me.DockSite3.Name = "DockSite3"
        Me.DockSite3.Size = New System.Drawing.Size(1415, 0)
        Me.DockSite3.TabIndex = 77
        Me.DockSite3.TabStop = False
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.cmdMeditong)
        Me.PanelEx1.Controls.Add(Me.btnViewer)
        Me.PanelEx1.Controls.Add(Me.btn미배식조회)
        Me.PanelEx1.Controls.Add(Me.btnSearch)
        Me.PanelEx1.Controls.Add(Me.MenuBar)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.Controls.Add(Me.cmdPrint)
        Me.PanelEx1.Controls.Add(Me.cmdExcel)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(183, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1232, 42)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 10
        Me.PanelEx1.TabIndex = 84
        Me.PanelEx1.Text = "영양실"
        '
        'cmdMeditong
        '
        Me.cmdMeditong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdMeditong.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdMeditong.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdMeditong.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdMeditong.Location = New System.Drawing.Point(516, 3)
        Me.cmdMeditong.Name = "cmdMeditong"
        Me.cmdMeditong.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdMeditong.Size = New System.Drawing.Size(93, 35)
        Me.cmdMeditong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdMeditong.Symbol = "59540"
        Me.cmdMeditong.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.cmdMeditong.SymbolSize = 15.0!
        Me.cmdMeditong.TabIndex = 14
        Me.cmdMeditong.Text = "환자안전" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사고보고"
        Me.cmdMeditong.Visible = False
        '
        'btnViewer
        '
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(611, 3)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnViewer.Size = New System.Drawing.Size(95, 35)
        Me.btnViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnViewer.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0EA)
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 13
        Me.btnViewer.Text = "EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        '
        'btn미배식조회
        '
        Me.btn미배식조회.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn미배식조회.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn미배식조회.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn미배식조회.Location = New System.Drawing.Point(85, 3)
        Me.btn미배식조회.Name = "btn미배식조회"
        Me.btn미배식조회.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn미배식조회.Size = New System.Drawing.Size(117, 35)
        Me.btn미배식조회.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn미배식조회.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF002)
        Me.btn미배식조회.SymbolSize = 15.0!
        Me.btn미배식조회.TabIndex = 12
        Me.btn미배식조회.Text = "미배식조회"
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSearch.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(708, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSearch.Size = New System.Drawing.Size(85, 35)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearch.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF002)
        Me.btnSearch.SymbolSize = 15.0!
        Me.btnSearch.TabIndex = 11
        Me.btnSearch.Text = "조회"
        '
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.MenuBar.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuCountPrint, Me.mnuEnding})
        Me.MenuBar.Location = New System.Drawing.Point(238, 10)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(223, 29)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MenuBar.TabIndex = 1
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        'mnuCountPrint
        '
        Me.mnuCountPrint.AutoExpandOnClick = True
        Me.mnuCountPrint.Name = "mnuCountPrint"
        Me.mnuCountPrint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.집계출력})
        Me.mnuCountPrint.Text = "영양실집계출력"
        '
        '집계출력
        '
        Me.집계출력.Name = "집계출력"
        Me.집계출력.Text = "집계출력"
        '
        'mnuEnding
        '
        Me.mnuEnding.AutoExpandOnClick = True
        Me.mnuEnding.Name = "mnuEnding"
        Me.mnuEnding.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.처리완료, Me.배식완료취소})
        Me.mnuEnding.Text = "배식처리"
        '
        '처리완료
        '
        Me.처리완료.Name = "처리완료"
        Me.처리완료.Text = "처리완료"
        '
        '배식완료취소
        '
        Me.배식완료취소.Name = "배식완료취소"
        Me.배식완료취소.Text = "배식완료취소"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmbLabel)
        Me.Panel1.Controls.Add(Me.WardComboBox)
        Me.Panel1.Controls.Add(Me.lblChong)
        Me.Panel1.Controls.Add(Me.DatePicker)
        Me.Panel1.Controls.Add(Me.txtChart)
        Me.Panel1.Controls.Add(Me.txtSuname)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.cmbGubun)
        Me.Panel1.Controls.Add(Me.cchkSiki)
        Me.Panel1.Controls.Add(Me.lblSiki)
        Me.Panel1.Controls.Add(Me.BLabel)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.LabelX3)
        Me.Panel1.Controls.Add(Me.LabelX4)
        Me.Panel1.Controls.Add(Me.chkChart)
        Me.Panel1.Controls.Add(Me.LabelX5)
        Me.Panel1.Controls.Add(Me.txtBarcode)
        Me.Panel1.Controls.Add(Me.lblLabel)
        Me.Panel1.Controls.Add(Me.LLabel)
        Me.Panel1.Controls.Add(Me.KLabel)
        Me.Panel1.Controls.Add(Me.DLabel)
        Me.Panel1.Controls.Add(Me.LabelX7)
        Me.Panel1.Controls.Add(Me.LabelX12)
        Me.Panel1.Controls.Add(Me.LabelX6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(183, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1232, 67)
        Me.Panel1.TabIndex = 46
        '
        'WardComboBox
        '
        Me.WardComboBox.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.WardComboBox.BackgroundStyle.Class = "TextBoxBorder"
        Me.WardComboBox.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WardComboBox.ButtonClear.Visible = True
        Me.WardComboBox.ButtonCustom.Text = "ALL"
        Me.WardComboBox.ButtonCustom.Visible = True
        Me.WardComboBox.ButtonDropDown.Visible = True
        Me.WardComboBox.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.WardComboBox.Location = New System.Drawing.Point(313, 31)
        Me.WardComboBox.Name = "cmbBs"
        Me.WardComboBox.ReadOnly = True
        Me.WardComboBox.Set_AutoText = cspControls.ComboCheckList.Set_AutoTextValues.Text
        Me.WardComboBox.Size = New System.Drawing.Size(208, 22)
        Me.WardComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.WardComboBox.TabIndex = 86
        Me.WardComboBox.Text = ""
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX1.FontBold = True
        Me.LabelX1.Location = New System.Drawing.Point(686, 32)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(62, 19)
        Me.LabelX1.TabIndex = 88
        Me.LabelX1.Text = "식이구분"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbGubun
        '
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGubun.DropDownWidth = 150
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 16
        Me.cmbGubun.Location = New System.Drawing.Point(754, 31)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(112, 22)
        Me.cmbGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbGubun.TabIndex = 89
        '
        'cchkSiki
        '
        Me.cchkSiki.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.cchkSiki.BackgroundStyle.Class = "TextBoxBorder"
        Me.cchkSiki.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cchkSiki.ButtonClear.Visible = True
        Me.cchkSiki.ButtonCustom.Text = "ALL"
        Me.cchkSiki.ButtonCustom.Visible = True
        Me.cchkSiki.ButtonDropDown.Visible = True
        Me.cchkSiki.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cchkSiki.Location = New System.Drawing.Point(913, 31)
        Me.cchkSiki.Name = "cchkSiki"
        Me.cchkSiki.ReadOnly = True
        Me.cchkSiki.Set_AutoText = cspControls.ComboCheckList.Set_AutoTextValues.Text
        Me.cchkSiki.Size = New System.Drawing.Size(308, 22)
        Me.cchkSiki.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cchkSiki.TabIndex = 87
        Me.cchkSiki.Text = ""
        '
        'lblSiki
        '
        Me.lblSiki.AutoSize = True
        Me.lblSiki.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSiki.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.lblSiki.FontBold = True
        Me.lblSiki.Location = New System.Drawing.Point(872, 33)
        Me.lblSiki.Name = "lblSiki"
        Me.lblSiki.Size = New System.Drawing.Size(35, 19)
        Me.lblSiki.TabIndex = 69
        Me.lblSiki.Text = "조회"
        Me.lblSiki.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX2.FontBold = True
        Me.LabelX2.Location = New System.Drawing.Point(6, 7)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(62, 19)
        Me.LabelX2.TabIndex = 68
        Me.LabelX2.Text = "배식일자"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'pnlNewEat
        '
        Me.pnlNewEat.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlNewEat.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlNewEat.Controls.Add(Me.sprFood)
        Me.pnlNewEat.Controls.Add(Me.ExpandableSplitter1)
        Me.pnlNewEat.Controls.Add(Me.sprFoodAll)
        Me.pnlNewEat.Controls.Add(Me.tabFood)
        Me.pnlNewEat.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlNewEat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNewEat.Location = New System.Drawing.Point(183, 109)
        Me.pnlNewEat.Name = "pnlNewEat"
        Me.pnlNewEat.Size = New System.Drawing.Size(1232, 791)
        Me.pnlNewEat.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlNewEat.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlNewEat.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlNewEat.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlNewEat.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlNewEat.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlNewEat.Style.GradientAngle = 90
        Me.pnlNewEat.TabIndex = 91
        Me.pnlNewEat.Text = "PanelEx1"
        '
        'sprFood
        '
        Me.sprFood.AccessibleDescription = "sprFood, 병실별, Row 0, Column 0"
        Me.sprFood.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub


End Class
