Partial Class frmhEMRTangJe
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.DockContainerItem1 = New DevComponents.DotNetBar.DockContainerItem()
        Me.cmdNext = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.btnHisRclick = New DevComponents.DotNetBar.ButtonItem()
        Me.모두선택 = New DevComponents.DotNetBar.ButtonItem()
        Me.모두선택해제 = New DevComponents.DotNetBar.ButtonItem()
        Me.해당코드선택 = New DevComponents.DotNetBar.ButtonItem()
        Me.해당코드해제 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdAllPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdOnePrint = New DevComponents.DotNetBar.ButtonItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.btn첩약처방리스트 = New DevComponents.DotNetBar.ButtonX()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.btnCheopPrint = New DevComponents.DotNetBar.ButtonX()
        Me.chkCheop = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblChkChk = New DevComponents.DotNetBar.LabelX()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.btnOrder = New DevComponents.DotNetBar.ButtonX()
        Me.btnMsg = New DevComponents.DotNetBar.ButtonX()
        Me.btnList = New DevComponents.DotNetBar.ButtonX()
        Me.btnGae = New DevComponents.DotNetBar.ButtonX()
        Me.btnNot = New DevComponents.DotNetBar.ButtonX()
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.btnForm = New DevComponents.DotNetBar.ButtonX()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.Splitter10 = New System.Windows.Forms.Splitter()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.flyPnlSetting = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.defaultWeibControl = New miteNo.User환자리스트_입원외래설정()
        Me.HistorySheet = New FarPoint.Win.Spread.FpSpread()
        Me.sprHis_처방내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprHis_과거내역 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlCheop = New System.Windows.Forms.Panel()
        Me.sprCheopSibeom = New FarPoint.Win.Spread.FpSpread()
        Me.sprCheopSibeom_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprCheop = New FarPoint.Win.Spread.FpSpread()
        Me.sprCheop_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter9 = New System.Windows.Forms.Splitter()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        Me.txtWardMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter7 = New System.Windows.Forms.Splitter()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.txtDayJung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter6 = New System.Windows.Forms.Splitter()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.txtJujung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.txtTki = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter8 = New System.Windows.Forms.Splitter()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.pnlMemo = New DevComponents.DotNetBar.PanelEx()
        Me.BtnPastMemo1 = New miteNo.BtnPastMemo()
        Me.txtMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.sprSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.txtIbMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.txtHpTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ltxtBsCode = New cspControls.LabeldTextBox()
        Me.sprPState = New FarPoint.Win.Spread.FpSpread()
        Me.sprPState_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtNai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblJumin = New DevComponents.DotNetBar.LabelX()
        Me.cmbYuhyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.txtJuso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtChartNum = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PatientList1 = New miteNo.PatientList()
        Me.dtpTDBDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbBeep = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.CalendarSheet = New FarPoint.Win.Spread.FpSpread()
        Me.sprCal_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.FlyoutMemo = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.flyPnlSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flyPnlSetting.SuspendLayout()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.HistorySheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHis_처방내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHis_과거내역, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCheop.SuspendLayout()
        CType(Me.sprCheopSibeom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCheopSibeom_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCheop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCheop_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.PanelEx10.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.pnlMemo.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx9.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dtpTDBDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.CalendarSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DockContainerItem1
        '
        Me.DockContainerItem1.Name = "DockContainerItem1"
        Me.DockContainerItem1.Text = "기타메뉴"
        '
        'cmdNext
        '
        Me.cmdNext.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNext.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdNext.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmdNext.Location = New System.Drawing.Point(163, 4)
        Me.cmdNext.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdNext.Size = New System.Drawing.Size(74, 32)
        Me.cmdNext.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdNext.Symbol = ChrW(&HF01D)
        Me.cmdNext.SymbolSize = 15.0!
        Me.cmdNext.TabIndex = 168
        Me.cmdNext.Text = "Next"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmdExit.Location = New System.Drawing.Point(665, 4)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New System.Drawing.Size(74, 32)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 167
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
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdPrint.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmdPrint.Location = New System.Drawing.Point(0, 521)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdPrint.Size = New System.Drawing.Size(40, 88)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 166
        Me.cmdPrint.Text = "지" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "원" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "실" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "출" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "력"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmdCancel.Location = New System.Drawing.Point(315, 4)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdCancel.Size = New System.Drawing.Size(74, 32)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 165
        Me.cmdCancel.Text = "취소"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmdSave.Location = New System.Drawing.Point(239, 4)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdSave.Size = New System.Drawing.Size(74, 32)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 164
        Me.cmdSave.Text = "저장"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.ContextMenuBar1.IsMaximized = False
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnHisRclick})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(279, 3)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(181, 26)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 179
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'btnHisRclick
        '
        Me.btnHisRclick.AutoExpandOnClick = True
        Me.btnHisRclick.Name = "btnHisRclick"
        Me.btnHisRclick.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.모두선택, Me.모두선택해제, Me.해당코드선택, Me.해당코드해제})
        Me.btnHisRclick.Text = "sprHis우클릭"
        '
        '모두선택
        '
        Me.모두선택.Name = "모두선택"
        Me.모두선택.Text = "모두선택"
        '
        '모두선택해제
        '
        Me.모두선택해제.Name = "모두선택해제"
        Me.모두선택해제.Text = "모두선택해제"
        '
        '해당코드선택
        '
        Me.해당코드선택.Name = "해당코드선택"
        Me.해당코드선택.Text = "해당코드선택"
        '
        '해당코드해제
        '
        Me.해당코드해제.Name = "해당코드해제"
        Me.해당코드해제.Text = "해당코드해제"
        '
        'cmdAllPrint
        '
        Me.cmdAllPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAllPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAllPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdAllPrint.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.cmdAllPrint.Location = New System.Drawing.Point(486, 4)
        Me.cmdAllPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmdAllPrint.Name = "cmdAllPrint"
        Me.cmdAllPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdAllPrint.Size = New System.Drawing.Size(101, 32)
        Me.cmdAllPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdAllPrint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cmdOnePrint})
        Me.cmdAllPrint.Symbol = ChrW(&HF02F)
        Me.cmdAllPrint.SymbolSize = 15.0!
        Me.cmdAllPrint.TabIndex = 180
        Me.cmdAllPrint.Text = "일괄출력"
        '
        'cmdOnePrint
        '
        Me.cmdOnePrint.GlobalItem = False
        Me.cmdOnePrint.Name = "cmdOnePrint"
        Me.cmdOnePrint.Text = "개인별일괄출력"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.StackPanel2)
        Me.Panel1.Controls.Add(Me.StackPanel1)
        Me.Panel1.Controls.Add(Me.ContextMenuBar1)
        Me.Panel1.Controls.Add(Me.lblChkChk)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1264, 41)
        Me.Panel1.TabIndex = 181
        Me.Panel1.Tag = "-a"
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.btnViewer)
        Me.StackPanel2.Controls.Add(Me.btn첩약처방리스트)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel2.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(244, 41)
        Me.StackPanel2.TabIndex = 4
        '
        'btnViewer
        '
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(3, 4)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnViewer.Size = New System.Drawing.Size(99, 32)
        Me.btnViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnViewer.Symbol = ChrW(&HF0EA)
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 575
        Me.btnViewer.Text = "EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        '
        'btn첩약처방리스트
        '
        Me.btn첩약처방리스트.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn첩약처방리스트.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn첩약처방리스트.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn첩약처방리스트.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.btn첩약처방리스트.Location = New System.Drawing.Point(106, 4)
        Me.btn첩약처방리스트.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btn첩약처방리스트.Name = "btn첩약처방리스트"
        Me.btn첩약처방리스트.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn첩약처방리스트.Size = New System.Drawing.Size(132, 32)
        Me.btn첩약처방리스트.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn첩약처방리스트.Symbol = ChrW(&HF03C)
        Me.btn첩약처방리스트.SymbolSize = 15.0!
        Me.btn첩약처방리스트.TabIndex = 576
        Me.btn첩약처방리스트.Text = "첩약처방리스트"
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.cmdExit)
        Me.StackPanel1.Controls.Add(Me.btnSetting)
        Me.StackPanel1.Controls.Add(Me.cmdAllPrint)
        Me.StackPanel1.Controls.Add(Me.btnCheopPrint)
        Me.StackPanel1.Controls.Add(Me.cmdCancel)
        Me.StackPanel1.Controls.Add(Me.cmdSave)
        Me.StackPanel1.Controls.Add(Me.cmdNext)
        Me.StackPanel1.Controls.Add(Me.chkCheop)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(524, 0)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(740, 41)
        Me.StackPanel1.TabIndex = 413
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.btnSetting.Location = New System.Drawing.Point(589, 4)
        Me.btnSetting.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSetting.Size = New System.Drawing.Size(74, 32)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSetting.Symbol = ChrW(&HF013)
        Me.btnSetting.SymbolSize = 15.0!
        Me.btnSetting.TabIndex = 184
        Me.btnSetting.Text = "설정"
        '
        'btnCheopPrint
        '
        Me.btnCheopPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCheopPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCheopPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCheopPrint.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.btnCheopPrint.Location = New System.Drawing.Point(391, 4)
        Me.btnCheopPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnCheopPrint.Name = "btnCheopPrint"
        Me.btnCheopPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnCheopPrint.Size = New System.Drawing.Size(93, 32)
        Me.btnCheopPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCheopPrint.Symbol = ChrW(&HF02F)
        Me.btnCheopPrint.SymbolSize = 15.0!
        Me.btnCheopPrint.TabIndex = 181
        Me.btnCheopPrint.Text = "처방출력"
        '
        'chkCheop
        '
        Me.chkCheop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCheop.AutoSize = True
        Me.chkCheop.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkCheop.Checked = True
        Me.chkCheop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCheop.CheckValue = "Y"
        Me.chkCheop.Location = New System.Drawing.Point(41, 11)
        Me.chkCheop.Name = "chkCheop"
        Me.chkCheop.Size = New System.Drawing.Size(118, 18)
        Me.chkCheop.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkCheop.TabIndex = 183
        Me.chkCheop.Text = "탕약처방전 출력"
        '
        'lblChkChk
        '
        Me.lblChkChk.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblChkChk.ForeColor = System.Drawing.Color.Maroon
        Me.lblChkChk.Location = New System.Drawing.Point(466, 8)
        Me.lblChkChk.Name = "lblChkChk"
        Me.lblChkChk.Size = New System.Drawing.Size(23, 21)
        Me.lblChkChk.TabIndex = 23
        Me.lblChkChk.Text = "Y"
        Me.lblChkChk.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblChkChk.Visible = False
        '
        'pnlLeft
        '
        Me.pnlLeft.BackColor = System.Drawing.Color.White
        Me.pnlLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLeft.Controls.Add(Me.cmdPrint)
        Me.pnlLeft.Controls.Add(Me.btnOrder)
        Me.pnlLeft.Controls.Add(Me.btnMsg)
        Me.pnlLeft.Controls.Add(Me.btnList)
        Me.pnlLeft.Controls.Add(Me.btnGae)
        Me.pnlLeft.Controls.Add(Me.btnNot)
        Me.pnlLeft.Controls.Add(Me.btnOk)
        Me.pnlLeft.Controls.Add(Me.btnForm)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 41)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(42, 820)
        Me.pnlLeft.TabIndex = 463
        '
        'btnOrder
        '
        Me.btnOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOrder.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOrder.Location = New System.Drawing.Point(0, 379)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOrder.Size = New System.Drawing.Size(40, 142)
        Me.btnOrder.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOrder.TabIndex = 13
        Me.btnOrder.Text = "추" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "가" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "처" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "방" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "삭" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "제" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "메" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "세" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        '
        'btnMsg
        '
        Me.btnMsg.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMsg.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnMsg.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMsg.Location = New System.Drawing.Point(0, 327)
        Me.btnMsg.Name = "btnMsg"
        Me.btnMsg.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnMsg.Size = New System.Drawing.Size(40, 52)
        Me.btnMsg.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnMsg.TabIndex = 12
        Me.btnMsg.Text = "쪽" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnList.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnList.Location = New System.Drawing.Point(0, 262)
        Me.btnList.Name = "btnList"
        Me.btnList.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnList.Size = New System.Drawing.Size(40, 65)
        Me.btnList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnList.TabIndex = 10
        Me.btnList.Text = "리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "스" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "트"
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
        Me.btnGae.Text = "집" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "계"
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
        Me.btnNot.Text = "미" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "투" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "약" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "조" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "회"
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
        Me.btnOk.Text = "기" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "록" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "조" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "회"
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
        Me.btnForm.Text = "서" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "식"
        Me.btnForm.TextColor = System.Drawing.Color.White
        '
        'pnlBody
        '
        Me.pnlBody.Controls.Add(Me.Splitter10)
        Me.pnlBody.Controls.Add(Me.Panel12)
        Me.pnlBody.Controls.Add(Me.Panel7)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(42, 41)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(1222, 820)
        Me.pnlBody.TabIndex = 464
        '
        'Splitter10
        '
        Me.Splitter10.Location = New System.Drawing.Point(413, 0)
        Me.Splitter10.Name = "Splitter10"
        Me.Splitter10.Size = New System.Drawing.Size(3, 820)
        Me.Splitter10.TabIndex = 582
        Me.Splitter10.TabStop = False
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Panel3)
        Me.Panel12.Controls.Add(Me.Splitter9)
        Me.Panel12.Controls.Add(Me.Panel11)
        Me.Panel12.Controls.Add(Me.Splitter8)
        Me.Panel12.Controls.Add(Me.Panel10)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(413, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(809, 820)
        Me.Panel12.TabIndex = 581
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.flyPnlSetting)
        Me.Panel3.Controls.Add(Me.HistorySheet)
        Me.Panel3.Controls.Add(Me.Splitter1)
        Me.Panel3.Controls.Add(Me.pnlCheop)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 393)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(809, 427)
        Me.Panel3.TabIndex = 543
        '
        'flyPnlSetting
        '
        Me.flyPnlSetting.Controls.Add(Me.FlyoutPanelControl1)
        Me.flyPnlSetting.Location = New System.Drawing.Point(88, 43)
        Me.flyPnlSetting.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.flyPnlSetting.LookAndFeel.UseDefaultLookAndFeel = False
        Me.flyPnlSetting.Name = "flyPnlSetting"
        Me.flyPnlSetting.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.flyPnlSetting.OwnerControl = Me.btnSetting
        Me.flyPnlSetting.Size = New System.Drawing.Size(248, 158)
        Me.flyPnlSetting.TabIndex = 168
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
        'HistorySheet
        '
        Me.HistorySheet.AccessibleDescription = "sprHis, 처방내역, Row 0, Column 0, "
        Me.HistorySheet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HistorySheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HistorySheet.EditModeReplace = True
        Me.HistorySheet.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.HistorySheet.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.HistorySheet.HorizontalScrollBar.Name = ""
        ScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HistorySheet.HorizontalScrollBar.Renderer = ScrollBarRenderer1
        Me.HistorySheet.Location = New System.Drawing.Point(0, 0)
        Me.HistorySheet.Name = "sprHis"
        Me.HistorySheet.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHis_처방내역, Me.sprHis_과거내역})
        Me.HistorySheet.Size = New System.Drawing.Size(416, 425)
        Me.HistorySheet.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.HistorySheet.TabIndex = 167
        Me.HistorySheet.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.OnDemandScrollButtons
        Me.HistorySheet.TabStripInsertTab = False
        Me.HistorySheet.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.HistorySheet.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.HistorySheet.VerticalScrollBar.Name = ""
        ScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HistorySheet.VerticalScrollBar.Renderer = ScrollBarRenderer2
        '
        'sprHis_처방내역
        '
        Me.sprHis_처방내역.Reset()
        Me.sprHis_처방내역.SheetName = "처방내역"
        '데이터 모델을 설정합니다.
        Me.sprHis_처방내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHis_처방내역.ColumnCount = 21
        Me.sprHis_처방내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHis_처방내역.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 1).Value = "DC"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 3).Value = "약수가 명칭"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 4).Value = "용법"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 5).Value = "가감"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 6).Value = "가감코드"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 7).Value = "예"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 8).Value = "일투"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 9).Value = "D"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 10).Value = "총투"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 11).Value = "진료실전달사항"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 12).Value = "UserName"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 13).Value = "Dup1"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 14).Value = "Chauto"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 15).Value = "Jyauto"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 16).Value = " "
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 17).Value = "oYongbup"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 18).Value = "oilto"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 19).Value = "oHaesu"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 20).Value = "GumChk"
        Me.sprHis_처방내역.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CheckBoxCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictRight
        Me.sprHis_처방내역.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprHis_처방내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(0).Label = "C"
        Me.sprHis_처방내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(0).Width = 22.0!
        Me.sprHis_처방내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(1).Label = "DC"
        Me.sprHis_처방내역.Columns.Get(1).Locked = True
        Me.sprHis_처방내역.Columns.Get(1).Tag = "DC"
        Me.sprHis_처방내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(1).Width = 26.0!
        Me.sprHis_처방내역.Columns.Get(2).CellType = TextCellType1
        Me.sprHis_처방내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(2).Label = "코드"
        Me.sprHis_처방내역.Columns.Get(2).Locked = True
        Me.sprHis_처방내역.Columns.Get(2).Tag = "코드"
        Me.sprHis_처방내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(2).Width = 70.0!
        Me.sprHis_처방내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(3).Label = "약수가 명칭"
        Me.sprHis_처방내역.Columns.Get(3).Locked = True
        Me.sprHis_처방내역.Columns.Get(3).Tag = "약수가명칭"
        Me.sprHis_처방내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(3).Width = 200.0!
        Me.sprHis_처방내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(4).Label = "용법"
        Me.sprHis_처방내역.Columns.Get(4).Locked = True
        Me.sprHis_처방내역.Columns.Get(4).Tag = "용법"
        Me.sprHis_처방내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(4).Width = 40.0!
        Me.sprHis_처방내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(5).Label = "가감"
        Me.sprHis_처방내역.Columns.Get(5).Locked = True
        Me.sprHis_처방내역.Columns.Get(5).Tag = "가감"
        Me.sprHis_처방내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(5).Width = 65.0!
        Me.sprHis_처방내역.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(6).Label = "가감코드"
        Me.sprHis_처방내역.Columns.Get(6).Locked = True
        Me.sprHis_처방내역.Columns.Get(6).Tag = "가감코드"
        Me.sprHis_처방내역.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(6).Width = 65.0!
        Me.sprHis_처방내역.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(7).Label = "예"
        Me.sprHis_처방내역.Columns.Get(7).Locked = True
        Me.sprHis_처방내역.Columns.Get(7).Tag = "예"
        Me.sprHis_처방내역.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(7).Width = 25.0!
        Me.sprHis_처방내역.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprHis_처방내역.Columns.Get(8).Label = "일투"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
