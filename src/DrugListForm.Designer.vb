Partial Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DrugListForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        Me.lblinfoPojang = New System.Windows.Forms.Label()
        Me.lblInfoToosukColor = New System.Windows.Forms.Label()
        Me.lblInfoSusulColor = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.FlyoutSetting = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.pnlPrintOption = New DevComponents.DotNetBar.PanelEx()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.btnPrintSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmbMaesu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.cmbMayag = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkDrug = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbHangJeong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkHyangjung = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbWonnae = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkInPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbDPrintWeibgu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbPMaesu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.cmbPPrintWeibgu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbDMaesu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.cmbPrintWeibgu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.chkPrintSetting_Changeilto = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPrintSetting_YaksaSign = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_주사제일자표시 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPrintSetting_ShowToyak = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.chkPrintSetting_ToyakiltoShow = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk조제전후 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk병원명만 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDCOrderDay = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkYakPrint_Sort = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.defaultWeibControl = New miteNo.User환자리스트_입원외래설정()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.dteEndDateSetting = New DevExpress.XtraEditors.DateEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bBtn지원실출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn처방바코드 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn바코드출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn약봉투만출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtn화면저장 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtn화면초기화 = New DevExpress.XtraBars.BarButtonItem()
        Me.chkChartPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkOrderdaySet = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkUsePrintYmd = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkOutdata = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk진료실분리설정 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk처방일구분제거 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk입원기본설정 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkOrderGroup = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txtIbMent4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbMent3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbMent2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbMent1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeMent4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeMent3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeMent2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeMent1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel4 = New DevExpress.Utils.Layout.StackPanel()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.seDayTerm = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkBarcodeYongbub = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkBarcodePrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtBarcodePrint = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.cmbBarcode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkBarcodeUse = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtBarcodeMaesu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.chkYBTDrug = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkYBTHyangjung = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkYBTInPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtYakBongTuPrint = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.chkYakBongTuUse = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.btnBatchCntSave = New DevComponents.DotNetBar.ButtonX()
        Me.txtBatchCnt = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkNotInj = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDrugInfo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.dtiJoje = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.chkYakPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnPrtset = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbYaksa = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ctmsOrder = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.취소반품 = New System.Windows.Forms.ToolStripMenuItem()
        Me.취소폐기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.반품 = New System.Windows.Forms.ToolStripMenuItem()
        Me.폐기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.기록삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.취소조제기록미적용 = New System.Windows.Forms.ToolStripMenuItem()
        Me.조제보고데이터전송 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tssMedi2 = New System.Windows.Forms.ToolStripSeparator()
        Me.의약품정보조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.선택항목체크 = New System.Windows.Forms.ToolStripMenuItem()
        Me.선택항목체크해제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkIndate = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmdLogin = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdLogout = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.navFrame = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.navPgMain = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.pnlOrder = New System.Windows.Forms.Panel()
        Me.pnlBar = New DevComponents.DotNetBar.PanelEx()
        Me.sprOrder = New FarPoint.Win.Spread.FpSpread()
        Me.sprOrder_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter6 = New System.Windows.Forms.Splitter()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.txtWardMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.txtTki = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.txtJujung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.txtDayJung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.txtHpTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnShowSelfMed = New DevExpress.XtraEditors.SimpleButton()
        Me.ltxtBsCode = New cspControls.LabeldTextBox()
        Me.txtChartNum = New cspControls.txtChartH()
        Me.sprPState = New FarPoint.Win.Spread.FpSpread()
        Me.sprPState_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtNai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.lblJumin = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.cmbYuhyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJuso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.txtIbMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.sprSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlMemo = New DevComponents.DotNetBar.PanelEx()
        Me.BtnPastMemo1 = New miteNo.BtnPastMemo()
        Me.txtMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.navPgBatch = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.pnlBatch = New System.Windows.Forms.Panel()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel3 = New DevExpress.Utils.Layout.StackPanel()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.optALLShow = New System.Windows.Forms.RadioButton()
        Me.optOK = New System.Windows.Forms.RadioButton()
        Me.optNotOK = New System.Windows.Forms.RadioButton()
        Me.btnBack = New DevExpress.XtraEditors.SimpleButton()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_완료 = New FarPoint.Win.Spread.SheetView()
        Me.sTabOrder = New DevComponents.DotNetBar.SuperTabStrip()
        Me.stabiAll = New DevComponents.DotNetBar.SuperTabItem()
        Me.stabiOrder = New DevComponents.DotNetBar.SuperTabItem()
        Me.stabiAdd = New DevComponents.DotNetBar.SuperTabItem()
        Me.stabiDC = New DevComponents.DotNetBar.SuperTabItem()
        Me.chkOrderDay = New DevComponents.DotNetBar.CheckBoxItem()
        Me.chkAfter = New DevComponents.DotNetBar.CheckBoxItem()
        Me.chkTe = New DevComponents.DotNetBar.CheckBoxItem()
        Me.pnlYakGubun = New DevComponents.DotNetBar.PanelEx()
        Me.btnBatch = New DevComponents.DotNetBar.ButtonX()
        Me.chkOrderdayGroup = New DevExpress.XtraEditors.CheckEdit()
        Me.chkInj = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optHyang = New System.Windows.Forms.RadioButton()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.optNormal = New System.Windows.Forms.RadioButton()
        Me.optMa = New System.Windows.Forms.RadioButton()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        Me.StackPanel5 = New DevExpress.Utils.Layout.StackPanel()
        Me.chkCmb_Ward = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.chkCmb_Jinchal = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.cmbJGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnAll = New DevComponents.DotNetBar.ButtonX()
        Me.btnListload = New DevComponents.DotNetBar.ButtonX()
        Me.btnIb = New DevComponents.DotNetBar.ButtonX()
        Me.btnWe = New DevComponents.DotNetBar.ButtonX()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbJin = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem17 = New DevComponents.Editors.ComboItem()
        Me.ComboItem18 = New DevComponents.Editors.ComboItem()
        Me.ComboItem19 = New DevComponents.Editors.ComboItem()
        Me.ComboItem20 = New DevComponents.Editors.ComboItem()
        Me.cmbBD = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.UserCalendar1 = New cspControls.UserCalendar()
        Me.chkJVM = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbBeep = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.DateInput = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.ctmsList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.복약지도출력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.복약지도출력원내 = New System.Windows.Forms.ToolStripMenuItem()
        Me.복약지도출력당일 = New System.Windows.Forms.ToolStripMenuItem()
        Me.복약지도출력퇴원약 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnExit = New DevExpress.XtraEditors.DropDownButton()
        Me.popExit = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.DropDownButton()
        Me.popPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNext = New DevExpress.XtraEditors.SimpleButton()
        Me.btnHiraDur = New DevExpress.XtraEditors.SimpleButton()
        Me.btnViewer = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdMeditong = New DevExpress.XtraEditors.SimpleButton()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnForm = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNot = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGae = New DevExpress.XtraEditors.SimpleButton()
        Me.btnJoje = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMsg = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOrder = New DevExpress.XtraEditors.SimpleButton()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Splitter7 = New System.Windows.Forms.Splitter()
        Me.PanelEx12.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlPrintOption.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.dteEndDateSetting.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEndDateSetting.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel4.SuspendLayout()
        CType(Me.seDayTerm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dtiJoje, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsOrder.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        CType(Me.navFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.navFrame.SuspendLayout()
        Me.navPgMain.SuspendLayout()
        Me.pnlOrder.SuspendLayout()
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOrder_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelEx9.SuspendLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMemo.SuspendLayout()
        Me.navPgBatch.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel3.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_대기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_완료, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sTabOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlYakGubun.SuspendLayout()
        CType(Me.chkOrderdayGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx10.SuspendLayout()
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel5.SuspendLayout()
        CType(Me.chkCmb_Ward.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCmb_Jinchal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.DateInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsList.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.popExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(173, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "응급환자"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEx12
        '
        Me.PanelEx12.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx12.Controls.Add(Me.lblinfoPojang)
        Me.PanelEx12.Controls.Add(Me.lblInfoToosukColor)
        Me.PanelEx12.Controls.Add(Me.lblInfoSusulColor)
        Me.PanelEx12.Controls.Add(Me.Label19)
        Me.PanelEx12.Controls.Add(Me.Label4)
        Me.PanelEx12.Controls.Add(Me.Label24)
        Me.PanelEx12.Controls.Add(Me.Label20)
        Me.PanelEx12.Controls.Add(Me.GroupBox5)
        Me.PanelEx12.Controls.Add(Me.Label15)
        Me.PanelEx12.Controls.Add(Me.Button2)
        Me.PanelEx12.Controls.Add(Me.GroupBox4)
        Me.PanelEx12.Controls.Add(Me.GroupBox3)
        Me.PanelEx12.Controls.Add(Me.GroupBox2)
        Me.PanelEx12.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx12.Location = New System.Drawing.Point(41, 802)
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(1385, 53)
        Me.PanelEx12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx12.Style.GradientAngle = 90
        Me.PanelEx12.TabIndex = 412
        '
        'lblinfoPojang
        '
        Me.lblinfoPojang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblinfoPojang.Location = New System.Drawing.Point(560, 28)
        Me.lblinfoPojang.Name = "lblinfoPojang"
        Me.lblinfoPojang.Size = New System.Drawing.Size(71, 19)
        Me.lblinfoPojang.TabIndex = 473
        Me.lblinfoPojang.Text = "따로포장"
        Me.lblinfoPojang.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfoToosukColor
        '
        Me.lblInfoToosukColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInfoToosukColor.Location = New System.Drawing.Point(483, 28)
        Me.lblInfoToosukColor.Name = "lblInfoToosukColor"
        Me.lblInfoToosukColor.Size = New System.Drawing.Size(71, 19)
        Me.lblInfoToosukColor.TabIndex = 472
        Me.lblInfoToosukColor.Text = "투석실처방"
        Me.lblInfoToosukColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfoSusulColor
        '
        Me.lblInfoSusulColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInfoSusulColor.Location = New System.Drawing.Point(406, 28)
        Me.lblInfoSusulColor.Name = "lblInfoSusulColor"
        Me.lblInfoSusulColor.Size = New System.Drawing.Size(71, 19)
        Me.lblInfoSusulColor.TabIndex = 471
        Me.lblInfoSusulColor.Text = "수술실처방"
        Me.lblInfoSusulColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(586, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 18)
        Me.Label19.TabIndex = 338
        Me.Label19.Text = "착오처방"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(949, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(224, 35)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "저장, 출력, 조제취소 등 항목은 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "`C`에 체크한 항목에만 적용됩니다."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(406, 7)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 19)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "향정"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(462, 7)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 18)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "마약"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(295, 44)
        Me.GroupBox5.TabIndex = 355
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "환자 List"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(122, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 18)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "퇴원약"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(2, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "당일입원"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(233, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "부분처리"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(62, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "퇴원환자"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(518, 7)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 18)
        Me.Label15.TabIndex = 337
        Me.Label15.Text = "추가처방"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1192, 38)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(176, 33)
        Me.Button2.TabIndex = 470
        Me.Button2.Text = "병동[마약/향정] 테스트"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Location = New System.Drawing.Point(788, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(155, 43)
        Me.GroupBox4.TabIndex = 354
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "DC/감"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(25, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(126, 16)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "그룹 내 DC/감량 존재"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(6, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 18)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "√"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabelX1)
        Me.GroupBox3.Location = New System.Drawing.Point(306, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(89, 44)
        Me.GroupBox3.TabIndex = 353
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "완"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Image = CType(resources.GetObject("LabelX1.Image"), System.Drawing.Image)
        Me.LabelX1.Location = New System.Drawing.Point(6, 17)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(79, 17)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "처리완료"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Location = New System.Drawing.Point(664, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(118, 43)
        Me.GroupBox2.TabIndex = 352
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "코드"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(6, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(50, 18)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "퇴원약"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(62, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 18)
        Me.Label16.TabIndex = 341
        Me.Label16.Text = "주사"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = True
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'FlyoutSetting
        '
        Me.FlyoutSetting.Content = Me.pnlPrintOption
        Me.FlyoutSetting.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.MouseClick
        Me.FlyoutSetting.DropShadow = False
        Me.FlyoutSetting.Parent = Me
        Me.FlyoutSetting.PointerSide = DevComponents.DotNetBar.Controls.ePointerSide.Top
        Me.FlyoutSetting.TargetControl = Me.btnPrtset
        '
        'pnlPrintOption
        '
        Me.pnlPrintOption.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlPrintOption.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlPrintOption.Controls.Add(Me.GroupBox11)
        Me.pnlPrintOption.Controls.Add(Me.GroupBox7)
        Me.pnlPrintOption.Controls.Add(Me.chkYakPrint_Sort)
        Me.pnlPrintOption.Controls.Add(Me.GroupBox6)
        Me.pnlPrintOption.Controls.Add(Me.chkNotInj)
        Me.pnlPrintOption.Controls.Add(Me.chkDrugInfo)
        Me.pnlPrintOption.Controls.Add(Me.LabelX3)
        Me.pnlPrintOption.Controls.Add(Me.dtiJoje)
        Me.pnlPrintOption.Controls.Add(Me.chkYakPrint)
        Me.pnlPrintOption.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlPrintOption.Location = New System.Drawing.Point(3, 3)
        Me.pnlPrintOption.Name = "pnlPrintOption"
        Me.pnlPrintOption.Size = New System.Drawing.Size(892, 410)
        Me.pnlPrintOption.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlPrintOption.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlPrintOption.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlPrintOption.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlPrintOption.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlPrintOption.Style.GradientAngle = 90
        Me.pnlPrintOption.TabIndex = 333
        Me.pnlPrintOption.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.btnPrintSave)
        Me.GroupBox11.Controls.Add(Me.cmbMaesu)
        Me.GroupBox11.Controls.Add(Me.cmbMayag)
        Me.GroupBox11.Controls.Add(Me.chkDrug)
        Me.GroupBox11.Controls.Add(Me.cmbHangJeong)
        Me.GroupBox11.Controls.Add(Me.chkHyangjung)
        Me.GroupBox11.Controls.Add(Me.cmbWonnae)
        Me.GroupBox11.Controls.Add(Me.chkInPrint)
        Me.GroupBox11.Controls.Add(Me.cmbDPrintWeibgu)
        Me.GroupBox11.Controls.Add(Me.cmbPMaesu)
        Me.GroupBox11.Controls.Add(Me.cmbPPrintWeibgu)
        Me.GroupBox11.Controls.Add(Me.cmbDMaesu)
        Me.GroupBox11.Controls.Add(Me.cmbPrintWeibgu)
        Me.GroupBox11.Location = New System.Drawing.Point(3, 58)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(350, 115)
        Me.GroupBox11.TabIndex = 360
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "처방전 출력"
        '
        'btnPrintSave
        '
        Me.btnPrintSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrintSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPrintSave.Location = New System.Drawing.Point(287, 9)
        Me.btnPrintSave.Name = "btnPrintSave"
        Me.btnPrintSave.Size = New System.Drawing.Size(59, 22)
        Me.btnPrintSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnPrintSave.TabIndex = 360
        Me.btnPrintSave.Text = "저장"
        '
        'cmbMaesu
        '
        Me.cmbMaesu.DisplayMember = "Text"
        Me.cmbMaesu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMaesu.FormattingEnabled = True
        Me.cmbMaesu.ItemHeight = 16
        Me.cmbMaesu.Items.AddRange(New Object() {Me.ComboItem5, Me.ComboItem6, Me.ComboItem7, Me.ComboItem8})
        Me.cmbMaesu.Location = New System.Drawing.Point(123, 33)
        Me.cmbMaesu.Name = "cmbMaesu"
        Me.cmbMaesu.Size = New System.Drawing.Size(50, 22)
        Me.cmbMaesu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbMaesu.TabIndex = 335
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "1 매"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "2 매"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "3 매"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "4 매"
        '
        'cmbMayag
        '
        Me.cmbMayag.DisplayMember = "Text"
        Me.cmbMayag.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMayag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMayag.FormattingEnabled = True
        Me.cmbMayag.ItemHeight = 16
        Me.cmbMayag.Location = New System.Drawing.Point(241, 83)
        Me.cmbMayag.Name = "cmbMayag"
        Me.cmbMayag.Size = New System.Drawing.Size(105, 22)
        Me.cmbMayag.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbMayag.TabIndex = 359
        '
        'chkDrug
        '
        Me.chkDrug.AutoSize = True
        Me.chkDrug.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDrug.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkDrug.Location = New System.Drawing.Point(4, 83)
        Me.chkDrug.Name = "chkDrug"
        Me.chkDrug.Size = New System.Drawing.Size(99, 19)
        Me.chkDrug.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkDrug.TabIndex = 321
        Me.chkDrug.Text = "마약 처방전"
        Me.chkDrug.TextColor = System.Drawing.Color.Blue
        '
        'cmbHangJeong
        '
        Me.cmbHangJeong.DisplayMember = "Text"
        Me.cmbHangJeong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHangJeong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHangJeong.FormattingEnabled = True
        Me.cmbHangJeong.ItemHeight = 16
        Me.cmbHangJeong.Location = New System.Drawing.Point(241, 58)
        Me.cmbHangJeong.Name = "cmbHangJeong"
        Me.cmbHangJeong.Size = New System.Drawing.Size(105, 22)
        Me.cmbHangJeong.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbHangJeong.TabIndex = 358
        '
        'chkHyangjung
        '
        Me.chkHyangjung.AutoSize = True
        Me.chkHyangjung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkHyangjung.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkHyangjung.Location = New System.Drawing.Point(4, 58)
        Me.chkHyangjung.Name = "chkHyangjung"
        Me.chkHyangjung.Size = New System.Drawing.Size(99, 19)
        Me.chkHyangjung.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkHyangjung.TabIndex = 320
        Me.chkHyangjung.Text = "향정 처방전"
        Me.chkHyangjung.TextColor = System.Drawing.Color.Blue
        '
        'cmbWonnae
        '
        Me.cmbWonnae.DisplayMember = "Text"
        Me.cmbWonnae.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWonnae.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWonnae.FormattingEnabled = True
        Me.cmbWonnae.ItemHeight = 16
        Me.cmbWonnae.Location = New System.Drawing.Point(241, 33)
        Me.cmbWonnae.Name = "cmbWonnae"
        Me.cmbWonnae.Size = New System.Drawing.Size(105, 22)
        Me.cmbWonnae.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbWonnae.TabIndex = 357
        '
        'chkInPrint
        '
        Me.chkInPrint.AutoSize = True
        Me.chkInPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkInPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkInPrint.Location = New System.Drawing.Point(4, 33)
        Me.chkInPrint.Name = "chkInPrint"
        Me.chkInPrint.Size = New System.Drawing.Size(99, 19)
        Me.chkInPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkInPrint.TabIndex = 319
        Me.chkInPrint.Text = "원내 처방전"
        Me.chkInPrint.TextColor = System.Drawing.Color.Blue
        '
        'cmbDPrintWeibgu
        '
        Me.cmbDPrintWeibgu.DisplayMember = "Text"
        Me.cmbDPrintWeibgu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDPrintWeibgu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDPrintWeibgu.FormattingEnabled = True
        Me.cmbDPrintWeibgu.ItemHeight = 16
        Me.cmbDPrintWeibgu.Location = New System.Drawing.Point(176, 83)
        Me.cmbDPrintWeibgu.Name = "cmbDPrintWeibgu"
        Me.cmbDPrintWeibgu.Size = New System.Drawing.Size(61, 22)
        Me.cmbDPrintWeibgu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbDPrintWeibgu.TabIndex = 352
        '
        'cmbPMaesu
        '
        Me.cmbPMaesu.DisplayMember = "Text"
        Me.cmbPMaesu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPMaesu.FormattingEnabled = True
        Me.cmbPMaesu.ItemHeight = 16
        Me.cmbPMaesu.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4})
        Me.cmbPMaesu.Location = New System.Drawing.Point(123, 58)
        Me.cmbPMaesu.Name = "cmbPMaesu"
        Me.cmbPMaesu.Size = New System.Drawing.Size(50, 22)
        Me.cmbPMaesu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbPMaesu.TabIndex = 334
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "1 매"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "2 매"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "3 매"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "4 매"
        '
        'cmbPPrintWeibgu
        '
        Me.cmbPPrintWeibgu.DisplayMember = "Text"
        Me.cmbPPrintWeibgu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPPrintWeibgu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPPrintWeibgu.FormattingEnabled = True
        Me.cmbPPrintWeibgu.ItemHeight = 16
        Me.cmbPPrintWeibgu.Location = New System.Drawing.Point(176, 58)
        Me.cmbPPrintWeibgu.Name = "cmbPPrintWeibgu"
        Me.cmbPPrintWeibgu.Size = New System.Drawing.Size(61, 22)
        Me.cmbPPrintWeibgu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbPPrintWeibgu.TabIndex = 351
        '
        'cmbDMaesu
        '
        Me.cmbDMaesu.DisplayMember = "Text"
        Me.cmbDMaesu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDMaesu.FormattingEnabled = True
        Me.cmbDMaesu.ItemHeight = 16
        Me.cmbDMaesu.Items.AddRange(New Object() {Me.ComboItem9, Me.ComboItem10, Me.ComboItem11, Me.ComboItem12})
        Me.cmbDMaesu.Location = New System.Drawing.Point(123, 83)
        Me.cmbDMaesu.Name = "cmbDMaesu"
        Me.cmbDMaesu.Size = New System.Drawing.Size(50, 22)
        Me.cmbDMaesu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbDMaesu.TabIndex = 336
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "1 매"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "2 매"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "3 매"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "4 매"
        '
        'cmbPrintWeibgu
        '
        Me.cmbPrintWeibgu.DisplayMember = "Text"
        Me.cmbPrintWeibgu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPrintWeibgu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrintWeibgu.FormattingEnabled = True
        Me.cmbPrintWeibgu.ItemHeight = 16
        Me.cmbPrintWeibgu.Location = New System.Drawing.Point(176, 33)
        Me.cmbPrintWeibgu.Name = "cmbPrintWeibgu"
        Me.cmbPrintWeibgu.Size = New System.Drawing.Size(61, 22)
        Me.cmbPrintWeibgu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbPrintWeibgu.TabIndex = 350
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.GroupControl1)
        Me.GroupBox7.Controls.Add(Me.chkDCOrderDay)
        Me.GroupBox7.Location = New System.Drawing.Point(633, 5)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(250, 399)
        Me.GroupBox7.TabIndex = 349
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "전체 설정"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.FlowLayoutPanel3)
        Me.GroupControl1.Location = New System.Drawing.Point(6, 62)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(238, 331)
        Me.GroupControl1.TabIndex = 417
        Me.GroupControl1.Text = "출력 설정"
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.chkPrintSetting_Changeilto)
        Me.FlowLayoutPanel3.Controls.Add(Me.chkPrintSetting_YaksaSign)
        Me.FlowLayoutPanel3.Controls.Add(Me.chk_주사제일자표시)
        Me.FlowLayoutPanel3.Controls.Add(Me.chkPrintSetting_ShowToyak)
        Me.FlowLayoutPanel3.Controls.Add(Me.LabelControl1)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
