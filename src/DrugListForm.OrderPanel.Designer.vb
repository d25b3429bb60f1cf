Imports miteNo
Partial Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Windows Form 디자이너를 사용하여 수정하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DrugListForm))
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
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
        Me.chkYakBongTuUse.Name = "chkYakBongTuUse"
        Me.chkYakBongTuUse.Size = New System.Drawing.Size(158, 19)
        Me.chkYakBongTuUse.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkYakBongTuUse.TabIndex = 357
        Me.chkYakBongTuUse.Text = "약봉투 출력 사용여부"
        Me.chkYakBongTuUse.TextColor = System.Drawing.Color.Blue
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelX9)
        Me.Panel1.Controls.Add(Me.btnBatchCntSave)
        Me.Panel1.Controls.Add(Me.txtBatchCnt)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(265, 27)
        Me.Panel1.TabIndex = 0
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX9.Location = New System.Drawing.Point(3, 3)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(113, 23)
        Me.LabelX9.TabIndex = 341
        Me.LabelX9.Text = "일괄처리 검색일"
        '
        'btnBatchCntSave
        '
        Me.btnBatchCntSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBatchCntSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnBatchCntSave.Location = New System.Drawing.Point(203, 2)
        Me.btnBatchCntSave.Name = "btnBatchCntSave"
        Me.btnBatchCntSave.Size = New System.Drawing.Size(59, 22)
        Me.btnBatchCntSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.btnBatchCntSave.TabIndex = 343
        Me.btnBatchCntSave.Text = "저장"
        '
        'txtBatchCnt
        '
        Me.txtBatchCnt.Border.Class = "TextBoxBorder"
        Me.txtBatchCnt.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBatchCnt.Location = New System.Drawing.Point(122, 3)
        Me.txtBatchCnt.MaxLength = 2
        Me.txtBatchCnt.Name = "txtBatchCnt"
        Me.txtBatchCnt.PreventEnterBeep = True
        Me.txtBatchCnt.Size = New System.Drawing.Size(27, 21)
        Me.txtBatchCnt.TabIndex = 342
        Me.txtBatchCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkNotInj
        '
        Me.chkNotInj.AutoSize = True
        Me.chkNotInj.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNotInj.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkNotInj.Location = New System.Drawing.Point(7, 204)
        Me.chkNotInj.Name = "chkNotInj"
        Me.chkNotInj.Size = New System.Drawing.Size(236, 19)
        Me.chkNotInj.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkNotInj.TabIndex = 340
        Me.chkNotInj.Text = "주사제 출력 안함(마약, 향정 제외)"
        Me.chkNotInj.TextColor = System.Drawing.Color.Blue
        '
        'chkDrugInfo
        '
        Me.chkDrugInfo.AutoSize = True
        Me.chkDrugInfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDrugInfo.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkDrugInfo.Location = New System.Drawing.Point(7, 33)
        Me.chkDrugInfo.Name = "chkDrugInfo"
        Me.chkDrugInfo.Size = New System.Drawing.Size(113, 19)
        Me.chkDrugInfo.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkDrugInfo.TabIndex = 332
        Me.chkDrugInfo.Text = "복약지도 출력"
        Me.chkDrugInfo.TextColor = System.Drawing.Color.DarkBlue
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX3.Location = New System.Drawing.Point(8, 5)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(66, 23)
        Me.LabelX3.TabIndex = 331
        Me.LabelX3.Text = "조제일자"
        '
        'dtiJoje
        '
        Me.dtiJoje.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiJoje.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJoje.ButtonCustom.Text = "T"
        Me.dtiJoje.ButtonCustom.Visible = True
        Me.dtiJoje.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiJoje.ButtonDropDown.Visible = True
        Me.dtiJoje.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiJoje.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiJoje.IsPopupCalendarOpen = False
        Me.dtiJoje.Location = New System.Drawing.Point(77, 5)
        Me.dtiJoje.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJoje.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiJoje.MonthCalendar.ClearButtonVisible = True
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiJoje.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJoje.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtiJoje.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.dtiJoje.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiJoje.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiJoje.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiJoje.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJoje.MonthCalendar.TodayButtonVisible = True
        Me.dtiJoje.Name = "dtiJoje"
        Me.dtiJoje.Size = New System.Drawing.Size(164, 22)
        Me.dtiJoje.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.dtiJoje.TabIndex = 330
        Me.dtiJoje.Value = New Date(2017, 1, 2, 0, 0, 0, 0)
        '
        'chkYakPrint
        '
        Me.chkYakPrint.AutoSize = True
        Me.chkYakPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYakPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkYakPrint.Location = New System.Drawing.Point(7, 179)
        Me.chkYakPrint.Name = "chkYakPrint"
        Me.chkYakPrint.Size = New System.Drawing.Size(163, 19)
        Me.chkYakPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkYakPrint.TabIndex = 323
        Me.chkYakPrint.Text = "마약/향정 약품별 출력"
        Me.chkYakPrint.TextColor = System.Drawing.Color.Blue
        '
        'btnPrtset
        '
        Me.btnPrtset.ImageOptions.Image = CType(resources.GetObject("btnPrtset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrtset.Location = New System.Drawing.Point(793, 2)
        Me.btnPrtset.Name = "btnPrtset"
        Me.btnPrtset.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnPrtset.Size = New System.Drawing.Size(58, 27)
        Me.btnPrtset.TabIndex = 1
        Me.btnPrtset.Text = "설정"
        '
        'cmbYaksa
        '
        Me.cmbYaksa.DisplayMember = "Text"
        Me.cmbYaksa.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYaksa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYaksa.FormattingEnabled = True
        Me.cmbYaksa.ItemHeight = 16
        Me.cmbYaksa.Location = New System.Drawing.Point(198, 41)
        Me.cmbYaksa.Name = "cmbYaksa"
        Me.cmbYaksa.Size = New System.Drawing.Size(125, 22)
        Me.cmbYaksa.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbYaksa.TabIndex = 456
        Me.cmbYaksa.TabStop = False
        '
        'ctmsOrder
        '
        Me.ctmsOrder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.취소, Me.취소반품, Me.취소폐기, Me.반품, Me.폐기, Me.기록삭제, Me.취소조제기록미적용, Me.조제보고데이터전송, Me.tssMedi2, Me.의약품정보조회, Me.ToolStripSeparator1, Me.선택항목체크, Me.선택항목체크해제})
        Me.ctmsOrder.Name = "ctmsCancel"
        Me.ctmsOrder.Size = New System.Drawing.Size(203, 258)
        '
        '취소
        '
        Me.취소.Name = "취소"
        Me.취소.Size = New System.Drawing.Size(202, 22)
        Me.취소.Text = "취소"
        '
        '취소반품
        '
        Me.취소반품.Name = "취소반품"
        Me.취소반품.Size = New System.Drawing.Size(202, 22)
        Me.취소반품.Text = "취소-반품"
        '
        '취소폐기
        '
        Me.취소폐기.Name = "취소폐기"
        Me.취소폐기.Size = New System.Drawing.Size(202, 22)
        Me.취소폐기.Text = "취소-폐기"
        '
        '반품
        '
        Me.반품.Name = "반품"
        Me.반품.Size = New System.Drawing.Size(202, 22)
        Me.반품.Text = "반품"
        '
        '폐기
        '
        Me.폐기.Name = "폐기"
        Me.폐기.Size = New System.Drawing.Size(202, 22)
        Me.폐기.Text = "폐기"
        '
        '기록삭제
        '
        Me.기록삭제.Name = "기록삭제"
        Me.기록삭제.Size = New System.Drawing.Size(202, 22)
        Me.기록삭제.Text = "기록삭제"
        '
        '취소조제기록미적용
        '
        Me.취소조제기록미적용.ForeColor = System.Drawing.Color.Red
        Me.취소조제기록미적용.Name = "취소조제기록미적용"
        Me.취소조제기록미적용.Size = New System.Drawing.Size(202, 22)
        Me.취소조제기록미적용.Text = "취소(조제기록 미적용)"
        '
        '조제보고데이터전송
        '
        Me.조제보고데이터전송.ForeColor = System.Drawing.Color.Red
        Me.조제보고데이터전송.Name = "조제보고데이터전송"
        Me.조제보고데이터전송.Size = New System.Drawing.Size(202, 22)
        Me.조제보고데이터전송.Text = "조제보고에 데이터 전송"
        '
        'tssMedi2
        '
        Me.tssMedi2.Name = "tssMedi2"
        Me.tssMedi2.Size = New System.Drawing.Size(199, 6)
        Me.tssMedi2.Visible = False
        '
        '의약품정보조회
        '
        Me.의약품정보조회.Name = "의약품정보조회"
        Me.의약품정보조회.Size = New System.Drawing.Size(202, 22)
        Me.의약품정보조회.Text = "의약품정보조회"
        Me.의약품정보조회.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(199, 6)
        '
        '선택항목체크
        '
        Me.선택항목체크.Name = "선택항목체크"
        Me.선택항목체크.Size = New System.Drawing.Size(202, 22)
        Me.선택항목체크.Text = "선택항목체크"
        '
        '선택항목체크해제
        '
        Me.선택항목체크해제.Name = "선택항목체크해제"
        Me.선택항목체크해제.Size = New System.Drawing.Size(202, 22)
        Me.선택항목체크해제.Text = "선택항목체크해제"
        '
        'chkIndate
        '
        Me.chkIndate.AutoSize = True
        Me.chkIndate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkIndate.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkIndate.Location = New System.Drawing.Point(198, 22)
        Me.chkIndate.Name = "chkIndate"
        Me.chkIndate.Size = New System.Drawing.Size(135, 18)
        Me.chkIndate.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkIndate.TabIndex = 456
        Me.chkIndate.Text = "입력일자 기준 조회"
        '
        'cmdLogin
        '
        Me.cmdLogin.GlobalItem = False
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.Text = "로그인"
        '
        'cmdLogout
        '
        Me.cmdLogout.GlobalItem = False
        Me.cmdLogout.Name = "cmdLogout"
        Me.cmdLogout.Text = "로그아웃"
        '
        'pnlBody
        '
        Me.pnlBody.Controls.Add(Me.navFrame)
        Me.pnlBody.Controls.Add(Me.Splitter4)
        Me.pnlBody.Controls.Add(Me.PanelControl3)
        Me.pnlBody.Controls.Add(Me.Splitter2)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(41, 35)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(1385, 766)
        Me.pnlBody.TabIndex = 463
        '
        'navFrame
        '
        Me.navFrame.Controls.Add(Me.navPgMain)
        Me.navFrame.Controls.Add(Me.navPgBatch)
        Me.navFrame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.navFrame.Location = New System.Drawing.Point(482, 1)
        Me.navFrame.Name = "navFrame"
        Me.navFrame.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.navPgMain, Me.navPgBatch})
        Me.navFrame.SelectedPage = Me.navPgMain
        Me.navFrame.Size = New System.Drawing.Size(903, 765)
        Me.navFrame.TabIndex = 472
        Me.navFrame.Text = "NavigationFrame1"
        Me.navFrame.TransitionAnimationProperties.FrameCount = 250
        '
        'navPgMain
        '
        Me.navPgMain.Controls.Add(Me.pnlOrder)
        Me.navPgMain.Controls.Add(Me.Splitter6)
        Me.navPgMain.Controls.Add(Me.TableLayoutPanel3)
        Me.navPgMain.Controls.Add(Me.Splitter5)
        Me.navPgMain.Controls.Add(Me.TableLayoutPanel1)
        Me.navPgMain.Name = "navPgMain"
        Me.navPgMain.Size = New System.Drawing.Size(903, 765)
        '
        'pnlOrder
        '
        Me.pnlOrder.Controls.Add(Me.pnlBar)
        Me.pnlOrder.Controls.Add(Me.pnlPrintOption)
        Me.pnlOrder.Controls.Add(Me.sprOrder)
        Me.pnlOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOrder.Location = New System.Drawing.Point(0, 344)
        Me.pnlOrder.Name = "pnlOrder"
        Me.pnlOrder.Size = New System.Drawing.Size(903, 421)
        Me.pnlOrder.TabIndex = 418
        '
        'pnlBar
        '
        Me.pnlBar.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBar.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.pnlBar.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBar.Location = New System.Drawing.Point(782, 132)
        Me.pnlBar.Name = "pnlBar"
        Me.pnlBar.Size = New System.Drawing.Size(399, 123)
        Me.pnlBar.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBar.Style.BackColor1.Color = System.Drawing.Color.DimGray
        Me.pnlBar.Style.BackColor2.Color = System.Drawing.Color.Silver
        Me.pnlBar.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlBar.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.pnlBar.Style.BorderWidth = 5
        Me.pnlBar.Style.Font = New System.Drawing.Font("휴먼모음T", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlBar.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlBar.Style.GradientAngle = 90
        Me.pnlBar.Style.WordWrap = True
        Me.pnlBar.TabIndex = 410
        Me.pnlBar.Text = "데이터를 저장중 입니다."
        Me.pnlBar.Visible = False
        '
        'sprOrder
        '
        Me.sprOrder.AccessibleDescription = "sprOrder, 처방내역, Row 0, Column 0"
        Me.sprOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprOrder.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprOrder.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprOrder.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprOrder.Location = New System.Drawing.Point(0, 0)
        Me.sprOrder.Name = "sprOrder"
        Me.sprOrder.RetainSelectionBlock = False
        Me.sprOrder.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOrder_Sheet1})
        Me.sprOrder.Size = New System.Drawing.Size(903, 421)
        Me.sprOrder.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2013
        Me.sprOrder.TabIndex = 398
        Me.sprOrder.TabStripInsertTab = False
        Me.sprOrder.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.AsNeeded
        Me.sprOrder.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprOrder.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprOrder.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprOrder_Sheet1
        '
        Me.sprOrder_Sheet1.Reset()
        Me.sprOrder_Sheet1.SheetName = "처방내역"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprOrder_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprOrder_Sheet1.ColumnCount = 29
        Me.sprOrder_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprOrder_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlat"
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlat"
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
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
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "투약량"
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
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "약국User"
        Me.sprOrder_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlat"
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(0).Label = " "
        Me.sprOrder_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(0).Width = 21.0!
        Me.sprOrder_Sheet1.Columns.Get(1).CellType = CheckBoxCellType3
        Me.sprOrder_Sheet1.Columns.Get(1).Label = "C"
        Me.sprOrder_Sheet1.Columns.Get(1).Tag = "C"
        Me.sprOrder_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(1).Width = 18.0!
        Me.sprOrder_Sheet1.Columns.Get(2).Label = "완"
        Me.sprOrder_Sheet1.Columns.Get(2).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(2).Tag = "완"
        Me.sprOrder_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(2).Width = 20.0!
        Me.sprOrder_Sheet1.Columns.Get(3).CellType = TextCellType15
        Me.sprOrder_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(3).Label = "Order"
        Me.sprOrder_Sheet1.Columns.Get(3).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(3).Tag = "Order"
        Me.sprOrder_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(3).Width = 37.0!
        Me.sprOrder_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(4).Label = "DC"
        Me.sprOrder_Sheet1.Columns.Get(4).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(4).Tag = "DC"
        Me.sprOrder_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(4).Width = 27.0!
        Me.sprOrder_Sheet1.Columns.Get(5).CellType = TextCellType16
        Me.sprOrder_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(5).Label = "코드"
        Me.sprOrder_Sheet1.Columns.Get(5).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(5).Tag = "코드"
        Me.sprOrder_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(5).Width = 55.0!
        Me.sprOrder_Sheet1.Columns.Get(6).CellType = TextCellType17
        Me.sprOrder_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(6).Label = "명칭"
        Me.sprOrder_Sheet1.Columns.Get(6).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(6).Tag = "명칭"
        Me.sprOrder_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(6).Width = 214.0!
        Me.sprOrder_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(7).Label = "일자"
        Me.sprOrder_Sheet1.Columns.Get(7).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(7).Width = 143.0!
        Me.sprOrder_Sheet1.Columns.Get(8).CellType = TextCellType18
        Me.sprOrder_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(8).Label = "예"
        Me.sprOrder_Sheet1.Columns.Get(8).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(8).Width = 22.0!
        Me.sprOrder_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(9).Label = "감"
        Me.sprOrder_Sheet1.Columns.Get(9).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(9).Width = 22.0!
        Me.sprOrder_Sheet1.Columns.Get(10).CellType = TextCellType19
        Me.sprOrder_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(10).Label = "구분"
        Me.sprOrder_Sheet1.Columns.Get(10).Locked = False
        Me.sprOrder_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(10).Width = 46.0!
        Me.sprOrder_Sheet1.Columns.Get(11).CellType = TextCellType20
        Me.sprOrder_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(11).Label = "투약량"
        Me.sprOrder_Sheet1.Columns.Get(11).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(11).Width = 47.0!
        Me.sprOrder_Sheet1.Columns.Get(12).CellType = TextCellType21
        Me.sprOrder_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(12).Label = "일투"
        Me.sprOrder_Sheet1.Columns.Get(12).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(12).Width = 43.0!
        Me.sprOrder_Sheet1.Columns.Get(13).CellType = TextCellType22
        Me.sprOrder_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(13).Label = "D"
        Me.sprOrder_Sheet1.Columns.Get(13).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(13).Width = 18.0!
        Me.sprOrder_Sheet1.Columns.Get(14).CellType = TextCellType23
        Me.sprOrder_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(14).Label = "총"
        Me.sprOrder_Sheet1.Columns.Get(14).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(14).Width = 35.0!
        Me.sprOrder_Sheet1.Columns.Get(15).CellType = TextCellType24
        Me.sprOrder_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(15).Label = "용법"
        Me.sprOrder_Sheet1.Columns.Get(15).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(15).Width = 54.0!
        Me.sprOrder_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(16).Label = "진료실 전달사항"
        Me.sprOrder_Sheet1.Columns.Get(16).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(16).Width = 297.0!
        Me.sprOrder_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(17).Label = "금기구분"
        Me.sprOrder_Sheet1.Columns.Get(17).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(18).Label = "금기내용"
        Me.sprOrder_Sheet1.Columns.Get(18).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(18).Width = 191.0!
        Me.sprOrder_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(19).Label = "UserName"
        Me.sprOrder_Sheet1.Columns.Get(19).Locked = True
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
        Me.sprOrder_Sheet1.Columns.Get(28).CellType = TextCellType25
        Me.sprOrder_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(28).Label = "약국User"
        Me.sprOrder_Sheet1.Columns.Get(28).Locked = True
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
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlat"
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlat"
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_Sheet1.Protect = True
        Me.sprOrder_Sheet1.RowHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.sprOrder_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprOrder_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlat"
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.SheetCornerStyle.Locked = False
        Me.sprOrder_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlat"
        Me.sprOrder_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter6
        '
        Me.Splitter6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter6.Location = New System.Drawing.Point(0, 341)
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(903, 3)
        Me.Splitter6.TabIndex = 477
        Me.Splitter6.TabStop = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.PanelEx1, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.PanelEx7, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.PanelEx5, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.PanelEx6, 2, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 221)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(903, 120)
        Me.TableLayoutPanel3.TabIndex = 476
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx1.Controls.Add(Me.txtWardMemo)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(676, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(226, 120)
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx1.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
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
        Me.txtWardMemo.Rtf = resources.GetString("txtWardMemo.Rtf")
        Me.txtWardMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtWardMemo.Size = New System.Drawing.Size(209, 86)
        Me.txtWardMemo.TabIndex = 409
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx7.Controls.Add(Me.txtTki)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx7.Location = New System.Drawing.Point(1, 0)
        Me.PanelEx7.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(223, 120)
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx7.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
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
        Me.txtTki.Rtf = resources.GetString("txtTki.Rtf")
        Me.txtTki.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtTki.Size = New System.Drawing.Size(206, 86)
        Me.txtTki.TabIndex = 407
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx5.Controls.Add(Me.txtJujung)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Location = New System.Drawing.Point(226, 0)
        Me.PanelEx5.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(223, 120)
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx5.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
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
        Me.txtJujung.Rtf = resources.GetString("txtJujung.Rtf")
        Me.txtJujung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtJujung.Size = New System.Drawing.Size(206, 86)
        Me.txtJujung.TabIndex = 409
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx6.Controls.Add(Me.txtDayJung)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx6.Location = New System.Drawing.Point(451, 0)
        Me.PanelEx6.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(223, 120)
        Me.PanelEx6.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx6.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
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
    End Sub
End Class
