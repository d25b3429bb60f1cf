Partial Class FrmEMRNewTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRNewTooSeok))
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.btnTsYk = New DevComponents.DotNetBar.ButtonX()
        Me.btnLabbase = New DevComponents.DotNetBar.ButtonX()
        Me.btnNext = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.btnKichoBase = New DevComponents.DotNetBar.ButtonX()
        Me.btnOrder = New DevComponents.DotNetBar.ButtonX()
        Me.btnMsg = New DevComponents.DotNetBar.ButtonX()
        Me.btnGallevelList = New DevComponents.DotNetBar.ButtonX()
        Me.btnGae = New DevComponents.DotNetBar.ButtonX()
        Me.btnNot = New DevComponents.DotNetBar.ButtonX()
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.btnForm = New DevComponents.DotNetBar.ButtonX()
        Me.pnlTop = New DevComponents.DotNetBar.PanelEx()
        Me.btnOrderSend = New DevComponents.DotNetBar.ButtonX()
        Me.btnGumsa = New DevComponents.DotNetBar.ButtonX()
        Me.btnBangsa = New DevComponents.DotNetBar.ButtonX()
        Me.btnDel = New DevComponents.DotNetBar.ButtonX()
        Me.tabHistory = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.flyPnlSetting = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.defaultWeibControl = New User환자리스트_입원외래설정()
        Me.KichoGumsa1 = New cspControls.KichoGumsa()
        Me.uHistory = New ComPublic.frmHistorys()
        Me.tabi과거력 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.TsRecord = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.lb = New DevComponents.DotNetBar.LabelX()
        Me.pnlBody_Top_Right = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlMemo = New DevComponents.DotNetBar.PanelEx()
        Me.txtMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.BtnPastMemo1 = New BtnPastMemo()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.sprSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.txtIbMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.pnlBody_Left = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_완료 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sTabOrder = New DevComponents.DotNetBar.SuperTabStrip()
        Me.stabiAll = New DevComponents.DotNetBar.SuperTabItem()
        Me.stabiOrder = New DevComponents.DotNetBar.SuperTabItem()
        Me.stabiAdd = New DevComponents.DotNetBar.SuperTabItem()
        Me.stabiDC = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmbJin = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem17 = New DevComponents.Editors.ComboItem()
        Me.ComboItem18 = New DevComponents.Editors.ComboItem()
        Me.ComboItem19 = New DevComponents.Editors.ComboItem()
        Me.ComboItem20 = New DevComponents.Editors.ComboItem()
        Me.lbTime = New DevComponents.DotNetBar.LabelX()
        Me.mtxtT1 = New System.Windows.Forms.MaskedTextBox()
        Me.btnAll = New DevComponents.DotNetBar.ButtonX()
        Me.btnListload = New DevComponents.DotNetBar.ButtonX()
        Me.btnIb = New DevComponents.DotNetBar.ButtonX()
        Me.btnWe = New DevComponents.DotNetBar.ButtonX()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dtiYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cmbBeep = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.uCalendar = New cspControls.UserCalendar()
        Me.cmbBD = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.pnlBody_Top = New System.Windows.Forms.Panel()
        Me.Splitter9 = New System.Windows.Forms.Splitter()
        Me.pnlBody_Top_Mid = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtWardMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtTki = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtJujung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtDayJung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.pnlBody_Top_Left = New System.Windows.Forms.Panel()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtBscode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbbscode = New System.Windows.Forms.Label()
        Me.sprPState = New FarPoint.Win.Spread.FpSpread()
        Me.sprPState_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtJuso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSexAge = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtJinchal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBirth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtYuhyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlTopBody = New System.Windows.Forms.Panel()
        Me.tabTb = New DevExpress.XtraBars.Navigation.TabPane()
        Me.Tab진료정보 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.pnlbody = New System.Windows.Forms.Panel()
        Me.Splitter10 = New System.Windows.Forms.Splitter()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.sprOrder = New FarPoint.Win.Spread.FpSpread()
        Me.sprOrder_처방내역 = New FarPoint.Win.Spread.SheetView()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Tab투석결과 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.pnl투석결과 = New DevExpress.XtraEditors.PanelControl()
        Me.prevTab = New DevExpress.XtraTab.XtraTabControl()
        Me.Tab기초검사 = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlEnd = New DevExpress.XtraEditors.PanelControl()
        Me.pnlKichoBody = New DevExpress.XtraEditors.PanelControl()
        Me.pnlKicho = New DevExpress.XtraEditors.PanelControl()
        Me.btnGraph = New DevExpress.XtraEditors.SimpleButton()
        Me.ToosukChart1 = New cspControls.ToosukChart()
        Me.btnPrevKicho = New DevExpress.XtraEditors.SimpleButton()
        Me.ToosukBaseKicho1 = New cspControls.ToosukBaseKicho()
        Me.Splitter6 = New System.Windows.Forms.Splitter()
        Me.pnlKichoHistory = New System.Windows.Forms.Panel()
        Me.ToosukBaseKichoHistory = New cspControls.ToosukBaseKicho()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Tab혈액투석과거력 = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlRecordHistory = New DevExpress.XtraEditors.PanelControl()
        Me.ToosukHistory1 = New cspControls.ToosukHistory()
        Me.pnlBody_tooInfo = New System.Windows.Forms.Panel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ToosukRecord1 = New cspControls.ToosukRecord()
        Me.Splitter13 = New System.Windows.Forms.Splitter()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.pnlBody_Bottom = New System.Windows.Forms.Panel()
        Me.pnlBody_Bottom_Right = New System.Windows.Forms.Panel()
        Me.GroupPanel8 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.uProHis = New cspControls.userProgressNoteOnlyHistory()
        Me.Splitter7 = New System.Windows.Forms.Splitter()
        Me.pnlBody_Bottom_Left = New System.Windows.Forms.Panel()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.uProgress = New cspControls.userProgressNote()
        Me.Splitter12 = New System.Windows.Forms.Splitter()
        Me.Splitter11 = New System.Windows.Forms.Splitter()
        Me.Splitter8 = New System.Windows.Forms.Splitter()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip()
        Me.ComboItem16 = New DevComponents.Editors.ComboItem()
        Me.ComboItem15 = New DevComponents.Editors.ComboItem()
        Me.ComboItem14 = New DevComponents.Editors.ComboItem()
        Me.ComboItem13 = New DevComponents.Editors.ComboItem()
        Me.stabiEtc = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnlLeft.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.tabHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabHistory.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        CType(Me.flyPnlSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flyPnlSetting.SuspendLayout()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.pnlBody_Top_Right.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlMemo.SuspendLayout()
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.pnlBody_Left.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_대기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_완료, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sTabOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx10.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBeep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBody_Top.SuspendLayout()
        Me.pnlBody_Top_Mid.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.pnlBody_Top_Left.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTopBody.SuspendLayout()
        CType(Me.tabTb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTb.SuspendLayout()
        Me.Tab진료정보.SuspendLayout()
        Me.pnlbody.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOrder_처방내역, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Tab투석결과.SuspendLayout()
        CType(Me.pnl투석결과, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl투석결과.SuspendLayout()
        CType(Me.prevTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.prevTab.SuspendLayout()
        Me.Tab기초검사.SuspendLayout()
        CType(Me.pnlEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEnd.SuspendLayout()
        CType(Me.pnlKichoBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKichoBody.SuspendLayout()
        CType(Me.pnlKicho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKicho.SuspendLayout()
        Me.pnlKichoHistory.SuspendLayout()
        Me.Tab혈액투석과거력.SuspendLayout()
        CType(Me.pnlRecordHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRecordHistory.SuspendLayout()
        Me.pnlBody_tooInfo.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.pnlBody_Bottom.SuspendLayout()
        Me.pnlBody_Bottom_Right.SuspendLayout()
        Me.GroupPanel8.SuspendLayout()
        Me.pnlBody_Bottom_Left.SuspendLayout()
        Me.GroupPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnViewer
        '
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnViewer.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(807, 0)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnViewer.Size = New System.Drawing.Size(124, 34)
        Me.btnViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnViewer.Symbol = ChrW(&HF0EA)
        Me.btnViewer.SymbolColor = System.Drawing.Color.Green
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 552
        Me.btnViewer.Text = "EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        '
        'btnTsYk
        '
        Me.btnTsYk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTsYk.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTsYk.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTsYk.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTsYk.Location = New System.Drawing.Point(1126, 0)
        Me.btnTsYk.Name = "btnTsYk"
        Me.btnTsYk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnTsYk.Size = New System.Drawing.Size(80, 34)
        Me.btnTsYk.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnTsYk.Symbol = ChrW(&HF019)
        Me.btnTsYk.SymbolSize = 15.0!
        Me.btnTsYk.TabIndex = 551
        Me.btnTsYk.Text = "예약"
        Me.btnTsYk.Visible = False
        '
        'btnLabbase
        '
        Me.btnLabbase.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLabbase.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnLabbase.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnLabbase.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnLabbase.Location = New System.Drawing.Point(1206, 0)
        Me.btnLabbase.Name = "btnLabbase"
        Me.btnLabbase.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnLabbase.Size = New System.Drawing.Size(127, 34)
        Me.btnLabbase.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnLabbase.Symbol = ChrW(&HF004)
        Me.btnLabbase.SymbolSize = 15.0!
        Me.btnLabbase.TabIndex = 520
        Me.btnLabbase.Text = "기초코드등록"
        Me.btnLabbase.Visible = False
        '
        'btnNext
        '
        Me.btnNext.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNext.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnNext.Location = New System.Drawing.Point(1333, 0)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnNext.Size = New System.Drawing.Size(70, 34)
        Me.btnNext.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNext.Symbol = ChrW(&HF01D)
        Me.btnNext.SymbolSize = 15.0!
        Me.btnNext.TabIndex = 458
        Me.btnNext.Text = "Next"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSave.Location = New System.Drawing.Point(1403, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSave.Size = New System.Drawing.Size(70, 34)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 15.0!
        Me.btnSave.TabIndex = 457
        Me.btnSave.Text = "저장"
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(1543, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnPrint.Size = New System.Drawing.Size(70, 34)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPrint.Symbol = ChrW(&HF02F)
        Me.btnPrint.SymbolSize = 15.0!
        Me.btnPrint.TabIndex = 456
        Me.btnPrint.Text = "출력"
        Me.btnPrint.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(1613, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnCancel.Size = New System.Drawing.Size(70, 34)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.Symbol = ChrW(&HF01E)
        Me.btnCancel.SymbolSize = 15.0!
        Me.btnCancel.TabIndex = 455
        Me.btnCancel.Text = "취소"
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnSetting.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetting.Location = New System.Drawing.Point(1683, 0)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSetting.Size = New System.Drawing.Size(70, 34)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSetting.Symbol = ChrW(&HF013)
        Me.btnSetting.SymbolSize = 15.0!
        Me.btnSetting.TabIndex = 454
        Me.btnSetting.Text = "설정"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1753, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(75, 34)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 452
        Me.cmdExit.Text = "종료"
        '
        'btn화면저장
        '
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
        'pnlLeft
        '
        Me.pnlLeft.BackColor = System.Drawing.Color.White
        Me.pnlLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLeft.Controls.Add(Me.btnKichoBase)
        Me.pnlLeft.Controls.Add(Me.btnOrder)
        Me.pnlLeft.Controls.Add(Me.btnMsg)
        Me.pnlLeft.Controls.Add(Me.btnGallevelList)
        Me.pnlLeft.Controls.Add(Me.btnGae)
        Me.pnlLeft.Controls.Add(Me.btnNot)
        Me.pnlLeft.Controls.Add(Me.btnOk)
        Me.pnlLeft.Controls.Add(Me.btnForm)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 34)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(42, 903)
        Me.pnlLeft.TabIndex = 584
        '
        'btnKichoBase
        '
        Me.btnKichoBase.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnKichoBase.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnKichoBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnKichoBase.Location = New System.Drawing.Point(0, 508)
        Me.btnKichoBase.Name = "btnKichoBase"
        Me.btnKichoBase.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnKichoBase.Size = New System.Drawing.Size(40, 104)
        Me.btnKichoBase.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnKichoBase.TabIndex = 19
        Me.btnKichoBase.Text = "투" & vbCrLf & "석" & vbCrLf & "기" & vbCrLf & "초" & vbCrLf & "등" & vbCrLf & "록"
        Me.btnKichoBase.Visible = False
        '
        'btnOrder
        '
        Me.btnOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOrder.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOrder.Location = New System.Drawing.Point(0, 366)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOrder.Size = New System.Drawing.Size(40, 142)
        Me.btnOrder.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOrder.TabIndex = 18
        Me.btnOrder.Text = "추" & vbCrLf & "가" & vbCrLf & "처" & vbCrLf & "방" & vbCrLf & "삭" & vbCrLf & "제" & vbCrLf & "메" & vbCrLf & "세" & vbCrLf & "지"
        '
        'btnMsg
        '
        Me.btnMsg.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMsg.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnMsg.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMsg.Location = New System.Drawing.Point(0, 314)
        Me.btnMsg.Name = "btnMsg"
        Me.btnMsg.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnMsg.Size = New System.Drawing.Size(40, 52)
        Me.btnMsg.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnMsg.TabIndex = 17
        Me.btnMsg.Text = "쪽" & vbCrLf & "지"
        '
        'btnGallevelList
        '
        Me.btnGallevelList.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGallevelList.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnGallevelList.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnGallevelList.Location = New System.Drawing.Point(0, 262)
        Me.btnGallevelList.Name = "btnGallevelList"
        Me.btnGallevelList.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnGallevelList.Size = New System.Drawing.Size(40, 52)
        Me.btnGallevelList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnGallevelList.TabIndex = 16
        Me.btnGallevelList.Text = "리" & vbCrLf & "스" & vbCrLf & "트"
        Me.btnGallevelList.Visible = False
        '
        'btnGae
        '
        Me.btnGae.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGae.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnGae.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnGae.Location = New System.Drawing.Point(0, 210)
        Me.btnGae.Name = "btnGae"
        Me.btnGae.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnGae.Size = New System.Drawing.Size(40, 52)
        Me.btnGae.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnGae.TabIndex = 9
        Me.btnGae.Text = "집" & vbCrLf & "계"
        '
        'btnNot
        '
        Me.btnNot.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNot.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnNot.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnNot.Location = New System.Drawing.Point(0, 131)
        Me.btnNot.Name = "btnNot"
        Me.btnNot.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnNot.Size = New System.Drawing.Size(40, 79)
        Me.btnNot.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNot.TabIndex = 8
        Me.btnNot.Text = "미" & vbCrLf & "치" & vbCrLf & "료" & vbCrLf & "조" & vbCrLf & "회"
        Me.btnNot.Visible = False
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOk.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOk.Location = New System.Drawing.Point(0, 52)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOk.Size = New System.Drawing.Size(40, 79)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOk.TabIndex = 7
        Me.btnOk.Text = "기" & vbCrLf & "록" & vbCrLf & "조" & vbCrLf & "회"
        Me.btnOk.Visible = False
        '
        'btnForm
        '
        Me.btnForm.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnForm.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnForm.Location = New System.Drawing.Point(0, 0)
        Me.btnForm.Name = "btnForm"
        Me.btnForm.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnForm.Size = New System.Drawing.Size(40, 52)
        Me.btnForm.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnForm.TabIndex = 6
        Me.btnForm.Text = "서" & vbCrLf & "식"
        Me.btnForm.TextColor = System.Drawing.Color.White
        '
        'pnlTop
        '
        Me.pnlTop.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTop.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlTop.Controls.Add(Me.btnViewer)
        Me.pnlTop.Controls.Add(Me.btnOrderSend)
        Me.pnlTop.Controls.Add(Me.btnGumsa)
        Me.pnlTop.Controls.Add(Me.btnBangsa)
        Me.pnlTop.Controls.Add(Me.btnTsYk)
        Me.pnlTop.Controls.Add(Me.btnLabbase)
        Me.pnlTop.Controls.Add(Me.btnNext)
        Me.pnlTop.Controls.Add(Me.btnSave)
        Me.pnlTop.Controls.Add(Me.btnDel)
        Me.pnlTop.Controls.Add(Me.btnPrint)
        Me.pnlTop.Controls.Add(Me.btnCancel)
        Me.pnlTop.Controls.Add(Me.btnSetting)
        Me.pnlTop.Controls.Add(Me.cmdExit)
        Me.pnlTop.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1828, 34)
        Me.pnlTop.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlTop.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlTop.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlTop.Style.BorderColor.Color = System.Drawing.Color.FromArgb(101, 147, 207)
        Me.pnlTop.Style.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlTop.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlTop.Style.GradientAngle = 90
        Me.pnlTop.Style.MarginLeft = 5
        Me.pnlTop.TabIndex = 588
        Me.pnlTop.Text = "투석실"
        '
        'btnOrderSend
        '
        Me.btnOrderSend.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOrderSend.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnOrderSend.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnOrderSend.Location = New System.Drawing.Point(257, 8)
        Me.btnOrderSend.Name = "btnOrderSend"
        Me.btnOrderSend.Size = New System.Drawing.Size(144, 23)
        Me.btnOrderSend.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOrderSend.SymbolSize = 12.0!
        Me.btnOrderSend.TabIndex = 224
        Me.btnOrderSend.Text = "진료실 처방입력"
        Me.btnOrderSend.TextColor = System.Drawing.Color.White
        Me.btnOrderSend.Visible = False
        '
        'btnGumsa
        '
        Me.btnGumsa.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGumsa.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnGumsa.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGumsa.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnGumsa.Location = New System.Drawing.Point(931, 0)
        Me.btnGumsa.Name = "btnGumsa"
        Me.btnGumsa.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnGumsa.Size = New System.Drawing.Size(94, 34)
        Me.btnGumsa.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnGumsa.Symbol = ChrW(&HF090)
        Me.btnGumsa.SymbolSize = 15.0!
        Me.btnGumsa.TabIndex = 554
        Me.btnGumsa.Text = "검사결과"
        '
        'btnBangsa
        '
        Me.btnBangsa.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBangsa.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnBangsa.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBangsa.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnBangsa.Location = New System.Drawing.Point(1025, 0)
        Me.btnBangsa.Name = "btnBangsa"
        Me.btnBangsa.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnBangsa.Size = New System.Drawing.Size(101, 34)
        Me.btnBangsa.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBangsa.Symbol = ChrW(&HF090)
        Me.btnBangsa.SymbolSize = 15.0!
        Me.btnBangsa.TabIndex = 553
        Me.btnBangsa.Text = "방사선결과"
        '
        'btnDel
        '
        Me.btnDel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDel.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnDel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDel.Enabled = False
        Me.btnDel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnDel.Location = New System.Drawing.Point(1473, 0)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnDel.Size = New System.Drawing.Size(70, 34)
        Me.btnDel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDel.Symbol = ChrW(&HF014)
        Me.btnDel.SymbolSize = 15.0!
        Me.btnDel.TabIndex = 457
        Me.btnDel.Text = "삭제"
        Me.btnDel.Visible = False
        '
        'tabHistory
        '
        Me.tabHistory.BackColor = System.Drawing.Color.White
        Me.tabHistory.CanReorderTabs = True
        Me.tabHistory.Controls.Add(Me.TabControlPanel3)
        Me.tabHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabHistory.Location = New System.Drawing.Point(0, 0)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabHistory.SelectedTabIndex = 1
        Me.tabHistory.Size = New System.Drawing.Size(419, 672)
        Me.tabHistory.TabIndex = 706
        Me.tabHistory.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabHistory.Tabs.Add(Me.tabi과거력)
        Me.tabHistory.TabStop = False
        Me.tabHistory.Text = "TabControl1"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.flyPnlSetting)
        Me.TabControlPanel3.Controls.Add(Me.KichoGumsa1)
        Me.TabControlPanel3.Controls.Add(Me.uHistory)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(419, 646)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(142, 179, 231)
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(223, 237, 254)
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 1
        Me.TabControlPanel3.TabItem = Me.tabi과거력
        '
        'flyPnlSetting
        '
        Me.flyPnlSetting.Controls.Add(Me.FlyoutPanelControl1)
        Me.flyPnlSetting.Location = New System.Drawing.Point(134, 103)
        Me.flyPnlSetting.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.flyPnlSetting.LookAndFeel.UseDefaultLookAndFeel = False
        Me.flyPnlSetting.Name = "flyPnlSetting"
        Me.flyPnlSetting.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.flyPnlSetting.OwnerControl = Me.btnSetting
        Me.flyPnlSetting.Size = New System.Drawing.Size(248, 158)
        Me.flyPnlSetting.TabIndex = 706
        '
        'FlyoutPanelControl1
        '
        Me.FlyoutPanelControl1.Controls.Add(Me.GroupControl1)
        Me.FlyoutPanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl1.FlyoutPanel = Me.flyPnlSetting
        Me.FlyoutPanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl1.Size = New System.Drawing.Size(248, 158)
        Me.FlyoutPanelControl1.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.defaultWeibControl)
        Me.GroupControl1.Location = New System.Drawing.Point(9, 7)
        Me.GroupControl1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(230, 144)
        Me.GroupControl1.TabIndex = 356
        Me.GroupControl1.Text = "컴퓨터별 설정"
        '
        'defaultWeibControl
        '
        Me.defaultWeibControl.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.defaultWeibControl.IsAllRadioButtonVisible = True
        Me.defaultWeibControl.Location = New System.Drawing.Point(5, 24)
        Me.defaultWeibControl.Name = "defaultWeibControl"
        Me.defaultWeibControl.Size = New System.Drawing.Size(217, 46)
        Me.defaultWeibControl.TabIndex = 354
        Me.defaultWeibControl.CheckedIndex = 0
        '
        'KichoGumsa1
        '
        Me.KichoGumsa1.Location = New System.Drawing.Point(24, 376)
        Me.KichoGumsa1.Name = "KichoGumsa1"
        Me.KichoGumsa1.Size = New System.Drawing.Size(912, 149)
        Me.KichoGumsa1.TabIndex = 0
        Me.KichoGumsa1.Title = False
        Me.KichoGumsa1.Visible = False
        '
        'uHistory
        '
        Me.uHistory.BackColor = System.Drawing.Color.FromArgb(225, 235, 245)
        Me.uHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uHistory.Location = New System.Drawing.Point(1, 1)
        Me.uHistory.Name = "uHistory"
        Me.uHistory.Size = New System.Drawing.Size(417, 644)
        Me.uHistory.TabIndex = 707
        '
        'tabi과거력
        '
        Me.tabi과거력.AttachedControl = Me.TabControlPanel3
        Me.tabi과거력.Name = "tabi과거력"
        Me.tabi과거력.Text = "과거력"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.TsRecord)
        Me.PanelControl3.Controls.Add(Me.lb)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 278)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1324, 47)
        Me.PanelControl3.TabIndex = 315
        '
        'TsRecord
        '
        Me.TsRecord.BackColorRichTextBox = System.Drawing.Color.White
        Me.TsRecord.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.TsRecord.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TsRecord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TsRecord.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TsRecord.Location = New System.Drawing.Point(139, 2)
        Me.TsRecord.Name = "TsRecord"
        Me.TsRecord.Rtf = resources.GetString("TsRecord.Rtf")
        Me.TsRecord.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.TsRecord.Size = New System.Drawing.Size(1183, 43)
        Me.TsRecord.TabIndex = 314
        '
        'lb
        '
        Me.lb.BackColor = System.Drawing.Color.FromArgb(220, 231, 246)
        Me.lb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lb.Dock = System.Windows.Forms.DockStyle.Left
        Me.lb.Font = New System.Drawing.Font("굴림", 12.0!)
        Me.lb.ForeColor = System.Drawing.Color.Maroon
        Me.lb.Location = New System.Drawing.Point(2, 2)
        Me.lb.Name = "lb"
        Me.lb.Size = New System.Drawing.Size(137, 43)
        Me.lb.TabIndex = 554
        Me.lb.Text = "Dr. Record"
        Me.lb.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'pnlBody_Top_Right
        '
        Me.pnlBody_Top_Right.Controls.Add(Me.Panel1)
        Me.pnlBody_Top_Right.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBody_Top_Right.Location = New System.Drawing.Point(915, 0)
        Me.pnlBody_Top_Right.Name = "pnlBody_Top_Right"
        Me.pnlBody_Top_Right.Size = New System.Drawing.Size(419, 198)
        Me.pnlBody_Top_Right.TabIndex = 25
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlMemo)
        Me.Panel1.Controls.Add(Me.Splitter5)
        Me.Panel1.Controls.Add(Me.sprSk)
        Me.Panel1.Controls.Add(Me.Splitter4)
        Me.Panel1.Controls.Add(Me.PanelEx2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(419, 198)
        Me.Panel1.TabIndex = 687
        '
        'pnlMemo
        '
        Me.pnlMemo.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlMemo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlMemo.Controls.Add(Me.txtMemo)
        Me.pnlMemo.Controls.Add(Me.BtnPastMemo1)
        Me.pnlMemo.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMemo.Location = New System.Drawing.Point(0, 127)
        Me.pnlMemo.Name = "pnlMemo"
        Me.pnlMemo.Size = New System.Drawing.Size(419, 71)
        Me.pnlMemo.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlMemo.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlMemo.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlMemo.Style.BorderColor.Color = System.Drawing.Color.FromArgb(100, 100, 100)
        Me.pnlMemo.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.pnlMemo.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlMemo.Style.GradientAngle = 90
        Me.pnlMemo.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnlMemo.Style.MarginLeft = 5
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

    Friend WithEvents btnViewer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnTsYk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnLabbase As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNext As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents btnKichoBase As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOrder As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnMsg As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnGallevelList As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnGae As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNot As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnForm As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlTop As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnOrderSend As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnGumsa As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBangsa As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tabHistory As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents flyPnlSetting As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents defaultWeibControl As User환자리스트_입원외래설정
    Friend WithEvents KichoGumsa1 As cspControls.KichoGumsa
    Friend WithEvents uHistory As ComPublic.frmHistorys
    Friend WithEvents tabi과거력 As DevComponents.DotNetBar.TabItem
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TsRecord As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents lb As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlBody_Top_Right As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlMemo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents BtnPastMemo1 As BtnPastMemo
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents sprSk As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSk_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtIbMonhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtWeMonhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtWeDayhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtIbDayhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX38 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX39 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlBody_Left As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_대기 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_완료 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sTabOrder As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents stabiAll As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stabiOrder As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stabiAdd As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stabiDC As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem5 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents PanelEx10 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmbJin As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem19 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem20 As DevComponents.Editors.ComboItem
    Friend WithEvents lbTime As DevComponents.DotNetBar.LabelX
    Friend WithEvents mtxtT1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnListload As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnIb As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnWe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dtiYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents uCalendar As cspControls.UserCalendar
    Friend WithEvents cmbBD As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents pnlBody_Top As System.Windows.Forms.Panel
    Friend WithEvents Splitter9 As System.Windows.Forms.Splitter
    Friend WithEvents pnlBody_Top_Mid As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupPanel6 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtWardMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtTki As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtJujung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtDayJung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents pnlBody_Top_Left As System.Windows.Forms.Panel
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtBscode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbbscode As System.Windows.Forms.Label
    Friend WithEvents sprPState As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprPState_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents txtJuso As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSexAge As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtJinchal As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtBirth As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtYuhyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlTopBody As System.Windows.Forms.Panel
    Friend WithEvents tabTb As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents Tab진료정보 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents pnlbody As System.Windows.Forms.Panel
    Friend WithEvents Splitter10 As System.Windows.Forms.Splitter
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents sprOrder As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprOrder_처방내역 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Tab투석결과 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents pnl투석결과 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents prevTab As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Tab기초검사 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents pnlEnd As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlKichoBody As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlKicho As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnGraph As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToosukChart1 As cspControls.ToosukChart
    Friend WithEvents btnPrevKicho As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToosukBaseKicho1 As cspControls.ToosukBaseKicho
    Friend WithEvents Splitter6 As System.Windows.Forms.Splitter
    Friend WithEvents pnlKichoHistory As System.Windows.Forms.Panel
    Friend WithEvents ToosukBaseKichoHistory As cspControls.ToosukBaseKicho
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Tab혈액투석과거력 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents pnlRecordHistory As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ToosukHistory1 As cspControls.ToosukHistory
    Friend WithEvents pnlBody_tooInfo As System.Windows.Forms.Panel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ToosukRecord1 As cspControls.ToosukRecord
    Friend WithEvents Splitter13 As System.Windows.Forms.Splitter
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents pnlBody_Bottom As System.Windows.Forms.Panel
    Friend WithEvents pnlBody_Bottom_Right As System.Windows.Forms.Panel
    Friend WithEvents GroupPanel8 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents uProHis As cspControls.userProgressNoteOnlyHistory
    Friend WithEvents Splitter7 As System.Windows.Forms.Splitter
    Friend WithEvents pnlBody_Bottom_Left As System.Windows.Forms.Panel
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents uProgress As cspControls.userProgressNote
    Friend WithEvents Splitter12 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter11 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter8 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents EmrFormContextMenuStrip1 As cspControls.EMRFormContextMenuStrip
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents stabiEtc As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem3 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem4 As DevComponents.DotNetBar.SuperTabItem
End Class
