Partial Class FrmEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    ' The designer part of FrmEMRMulri (물리치료실): the side menu tabs (sTabMenu) with their
    ' slide-out menu (SlidePanel1); the command bar; on the left the date, the calendar (sprCal) and
    ' the patient list (TabMulri 외래/입원/전체 over sprMulri: 대기/진행/완료); on the right the
    ' patient, the memo boxes, the treatment tabs (tabPT: 치료 = sprHis 처방내역/과거내역/DC처방,
    ' 경과기록 = sprProgressHistory) beside the diagnoses (sprSk) and the visit counts.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DotNetBarManager1 = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.DockSite1 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite2 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite3 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite4 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite5 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite6 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite7 = New DevComponents.DotNetBar.DockSite()
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite()
        Me.DockContainerItem1 = New DevComponents.DotNetBar.DockContainerItem()
        Me.sTabMenu = New DevComponents.DotNetBar.SuperTabStrip()
        Me.stiSearch = New DevComponents.DotNetBar.SuperTabItem()
        Me.stiMsg = New DevComponents.DotNetBar.SuperTabItem()
        Me.stiSchedule = New DevComponents.DotNetBar.SuperTabItem()
        Me.stiEtc = New DevComponents.DotNetBar.SuperTabItem()
        Me.stiForm = New DevComponents.DotNetBar.SuperTabItem()
        Me.SlidePanel1 = New DevComponents.DotNetBar.Controls.SlidePanel()
        Me.iPnlMenu = New DevComponents.DotNetBar.ItemPanel()
        Me.btnGumsaJo = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMGumsaJo = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDemon = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMessage = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPtBase = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPtCode = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPtSchedule = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPtSchedueStastics = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPtPatientStastics = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPtSickDateList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPtBaseSchedule = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPtScheduleDateList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnGallevelGae = New DevComponents.DotNetBar.ButtonItem()
        Me.btnListPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMMSE = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.대장출력 = New DevComponents.DotNetBar.ButtonItem()
        Me.지원실출력 = New DevComponents.DotNetBar.ButtonItem()
        Me.경과기록리스트 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdNext = New DevComponents.DotNetBar.ButtonX()
        Me.cmdProcess = New DevComponents.DotNetBar.ButtonX()
        Me.btnReSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnSchedulelist = New DevComponents.DotNetBar.ButtonX()
        Me.btn스케줄_오더만전송취소 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPtOrderList = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.cmdMeditong = New DevComponents.DotNetBar.ButtonX()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.lbBarCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtBarcode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.dtpTDBDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.cmbBeep = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.sprCal = New FarPoint.Win.Spread.FpSpread()
        Me.sprCal_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter9 = New System.Windows.Forms.Splitter()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.TabMulri = New DevComponents.DotNetBar.SuperTabStrip()
        Me.stabitem = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.sprMulri = New FarPoint.Win.Spread.FpSpread()
        Me.sprMulri_외래대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprMulri_외래진행 = New FarPoint.Win.Spread.SheetView()
        Me.sprMulri_외래완료 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.txtChartNum = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblJumin = New DevComponents.DotNetBar.LabelX()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbYuhyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblJuJinchal = New DevComponents.DotNetBar.LabelX()
        Me.cmbJuJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtHpTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJuso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.ltxtBsCode = New cspControls.LabeldTextBox()
        Me.sprPState = New FarPoint.Win.Spread.FpSpread()
        Me.sprPState_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.txtTki = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.txtJujung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.pnlMemo = New DevComponents.DotNetBar.PanelEx()
        Me.txtMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.BtnPastMemo1 = New BtnPastMemo()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.txtDayJung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter6 = New System.Windows.Forms.Splitter()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        Me.txtWardMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tabPT = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabiProgressNote = New DevComponents.DotNetBar.SuperTabItem()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.sprHis = New FarPoint.Win.Spread.FpSpread()
        Me.sprHis_처방내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprHis_과거내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprHis_과거메모 = New FarPoint.Win.Spread.SheetView()
        Me.sprProgressHistory = New FarPoint.Win.Spread.FpSpread()
        Me.sprProgressHistory_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Dim sprProgressHistory_상용구 As New FarPoint.Win.Spread.SheetView()
        Me.Splitter7 = New System.Windows.Forms.Splitter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.txtIbMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.txtWeMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Splitter8 = New System.Windows.Forms.Splitter()
        Me.sprSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.보류 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.보류취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.임시보류 = New System.Windows.Forms.ToolStripMenuItem()
        Me.완전보류 = New System.Windows.Forms.ToolStripMenuItem()
        Me.대기상태로 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.환자정보보기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.접수시간변경 = New System.Windows.Forms.ToolStripMenuItem()
        Me.처방팝업 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.모두선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.모두선택해제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.해당코드선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.해당코드해제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.시간삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlyoutSetting = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.flyPnlSetting = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.defaultWeibControl = New User환자리스트_입원외래설정()
        Me.EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip(Me.components)
        Dim spreads = {Me.sprCal, Me.sprMulri, Me.sprPState, Me.sprHis, Me.sprProgressHistory, Me.sprSk}
        Dim sheetsAll = {Me.sprCal_Sheet1, Me.sprMulri_외래대기, Me.sprMulri_외래진행, Me.sprMulri_외래완료, Me.sprPState_Sheet1,
                         Me.sprHis_처방내역, Me.sprHis_과거내역, Me.sprHis_과거메모, Me.sprProgressHistory_Sheet1, sprProgressHistory_상용구, Me.sprSk_Sheet1}
        For Each s In spreads
            CType(s, System.ComponentModel.ISupportInitialize).BeginInit()
        Next
        For Each s In sheetsAll
            CType(s, System.ComponentModel.ISupportInitialize).BeginInit()
        Next
        CType(Me.sTabMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMulri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grids
        '
        ' sprMulri: the patient list, one sheet per state; the code finds most columns by name and
        ' shows or hides 외.입 (5) and 병실 (7) by the selected tab.
        Dim listCaptions = {"차트번호", "유형", "수진자", "성", "나이", "외.입", "진", "병실", "시간", "수납여부", "처방일자", "구분", "내원사유",
                            "UserName", "gdAuto", "사업", "jrAuto", "보류", "정액"}
        Dim listWidths = New Single() {70, 40, 60, 25, 35, 40, 35, 60, 45, 60, 80, 40, 150, 60, 50, 50, 50, 30, 40}
        Dim listSheets = {Me.sprMulri_외래대기, Me.sprMulri_외래진행, Me.sprMulri_외래완료}
        Dim listNames = {"외래대기", "외래진행", "외래완료"}
        For s As Integer = 0 To listSheets.Length - 1
            listSheets(s).Reset()
            listSheets(s).SheetName = listNames(s)
            SetColumns(listSheets(s), listCaptions, listWidths)
            For Each hidden In {"gdAuto", "사업", "jrAuto", "보류", "UserName"}
                listSheets(s).Columns(hidden).Visible = False
            Next
            listSheets(s).OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Next
        SetSpread(Me.sprMulri, "sprMulri", listSheets)
        Me.sprMulri.ContextMenuStrip = Me.보류

        ' sprHis: 처방내역 (the day's treatments: check, code ... start and end time), 과거내역 (earlier
        ' treatments), DC처방 (the cancelled treatments of the day; also the memo history).
        Me.sprHis_처방내역.Reset()
        Me.sprHis_처방내역.SheetName = "처방내역"
        SetColumns(Me.sprHis_처방내역, {"Chk", "코드", "용법", "명     칭", "일투", "D", "Dup", "시작", "종료", "진료실전달사항", "UserName",
                                     "Dup1", "Chauto", "Jyauto", "oYongbup", "oilto", "plAuto", "Etc3"},
                   New Single() {30, 60, 40, 220, 40, 25, 30, 45, 45, 180, 60, 30, 40, 40, 40, 40, 40, 30})
        Me.sprHis_처방내역.Columns.Get(0).CellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.sprHis_처방내역.Columns.Get(0).Locked = False
        Me.sprHis_처방내역.Columns.Get(9).Locked = False
        For c As Integer = 11 To 17
            Me.sprHis_처방내역.Columns.Get(c).Visible = False
        Next
        Me.sprHis_과거내역.Reset()
        Me.sprHis_과거내역.SheetName = "과거내역"
        SetColumns(Me.sprHis_과거내역, {"처방일자", "치료일자", "코드", "용법", "명     칭", "일투", "D", "Dup", "시작", "종료", "진료실전달사항", "UserName", "확인자"},
                   New Single() {80, 80, 60, 40, 200, 40, 25, 30, 45, 45, 160, 60, 60})
        Me.sprHis_과거메모.Reset()
        Me.sprHis_과거메모.SheetName = "DC처방"
        SetColumns(Me.sprHis_과거메모, {"코드", "용법", "명     칭", "일투", "D", "진료실전달사항", "UserName", "Dup1", "Chauto", "Jyauto"},
                   New Single() {80, 40, 220, 40, 25, 180, 60, 30, 40, 40})
        SetSpread(Me.sprHis, "sprHis", {Me.sprHis_처방내역, Me.sprHis_과거내역, Me.sprHis_과거메모})

        ' sprProgressHistory: 경과기록 (the patient's progress notes) and 상용구 (the phrases, under their group rows).
        Me.sprProgressHistory_Sheet1.Reset()
        Me.sprProgressHistory_Sheet1.SheetName = "경과기록"
        SetColumns(Me.sprProgressHistory_Sheet1, {"일자", "코드", "명칭", "경과기록", "Auto"}, New Single() {80, 60, 160, 400, 0})
        Me.sprProgressHistory_Sheet1.Columns.Get(3).CellType = New FarPoint.Win.Spread.CellType.TextCellType() With {.Multiline = True, .WordWrap = True}
        Me.sprProgressHistory_Sheet1.Columns.Get(4).Visible = False
        sprProgressHistory_상용구.Reset()
        sprProgressHistory_상용구.SheetName = "상용구"
        SetColumns(sprProgressHistory_상용구, {"", "코드", "명칭", "분류"}, New Single() {24, 60, 400, 0})
        sprProgressHistory_상용구.Columns.Get(0).CellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        sprProgressHistory_상용구.Columns.Get(0).Locked = False
        sprProgressHistory_상용구.Columns.Get(3).Visible = False
        SetSpread(Me.sprProgressHistory, "sprProgressHistory", {Me.sprProgressHistory_Sheet1, sprProgressHistory_상용구})

        ' sprSk: the diagnoses of the visit.
        Me.sprSk_Sheet1.Reset()
        Me.sprSk_Sheet1.SheetName = "Sheet1"
        SetColumns(Me.sprSk_Sheet1, {"코드", "명     칭", "P", "과", "개시일자", "결", "상", "특정기호", "UserName"},
                   New Single() {60, 180, 20, 30, 70, 20, 20, 60, 60})
        SetSpread(Me.sprSk, "sprSk", {Me.sprSk_Sheet1})

        ' sprPState: the patient's state, each value in the cell whose Tag is its name (InfoSet).
        Me.sprPState_Sheet1.Reset()
        Me.sprPState_Sheet1.SheetName = "Sheet1"
        Me.sprPState_Sheet1.ColumnCount = 12
        Me.sprPState_Sheet1.RowCount = 2
        Me.sprPState_Sheet1.ColumnHeader.Visible = False
        Me.sprPState_Sheet1.RowHeader.Visible = False
        Me.sprPState_Sheet1.AddSpanCell(0, 2, 1, 10)
        Me.sprPState_Sheet1.AddSpanCell(0, 0, 1, 2)
        Me.sprPState_Sheet1.Cells.Get(0, 0).Value = "환자정보:"
        Me.sprPState_Sheet1.Cells.Get(0, 2).Tag = "환자정보"
        Dim states = {"낙상", "욕창", "통증", "MMSE", "GDS", "CDR"}
        For k As Integer = 0 To states.Length - 1
            Me.sprPState_Sheet1.Cells.Get(1, k * 2).Value = states(k) & ":"
            Me.sprPState_Sheet1.Cells.Get(1, k * 2 + 1).Tag = states(k)
        Next
        For c As Integer = 0 To 11
            Me.sprPState_Sheet1.Columns.Get(c).Width = If(c Mod 2 = 0, 40.0!, 50.0!)
            Me.sprPState_Sheet1.Columns.Get(c).Locked = True
        Next
        SetSpread(Me.sprPState, "sprPState", {Me.sprPState_Sheet1})
        Me.sprPState.Dock = System.Windows.Forms.DockStyle.None

        ' sprCal: the month calendar, two columns a day (day and count), six weeks (Makecal_Dic fills it).
        Me.sprCal_Sheet1.Reset()
        Me.sprCal_Sheet1.SheetName = "Sheet1"
        Me.sprCal_Sheet1.ColumnCount = 14
        Me.sprCal_Sheet1.RowCount = 6
        Me.sprCal_Sheet1.RowHeader.Visible = False
        Dim days = {"일", "월", "화", "수", "목", "금", "토"}
        For d As Integer = 0 To 6
            Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, d * 2).ColumnSpan = 2
            Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, d * 2).Value = days(d)
            Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, d * 2 + 1).Value = days(d)
            If d = 0 Then Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Red
            If d = 6 Then Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ForeColor = System.Drawing.Color.Blue
            Me.sprCal_Sheet1.Columns.Get(d * 2).Width = 22.0!
            Me.sprCal_Sheet1.Columns.Get(d * 2 + 1).Width = 28.0!
        Next
        SetSpread(Me.sprCal, "sprCal", {Me.sprCal_Sheet1})
        Me.sprCal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.sprCal.Height = 150
        '
        'sTabMenu and SlidePanel1: the side menu (tags: 0 조회, 1 쪽지, 2 기타, 3 스케줄, F 서식)
        '
        Dim menuTabs = {Me.stiSearch, Me.stiMsg, Me.stiSchedule, Me.stiEtc, Me.stiForm}
        Dim menuTabNames = {"stiSearch", "stiMsg", "stiSchedule", "stiEtc", "stiForm"}
        Dim menuTabTexts = {"조" & vbCrLf & "회", "쪽" & vbCrLf & "지", "스" & vbCrLf & "케" & vbCrLf & "줄", "기" & vbCrLf & "타", "서" & vbCrLf & "식"}
        Dim menuTabTags = {"0", "1", "3", "2", "F"}
        For t As Integer = 0 To menuTabs.Length - 1
            menuTabs(t).GlobalItem = False
            menuTabs(t).Name = menuTabNames(t)
            menuTabs(t).Tag = menuTabTags(t)
            menuTabs(t).Text = menuTabTexts(t)
        Next
        Me.sTabMenu.AutoSelectAttachedControl = False
        Me.sTabMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.sTabMenu.Name = "sTabMenu"
        Me.sTabMenu.ReorderTabsEnabled = False
        Me.sTabMenu.Size = New System.Drawing.Size(34, 861)
        Me.sTabMenu.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.sTabMenu.Tabs.AddRange(menuTabs)
        Dim menuItems = {Me.btnGumsaJo, Me.btnMGumsaJo, Me.btnDemon, Me.btnMessage, Me.btnPtBase, Me.btnPtCode, Me.btnPtSchedule,
                         Me.btnPtSchedueStastics, Me.btnPtPatientStastics, Me.btnPtSickDateList, Me.btnPtBaseSchedule,
                         Me.btnPtScheduleDateList, Me.btnGallevelGae, Me.btnListPrint, Me.btnMMSE}
        Dim menuNames = {"btnGumsaJo", "btnMGumsaJo", "btnDemon", "btnMessage", "btnPtBase", "btnPtCode", "btnPtSchedule",
                         "btnPtSchedueStastics", "btnPtPatientStastics", "btnPtSickDateList", "btnPtBaseSchedule",
                         "btnPtScheduleDateList", "btnGallevelGae", "btnListPrint", "btnMMSE"}
        Dim menuTexts = {"검사조회", "다중검사조회", "데몬", "쪽지", "기초등록", "코드등록", "스케줄", "스케줄통계", "환자통계", "발병일자목록",
                         "기초스케줄", "일자별스케줄", "갈레벨(개)", "목록출력", "MMSE"}
        Dim menuTags = {"0", "0", "1", "1", "3", "3", "3", "3", "3", "3", "3", "3", "2", "2", "2"}
        For m As Integer = 0 To menuItems.Length - 1
            menuItems(m).GlobalItem = False
            menuItems(m).Name = menuNames(m)
            menuItems(m).Tag = menuTags(m)
            menuItems(m).Text = menuTexts(m)
        Next
        Me.iPnlMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iPnlMenu.Items.AddRange(menuItems)
        Me.iPnlMenu.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.iPnlMenu.Name = "iPnlMenu"
        Me.SlidePanel1.Controls.Add(Me.iPnlMenu)
        Me.SlidePanel1.Name = "SlidePanel1"
        Me.SlidePanel1.Size = New System.Drawing.Size(180, 420)
        '
        'Panel6: the command bar
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1230, 38)
        Me.lbBarCode.Location = New System.Drawing.Point(6, 11)
        Me.lbBarCode.Name = "lbBarCode"
        Me.lbBarCode.Text = "바코드"
        Me.lbBarCode.Visible = False
        Me.txtBarcode.Location = New System.Drawing.Point(50, 8)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(120, 22)
        Me.txtBarcode.Visible = False
        Me.Panel6.Controls.Add(Me.lbBarCode)
        Me.Panel6.Controls.Add(Me.txtBarcode)
        Dim buttons = {Me.cmdExit, Me.cmdPrint, Me.cmdCancel, Me.cmdSave, Me.cmdNext, Me.cmdProcess, Me.btnReSave, Me.btnSchedulelist,
                       Me.btnPtOrderList, Me.btnViewer, Me.cmdMeditong, Me.btnSetting}
        Dim buttonNames = {"cmdExit", "cmdPrint", "cmdCancel", "cmdSave", "cmdNext", "cmdProcess", "btnReSave", "btnSchedulelist",
                           "btnPtOrderList", "btnViewer", "cmdMeditong", "btnSetting"}
        Dim buttonTexts = {"닫기", "출력", "취소", "저장", "다음", "진행", "재저장", "스케줄", "오더목록", "뷰어", "메디통", "설정"}
        Dim xRight As Integer = 1226
        For b As Integer = 0 To buttons.Length - 1
            buttons(b).AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
            buttons(b).Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
            buttons(b).ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
            buttons(b).Name = buttonNames(b)
            buttons(b).Size = New System.Drawing.Size(70, 30)
            buttons(b).Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
            buttons(b).TabIndex = b
            buttons(b).Text = buttonTexts(b)
            xRight -= 72
            buttons(b).Location = New System.Drawing.Point(xRight, 4)
            Me.Panel6.Controls.Add(buttons(b))
        Next
        Dim subItems = {Me.btn화면저장, Me.btn화면초기화, Me.대장출력, Me.지원실출력, Me.경과기록리스트, Me.btn스케줄_오더만전송취소}
        Dim subNames = {"btn화면저장", "btn화면초기화", "대장출력", "지원실출력", "경과기록리스트", "btn스케줄_오더만전송취소"}
        Dim subTexts = {"화면저장", "화면초기화", "대장출력", "지원실출력", "경과기록리스트", "스케줄 오더만 전송취소"}
        For i As Integer = 0 To subItems.Length - 1
            subItems(i).GlobalItem = False
            subItems(i).Name = subNames(i)
            subItems(i).Text = subTexts(i)
        Next
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.cmdPrint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.대장출력, Me.지원실출력, Me.경과기록리스트})
        Me.btnSchedulelist.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn스케줄_오더만전송취소})
        '
        'flyPnlSetting: the default list tab (외래/입원/전체) under btnSetting
        '
        Me.defaultWeibControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.defaultWeibControl.Name = "defaultWeibControl"
        Me.GroupControl1.Controls.Add(Me.defaultWeibControl)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Text = "환자리스트 기본 탭"
        Me.FlyoutPanelControl1.Controls.Add(Me.GroupControl1)
        Me.FlyoutPanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.flyPnlSetting.Controls.Add(Me.FlyoutPanelControl1)
        Me.flyPnlSetting.Name = "flyPnlSetting"
        Me.flyPnlSetting.OwnerControl = Me.btnSetting
        Me.flyPnlSetting.Size = New System.Drawing.Size(240, 90)
        Me.FlyoutSetting.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.AutoHide
        Me.FlyoutSetting.DropShadow = False
        Me.FlyoutSetting.Parent = Me
        Me.EmrFormContextMenuStrip1.Name = "EmrFormContextMenuStrip1"
        '
        'Panel4: date, calendar and the patient list
        '
        Me.dtpTDBDate.Location = New System.Drawing.Point(4, 6)
        Me.dtpTDBDate.Name = "dtpTDBDate"
        Me.dtpTDBDate.Size = New System.Drawing.Size(110, 22)
        Me.cmbGubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGubun.Location = New System.Drawing.Point(118, 6)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(100, 22)
        Me.LabelX29.Location = New System.Drawing.Point(226, 6)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(50, 22)
        Me.LabelX29.Text = "알림음"
        Me.cmbBeep.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBeep.Location = New System.Drawing.Point(278, 6)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Size = New System.Drawing.Size(120, 22)
        Me.PanelEx3.Controls.AddRange(New System.Windows.Forms.Control() {Me.sprCal, Me.dtpTDBDate, Me.cmbGubun, Me.LabelX29, Me.cmbBeep})
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(425, 186)
        Me.Splitter9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter9.Name = "Splitter9"
        Dim listTabs = {Me.stabitem, Me.SuperTabItem2, Me.SuperTabItem3}
        Dim listTabNames = {"stabitem", "SuperTabItem2", "SuperTabItem3"}
        Dim listTabTexts = {"외래", "입원", "전체"}
        For t As Integer = 0 To listTabs.Length - 1
            listTabs(t).GlobalItem = False
            listTabs(t).Name = listTabNames(t)
            listTabs(t).Text = listTabTexts(t)
        Next
        Me.TabMulri.AutoSelectAttachedControl = False
        Me.TabMulri.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabMulri.Name = "TabMulri"
        Me.TabMulri.Size = New System.Drawing.Size(425, 26)
        Me.TabMulri.Tabs.AddRange(listTabs)
        Me.PanelEx5.Controls.Add(Me.sprMulri)
        Me.PanelEx5.Controls.Add(Me.TabMulri)
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Name = "PanelEx5"
        Me.Panel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelEx5, Me.Splitter9, Me.PanelEx3})
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(425, 823)
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter1.Name = "Splitter1"
        '
        'PanelEx1: the patient
        '
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(805, 120)
        Dim infoRows = {
            New Object() {Me.LabelX12, "차트번호", Me.txtChartNum, 80, Me.LabelX13, "수진자명", Me.txtSuname, 80, Me.txtSex, 30, Me.txtNai, 40,
                          Me.lblJumin, 130, Me.LabelX2, "유형", Me.cmbYuhyung, 110},
            New Object() {Me.LabelX4, "진료실", Me.cmbJinchal, 150, Me.lblJuJinchal, 60, Me.cmbJuJinchal, 120, Me.LabelX14, "전화", Me.txtTel, 100, Me.txtHpTel, 100},
            New Object() {Me.LabelX11, "주소", Me.txtJuso, 420, Me.ltxtBsCode, 200}}
        For r As Integer = 0 To infoRows.Length - 1
            Dim x As Integer = 4
            Dim k As Integer = 0
            Do While k < infoRows(r).Length
                Dim ctl As System.Windows.Forms.Control = CType(infoRows(r)(k), System.Windows.Forms.Control)
                Dim w As Integer
                If TypeOf infoRows(r)(k + 1) Is String Then
                    ctl.Text = CStr(infoRows(r)(k + 1))
                    w = 56
                Else
                    w = CInt(infoRows(r)(k + 1))
                End If
                ctl.Location = New System.Drawing.Point(x, 6 + r * 26)
                ctl.Size = New System.Drawing.Size(w, 22)
                x += w + 4
                Me.PanelEx1.Controls.Add(ctl)
                k += 2
            Loop
        Next
        Me.txtChartNum.Name = "txtChartNum" : Me.txtSuname.Name = "txtSuname" : Me.txtSex.Name = "txtSex" : Me.txtNai.Name = "txtNai"
        Me.lblJumin.Name = "lblJumin" : Me.cmbYuhyung.Name = "cmbYuhyung" : Me.cmbJinchal.Name = "cmbJinchal" : Me.cmbJuJinchal.Name = "cmbJuJinchal"
        Me.txtTel.Name = "txtTel" : Me.txtHpTel.Name = "txtHpTel" : Me.txtJuso.Name = "txtJuso" : Me.ltxtBsCode.Name = "ltxtBsCode"
        Me.lblJuJinchal.Name = "lblJuJinchal"
        Me.lblJuJinchal.Text = "주진료의"
        Me.lblJuJinchal.Visible = False
        Me.cmbJuJinchal.Visible = False
        Me.ltxtBsCode.LabelText = "병실"
        Me.ltxtBsCode.LabelWidth = 40
        Me.sprPState.Location = New System.Drawing.Point(4, 82)
        Me.sprPState.Size = New System.Drawing.Size(560, 36)
        Me.PanelEx1.Controls.Add(Me.sprPState)
        '
        'Panel1: the memo boxes (특기사항, 주증, 메모, 일일정리, 병동메모)
        '
        Dim memoPanels = {Me.PanelEx7, Me.PanelEx4, Me.pnlMemo, Me.PanelEx6, Me.PanelEx10}
        Dim memoPanelNames = {"PanelEx7", "PanelEx4", "pnlMemo", "PanelEx6", "PanelEx10"}
        Dim memoBoxes = {Me.txtTki, Me.txtJujung, Me.txtMemo, Me.txtDayJung, Me.txtWardMemo}
        Dim memoBoxNames = {"txtTki", "txtJujung", "txtMemo", "txtDayJung", "txtWardMemo"}
        Dim memoTexts = {"특기사항", "주증상", "메모", "일일정리", "병동메모"}
        Dim memoSplitters = {Me.Splitter3, Me.Splitter4, Me.Splitter5, Me.Splitter6}
        For m As Integer = 0 To memoPanels.Length - 1
            memoBoxes(m).Dock = System.Windows.Forms.DockStyle.Fill
            memoBoxes(m).Name = memoBoxNames(m)
            memoPanels(m).Controls.Add(memoBoxes(m))
            memoPanels(m).Name = memoPanelNames(m)
            memoPanels(m).Text = memoTexts(m)
            memoPanels(m).Dock = If(m = memoPanels.Length - 1, System.Windows.Forms.DockStyle.Fill, System.Windows.Forms.DockStyle.Left)
            memoPanels(m).Width = 180
        Next
        Me.BtnPastMemo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtnPastMemo1.Name = "BtnPastMemo1"
        Me.BtnPastMemo1.Size = New System.Drawing.Size(180, 22)
        Me.BtnPastMemo1.Text = "지난 메모"
        Me.pnlMemo.Controls.Add(Me.BtnPastMemo1)
        For s As Integer = 0 To memoSplitters.Length - 1
            memoSplitters(s).Dock = System.Windows.Forms.DockStyle.Left
            memoSplitters(s).Name = "Splitter" & (s + 3)
        Next
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelEx10, Me.Splitter6, Me.PanelEx6, Me.Splitter5, Me.pnlMemo, Me.Splitter4,
                                                                        Me.PanelEx4, Me.Splitter3, Me.PanelEx7})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(805, 130)
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Name = "Splitter2"
        '
        'Panel2: tabPT (치료 / 경과기록) beside the diagnoses and the visit counts (Panel3)
        '
        Me.SuperTabItem5.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabItem5.GlobalItem = False
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "치료"
        Me.tabiProgressNote.AttachedControl = Me.SuperTabControlPanel6
        Me.tabiProgressNote.GlobalItem = False
        Me.tabiProgressNote.Name = "tabiProgressNote"
        Me.tabiProgressNote.Text = "경과기록"
        Me.SuperTabControlPanel5.Controls.Add(Me.sprHis)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItem5
        Me.PanelEx8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(500, 22)
        Me.PanelEx8.Text = "경과기록 (상용구 탭을 누르면 상용구를 불러옵니다)"
        Me.SuperTabControlPanel6.Controls.Add(Me.sprProgressHistory)
        Me.SuperTabControlPanel6.Controls.Add(Me.PanelEx8)
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.TabItem = Me.tabiProgressNote
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.tabPT.Controls.Add(Me.SuperTabControlPanel5)
        Me.tabPT.Controls.Add(Me.SuperTabControlPanel6)
        Me.tabPT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPT.Name = "tabPT"
        Me.tabPT.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem5, Me.tabiProgressNote})
        Me.tabPT.SelectedTabIndex = 0
        Me.sprHis.ContextMenuStrip = Me.처방팝업
        Me.LabelX38.Location = New System.Drawing.Point(4, 6)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(40, 22)
        Me.LabelX38.Text = "입원"
        Me.txtIbMonhap.Location = New System.Drawing.Point(48, 6)
        Me.txtIbMonhap.Name = "txtIbMonhap"
        Me.txtIbMonhap.Size = New System.Drawing.Size(60, 22)
        Me.txtIbDayhap.Location = New System.Drawing.Point(112, 6)
        Me.txtIbDayhap.Name = "txtIbDayhap"
        Me.txtIbDayhap.Size = New System.Drawing.Size(60, 22)
        Me.LabelX39.Location = New System.Drawing.Point(4, 32)
        Me.LabelX39.Name = "LabelX39"
        Me.LabelX39.Size = New System.Drawing.Size(40, 22)
        Me.LabelX39.Text = "외래"
        Me.txtWeMonhap.Location = New System.Drawing.Point(48, 32)
        Me.txtWeMonhap.Name = "txtWeMonhap"
        Me.txtWeMonhap.Size = New System.Drawing.Size(60, 22)
        Me.txtWeDayhap.Location = New System.Drawing.Point(112, 32)
        Me.txtWeDayhap.Name = "txtWeDayhap"
        Me.txtWeDayhap.Size = New System.Drawing.Size(60, 22)
        Me.PanelEx9.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelX38, Me.txtIbMonhap, Me.txtIbDayhap, Me.LabelX39, Me.txtWeMonhap, Me.txtWeDayhap})
        Me.PanelEx9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(320, 60)
        Me.Splitter8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter8.Name = "Splitter8"
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.sprSk, Me.Splitter8, Me.PanelEx9})
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(320, 560)
        Me.Splitter7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter7.Name = "Splitter7"
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabPT, Me.Splitter7, Me.Panel3})
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel2, Me.Splitter2, Me.Panel1, Me.PanelEx1})
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Name = "Panel5"
        '
        'Context menus: 보류 (the patient list) and 처방팝업 (the treatments); 보류 tells its items apart by Name.
        '
        Dim holdItems = {Me.보류취소, Me.임시보류, Me.완전보류, Me.대기상태로, Me.환자정보보기, Me.접수시간변경}
        Dim holdNames = {"보류취소", "임시보류", "완전보류", "대기상태로", "환자정보보기", "접수시간변경"}
        Dim holdTexts = {"보류취소", "임시보류", "완전보류", "대기상태로", "환자정보보기", "접수시간변경"}
        For i As Integer = 0 To holdItems.Length - 1
            holdItems(i).Name = holdNames(i)
            holdItems(i).Text = holdTexts(i)
        Next
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.보류.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.보류취소, Me.임시보류, Me.완전보류, Me.대기상태로, Me.ToolStripSeparator1,
                                                                       Me.환자정보보기, Me.접수시간변경})
        Me.보류.Name = "보류"
        Dim orderItems = {Me.모두선택, Me.모두선택해제, Me.해당코드선택, Me.해당코드해제, Me.시간삭제}
        Dim orderNames = {"모두선택", "모두선택해제", "해당코드선택", "해당코드해제", "시간삭제"}
        For i As Integer = 0 To orderItems.Length - 1
            orderItems(i).Name = orderNames(i)
            orderItems(i).Text = orderNames(i)
        Next
        Me.처방팝업.Items.AddRange(orderItems)
        Me.처방팝업.Name = "처방팝업"
        '
        'Docking (the form keeps the bar manager's dock sites empty at its edges)
        '
        Dim docks = {Me.DockSite1, Me.DockSite2, Me.DockSite3, Me.DockSite4, Me.DockSite5, Me.DockSite6, Me.DockSite7, Me.DockSite8}
        Dim dockStyles = {System.Windows.Forms.DockStyle.Left, System.Windows.Forms.DockStyle.Right, System.Windows.Forms.DockStyle.Top,
                          System.Windows.Forms.DockStyle.Bottom, System.Windows.Forms.DockStyle.Left, System.Windows.Forms.DockStyle.Right,
                          System.Windows.Forms.DockStyle.Top, System.Windows.Forms.DockStyle.Bottom}
        For d As Integer = 0 To docks.Length - 1
            docks(d).Dock = dockStyles(d)
            docks(d).Name = "DockSite" & (d + 1)
            docks(d).Size = New System.Drawing.Size(0, 0)
        Next
        Me.DockContainerItem1.Name = "DockContainerItem1"
        Me.DockContainerItem1.Text = "기타메뉴"
        Me.DotNetBarManager1.LeftDockSite = Me.DockSite1
        Me.DotNetBarManager1.RightDockSite = Me.DockSite2
        Me.DotNetBarManager1.TopDockSite = Me.DockSite3
        Me.DotNetBarManager1.BottomDockSite = Me.DockSite4
        Me.DotNetBarManager1.ToolbarLeftDockSite = Me.DockSite5
        Me.DotNetBarManager1.ToolbarRightDockSite = Me.DockSite6
        Me.DotNetBarManager1.ToolbarTopDockSite = Me.DockSite7
        Me.DotNetBarManager1.ToolbarBottomDockSite = Me.DockSite8
        Me.DotNetBarManager1.ParentForm = Me
        Me.Timer1.Interval = 10000
        '
        'pnlMain and FrmEMRMulri
        '
        Me.pnlMain.Controls.AddRange(New System.Windows.Forms.Control() {Me.SlidePanel1, Me.Panel5, Me.Splitter1, Me.Panel4, Me.Panel6})
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Name = "pnlMain"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 861)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.sTabMenu)
        Me.Controls.AddRange(docks)
        Me.Controls.Add(Me.flyPnlSetting)
        Me.Name = "FrmEMRMulri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "물리치료실"
        For Each s In sheetsAll
            CType(s, System.ComponentModel.ISupportInitialize).EndInit()
        Next
        For Each s In spreads
            CType(s, System.ComponentModel.ISupportInitialize).EndInit()
        Next
        CType(Me.tabPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabMulri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sTabMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>Column captions and widths of a designer sheet, with no rows.</summary>
    Private Shared Sub SetColumns(sheet As FarPoint.Win.Spread.SheetView, captions As String(), widths As Single())
        sheet.ColumnCount = captions.Length
        sheet.RowCount = 0
        For c As Integer = 0 To captions.Length - 1
            sheet.ColumnHeader.Cells.Get(0, c).Value = captions(c)
            sheet.Columns.Get(c).Label = captions(c)
            sheet.Columns.Get(c).Width = widths(c)
            sheet.Columns.Get(c).Visible = widths(c) > 0
            sheet.Columns.Get(c).Locked = True
        Next
    End Sub

    ''' <summary>A designer grid filling its parent with the given sheets.</summary>
    Private Shared Sub SetSpread(spread As FarPoint.Win.Spread.FpSpread, name As String, sheets As FarPoint.Win.Spread.SheetView())
        spread.Name = name
        spread.Dock = System.Windows.Forms.DockStyle.Fill
        spread.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        spread.Sheets.AddRange(sheets)
    End Sub

End Class
