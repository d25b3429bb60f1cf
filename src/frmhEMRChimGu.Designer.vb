Partial Class frmhEMRChimGu
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FpScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FpScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem6 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.btnNext = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.지원실출력 = New DevComponents.DotNetBar.ButtonItem()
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
        Me.PageSlider1 = New DevComponents.DotNetBar.Controls.PageSlider()
        Me.PageSliderPage1 = New DevComponents.DotNetBar.Controls.PageSliderPage()
        Me.pnlOrder = New System.Windows.Forms.Panel()
        Me.pnlPrintOption_1 = New DevComponents.DotNetBar.PanelEx()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.defaultWeibControl = New miteNo.User환자리스트_입원외래설정()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.btnBatchCntSave = New DevComponents.DotNetBar.ButtonX()
        Me.txtBatchCnt = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkUsePrintYmd = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbMaesu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.chkChartPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDrugInfo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkInPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.sprHOrder = New FarPoint.Win.Spread.FpSpread()
        Me.sprHOrder_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.txtWardMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.txtTki = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.txtDayJung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.txtJujung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.sprSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.txtIbMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.pnlMemo = New DevComponents.DotNetBar.PanelEx()
        Me.BtnPastMemo1 = New miteNo.BtnPastMemo()
        Me.txtMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_완료 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sTabOrder = New DevComponents.DotNetBar.SuperTabStrip()
        Me.stabiAll = New DevComponents.DotNetBar.SuperTabItem()
        Me.stabiOrder = New DevComponents.DotNetBar.SuperTabItem()
        Me.stabiDC = New DevComponents.DotNetBar.SuperTabItem()
        Me.chkOrderDay = New DevComponents.DotNetBar.CheckBoxItem()
        Me.pnlYakGubun = New DevComponents.DotNetBar.PanelEx()
        Me.btnBatch = New DevComponents.DotNetBar.ButtonX()
        Me.optHyang = New System.Windows.Forms.RadioButton()
        Me.optNormal = New System.Windows.Forms.RadioButton()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.optMa = New System.Windows.Forms.RadioButton()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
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
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.sprCal = New FarPoint.Win.Spread.FpSpread()
        Me.sprCal_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmbBeep = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtiYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        Me.sprOrder = New FarPoint.Win.Spread.FpSpread()
        Me.sprOrder_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ctmsOrder = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tssMedi2 = New System.Windows.Forms.ToolStripSeparator()
        Me.의약품정보조회 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlyoutMemo = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.FlyoutSetting = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip()
        Me.Panel2.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PageSlider1.SuspendLayout()
        Me.PageSliderPage1.SuspendLayout()
        Me.pnlOrder.SuspendLayout()
        Me.pnlPrintOption_1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.sprHOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHOrder_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.pnlMemo.SuspendLayout()
        Me.PanelEx9.SuspendLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageSliderPage2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_대기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_완료, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sTabOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlYakGubun.SuspendLayout()
        Me.PanelEx10.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx12.SuspendLayout()
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOrder_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ctmsOrder.SuspendLayout()
        Me.SuspendLayout()
        '
        'SuperTabItem5
        '
        Me.SuperTabItem5.GlobalItem = False
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "침구처치내역"
        '
        'SuperTabItem6
        '
        Me.SuperTabItem6.GlobalItem = False
        Me.SuperTabItem6.Name = "SuperTabItem6"
        Me.SuperTabItem6.Text = "Progress Note"
        '
        'Panel2
        '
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
        Me.Panel2.TabIndex = 463
        '
        'btnViewer
        '
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnViewer.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(708, 0)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnViewer.Size = New System.Drawing.Size(124, 39)
        Me.btnViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnViewer.Symbol = ChrW(&HF0EA)
        Me.btnViewer.SymbolColor = System.Drawing.Color.Green
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 457
        Me.btnViewer.Text = "EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        '
        'btnNext
        '
        Me.btnNext.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNext.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnNext.Location = New System.Drawing.Point(832, 0)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnNext.Size = New System.Drawing.Size(70, 39)
        Me.btnNext.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNext.Symbol = ChrW(&HF01D)
        Me.btnNext.SymbolSize = 15.0!
        Me.btnNext.TabIndex = 452
        Me.btnNext.Text = "Next"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSave.Location = New System.Drawing.Point(902, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSave.Size = New System.Drawing.Size(70, 39)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 15.0!
        Me.btnSave.TabIndex = 451
        Me.btnSave.Text = "저장"
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(972, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnPrint.Size = New System.Drawing.Size(77, 39)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPrint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.지원실출력})
        Me.btnPrint.Symbol = ChrW(&HF02F)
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
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(1049, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnCancel.Size = New System.Drawing.Size(70, 39)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.Symbol = ChrW(&HF01E)
        Me.btnCancel.SymbolSize = 15.0!
        Me.btnCancel.TabIndex = 449
        Me.btnCancel.Text = "취소"
        '
        'btnPrtset
        '
        Me.btnPrtset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrtset.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPrtset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrtset.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrtset.Location = New System.Drawing.Point(1119, 0)
        Me.btnPrtset.Name = "btnPrtset"
        Me.btnPrtset.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnPrtset.Size = New System.Drawing.Size(70, 39)
        Me.btnPrtset.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPrtset.Symbol = ChrW(&HF013)
        Me.btnPrtset.SymbolSize = 15.0!
        Me.btnPrtset.TabIndex = 448
        Me.btnPrtset.Text = "설정"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1189, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(75, 39)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.Symbol = ChrW(&HF011)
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
        Me.pnlLeft.TabIndex = 464
        '
        'btnOrder
        '
        Me.btnOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOrder.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOrder.Location = New System.Drawing.Point(0, 314)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOrder.Size = New System.Drawing.Size(40, 142)
        Me.btnOrder.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOrder.TabIndex = 13
        Me.btnOrder.Text = "추" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "가" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "처" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "방" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "삭" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "제" & Global.Microsoft.VisualBasic.ChrW(13) & "" & Global.Microsoft.VisualBasic.ChrW(10) & "메" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "세" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        '
        'btnMsg
        '
        Me.btnMsg.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMsg.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.btnMsg.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMsg.Location = New System.Drawing.Point(0, 262)
        Me.btnMsg.Name = "btnMsg"
        Me.btnMsg.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnMsg.Size = New System.Drawing.Size(40, 52)
        Me.btnMsg.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnMsg.TabIndex = 12
        Me.btnMsg.Text = "쪽" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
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
        Me.btnNot.Text = "미" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "처" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "조" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "회"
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
        Me.btnForm.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnForm.TabIndex = 6
        Me.btnForm.Text = "서" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "식"
        Me.btnForm.TextColor = System.Drawing.Color.White
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PageSlider1)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.PanelEx12)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(42, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1222, 822)
        Me.Panel1.TabIndex = 465
        '
        'PageSlider1
        '
        Me.PageSlider1.Controls.Add(Me.PageSliderPage1)
        Me.PageSlider1.Controls.Add(Me.PageSliderPage2)
        Me.PageSlider1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PageSlider1.IndicatorVisible = False
        Me.PageSlider1.Location = New System.Drawing.Point(343, 0)
        Me.PageSlider1.MouseDragEnabled = False
        Me.PageSlider1.Name = "PageSlider1"
        Me.PageSlider1.NextPageVisibleMargin = -40
        Me.PageSlider1.PageMouseDragEnabled = False
        Me.PageSlider1.ScrollBarVisibility = DevComponents.DotNetBar.Controls.eScrollBarVisibility.Never
        Me.PageSlider1.SelectedPage = Me.PageSliderPage1
        Me.PageSlider1.Size = New System.Drawing.Size(879, 769)
        Me.PageSlider1.TabIndex = 471
        Me.PageSlider1.Text = "PageSlider1"
        '
        'PageSliderPage1
        '
        Me.PageSliderPage1.Controls.Add(Me.pnlOrder)
        Me.PageSliderPage1.Controls.Add(Me.Panel5)
        Me.PageSliderPage1.Location = New System.Drawing.Point(4, 4)
        Me.PageSliderPage1.Name = "PageSliderPage1"
        Me.PageSliderPage1.Size = New System.Drawing.Size(863, 761)
        Me.PageSliderPage1.TabIndex = 3
        '
        'pnlOrder
        '
        Me.pnlOrder.Controls.Add(Me.pnlPrintOption_1)
        Me.pnlOrder.Controls.Add(Me.sprHOrder)
        Me.pnlOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOrder.Location = New System.Drawing.Point(0, 332)
        Me.pnlOrder.Name = "pnlOrder"
        Me.pnlOrder.Size = New System.Drawing.Size(863, 429)
        Me.pnlOrder.TabIndex = 418
        '
        'pnlPrintOption_1
        '
        Me.pnlPrintOption_1.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlPrintOption_1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlPrintOption_1.Controls.Add(Me.GroupControl1)
        Me.pnlPrintOption_1.Controls.Add(Me.chkUsePrintYmd)
        Me.pnlPrintOption_1.Controls.Add(Me.cmbMaesu)
        Me.pnlPrintOption_1.Controls.Add(Me.chkChartPrint)
        Me.pnlPrintOption_1.Controls.Add(Me.chkDrugInfo)
        Me.pnlPrintOption_1.Controls.Add(Me.chkInPrint)
        Me.pnlPrintOption_1.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlPrintOption_1.Location = New System.Drawing.Point(145, 57)
        Me.pnlPrintOption_1.Name = "pnlPrintOption_1"
        Me.pnlPrintOption_1.Size = New System.Drawing.Size(260, 232)
        Me.pnlPrintOption_1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlPrintOption_1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlPrintOption_1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlPrintOption_1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.pnlPrintOption_1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlPrintOption_1.Style.GradientAngle = 90
        Me.pnlPrintOption_1.TabIndex = 333
        Me.pnlPrintOption_1.Visible = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.defaultWeibControl)
        Me.GroupControl1.Controls.Add(Me.LabelX9)
        Me.GroupControl1.Controls.Add(Me.btnBatchCntSave)
        Me.GroupControl1.Controls.Add(Me.txtBatchCnt)
        Me.GroupControl1.Location = New System.Drawing.Point(8, 78)
        Me.GroupControl1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(243, 144)
        Me.GroupControl1.TabIndex = 357
        Me.GroupControl1.Text = "컴퓨터별 설정"
        '
        'defaultWeibControl
        '
        Me.defaultWeibControl.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.defaultWeibControl.IsAllRadioButtonVisible = False
        Me.defaultWeibControl.Location = New System.Drawing.Point(5, 51)
        Me.defaultWeibControl.Name = "defaultWeibControl"
        Me.defaultWeibControl.Size = New System.Drawing.Size(217, 46)
        Me.defaultWeibControl.TabIndex = 354
        Me.defaultWeibControl.CheckedIndex = 0
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX9.Location = New System.Drawing.Point(5, 24)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(113, 23)
        Me.LabelX9.TabIndex = 341
        Me.LabelX9.Text = "일괄처리 검색일"
        '
        'btnBatchCntSave
        '
        Me.btnBatchCntSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBatchCntSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnBatchCntSave.Location = New System.Drawing.Point(179, 24)
        Me.btnBatchCntSave.Name = "btnBatchCntSave"
        Me.btnBatchCntSave.Size = New System.Drawing.Size(59, 21)
        Me.btnBatchCntSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBatchCntSave.TabIndex = 343
        Me.btnBatchCntSave.Text = "저장"
        '
        'txtBatchCnt
        '
        '
        '
        '
        Me.txtBatchCnt.Border.Class = "TextBoxBorder"
        Me.txtBatchCnt.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBatchCnt.Location = New System.Drawing.Point(147, 24)
        Me.txtBatchCnt.MaxLength = 2
        Me.txtBatchCnt.Name = "txtBatchCnt"
        Me.txtBatchCnt.PreventEnterBeep = True
        Me.txtBatchCnt.Size = New System.Drawing.Size(27, 21)
        Me.txtBatchCnt.TabIndex = 342
        Me.txtBatchCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkUsePrintYmd
        '
        Me.chkUsePrintYmd.AutoSize = True
        Me.chkUsePrintYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUsePrintYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkUsePrintYmd.Location = New System.Drawing.Point(8, 53)
        Me.chkUsePrintYmd.Name = "chkUsePrintYmd"
        Me.chkUsePrintYmd.Size = New System.Drawing.Size(221, 19)
        Me.chkUsePrintYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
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
        Me.cmbMaesu.Location = New System.Drawing.Point(127, 28)
        Me.cmbMaesu.Name = "cmbMaesu"
        Me.cmbMaesu.Size = New System.Drawing.Size(50, 22)
        Me.cmbMaesu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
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
        'chkChartPrint
        '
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
        '
        'chkDrugInfo
        '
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
        '
        'chkInPrint
        '
        Me.chkInPrint.AutoSize = True
        Me.chkInPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkInPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkInPrint.Location = New System.Drawing.Point(8, 28)
        Me.chkInPrint.Name = "chkInPrint"
        Me.chkInPrint.Size = New System.Drawing.Size(99, 19)
        Me.chkInPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkInPrint.TabIndex = 319
        Me.chkInPrint.Text = "원내 처방전"
        Me.chkInPrint.TextColor = System.Drawing.Color.Blue
        '
        'sprHOrder
        '
        Me.sprHOrder.AccessibleDescription = "sprHOrder, 처방내역, Row 0, Column 0, "
        Me.sprHOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprHOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprHOrder.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHOrder.HorizontalScrollBar.Name = ""
        FpScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprHOrder.HorizontalScrollBar.Renderer = FpScrollBarRenderer1
        Me.sprHOrder.Location = New System.Drawing.Point(0, 0)
        Me.sprHOrder.Name = "sprHOrder"
        Me.sprHOrder.RetainSelectionBlock = False
        Me.sprHOrder.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHOrder_Sheet1})
        Me.sprHOrder.Size = New System.Drawing.Size(863, 429)
        Me.sprHOrder.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprHOrder.TabIndex = 407
        Me.sprHOrder.TabStripInsertTab = False
        Me.sprHOrder.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.AsNeeded
        Me.sprHOrder.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Fixed
        Me.sprHOrder.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHOrder.VerticalScrollBar.Name = ""
        FpScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprHOrder.VerticalScrollBar.Renderer = FpScrollBarRenderer2
        '
        'sprHOrder_Sheet1
        '
        Me.sprHOrder_Sheet1.Reset()
        Me.sprHOrder_Sheet1.SheetName = "처방내역"
        Me.sprHOrder_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHOrder_Sheet1.ColumnCount = 14
        Me.sprHOrder_Sheet1.RowCount = 1
        Me.sprHOrder_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHOrder_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHOrder_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHOrder_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHOrder_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHOrder_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHOrder_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprHOrder_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHOrder_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHOrder_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHOrder_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHOrder_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHOrder_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHOrder_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHOrder_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprHOrder_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHOrder_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "C"
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "완"
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "코드"
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "명칭"
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "침술"
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "혈1"
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "혈2"
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "혈3"
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "일투"
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "D"
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "총"
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "용법"
        Me.sprHOrder_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "참고사항"
        Me.sprHOrder_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHOrder_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHOrder_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHOrder_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHOrder_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHOrder_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprHOrder_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHOrder_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHOrder_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHOrder_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(0).Label = " "
        Me.sprHOrder_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(0).Width = 21.0!
        Me.sprHOrder_Sheet1.Columns.Get(1).CellType = CheckBoxCellType1
        Me.sprHOrder_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(1).Label = "C"
        Me.sprHOrder_Sheet1.Columns.Get(1).Width = 18.0!
        Me.sprHOrder_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(2).Label = "완"
        Me.sprHOrder_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(2).Width = 20.0!
        Me.sprHOrder_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHOrder_Sheet1.Columns.Get(3).Label = "코드"
        Me.sprHOrder_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(3).Width = 53.0!
        Me.sprHOrder_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHOrder_Sheet1.Columns.Get(4).Label = "명칭"
        Me.sprHOrder_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(4).Width = 168.0!
        Me.sprHOrder_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHOrder_Sheet1.Columns.Get(5).Label = "침술"
        Me.sprHOrder_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(5).Width = 189.0!
        Me.sprHOrder_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHOrder_Sheet1.Columns.Get(6).Label = "혈1"
        Me.sprHOrder_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(6).Width = 41.0!
        Me.sprHOrder_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHOrder_Sheet1.Columns.Get(7).Label = "혈2"
        Me.sprHOrder_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(7).Width = 41.0!
        Me.sprHOrder_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHOrder_Sheet1.Columns.Get(8).Label = "혈3"
        Me.sprHOrder_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(8).Width = 41.0!
        Me.sprHOrder_Sheet1.Columns.Get(9).Label = "일투"
        Me.sprHOrder_Sheet1.Columns.Get(9).Width = 30.0!
        Me.sprHOrder_Sheet1.Columns.Get(10).Label = "D"
        Me.sprHOrder_Sheet1.Columns.Get(10).Width = 27.0!
        Me.sprHOrder_Sheet1.Columns.Get(11).Label = "총"
        Me.sprHOrder_Sheet1.Columns.Get(11).Width = 31.0!
        Me.sprHOrder_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHOrder_Sheet1.Columns.Get(12).Label = "용법"
        Me.sprHOrder_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(12).Width = 75.0!
        Me.sprHOrder_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHOrder_Sheet1.Columns.Get(13).Label = "참고사항"
        Me.sprHOrder_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHOrder_Sheet1.Columns.Get(13).Width = 262.0!
        Me.sprHOrder_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHOrder_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHOrder_Sheet1.DefaultStyle.Locked = False
        Me.sprHOrder_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprHOrder_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHOrder_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHOrder_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHOrder_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprHOrder_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
