''' <summary>
''' The layout of the social-work screen, written as designer code: the patient lists (admitted / by order),
''' the patient header, counselling entry and history, the order tabs, the record history tabs, and the
''' psychotherapy slide panel, created from the controls the other parts of the form declare.
''' </summary>
Partial Class frmSocialWork

    Friend WithEvents popUpMenu As System.Windows.Forms.ContextMenuStrip

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.pnlSide = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSForm = New DevComponents.DotNetBar.ButtonX()
        Me.btn_sKita = New DevComponents.DotNetBar.ButtonX()
        Me.btnPsyTongGye = New DevComponents.DotNetBar.ButtonX()
        Me.cmdMeditong = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnCode = New DevComponents.DotNetBar.ButtonX()
        Me.btnInsert = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrint_list = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearch1 = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPsychiatry_NN021 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPsychiatry_NN022 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPsychiatry_NN023 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPsychiatry_NN040 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPsychiatry_History = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlList = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pnlBodyRightTop = New System.Windows.Forms.Panel()
        Me.pnlLbody = New System.Windows.Forms.Panel()
        Me.pnlCounsel = New System.Windows.Forms.Panel()
        Me.pnlBodyLeftBottom = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.Splitter6 = New System.Windows.Forms.Splitter()
        Me.tabList = New DevComponents.DotNetBar.TabControl()
        Me.tabOrder = New DevComponents.DotNetBar.TabControl()
        Me.Tab1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel7 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel8 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.pnlNs = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabiOrderList = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabiOrder = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabiSk = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJinchal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbymd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTeymd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBscode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txthpTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJuso = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.txtNeyong = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.StartDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.EndDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.StartDatePicker1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.EndDatePicker1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpWymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiOrder = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cmbGroup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.optOrderIb = New System.Windows.Forms.RadioButton()
        Me.optOrderWe = New System.Windows.Forms.RadioButton()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.ItSpread = New FarPoint.Win.Spread.FpSpread()
        Me.SprIt_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprOrderList = New FarPoint.Win.Spread.FpSpread()
        Me.sprOrderList_대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprCode = New FarPoint.Win.Spread.FpSpread()
        Me.sprCode_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.DdSpreadB = New FarPoint.Win.Spread.FpSpread()
        Me.sprDD_B_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.DdSpreadC = New FarPoint.Win.Spread.FpSpread()
        Me.sprDD_C_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PpSpreadA = New FarPoint.Win.Spread.FpSpread()
        Me.sprPP_A_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PpSpreadB = New FarPoint.Win.Spread.FpSpread()
        Me.sprPP_B_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ItHistorySpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprItHis_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprOrder = New FarPoint.Win.Spread.FpSpread()
        Me.sprOrder_처방내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprOrder_과거내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprOrder_DC처방 = New FarPoint.Win.Spread.SheetView()
        Me.sPnlPsyThraphy = New DevComponents.DotNetBar.Controls.SlidePanel()
        Me.IPnlPsyTheraphy = New DevComponents.DotNetBar.ItemPanel()
        Me.Flyout1 = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.UserFlyOutPanel1 = New cspControls.UserFlyOutPanel()
        Me.optSet_ibList = New RadioCheck()
        Me.optSet_orderList = New RadioCheck()
        Me.EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip(Me.components)
        Me.popUpMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tmrOrderList = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'PanelEx1: the command buttons
        '
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Size = New System.Drawing.Size(1400, 44)
        Me.PanelEx1.Text = "사회사업실"
        Me.pnlSide.Name = "pnlSide"
        Me.pnlSide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSide.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(86, 38)
        Me.btnExit.Text = "종료"
        Me.pnlSide.Controls.Add(Me.btnExit)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(86, 38)
        Me.btnCancel.Text = "취소"
        Me.pnlSide.Controls.Add(Me.btnCancel)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(86, 38)
        Me.btnSetting.Text = "설정"
        Me.pnlSide.Controls.Add(Me.btnSetting)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Size = New System.Drawing.Size(86, 38)
        Me.btnViewer.Text = "EMR뷰어"
        Me.pnlSide.Controls.Add(Me.btnViewer)
        Me.cmdMeditong.Name = "cmdMeditong"
        Me.cmdMeditong.Size = New System.Drawing.Size(86, 38)
        Me.cmdMeditong.Text = "환자안전보고"
        Me.pnlSide.Controls.Add(Me.cmdMeditong)
        Me.btnPsyTongGye.Name = "btnPsyTongGye"
        Me.btnPsyTongGye.Size = New System.Drawing.Size(86, 38)
        Me.btnPsyTongGye.Text = "정신요법통계"
        Me.pnlSide.Controls.Add(Me.btnPsyTongGye)
        Me.btn_sKita.Name = "btn_sKita"
        Me.btn_sKita.Size = New System.Drawing.Size(86, 38)
        Me.btn_sKita.Text = "인지상담"
        Me.pnlSide.Controls.Add(Me.btn_sKita)
        Me.btnSForm.Name = "btnSForm"
        Me.btnSForm.Size = New System.Drawing.Size(86, 38)
        Me.btnSForm.Text = "서식"
        Me.pnlSide.Controls.Add(Me.btnSForm)
        Me.btn화면저장.Name = "btn화면저장"
        Me.btn화면저장.Text = "화면저장"
        Me.btn화면초기화.Name = "btn화면초기화"
        Me.btn화면초기화.Text = "화면초기화"
        Me.btnExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.PanelEx1.Controls.Add(Me.pnlSide)
        '
        'pnlList: admitted patients and patients by order
        '
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlList.Size = New System.Drawing.Size(440, 800)
        Me.tabList.Name = "tabList"
        Me.tabList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.Name = "TabControlPanel7"
        Me.TabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel7.TabItem = Me.TabItem2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.AttachedControl = Me.TabControlPanel7
        Me.TabItem2.Text = "재원환자"
        Me.tabList.Controls.Add(Me.TabControlPanel7)
        Me.tabList.Tabs.Add(Me.TabItem2)
        Dim top7 As New System.Windows.Forms.FlowLayoutPanel With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 32}
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(130, 24)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(30, 24)
        Me.LabelX11.Text = "기간"
        Me.StartDatePicker.Name = "StartDatePicker"
        Me.StartDatePicker.Size = New System.Drawing.Size(110, 24)
        Me.EndDatePicker.Name = "EndDatePicker"
        Me.EndDatePicker.Size = New System.Drawing.Size(110, 24)
        top7.Controls.Add(Me.cmbGroup)
        top7.Controls.Add(Me.LabelX11)
        top7.Controls.Add(Me.StartDatePicker)
        top7.Controls.Add(Me.EndDatePicker)
        '
        'ItSpread
        '
        Me.ItSpread.Name = "ItSpread"
        Me.ItSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprIt_Sheet1})
        Me.SprIt_Sheet1.SheetName = "Sheet1"
        Me.SprIt_Sheet1.ColumnCount = 15
        Me.SprIt_Sheet1.RowCount = 0
        Me.SprIt_Sheet1.Columns.Get(0).Label = "구분"
        Me.SprIt_Sheet1.Columns.Get(0).Tag = "구분"
        Me.SprIt_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.SprIt_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.SprIt_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.SprIt_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.SprIt_Sheet1.Columns.Get(3).Label = "생년월일"
        Me.SprIt_Sheet1.Columns.Get(3).Tag = "생년월일"
        Me.SprIt_Sheet1.Columns.Get(4).Label = "나이"
        Me.SprIt_Sheet1.Columns.Get(4).Tag = "나이"
        Me.SprIt_Sheet1.Columns.Get(5).Label = "성별"
        Me.SprIt_Sheet1.Columns.Get(5).Tag = "성별"
        Me.SprIt_Sheet1.Columns.Get(6).Label = "유형"
        Me.SprIt_Sheet1.Columns.Get(6).Tag = "유형"
        Me.SprIt_Sheet1.Columns.Get(7).Label = "입원일자"
        Me.SprIt_Sheet1.Columns.Get(7).Tag = "입원일자"
        Me.SprIt_Sheet1.Columns.Get(8).Label = "퇴원일자"
        Me.SprIt_Sheet1.Columns.Get(8).Tag = "퇴원일자"
        Me.SprIt_Sheet1.Columns.Get(9).Label = "병동"
        Me.SprIt_Sheet1.Columns.Get(9).Tag = "병동"
        Me.SprIt_Sheet1.Columns.Get(10).Label = "주치의"
        Me.SprIt_Sheet1.Columns.Get(10).Tag = "주치의"
        Me.SprIt_Sheet1.Columns.Get(11).Label = "전화번호"
        Me.SprIt_Sheet1.Columns.Get(11).Tag = "전화번호"
        Me.SprIt_Sheet1.Columns.Get(12).Label = "휴대폰번호"
        Me.SprIt_Sheet1.Columns.Get(12).Tag = "휴대폰번호"
        Me.SprIt_Sheet1.Columns.Get(13).Label = "주소"
        Me.SprIt_Sheet1.Columns.Get(13).Tag = "주소"
        Me.SprIt_Sheet1.Columns.Get(14).Label = "참고사항"
        Me.SprIt_Sheet1.Columns.Get(14).Tag = "참고사항"
        Me.TabControlPanel7.Controls.Add(Me.ItSpread)
        Me.TabControlPanel7.Controls.Add(top7)
        Me.TabControlPanel8.Name = "TabControlPanel8"
        Me.TabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel8.TabItem = Me.tabiOrderList
        Me.tabiOrderList.Name = "tabiOrderList"
        Me.tabiOrderList.AttachedControl = Me.TabControlPanel8
        Me.tabiOrderList.Text = "처방환자"
        Me.tabList.Controls.Add(Me.TabControlPanel8)
        Me.tabList.Tabs.Add(Me.tabiOrderList)
        Dim top8 As New System.Windows.Forms.FlowLayoutPanel With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 32}
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(40, 24)
        Me.LabelX13.Text = "처방일"
        Me.dtiOrder.Name = "dtiOrder"
        Me.dtiOrder.Size = New System.Drawing.Size(110, 24)
        Me.optOrderIb.Name = "optOrderIb"
        Me.optOrderIb.Size = New System.Drawing.Size(56, 24)
        Me.optOrderIb.Text = "입원"
        Me.optOrderIb.Checked = True
        Me.optOrderWe.Name = "optOrderWe"
        Me.optOrderWe.Size = New System.Drawing.Size(56, 24)
        Me.optOrderWe.Text = "외래"
        top8.Controls.Add(Me.LabelX13)
        top8.Controls.Add(Me.dtiOrder)
        top8.Controls.Add(Me.optOrderIb)
        top8.Controls.Add(Me.optOrderWe)
        '
        'sprOrderList
        '
        Me.sprOrderList.Name = "sprOrderList"
        Me.sprOrderList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprOrderList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOrderList_대기})
        Me.sprOrderList_대기.SheetName = "대기"
        Me.sprOrderList_대기.ColumnCount = 8
        Me.sprOrderList_대기.RowCount = 0
        Me.sprOrderList_대기.Columns.Get(0).Label = "차트번호"
        Me.sprOrderList_대기.Columns.Get(0).Tag = "차트번호"
        Me.sprOrderList_대기.Columns.Get(1).Label = "유형"
        Me.sprOrderList_대기.Columns.Get(1).Tag = "유형"
        Me.sprOrderList_대기.Columns.Get(2).Label = "수진자명"
        Me.sprOrderList_대기.Columns.Get(2).Tag = "수진자명"
        Me.sprOrderList_대기.Columns.Get(3).Label = "성"
        Me.sprOrderList_대기.Columns.Get(3).Tag = "성"
        Me.sprOrderList_대기.Columns.Get(4).Label = "나이"
        Me.sprOrderList_대기.Columns.Get(4).Tag = "나이"
        Me.sprOrderList_대기.Columns.Get(5).Label = "진료실"
        Me.sprOrderList_대기.Columns.Get(5).Tag = "진료실"
        Me.sprOrderList_대기.Columns.Get(6).Label = "입원일자"
        Me.sprOrderList_대기.Columns.Get(6).Tag = "입원일자"
        Me.sprOrderList_대기.Columns.Get(7).Label = "병동"
        Me.sprOrderList_대기.Columns.Get(7).Tag = "병동"
        Me.TabControlPanel8.Controls.Add(Me.sprOrderList)
        Me.TabControlPanel8.Controls.Add(top8)
        Me.pnlList.Controls.Add(Me.tabList)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Left
        '
        'Panel1: patient header, counselling, orders and records
        '
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBodyRightTop.Name = "pnlBodyRightTop"
        Me.pnlBodyRightTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBodyRightTop.Size = New System.Drawing.Size(960, 64)
        Me.LabelX1.Location = New System.Drawing.Point(4, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(44, 24)
        Me.LabelX1.Text = "차트"
        Me.pnlBodyRightTop.Controls.Add(Me.LabelX1)
        Me.txtChart.Location = New System.Drawing.Point(52, 4)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.Size = New System.Drawing.Size(90, 24)
        Me.pnlBodyRightTop.Controls.Add(Me.txtChart)
        Me.LabelX2.Location = New System.Drawing.Point(146, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(44, 24)
        Me.LabelX2.Text = "수진자"
        Me.pnlBodyRightTop.Controls.Add(Me.LabelX2)
        Me.txtSuname.Location = New System.Drawing.Point(194, 4)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.Size = New System.Drawing.Size(90, 24)
        Me.pnlBodyRightTop.Controls.Add(Me.txtSuname)
        Me.LabelX3.Location = New System.Drawing.Point(288, 4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(44, 24)
        Me.LabelX3.Text = "성별"
        Me.pnlBodyRightTop.Controls.Add(Me.LabelX3)
        Me.txtSex.Location = New System.Drawing.Point(336, 4)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.Size = New System.Drawing.Size(90, 24)
        Me.pnlBodyRightTop.Controls.Add(Me.txtSex)
        Me.LabelX4.Location = New System.Drawing.Point(430, 4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(44, 24)
        Me.LabelX4.Text = "나이"
        Me.pnlBodyRightTop.Controls.Add(Me.LabelX4)
        Me.txtNai.Location = New System.Drawing.Point(478, 4)
        Me.txtNai.Name = "txtNai"
        Me.txtNai.Size = New System.Drawing.Size(90, 24)
        Me.pnlBodyRightTop.Controls.Add(Me.txtNai)
        Me.LabelX5.Location = New System.Drawing.Point(572, 4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(44, 24)
        Me.LabelX5.Text = "주치의"
        Me.pnlBodyRightTop.Controls.Add(Me.LabelX5)
        Me.txtJinchal.Location = New System.Drawing.Point(620, 4)
        Me.txtJinchal.Name = "txtJinchal"
        Me.txtJinchal.Size = New System.Drawing.Size(90, 24)
        Me.pnlBodyRightTop.Controls.Add(Me.txtJinchal)
        Me.LabelX6.Location = New System.Drawing.Point(714, 4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(44, 24)
        Me.LabelX6.Text = "입원일"
        Me.pnlBodyRightTop.Controls.Add(Me.LabelX6)
        Me.txtIbymd.Location = New System.Drawing.Point(762, 4)
        Me.txtIbymd.Name = "txtIbymd"
        Me.txtIbymd.Size = New System.Drawing.Size(90, 24)
        Me.pnlBodyRightTop.Controls.Add(Me.txtIbymd)
        Me.LabelX7.Location = New System.Drawing.Point(856, 4)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(44, 24)
        Me.LabelX7.Text = "퇴원일"
        Me.pnlBodyRightTop.Controls.Add(Me.LabelX7)
        Me.txtTeymd.Location = New System.Drawing.Point(4, 32)
        Me.txtTeymd.Name = "txtTeymd"
        Me.txtTeymd.Size = New System.Drawing.Size(90, 24)
        Me.pnlBodyRightTop.Controls.Add(Me.txtTeymd)
        Me.LabelX8.Location = New System.Drawing.Point(98, 32)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(44, 24)
        Me.LabelX8.Text = "병실"
        Me.pnlBodyRightTop.Controls.Add(Me.LabelX8)
        Me.txtBscode.Location = New System.Drawing.Point(146, 32)
        Me.txtBscode.Name = "txtBscode"
        Me.txtBscode.Size = New System.Drawing.Size(90, 24)
        Me.pnlBodyRightTop.Controls.Add(Me.txtBscode)
        Me.LabelX9.Location = New System.Drawing.Point(240, 32)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(44, 24)
        Me.LabelX9.Text = "전화"
        Me.pnlBodyRightTop.Controls.Add(Me.LabelX9)
        Me.txtTel.Location = New System.Drawing.Point(288, 32)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(90, 24)
        Me.pnlBodyRightTop.Controls.Add(Me.txtTel)
        Me.LabelX10.Location = New System.Drawing.Point(382, 32)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(44, 24)
        Me.LabelX10.Text = "휴대폰"
        Me.pnlBodyRightTop.Controls.Add(Me.LabelX10)
        Me.txthpTel.Location = New System.Drawing.Point(430, 32)
        Me.txthpTel.Name = "txthpTel"
        Me.txthpTel.Size = New System.Drawing.Size(90, 24)
        Me.pnlBodyRightTop.Controls.Add(Me.txthpTel)
        Me.txtJuso.Location = New System.Drawing.Point(524, 32)
        Me.txtJuso.Name = "txtJuso"
        Me.txtJuso.Size = New System.Drawing.Size(260, 24)
        Me.pnlBodyRightTop.Controls.Add(Me.txtJuso)
        Me.pnlLbody.Name = "pnlLbody"
        Me.pnlLbody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCounsel.Name = "pnlCounsel"
        Me.pnlCounsel.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCounsel.Size = New System.Drawing.Size(960, 220)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(960, 34)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(60, 26)
        Me.LabelX12.Text = "상담일자"
        Me.dtpWymd.Name = "dtpWymd"
        Me.dtpWymd.Size = New System.Drawing.Size(110, 26)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(70, 28)
        Me.btnInsert.Text = "저장"
        Me.btnCode.Name = "btnCode"
        Me.btnCode.Size = New System.Drawing.Size(70, 28)
        Me.btnCode.Text = "코드"
        Me.btnPrint_list.Name = "btnPrint_list"
        Me.btnPrint_list.Size = New System.Drawing.Size(70, 28)
        Me.btnPrint_list.Text = "출력"
        Me.FlowLayoutPanel2.Controls.Add(Me.LabelX12)
        Me.FlowLayoutPanel2.Controls.Add(Me.dtpWymd)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnInsert)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnCode)
        Me.FlowLayoutPanel2.Controls.Add(Me.btnPrint_list)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNeyong.Name = "txtNeyong"
        Me.txtNeyong.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'sprCode
        '
        Me.sprCode.Name = "sprCode"
        Me.sprCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.sprCode.Size = New System.Drawing.Size(300, 180)
        Me.sprCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCode_Sheet1})
        Me.sprCode_Sheet1.SheetName = "Sheet1"
        Me.sprCode_Sheet1.ColumnCount = 2
        Me.sprCode_Sheet1.RowCount = 0
        Me.sprCode_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprCode_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprCode_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprCode_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.Panel4.Controls.Add(Me.txtNeyong)
        Me.Panel4.Controls.Add(Me.sprCode)
        Me.pnlCounsel.Controls.Add(Me.Panel4)
        Me.pnlCounsel.Controls.Add(Me.FlowLayoutPanel2)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabOrder.Name = "tabOrder"
        Me.tabOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabOrder.Size = New System.Drawing.Size(960, 230)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel9.TabItem = Me.TabItem8
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.AttachedControl = Me.TabControlPanel9
        Me.TabItem8.Text = "상담이력"
        Me.tabOrder.Controls.Add(Me.TabControlPanel9)
        Me.tabOrder.Tabs.Add(Me.TabItem8)
        '
        'sprList
        '
        Me.sprList.Name = "sprList"
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ColumnCount = 5
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.Columns.Get(0).Label = "상담일자"
        Me.sprList_Sheet1.Columns.Get(0).Tag = "상담일자"
        Me.sprList_Sheet1.Columns.Get(1).Label = "상담내용"
        Me.sprList_Sheet1.Columns.Get(1).Tag = "상담내용"
        Me.sprList_Sheet1.Columns.Get(2).Label = "상담자"
        Me.sprList_Sheet1.Columns.Get(2).Tag = "상담자"
        Me.sprList_Sheet1.Columns.Get(3).Label = "dup"
        Me.sprList_Sheet1.Columns.Get(3).Tag = "dup"
        Me.sprList_Sheet1.Columns.Get(4).Label = "Auto"
        Me.sprList_Sheet1.Columns.Get(4).Tag = "Auto"
        Me.TabControlPanel9.Controls.Add(Me.sprList)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel10.TabItem = Me.tabiOrder
        Me.tabiOrder.Name = "tabiOrder"
        Me.tabiOrder.AttachedControl = Me.TabControlPanel10
        Me.tabiOrder.Text = "처방"
        Me.tabOrder.Controls.Add(Me.TabControlPanel10)
        Me.tabOrder.Tabs.Add(Me.tabiOrder)
        '
        'sprOrder
        '
        Me.sprOrder.Name = "sprOrder"
        Me.sprOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprOrder.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOrder_처방내역, Me.sprOrder_과거내역, Me.sprOrder_DC처방})
        Me.sprOrder_처방내역.SheetName = "처방내역"
        Me.sprOrder_처방내역.ColumnCount = 10
        Me.sprOrder_처방내역.RowCount = 0
        Me.sprOrder_처방내역.Columns.Get(0).Label = "C"
        Me.sprOrder_처방내역.Columns.Get(0).Tag = "C"
        Me.sprOrder_처방내역.Columns.Get(1).Label = "처방일자"
        Me.sprOrder_처방내역.Columns.Get(1).Tag = "처방일자"
        Me.sprOrder_처방내역.Columns.Get(2).Label = "코드"
        Me.sprOrder_처방내역.Columns.Get(2).Tag = "코드"
        Me.sprOrder_처방내역.Columns.Get(3).Label = "명칭"
        Me.sprOrder_처방내역.Columns.Get(3).Tag = "명칭"
        Me.sprOrder_처방내역.Columns.Get(4).Label = "용법"
        Me.sprOrder_처방내역.Columns.Get(4).Tag = "용법"
        Me.sprOrder_처방내역.Columns.Get(5).Label = "일투"
        Me.sprOrder_처방내역.Columns.Get(5).Tag = "일투"
        Me.sprOrder_처방내역.Columns.Get(6).Label = "D"
        Me.sprOrder_처방내역.Columns.Get(6).Tag = "D"
        Me.sprOrder_처방내역.Columns.Get(7).Label = "총투"
        Me.sprOrder_처방내역.Columns.Get(7).Tag = "총투"
        Me.sprOrder_처방내역.Columns.Get(8).Label = "예"
        Me.sprOrder_처방내역.Columns.Get(8).Tag = "예"
        Me.sprOrder_처방내역.Columns.Get(9).Label = "진료실전달사항"
        Me.sprOrder_처방내역.Columns.Get(9).Tag = "진료실전달사항"
        Me.sprOrder_처방내역.Columns.Get(0).CellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.sprOrder_과거내역.SheetName = "과거내역"
        Me.sprOrder_과거내역.ColumnCount = 10
        Me.sprOrder_과거내역.RowCount = 0
        Me.sprOrder_과거내역.Columns.Get(0).Label = "C"
        Me.sprOrder_과거내역.Columns.Get(0).Tag = "C"
        Me.sprOrder_과거내역.Columns.Get(1).Label = "처방일자"
        Me.sprOrder_과거내역.Columns.Get(1).Tag = "처방일자"
        Me.sprOrder_과거내역.Columns.Get(2).Label = "코드"
        Me.sprOrder_과거내역.Columns.Get(2).Tag = "코드"
        Me.sprOrder_과거내역.Columns.Get(3).Label = "명칭"
        Me.sprOrder_과거내역.Columns.Get(3).Tag = "명칭"
        Me.sprOrder_과거내역.Columns.Get(4).Label = "용법"
        Me.sprOrder_과거내역.Columns.Get(4).Tag = "용법"
        Me.sprOrder_과거내역.Columns.Get(5).Label = "일투"
        Me.sprOrder_과거내역.Columns.Get(5).Tag = "일투"
        Me.sprOrder_과거내역.Columns.Get(6).Label = "D"
        Me.sprOrder_과거내역.Columns.Get(6).Tag = "D"
        Me.sprOrder_과거내역.Columns.Get(7).Label = "총투"
        Me.sprOrder_과거내역.Columns.Get(7).Tag = "총투"
        Me.sprOrder_과거내역.Columns.Get(8).Label = "예"
        Me.sprOrder_과거내역.Columns.Get(8).Tag = "예"
        Me.sprOrder_과거내역.Columns.Get(9).Label = "진료실전달사항"
        Me.sprOrder_과거내역.Columns.Get(9).Tag = "진료실전달사항"
        Me.sprOrder_과거내역.Columns.Get(0).CellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.sprOrder_DC처방.SheetName = "DC처방"
        Me.sprOrder_DC처방.ColumnCount = 10
        Me.sprOrder_DC처방.RowCount = 0
        Me.sprOrder_DC처방.Columns.Get(0).Label = "C"
        Me.sprOrder_DC처방.Columns.Get(0).Tag = "C"
        Me.sprOrder_DC처방.Columns.Get(1).Label = "처방일자"
        Me.sprOrder_DC처방.Columns.Get(1).Tag = "처방일자"
        Me.sprOrder_DC처방.Columns.Get(2).Label = "코드"
        Me.sprOrder_DC처방.Columns.Get(2).Tag = "코드"
        Me.sprOrder_DC처방.Columns.Get(3).Label = "명칭"
        Me.sprOrder_DC처방.Columns.Get(3).Tag = "명칭"
        Me.sprOrder_DC처방.Columns.Get(4).Label = "용법"
        Me.sprOrder_DC처방.Columns.Get(4).Tag = "용법"
        Me.sprOrder_DC처방.Columns.Get(5).Label = "일투"
        Me.sprOrder_DC처방.Columns.Get(5).Tag = "일투"
        Me.sprOrder_DC처방.Columns.Get(6).Label = "D"
        Me.sprOrder_DC처방.Columns.Get(6).Tag = "D"
        Me.sprOrder_DC처방.Columns.Get(7).Label = "총투"
        Me.sprOrder_DC처방.Columns.Get(7).Tag = "총투"
        Me.sprOrder_DC처방.Columns.Get(8).Label = "예"
        Me.sprOrder_DC처방.Columns.Get(8).Tag = "예"
        Me.sprOrder_DC처방.Columns.Get(9).Label = "진료실전달사항"
        Me.sprOrder_DC처방.Columns.Get(9).Tag = "진료실전달사항"
        Me.sprOrder_DC처방.Columns.Get(0).CellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.TabControlPanel10.Controls.Add(Me.sprOrder)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBodyLeftBottom.Name = "pnlBodyLeftBottom"
        Me.pnlBodyLeftBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Size = New System.Drawing.Size(960, 32)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(40, 24)
        Me.LabelX14.Text = "기간"
        Me.LabelX14.Location = New System.Drawing.Point(4, 4)
        Me.LabelX14.Size = New System.Drawing.Size(40, 24)
        Me.PanelEx3.Controls.Add(Me.LabelX14)
        Me.StartDatePicker1.Location = New System.Drawing.Point(48, 4)
        Me.StartDatePicker1.Size = New System.Drawing.Size(110, 24)
        Me.PanelEx3.Controls.Add(Me.StartDatePicker1)
        Me.EndDatePicker1.Location = New System.Drawing.Point(162, 4)
        Me.EndDatePicker1.Size = New System.Drawing.Size(110, 24)
        Me.PanelEx3.Controls.Add(Me.EndDatePicker1)
        Me.btnSearch1.Location = New System.Drawing.Point(276, 4)
        Me.btnSearch1.Size = New System.Drawing.Size(70, 24)
        Me.PanelEx3.Controls.Add(Me.btnSearch1)
        Me.StartDatePicker1.Name = "StartDatePicker1"
        Me.EndDatePicker1.Name = "EndDatePicker1"
        Me.btnSearch1.Name = "btnSearch1"
        Me.btnSearch1.Text = "조회"
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.TabItem = Me.TabItem1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Text = "처방내역"
        Me.Tab1.Controls.Add(Me.TabControlPanel1)
        Me.Tab1.Tabs.Add(Me.TabItem1)
        '
        'DdSpreadB
        '
        Me.DdSpreadB.Name = "DdSpreadB"
        Me.DdSpreadB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DdSpreadB.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDD_B_Sheet1})
        Me.sprDD_B_Sheet1.SheetName = "Sheet1"
        Me.sprDD_B_Sheet1.ColumnCount = 9
        Me.sprDD_B_Sheet1.RowCount = 0
        Me.sprDD_B_Sheet1.Columns.Get(0).Label = "일자"
        Me.sprDD_B_Sheet1.Columns.Get(0).Tag = "일자"
        Me.sprDD_B_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprDD_B_Sheet1.Columns.Get(1).Tag = "코드"
        Me.sprDD_B_Sheet1.Columns.Get(2).Label = "명칭"
        Me.sprDD_B_Sheet1.Columns.Get(2).Tag = "명칭"
        Me.sprDD_B_Sheet1.Columns.Get(3).Label = "용법"
        Me.sprDD_B_Sheet1.Columns.Get(3).Tag = "용법"
        Me.sprDD_B_Sheet1.Columns.Get(4).Label = "일투"
        Me.sprDD_B_Sheet1.Columns.Get(4).Tag = "일투"
        Me.sprDD_B_Sheet1.Columns.Get(5).Label = "D"
        Me.sprDD_B_Sheet1.Columns.Get(5).Tag = "D"
        Me.sprDD_B_Sheet1.Columns.Get(6).Label = "총"
        Me.sprDD_B_Sheet1.Columns.Get(6).Tag = "총"
        Me.sprDD_B_Sheet1.Columns.Get(7).Label = "예"
        Me.sprDD_B_Sheet1.Columns.Get(7).Tag = "예"
        Me.sprDD_B_Sheet1.Columns.Get(8).Label = "G"
        Me.sprDD_B_Sheet1.Columns.Get(8).Tag = "G"
        Me.TabControlPanel1.Controls.Add(Me.DdSpreadB)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.TabItem = Me.tabiSk
        Me.tabiSk.Name = "tabiSk"
        Me.tabiSk.AttachedControl = Me.TabControlPanel2
        Me.tabiSk.Text = "상병내역"
        Me.Tab1.Controls.Add(Me.TabControlPanel2)
        Me.Tab1.Tabs.Add(Me.tabiSk)
        '
        'DdSpreadC
        '
        Me.DdSpreadC.Name = "DdSpreadC"
        Me.DdSpreadC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DdSpreadC.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDD_C_Sheet1})
        Me.sprDD_C_Sheet1.SheetName = "Sheet1"
        Me.sprDD_C_Sheet1.ColumnCount = 9
        Me.sprDD_C_Sheet1.RowCount = 0
        Me.sprDD_C_Sheet1.Columns.Get(0).Label = "일자"
        Me.sprDD_C_Sheet1.Columns.Get(0).Tag = "일자"
        Me.sprDD_C_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprDD_C_Sheet1.Columns.Get(1).Tag = "코드"
        Me.sprDD_C_Sheet1.Columns.Get(2).Label = "명칭"
        Me.sprDD_C_Sheet1.Columns.Get(2).Tag = "명칭"
        Me.sprDD_C_Sheet1.Columns.Get(3).Label = "용법"
        Me.sprDD_C_Sheet1.Columns.Get(3).Tag = "용법"
        Me.sprDD_C_Sheet1.Columns.Get(4).Label = "일투"
        Me.sprDD_C_Sheet1.Columns.Get(4).Tag = "일투"
        Me.sprDD_C_Sheet1.Columns.Get(5).Label = "D"
        Me.sprDD_C_Sheet1.Columns.Get(5).Tag = "D"
        Me.sprDD_C_Sheet1.Columns.Get(6).Label = "총"
        Me.sprDD_C_Sheet1.Columns.Get(6).Tag = "총"
        Me.sprDD_C_Sheet1.Columns.Get(7).Label = "예"
        Me.sprDD_C_Sheet1.Columns.Get(7).Tag = "예"
        Me.sprDD_C_Sheet1.Columns.Get(8).Label = "G"
        Me.sprDD_C_Sheet1.Columns.Get(8).Tag = "G"
        Me.TabControlPanel2.Controls.Add(Me.DdSpreadC)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.TabItem = Me.TabItem3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Text = "경과기록"
        Me.Tab1.Controls.Add(Me.TabControlPanel3)
        Me.Tab1.Tabs.Add(Me.TabItem3)
        '
        'PpSpreadA
        '
        Me.PpSpreadA.Name = "PpSpreadA"
        Me.PpSpreadA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PpSpreadA.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPP_A_Sheet1})
        Me.sprPP_A_Sheet1.SheetName = "Sheet1"
        Me.sprPP_A_Sheet1.ColumnCount = 2
        Me.sprPP_A_Sheet1.RowCount = 0
        Me.sprPP_A_Sheet1.Columns.Get(0).Label = "작성일자"
        Me.sprPP_A_Sheet1.Columns.Get(0).Tag = "작성일자"
        Me.sprPP_A_Sheet1.Columns.Get(1).Label = "내용"
        Me.sprPP_A_Sheet1.Columns.Get(1).Tag = "내용"
        Me.TabControlPanel3.Controls.Add(Me.PpSpreadA)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.TabItem = Me.TabItem4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Text = "의사지시기록"
        Me.Tab1.Controls.Add(Me.TabControlPanel4)
        Me.Tab1.Tabs.Add(Me.TabItem4)
        '
        'PpSpreadB
        '
        Me.PpSpreadB.Name = "PpSpreadB"
        Me.PpSpreadB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PpSpreadB.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPP_B_Sheet1})
        Me.sprPP_B_Sheet1.SheetName = "Sheet1"
        Me.sprPP_B_Sheet1.ColumnCount = 2
        Me.sprPP_B_Sheet1.RowCount = 0
        Me.sprPP_B_Sheet1.Columns.Get(0).Label = "작성일자"
        Me.sprPP_B_Sheet1.Columns.Get(0).Tag = "작성일자"
        Me.sprPP_B_Sheet1.Columns.Get(1).Label = "내용"
        Me.sprPP_B_Sheet1.Columns.Get(1).Tag = "내용"
        Me.TabControlPanel4.Controls.Add(Me.PpSpreadB)
        Me.pnlNs.Name = "pnlNs"
        Me.pnlNs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNs.TabItem = Me.TabItem5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.AttachedControl = Me.pnlNs
        Me.TabItem5.Text = "간호기록"
        Me.Tab1.Controls.Add(Me.pnlNs)
        Me.Tab1.Tabs.Add(Me.TabItem5)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.TabItem = Me.TabItem6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Text = "입퇴원이력"
        Me.Tab1.Controls.Add(Me.TabControlPanel6)
        Me.Tab1.Tabs.Add(Me.TabItem6)
        '
        'ItHistorySpread
        '
        Me.ItHistorySpread.Name = "ItHistorySpread"
        Me.ItHistorySpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItHistorySpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprItHis_Sheet1})
        Me.sprItHis_Sheet1.SheetName = "Sheet1"
        Me.sprItHis_Sheet1.ColumnCount = 6
        Me.sprItHis_Sheet1.RowCount = 0
        Me.sprItHis_Sheet1.Columns.Get(0).Label = "최초입원일"
        Me.sprItHis_Sheet1.Columns.Get(0).Tag = "최초입원일"
        Me.sprItHis_Sheet1.Columns.Get(1).Label = "입원일자"
        Me.sprItHis_Sheet1.Columns.Get(1).Tag = "입원일자"
        Me.sprItHis_Sheet1.Columns.Get(2).Label = "퇴원일자"
        Me.sprItHis_Sheet1.Columns.Get(2).Tag = "퇴원일자"
        Me.sprItHis_Sheet1.Columns.Get(3).Label = "진료실"
        Me.sprItHis_Sheet1.Columns.Get(3).Tag = "진료실"
        Me.sprItHis_Sheet1.Columns.Get(4).Label = "병실"
        Me.sprItHis_Sheet1.Columns.Get(4).Tag = "병실"
        Me.sprItHis_Sheet1.Columns.Get(5).Label = "초재진"
        Me.sprItHis_Sheet1.Columns.Get(5).Tag = "초재진"
        Me.TabControlPanel6.Controls.Add(Me.ItHistorySpread)
        Me.pnlBodyLeftBottom.Controls.Add(Me.Tab1)
        Me.pnlBodyLeftBottom.Controls.Add(Me.PanelEx3)
        Me.pnlLbody.Controls.Add(Me.pnlBodyLeftBottom)
        Me.pnlLbody.Controls.Add(Me.Splitter3)
        Me.pnlLbody.Controls.Add(Me.tabOrder)
        Me.pnlLbody.Controls.Add(Me.Splitter2)
        Me.pnlLbody.Controls.Add(Me.pnlCounsel)
        Me.Panel1.Controls.Add(Me.pnlLbody)
        Me.Panel1.Controls.Add(Me.pnlBodyRightTop)
        '
        'sPnlPsyThraphy: the psychotherapy (인지상담) panel
        '
        Me.sPnlPsyThraphy.Name = "sPnlPsyThraphy"
        Me.sPnlPsyThraphy.Size = New System.Drawing.Size(220, 200)
        Me.sPnlPsyThraphy.Location = New System.Drawing.Point(440, 44)
        Me.IPnlPsyTheraphy.Name = "IPnlPsyTheraphy"
        Me.IPnlPsyTheraphy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPsychiatry_NN021.Name = "btnPsychiatry_NN021"
        Me.btnPsychiatry_NN021.Text = "NN021 개인정신치료"
        Me.btnPsychiatry_NN022.Name = "btnPsychiatry_NN022"
        Me.btnPsychiatry_NN022.Text = "NN022 집단정신치료"
        Me.btnPsychiatry_NN023.Name = "btnPsychiatry_NN023"
        Me.btnPsychiatry_NN023.Text = "NN023 가족치료"
        Me.btnPsychiatry_NN040.Name = "btnPsychiatry_NN040"
        Me.btnPsychiatry_NN040.Text = "NN040 정신요법"
        Me.btnPsychiatry_History.Name = "btnPsychiatry_History"
        Me.btnPsychiatry_History.Text = "치료이력"
        Me.IPnlPsyTheraphy.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPsychiatry_NN021, Me.btnPsychiatry_NN022, Me.btnPsychiatry_NN023, Me.btnPsychiatry_NN040, Me.btnPsychiatry_History})
        Me.sPnlPsyThraphy.Controls.Add(Me.IPnlPsyTheraphy)
        Me.UserFlyOutPanel1.Name = "UserFlyOutPanel1"
        Me.UserFlyOutPanel1.Size = New System.Drawing.Size(220, 70)
        Me.optSet_ibList.Name = "optSet_ibList"
        Me.optSet_ibList.Location = New System.Drawing.Point(8, 8)
        Me.optSet_ibList.Size = New System.Drawing.Size(200, 24)
        Me.optSet_ibList.Text = "기본 목록: 재원환자"
        Me.optSet_orderList.Name = "optSet_orderList"
        Me.optSet_orderList.Location = New System.Drawing.Point(8, 36)
        Me.optSet_orderList.Size = New System.Drawing.Size(200, 24)
        Me.optSet_orderList.Text = "기본 목록: 처방환자"
        Me.UserFlyOutPanel1.Controls.Add(Me.optSet_ibList)
        Me.UserFlyOutPanel1.Controls.Add(Me.optSet_orderList)
        Me.Flyout1.Content = Me.UserFlyOutPanel1
        Me.Flyout1.TargetControl = Me.btnSetting
        Me.EmrFormContextMenuStrip1.Name = "EmrFormContextMenuStrip1"
        Me.popUpMenu.Name = "popUpMenu"
        Me.tmrOrderList.Interval = 60000
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Visible = False
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Visible = False
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Visible = False
        '
        'frmSocialWork
        '
        Me.ClientSize = New System.Drawing.Size(1400, 860)
        Me.Controls.Add(Me.sPnlPsyThraphy)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.pnlList)
        Me.Controls.Add(Me.PanelEx1)
        Me.Name = "frmSocialWork"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "사회사업실"
        Me.ResumeLayout(False)
    End Sub

End Class
