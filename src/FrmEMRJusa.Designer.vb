Partial Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnMeditong = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.btnNext = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.지원실출력 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnBarcode = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrtset = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.btnOrder = New DevComponents.DotNetBar.ButtonX()
        Me.btnMsg = New DevComponents.DotNetBar.ButtonX()
        Me.btnGae = New DevComponents.DotNetBar.ButtonX()
        Me.btnNot = New DevComponents.DotNetBar.ButtonX()
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.btnForm = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Splitter10 = New System.Windows.Forms.Splitter()
        Me.PageSlider1 = New DevComponents.DotNetBar.Controls.PageSlider()
        Me.PageSliderPage1 = New DevComponents.DotNetBar.Controls.PageSliderPage()
        Me.pnlOrder = New System.Windows.Forms.Panel()
        Me.pnlPrintOption_1 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbMayag = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbHangJeong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbDPrintWeibgu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbPPrintWeibgu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbWonnae = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbPrintWeibgu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.defaultWeibControl = New miteNo.User환자리스트_입원외래설정()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.btnBatchCntSave = New DevComponents.DotNetBar.ButtonX()
        Me.txtBatchCnt = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.chkPrintSetting_YaksaSign = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbDMaesu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.cmbPMaesu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.chkHyangjung = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDrug = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkUsePrintYmd = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbMaesu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.chkChartPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDrugInfo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkInPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnlPastMemo = New DevComponents.DotNetBar.PanelEx()
        Me.txtPastMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.lbxPastMemo = New DevComponents.DotNetBar.ListBoxAdv()
        Me.sprOrder = New FarPoint.Win.Spread.FpSpread()
        Me.sprOrder_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.txtWardMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.txtDayJung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter6 = New System.Windows.Forms.Splitter()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.txtJujung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.txtTki = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.pnlMemo = New DevComponents.DotNetBar.PanelEx()
        Me.txtMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.btnPastMemo = New DevComponents.DotNetBar.ButtonX()
        Me.Splitter7 = New System.Windows.Forms.Splitter()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.sprSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.txtIbMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.txtHpTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ltxtBsCode = New cspControls.LabeldTextBox()
        Me.sprPState = New FarPoint.Win.Spread.FpSpread()
        Me.sprPState_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtNai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.lblJumin = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.cmbYuhyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtChartNum = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJuso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.PageSliderPage2 = New DevComponents.DotNetBar.Controls.PageSliderPage()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.optALLShow = New System.Windows.Forms.RadioButton()
        Me.optOK = New System.Windows.Forms.RadioButton()
        Me.optNotOK = New System.Windows.Forms.RadioButton()
        Me.pnlBatch = New System.Windows.Forms.Panel()
        Me.btnBack = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_완료 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sTabOrder = New DevComponents.DotNetBar.SuperTabStrip()
        Me.stabiAll = New DevComponents.DotNetBar.SuperTabItem()
        Me.stabiOrder = New DevComponents.DotNetBar.SuperTabItem()
        Me.stabiAdd = New DevComponents.DotNetBar.SuperTabItem()
        Me.stabiDC = New DevComponents.DotNetBar.SuperTabItem()
        Me.chkOrderDay = New DevComponents.DotNetBar.CheckBoxItem()
        Me.pnlYakGubun = New DevComponents.DotNetBar.PanelEx()
        Me.btnBatch = New DevComponents.DotNetBar.ButtonX()
        Me.optHyang = New System.Windows.Forms.RadioButton()
        Me.optNormal = New System.Windows.Forms.RadioButton()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.optMa = New System.Windows.Forms.RadioButton()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        Me.btnAll = New DevComponents.DotNetBar.ButtonX()
        Me.btnListload = New DevComponents.DotNetBar.ButtonX()
        Me.cmbJin = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem17 = New DevComponents.Editors.ComboItem()
        Me.ComboItem18 = New DevComponents.Editors.ComboItem()
        Me.ComboItem19 = New DevComponents.Editors.ComboItem()
        Me.ComboItem20 = New DevComponents.Editors.ComboItem()
        Me.btnIb = New DevComponents.DotNetBar.ButtonX()
        Me.btnWe = New DevComponents.DotNetBar.ButtonX()
        Me.cmbBD = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem13 = New DevComponents.Editors.ComboItem()
        Me.ComboItem14 = New DevComponents.Editors.ComboItem()
        Me.ComboItem15 = New DevComponents.Editors.ComboItem()
        Me.ComboItem16 = New DevComponents.Editors.ComboItem()
        Me.Splitter8 = New System.Windows.Forms.Splitter()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbYaksa = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.CalendarSheet = New FarPoint.Win.Spread.FpSpread()
        Me.sprCal_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmbBeep = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.DateYmdInput = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.FlyoutMemo = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.FlyoutSetting = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.ctmsOrder = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.조제보고에데이터전송 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tssMedi2 = New System.Windows.Forms.ToolStripSeparator()
        Me.의약품정보조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip()
        Me.ctmsbarcode = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.외래바코드출력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.btnPrintSave = New DevComponents.DotNetBar.ButtonX()
        Me.Panel2.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PageSlider1.SuspendLayout()
        Me.PageSliderPage1.SuspendLayout()
        Me.pnlOrder.SuspendLayout()
        Me.pnlPrintOption_1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.pnlPastMemo.SuspendLayout()
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOrder_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlMemo.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx9.SuspendLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageSliderPage2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_대기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_완료, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sTabOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlYakGubun.SuspendLayout()
        Me.PanelEx10.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.CalendarSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateYmdInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx12.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ctmsOrder.SuspendLayout()
        Me.ctmsbarcode.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnMeditong)
        Me.Panel2.Controls.Add(Me.btnViewer)
        Me.Panel2.Controls.Add(Me.btnNext)
        Me.Panel2.Controls.Add(Me.btnSave)
        Me.Panel2.Controls.Add(Me.btnPrint)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Controls.Add(Me.btnPrtset)
        Me.Panel2.Controls.Add(Me.cmdExit)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1264, 39)
        Me.Panel2.TabIndex = 462
        '
        'btnMeditong
        '
        Me.btnMeditong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMeditong.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnMeditong.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMeditong.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnMeditong.Location = New System.Drawing.Point(609, 0)
        Me.btnMeditong.Name = "btnMeditong"
        Me.btnMeditong.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnMeditong.Size = New System.Drawing.Size(99, 39)
        Me.btnMeditong.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnMeditong.Symbol = "59540"
        Me.btnMeditong.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnMeditong.SymbolSize = 15.0!
        Me.btnMeditong.TabIndex = 458
        Me.btnMeditong.Text = "환자안전" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사고보고"
        '
        'btnViewer
        '
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnViewer.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(708, 0)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnViewer.Size = New System.Drawing.Size(124, 39)
        Me.btnViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnViewer.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0EA)
        Me.btnViewer.SymbolColor = System.Drawing.Color.Green
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 457
        Me.btnViewer.Text = "EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        '
        'btnNext
        '
        Me.btnNext.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNext.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnNext.Location = New System.Drawing.Point(832, 0)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnNext.Size = New System.Drawing.Size(70, 39)
        Me.btnNext.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnNext.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01D)
        Me.btnNext.SymbolSize = 15.0!
        Me.btnNext.TabIndex = 452
        Me.btnNext.Text = "Next"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSave.Location = New System.Drawing.Point(902, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSave.Size = New System.Drawing.Size(70, 39)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSave.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 15.0!
        Me.btnSave.TabIndex = 451
        Me.btnSave.Text = "저장"
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(972, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnPrint.Size = New System.Drawing.Size(77, 39)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnPrint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.지원실출력, Me.btnBarcode})
        Me.btnPrint.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF02F)
        Me.btnPrint.SymbolSize = 15.0!
        Me.btnPrint.TabIndex = 450
        Me.btnPrint.Text = "출력"
        '
        '지원실출력
        '
        Me.지원실출력.GlobalItem = False
        Me.지원실출력.Name = "지원실출력"
        Me.지원실출력.Text = "지원실출력"
        '
        'btnBarcode
        '
        Me.btnBarcode.GlobalItem = False
        Me.btnBarcode.Name = "btnBarcode"
        Me.btnBarcode.Text = "(외래)바코드출력"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(1049, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnCancel.Size = New System.Drawing.Size(70, 39)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnCancel.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01E)
        Me.btnCancel.SymbolSize = 15.0!
        Me.btnCancel.TabIndex = 449
        Me.btnCancel.Text = "취소"
        '
        'btnPrtset
        '
        Me.btnPrtset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrtset.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnPrtset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrtset.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrtset.Location = New System.Drawing.Point(1119, 0)
        Me.btnPrtset.Name = "btnPrtset"
        Me.btnPrtset.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnPrtset.Size = New System.Drawing.Size(70, 39)
        Me.btnPrtset.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnPrtset.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF013)
        Me.btnPrtset.SymbolSize = 15.0!
        Me.btnPrtset.TabIndex = 448
        Me.btnPrtset.Text = "설정"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1189, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(75, 39)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 155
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
        Me.pnlLeft.Controls.Add(Me.btnOrder)
        Me.pnlLeft.Controls.Add(Me.btnMsg)
        Me.pnlLeft.Controls.Add(Me.btnGae)
        Me.pnlLeft.Controls.Add(Me.btnNot)
        Me.pnlLeft.Controls.Add(Me.btnOk)
        Me.pnlLeft.Controls.Add(Me.btnForm)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 39)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(42, 822)
        Me.pnlLeft.TabIndex = 463
        '
        'btnOrder
        '
        Me.btnOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOrder.ColorTable = DevComponents.DotNetBar.eButtonColor.Purple
        Me.btnOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOrder.Location = New System.Drawing.Point(0, 314)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOrder.Size = New System.Drawing.Size(40, 142)
        Me.btnOrder.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnOrder.TabIndex = 13
        Me.btnOrder.Text = "추" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "가" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "처" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "방" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "삭" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnOrder.Text = Me.btnOrder.Text & "제" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "메" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "세" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        '
        'btnMsg
        '
        Me.btnMsg.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMsg.ColorTable = DevComponents.DotNetBar.eButtonColor.Purple
        Me.btnMsg.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMsg.Location = New System.Drawing.Point(0, 262)
        Me.btnMsg.Name = "btnMsg"
        Me.btnMsg.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnMsg.Size = New System.Drawing.Size(40, 52)
        Me.btnMsg.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnMsg.TabIndex = 12
        Me.btnMsg.Text = "쪽" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        '
        'btnGae
        '
        Me.btnGae.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGae.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnGae.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnGae.Location = New System.Drawing.Point(0, 210)
        Me.btnGae.Name = "btnGae"
        Me.btnGae.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnGae.Size = New System.Drawing.Size(40, 52)
        Me.btnGae.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnGae.TabIndex = 9
        Me.btnGae.Text = "집" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "계"
        '
        'btnNot
        '
        Me.btnNot.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNot.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnNot.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnNot.Location = New System.Drawing.Point(0, 131)
        Me.btnNot.Name = "btnNot"
        Me.btnNot.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnNot.Size = New System.Drawing.Size(40, 79)
        Me.btnNot.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnNot.TabIndex = 8
        Me.btnNot.Text = "미" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "처" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "조" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "회"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnOk.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOk.Location = New System.Drawing.Point(0, 52)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOk.Size = New System.Drawing.Size(40, 79)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnOk.TabIndex = 7
        Me.btnOk.Text = "처" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "조" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "회"
        '
        'btnForm
        '
        Me.btnForm.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnForm.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnForm.Location = New System.Drawing.Point(0, 0)
        Me.btnForm.Name = "btnForm"
        Me.btnForm.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnForm.Size = New System.Drawing.Size(40, 52)
        Me.btnForm.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnForm.TabIndex = 6
        Me.btnForm.Text = "서" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "식"
        Me.btnForm.TextColor = System.Drawing.Color.White
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Splitter10)
        Me.Panel1.Controls.Add(Me.PageSlider1)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.PanelEx12)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(42, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1222, 822)
        Me.Panel1.TabIndex = 464
        '
        'Splitter10
        '
        Me.Splitter10.Location = New System.Drawing.Point(334, 0)
        Me.Splitter10.Name = "Splitter10"
        Me.Splitter10.Size = New System.Drawing.Size(3, 769)
        Me.Splitter10.TabIndex = 648
        Me.Splitter10.TabStop = False
        '
        'PageSlider1
        '
        Me.PageSlider1.Controls.Add(Me.PageSliderPage1)
        Me.PageSlider1.Controls.Add(Me.PageSliderPage2)
        Me.PageSlider1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PageSlider1.IndicatorVisible = False
        Me.PageSlider1.Location = New System.Drawing.Point(334, 0)
        Me.PageSlider1.MouseDragEnabled = False
        Me.PageSlider1.Name = "PageSlider1"
        Me.PageSlider1.NextPageVisibleMargin = -60
        Me.PageSlider1.PageMouseDragEnabled = False
        Me.PageSlider1.ScrollBarVisibility = DevComponents.DotNetBar.Controls.eScrollBarVisibility.Never
        Me.PageSlider1.SelectedPage = Me.PageSliderPage1
        Me.PageSlider1.Size = New System.Drawing.Size(888, 769)
        Me.PageSlider1.TabIndex = 471
        Me.PageSlider1.Text = "PageSlider1"
        '
        'PageSliderPage1
        '
        Me.PageSliderPage1.Controls.Add(Me.pnlOrder)
        Me.PageSliderPage1.Controls.Add(Me.Splitter3)
        Me.PageSliderPage1.Controls.Add(Me.Panel5)
        Me.PageSliderPage1.Location = New System.Drawing.Point(4, 4)
        Me.PageSliderPage1.Name = "PageSliderPage1"
        Me.PageSliderPage1.Size = New System.Drawing.Size(892, 761)
        Me.PageSliderPage1.TabIndex = 3
        '
        'pnlOrder
        '
        Me.pnlOrder.Controls.Add(Me.pnlPrintOption_1)
        Me.pnlOrder.Controls.Add(Me.pnlPastMemo)
        Me.pnlOrder.Controls.Add(Me.sprOrder)
        Me.pnlOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOrder.Location = New System.Drawing.Point(0, 351)
        Me.pnlOrder.Name = "pnlOrder"
        Me.pnlOrder.Size = New System.Drawing.Size(892, 410)
        Me.pnlOrder.TabIndex = 418
        '
        'pnlPrintOption_1
        '
        Me.pnlPrintOption_1.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlPrintOption_1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.pnlPrintOption_1.Controls.Add(Me.GroupBox11)
        Me.pnlPrintOption_1.Controls.Add(Me.GroupBox6)
        Me.pnlPrintOption_1.Controls.Add(Me.GroupBox10)
        Me.pnlPrintOption_1.Controls.Add(Me.chkUsePrintYmd)
        Me.pnlPrintOption_1.Controls.Add(Me.chkChartPrint)
        Me.pnlPrintOption_1.Controls.Add(Me.chkDrugInfo)
        Me.pnlPrintOption_1.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlPrintOption_1.Location = New System.Drawing.Point(5, 26)
        Me.pnlPrintOption_1.Name = "pnlPrintOption_1"
        Me.pnlPrintOption_1.Size = New System.Drawing.Size(857, 173)
        Me.pnlPrintOption_1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlPrintOption_1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlPrintOption_1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlPrintOption_1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlPrintOption_1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlPrintOption_1.Style.GradientAngle = 90
        Me.pnlPrintOption_1.TabIndex = 333
        Me.pnlPrintOption_1.Visible = False
        '
        'cmbMayag
        '
        Me.cmbMayag.DisplayMember = "Text"
        Me.cmbMayag.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMayag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMayag.FormattingEnabled = True
        Me.cmbMayag.ItemHeight = 16
        Me.cmbMayag.Location = New System.Drawing.Point(242, 85)
        Me.cmbMayag.Name = "cmbMayag"
        Me.cmbMayag.Size = New System.Drawing.Size(105, 22)
        Me.cmbMayag.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbMayag.TabIndex = 471
        '
        'cmbHangJeong
        '
        Me.cmbHangJeong.DisplayMember = "Text"
        Me.cmbHangJeong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHangJeong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHangJeong.FormattingEnabled = True
        Me.cmbHangJeong.ItemHeight = 16
        Me.cmbHangJeong.Location = New System.Drawing.Point(242, 60)
        Me.cmbHangJeong.Name = "cmbHangJeong"
        Me.cmbHangJeong.Size = New System.Drawing.Size(105, 22)
        Me.cmbHangJeong.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbHangJeong.TabIndex = 470
        '
        'cmbDPrintWeibgu
        '
        Me.cmbDPrintWeibgu.DisplayMember = "Text"
        Me.cmbDPrintWeibgu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDPrintWeibgu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDPrintWeibgu.FormattingEnabled = True
        Me.cmbDPrintWeibgu.ItemHeight = 16
        Me.cmbDPrintWeibgu.Location = New System.Drawing.Point(177, 85)
        Me.cmbDPrintWeibgu.Name = "cmbDPrintWeibgu"
        Me.cmbDPrintWeibgu.Size = New System.Drawing.Size(61, 22)
        Me.cmbDPrintWeibgu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbDPrintWeibgu.TabIndex = 469
        '
        'cmbPPrintWeibgu
        '
        Me.cmbPPrintWeibgu.DisplayMember = "Text"
        Me.cmbPPrintWeibgu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPPrintWeibgu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPPrintWeibgu.FormattingEnabled = True
        Me.cmbPPrintWeibgu.ItemHeight = 16
        Me.cmbPPrintWeibgu.Location = New System.Drawing.Point(177, 60)
        Me.cmbPPrintWeibgu.Name = "cmbPPrintWeibgu"
        Me.cmbPPrintWeibgu.Size = New System.Drawing.Size(61, 22)
        Me.cmbPPrintWeibgu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbPPrintWeibgu.TabIndex = 468
        '
        'cmbWonnae
        '
        Me.cmbWonnae.DisplayMember = "Text"
        Me.cmbWonnae.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWonnae.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWonnae.FormattingEnabled = True
        Me.cmbWonnae.ItemHeight = 16
        Me.cmbWonnae.Location = New System.Drawing.Point(242, 36)
        Me.cmbWonnae.Name = "cmbWonnae"
        Me.cmbWonnae.Size = New System.Drawing.Size(105, 22)
        Me.cmbWonnae.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbWonnae.TabIndex = 467
        '
        'cmbPrintWeibgu
        '
        Me.cmbPrintWeibgu.DisplayMember = "Text"
        Me.cmbPrintWeibgu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPrintWeibgu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrintWeibgu.FormattingEnabled = True
        Me.cmbPrintWeibgu.ItemHeight = 16
        Me.cmbPrintWeibgu.Location = New System.Drawing.Point(177, 36)
        Me.cmbPrintWeibgu.Name = "cmbPrintWeibgu"
        Me.cmbPrintWeibgu.Size = New System.Drawing.Size(61, 22)
        Me.cmbPrintWeibgu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbPrintWeibgu.TabIndex = 466
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.FlowLayoutPanel2)
        Me.GroupBox6.Controls.Add(Me.Panel12)
        Me.GroupBox6.Location = New System.Drawing.Point(362, 4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(248, 400)
        Me.GroupBox6.TabIndex = 465
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "컴퓨터별 설정"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.AutoScroll = True
        Me.FlowLayoutPanel2.Controls.Add(Me.defaultWeibControl)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 44)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(242, 353)
        Me.FlowLayoutPanel2.TabIndex = 450
        '
        'defaultWeibControl
        '
        Me.defaultWeibControl.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.defaultWeibControl.IsAllRadioButtonVisible = True
        Me.defaultWeibControl.Location = New System.Drawing.Point(3, 3)
        Me.defaultWeibControl.Name = "defaultWeibControl"
        Me.defaultWeibControl.Size = New System.Drawing.Size(232, 46)
        Me.defaultWeibControl.TabIndex = 354
        Me.defaultWeibControl.CheckedIndex = CType(0, Byte)
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.LabelX3)
        Me.Panel12.Controls.Add(Me.btnBatchCntSave)
        Me.Panel12.Controls.Add(Me.txtBatchCnt)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(3, 17)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(242, 27)
        Me.Panel12.TabIndex = 0
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX3.Location = New System.Drawing.Point(3, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(113, 23)
        Me.LabelX3.TabIndex = 341
        Me.LabelX3.Text = "일괄처리 검색일"
        '
        'btnBatchCntSave
        '
        Me.btnBatchCntSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBatchCntSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnBatchCntSave.Location = New System.Drawing.Point(181, 2)
        Me.btnBatchCntSave.Name = "btnBatchCntSave"
        Me.btnBatchCntSave.Size = New System.Drawing.Size(59, 22)
        Me.btnBatchCntSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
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
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.chkPrintSetting_YaksaSign)
        Me.GroupBox10.Location = New System.Drawing.Point(614, 5)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(234, 399)
        Me.GroupBox10.TabIndex = 359
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "전체 설정"
        '
        'chkPrintSetting_YaksaSign
        '
        Me.chkPrintSetting_YaksaSign.AutoSize = True
        Me.chkPrintSetting_YaksaSign.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPrintSetting_YaksaSign.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkPrintSetting_YaksaSign.Location = New System.Drawing.Point(6, 20)
        Me.chkPrintSetting_YaksaSign.Name = "chkPrintSetting_YaksaSign"
        Me.chkPrintSetting_YaksaSign.Size = New System.Drawing.Size(185, 19)
        Me.chkPrintSetting_YaksaSign.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkPrintSetting_YaksaSign.TabIndex = 352
        Me.chkPrintSetting_YaksaSign.Text = "【출력시】약사 사인 표시"
        Me.chkPrintSetting_YaksaSign.TextColor = System.Drawing.Color.Blue
        '
        'cmbDMaesu
        '
        Me.cmbDMaesu.DisplayMember = "Text"
        Me.cmbDMaesu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDMaesu.FormattingEnabled = True
        Me.cmbDMaesu.ItemHeight = 16
        Me.cmbDMaesu.Items.AddRange(New Object() {Me.ComboItem9, Me.ComboItem10, Me.ComboItem11, Me.ComboItem12})
        Me.cmbDMaesu.Location = New System.Drawing.Point(122, 86)
        Me.cmbDMaesu.Name = "cmbDMaesu"
        Me.cmbDMaesu.Size = New System.Drawing.Size(50, 22)
        Me.cmbDMaesu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbDMaesu.TabIndex = 349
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
        'cmbPMaesu
        '
        Me.cmbPMaesu.DisplayMember = "Text"
        Me.cmbPMaesu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPMaesu.FormattingEnabled = True
        Me.cmbPMaesu.ItemHeight = 16
        Me.cmbPMaesu.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4})
        Me.cmbPMaesu.Location = New System.Drawing.Point(122, 61)
        Me.cmbPMaesu.Name = "cmbPMaesu"
        Me.cmbPMaesu.Size = New System.Drawing.Size(50, 22)
        Me.cmbPMaesu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbPMaesu.TabIndex = 348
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
        'chkHyangjung
        '
        Me.chkHyangjung.AutoSize = True
        Me.chkHyangjung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkHyangjung.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkHyangjung.Location = New System.Drawing.Point(3, 61)
        Me.chkHyangjung.Name = "chkHyangjung"
        Me.chkHyangjung.Size = New System.Drawing.Size(99, 19)
        Me.chkHyangjung.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkHyangjung.TabIndex = 346
        Me.chkHyangjung.Text = "향정 처방전"
        Me.chkHyangjung.TextColor = System.Drawing.Color.Blue
        '
        'chkDrug
        '
        Me.chkDrug.AutoSize = True
        Me.chkDrug.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDrug.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkDrug.Location = New System.Drawing.Point(3, 86)
        Me.chkDrug.Name = "chkDrug"
        Me.chkDrug.Size = New System.Drawing.Size(99, 19)
        Me.chkDrug.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkDrug.TabIndex = 347
        Me.chkDrug.Text = "마약 처방전"
        Me.chkDrug.TextColor = System.Drawing.Color.Blue
        '
        'chkUsePrintYmd
        '
        Me.chkUsePrintYmd.AutoSize = True
        Me.chkUsePrintYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUsePrintYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkUsePrintYmd.Location = New System.Drawing.Point(5, 147)
        Me.chkUsePrintYmd.Name = "chkUsePrintYmd"
        Me.chkUsePrintYmd.Size = New System.Drawing.Size(221, 19)
        Me.chkUsePrintYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkUsePrintYmd.TabIndex = 345
        Me.chkUsePrintYmd.Text = "원내 처방전 출력일시 표시 사용"
        Me.chkUsePrintYmd.TextColor = System.Drawing.Color.Blue
        '
        'cmbMaesu
        '
        Me.cmbMaesu.DisplayMember = "Text"
        Me.cmbMaesu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMaesu.FormattingEnabled = True
        Me.cmbMaesu.ItemHeight = 16
        Me.cmbMaesu.Items.AddRange(New Object() {Me.ComboItem5, Me.ComboItem6, Me.ComboItem7, Me.ComboItem8})
        Me.cmbMaesu.Location = New System.Drawing.Point(122, 36)
        Me.cmbMaesu.Name = "cmbMaesu"
        Me.cmbMaesu.Size = New System.Drawing.Size(50, 22)
        Me.cmbMaesu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
