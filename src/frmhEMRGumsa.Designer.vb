Partial Class frmhEMRGumsa
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer6 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim Me_EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinDiagonalDown), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinDiagonalDown), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinDiagonalDown), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinDiagonalDown), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmhEMRGumsa))
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.btnHisRclick = New DevComponents.DotNetBar.ButtonItem()
        Me.모두선택 = New DevComponents.DotNetBar.ButtonItem()
        Me.모두선택해제 = New DevComponents.DotNetBar.ButtonItem()
        Me.해당코드선택 = New DevComponents.DotNetBar.ButtonItem()
        Me.해당코드해제 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.블럭선택 = New DevComponents.DotNetBar.ButtonItem()
        Me.블럭선택해제 = New DevComponents.DotNetBar.ButtonItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.cmdNext = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.lblChkChk = New DevComponents.DotNetBar.LabelX()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.btnOrder = New DevComponents.DotNetBar.ButtonX()
        Me.btnMsg = New DevComponents.DotNetBar.ButtonX()
        Me.btnGallevelList = New DevComponents.DotNetBar.ButtonX()
        Me.btnGae = New DevComponents.DotNetBar.ButtonX()
        Me.btnNot = New DevComponents.DotNetBar.ButtonX()
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.btnForm = New DevComponents.DotNetBar.ButtonX()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.txtWardMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.txtDayJung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.txtJujung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.txtTki = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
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
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.txtHpTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ltxtBsCode = New cspControls.LabeldTextBox()
        Me.sprPState = New FarPoint.Win.Spread.FpSpread()
        Me.sprPState_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtNai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.PatientList1 = New miteNo.PatientList()
        Me.dtpTDBDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbBeep = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.CalendarSheet = New FarPoint.Win.Spread.FpSpread()
        Me.sprCal_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.flyPnlSetting = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.defaultWeibControl = New miteNo.User환자리스트_입원외래설정()
        Me.HistorySheet = New FarPoint.Win.Spread.FpSpread()
        Me.sprHis_처방내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprHis_과거내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprHis_과거메모 = New FarPoint.Win.Spread.SheetView()
        Me.FlyoutMemo = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.pnlMemo.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        CType(Me.dtpTDBDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.CalendarSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flyPnlSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flyPnlSetting.SuspendLayout()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.HistorySheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHis_처방내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHis_과거내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHis_과거메모, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1190, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2, 8, 8, 8)
        Me.cmdExit.Size = New System.Drawing.Size(90, 34)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 127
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
        Me.ContextMenuBar1.Location = New System.Drawing.Point(253, 6)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(185, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 167
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'btnHisRclick
        '
        Me.btnHisRclick.AutoExpandOnClick = True
        Me.btnHisRclick.Name = "btnHisRclick"
        Me.btnHisRclick.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.모두선택, Me.모두선택해제, Me.해당코드선택, Me.해당코드해제, Me.LabelItem1, Me.블럭선택, Me.블럭선택해제})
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
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem1.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem1.Height = 2
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 1
        Me.LabelItem1.PaddingLeft = 10
        Me.LabelItem1.PaddingTop = 1
        Me.LabelItem1.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem1.Width = 1
        '
        '블럭선택
        '
        Me.블럭선택.Name = "블럭선택"
        Me.블럭선택.Text = "블럭선택"
        '
        '블럭선택해제
        '
        Me.블럭선택해제.Name = "블럭선택해제"
        Me.블럭선택해제.Text = "블럭선택해제"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnViewer)
        Me.Panel1.Controls.Add(Me.cmdNext)
        Me.Panel1.Controls.Add(Me.cmdSave)
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Controls.Add(Me.cmdPrint)
        Me.Panel1.Controls.Add(Me.btnSetting)
        Me.Panel1.Controls.Add(Me.ContextMenuBar1)
        Me.Panel1.Controls.Add(Me.lblChkChk)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1280, 34)
        Me.Panel1.TabIndex = 177
        '
        'btnViewer
        '
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnViewer.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(616, 0)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnViewer.Size = New System.Drawing.Size(124, 34)
        Me.btnViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnViewer.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0EA)
        Me.btnViewer.SymbolColor = System.Drawing.Color.Green
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 457
        Me.btnViewer.Text = "EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        '
        'cmdNext
        '
        Me.cmdNext.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdNext.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdNext.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(740, 0)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdNext.Size = New System.Drawing.Size(90, 34)
        Me.cmdNext.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdNext.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01D)
        Me.cmdNext.SymbolSize = 15.0!
        Me.cmdNext.TabIndex = 132
        Me.cmdNext.Text = "Next"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(830, 0)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSave.Size = New System.Drawing.Size(90, 34)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSave.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 131
        Me.cmdSave.Text = "저장"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(920, 0)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(90, 34)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 130
        Me.cmdCancel.Text = "취소"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1010, 0)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(90, 34)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 129
        Me.cmdPrint.Text = "출력"
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSetting.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetting.Location = New System.Drawing.Point(1100, 0)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSetting.Size = New System.Drawing.Size(90, 34)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSetting.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF013)
        Me.btnSetting.SymbolSize = 15.0!
        Me.btnSetting.TabIndex = 458
        Me.btnSetting.Text = "설정"
        '
        'lblChkChk
        '
        '
        '
        '
        Me.lblChkChk.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblChkChk.ForeColor = System.Drawing.Color.Maroon
        Me.lblChkChk.Location = New System.Drawing.Point(202, 7)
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
        Me.pnlLeft.Size = New System.Drawing.Size(42, 850)
        Me.pnlLeft.TabIndex = 463
        '
        'btnOrder
        '
        Me.btnOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOrder.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOrder.Location = New System.Drawing.Point(0, 366)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOrder.Size = New System.Drawing.Size(40, 142)
        Me.btnOrder.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOrder.TabIndex = 18
        Me.btnOrder.Text = "추" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "가" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "처" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "방" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "삭" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "제" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "메" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "세" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        '
        'btnMsg
        '
        Me.btnMsg.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMsg.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnMsg.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMsg.Location = New System.Drawing.Point(0, 314)
        Me.btnMsg.Name = "btnMsg"
        Me.btnMsg.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnMsg.Size = New System.Drawing.Size(40, 52)
        Me.btnMsg.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnMsg.TabIndex = 17
        Me.btnMsg.Text = "쪽" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        '
        'btnGallevelList
        '
        Me.btnGallevelList.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGallevelList.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnGallevelList.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnGallevelList.Location = New System.Drawing.Point(0, 262)
        Me.btnGallevelList.Name = "btnGallevelList"
        Me.btnGallevelList.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnGallevelList.Size = New System.Drawing.Size(40, 52)
        Me.btnGallevelList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnGallevelList.TabIndex = 16
        Me.btnGallevelList.Text = "리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "스" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "트"
        '
        'btnGae
        '
        Me.btnGae.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGae.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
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
        Me.btnNot.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnNot.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnNot.Location = New System.Drawing.Point(0, 131)
        Me.btnNot.Name = "btnNot"
        Me.btnNot.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnNot.Size = New System.Drawing.Size(40, 79)
        Me.btnNot.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNot.TabIndex = 8
        Me.btnNot.Text = "미" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "치" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "료" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "조" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "회"
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnOk.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOk.Location = New System.Drawing.Point(0, 52)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOk.Size = New System.Drawing.Size(40, 79)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOk.TabIndex = 7
        Me.btnOk.Text = "기" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "록" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "조" & Global.Microsoft.VisualBasic.ChrW(13) &
    Global.Microsoft.VisualBasic.ChrW(10) & "회"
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
        Me.pnlBody.Controls.Add(Me.TableLayoutPanel2)
        Me.pnlBody.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlBody.Controls.Add(Me.flyPnlSetting)
        Me.pnlBody.Controls.Add(Me.HistorySheet)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(42, 34)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(1238, 850)
        Me.pnlBody.TabIndex = 464
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(416, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 46.49805!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 53.50195!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(822, 514)
        Me.TableLayoutPanel2.TabIndex = 585
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PanelEx4)
        Me.Panel3.Controls.Add(Me.PanelEx6)
        Me.Panel3.Controls.Add(Me.PanelEx5)
        Me.Panel3.Controls.Add(Me.PanelEx7)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 241)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(816, 270)
        Me.Panel3.TabIndex = 587
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.txtWardMemo)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx4.Location = New System.Drawing.Point(612, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(204, 270)
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx4.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx4.Style.MarginLeft = 5
        Me.PanelEx4.Style.MarginTop = 5
        Me.PanelEx4.TabIndex = 524
        Me.PanelEx4.Text = "병동메모"
        '
        'txtWardMemo
        '
        Me.txtWardMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWardMemo.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtWardMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtWardMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWardMemo.Location = New System.Drawing.Point(10, 28)
        Me.txtWardMemo.Name = "txtWardMemo"
        Me.txtWardMemo.ReadOnly = True
        Me.txtWardMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.22621}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtWardMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtWardMemo.Size = New System.Drawing.Size(187, 236)
        Me.txtWardMemo.TabIndex = 409
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.txtDayJung)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx6.Location = New System.Drawing.Point(408, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(204, 270)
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
        Me.PanelEx6.TabIndex = 522
        Me.PanelEx6.Text = "당일증상"
        '
        'txtDayJung
        '
        Me.txtDayJung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDayJung.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtDayJung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtDayJung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDayJung.Location = New System.Drawing.Point(10, 28)
        Me.txtDayJung.Name = "txtDayJung"
        Me.txtDayJung.ReadOnly = True
        Me.txtDayJung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.22621}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtDayJung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtDayJung.Size = New System.Drawing.Size(187, 236)
        Me.txtDayJung.TabIndex = 408
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.txtJujung)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx5.Location = New System.Drawing.Point(204, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(204, 270)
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
        Me.PanelEx5.TabIndex = 521
        Me.PanelEx5.Text = "주요증상"
        '
        'txtJujung
        '
        Me.txtJujung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJujung.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtJujung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtJujung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJujung.Location = New System.Drawing.Point(10, 28)
        Me.txtJujung.Name = "txtJujung"
        Me.txtJujung.ReadOnly = True
        Me.txtJujung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.22621}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtJujung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtJujung.Size = New System.Drawing.Size(187, 236)
        Me.txtJujung.TabIndex = 409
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
        Me.PanelEx7.Size = New System.Drawing.Size(204, 270)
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
        Me.PanelEx7.TabIndex = 523
        Me.PanelEx7.Text = "특이사항"
        '
        'txtTki
        '
        Me.txtTki.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTki.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtTki.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtTki.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTki.Location = New System.Drawing.Point(10, 28)
        Me.txtTki.Name = "txtTki"
        Me.txtTki.ReadOnly = True
        Me.txtTki.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.22621}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtTki.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtTki.Size = New System.Drawing.Size(187, 236)
        Me.txtTki.TabIndex = 407
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.PanelEx1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(816, 232)
        Me.Panel2.TabIndex = 586
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.sprSk)
        Me.Panel4.Controls.Add(Me.PanelEx2)
        Me.Panel4.Controls.Add(Me.pnlMemo)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(393, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(423, 232)
        Me.Panel4.TabIndex = 587
        '
        'sprSk
        '
        Me.sprSk.AccessibleDescription = "sprSk, Sheet1, Row 0, Column 0, "
        Me.sprSk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprSk.Dock = System.Windows.Forms.DockStyle.Fill
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSk.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.HorizontalScrollBar.Name = ""
        Me.sprSk.HorizontalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.sprSk.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSk.Location = New System.Drawing.Point(0, 33)
        Me.sprSk.MaximumSize = New System.Drawing.Size(1900, 1000)
        Me.sprSk.Name = "sprSk"
        Me.sprSk.RetainSelectionBlock = False
        Me.sprSk.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSk_Sheet1})
        Me.sprSk.Size = New System.Drawing.Size(423, 82)
        Me.sprSk.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSk.TabIndex = 504
        FlatScrollBarRenderer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSk.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.VerticalScrollBar.Name = ""
        Me.sprSk.VerticalScrollBar.Renderer = FlatScrollBarRenderer6
        '
        'sprSk_Sheet1
        '
        Me.sprSk_Sheet1.Reset()
        Me.sprSk_Sheet1.SheetName = "Sheet1"
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSk_Sheet1.ColumnCount = 9
        Me.sprSk_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSk_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명     칭"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "P"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "과"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "개시일자"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "결"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "상"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "특정기호"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "UserName"
        Me.sprSk_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprSk_Sheet1.Columns.Get(0).Locked = True
        Me.sprSk_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprSk_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(1).Label = "명     칭"
        Me.sprSk_Sheet1.Columns.Get(1).Locked = True
        Me.sprSk_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(1).Width = 160.0!
        Me.sprSk_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(2).Label = "P"
        Me.sprSk_Sheet1.Columns.Get(2).Locked = True
        Me.sprSk_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(2).Width = 25.0!
        Me.sprSk_Sheet1.Columns.Get(3).Label = "과"
        Me.sprSk_Sheet1.Columns.Get(3).Locked = True
        Me.sprSk_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(4).Label = "개시일자"
        Me.sprSk_Sheet1.Columns.Get(4).Locked = True
        Me.sprSk_Sheet1.Columns.Get(4).Width = 75.0!
        Me.sprSk_Sheet1.Columns.Get(5).Label = "결"
        Me.sprSk_Sheet1.Columns.Get(5).Locked = True
        Me.sprSk_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(6).Label = "상"
        Me.sprSk_Sheet1.Columns.Get(6).Locked = True
        Me.sprSk_Sheet1.Columns.Get(6).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(7).Label = "특정기호"
        Me.sprSk_Sheet1.Columns.Get(7).Locked = True
        Me.sprSk_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprSk_Sheet1.Columns.Get(8).Label = "UserName"
        Me.sprSk_Sheet1.Columns.Get(8).Locked = True
        Me.sprSk_Sheet1.Columns.Get(8).Width = 80.0!
        Me.sprSk_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSk_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSk_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.Rows.Default.Height = 18.0!
        Me.sprSk_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.txtIbMonhap)
        Me.PanelEx2.Controls.Add(Me.txtWeMonhap)
        Me.PanelEx2.Controls.Add(Me.txtIbDayhap)
        Me.PanelEx2.Controls.Add(Me.txtWeDayhap)
        Me.PanelEx2.Controls.Add(Me.LabelX38)
        Me.PanelEx2.Controls.Add(Me.LabelX39)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(423, 33)
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx2.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx2.Style.MarginLeft = 5
        Me.PanelEx2.Style.MarginTop = 5
        Me.PanelEx2.TabIndex = 503
        '
        'txtIbMonhap
        '
        Me.txtIbMonhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtIbMonhap.Border.Class = "TextBoxBorder"
        Me.txtIbMonhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbMonhap.Location = New System.Drawing.Point(367, 6)
        Me.txtIbMonhap.Name = "txtIbMonhap"
        Me.txtIbMonhap.PreventEnterBeep = True
        Me.txtIbMonhap.ReadOnly = True
        Me.txtIbMonhap.Size = New System.Drawing.Size(54, 21)
        Me.txtIbMonhap.TabIndex = 36
        Me.txtIbMonhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeMonhap
        '
        Me.txtWeMonhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtWeMonhap.Border.Class = "TextBoxBorder"
        Me.txtWeMonhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeMonhap.Location = New System.Drawing.Point(156, 6)
        Me.txtWeMonhap.Name = "txtWeMonhap"
        Me.txtWeMonhap.PreventEnterBeep = True
        Me.txtWeMonhap.ReadOnly = True
        Me.txtWeMonhap.Size = New System.Drawing.Size(54, 21)
        Me.txtWeMonhap.TabIndex = 35
        Me.txtWeMonhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIbDayhap
        '
        Me.txtIbDayhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtIbDayhap.Border.Class = "TextBoxBorder"
        Me.txtIbDayhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbDayhap.Location = New System.Drawing.Point(310, 6)
        Me.txtIbDayhap.Name = "txtIbDayhap"
        Me.txtIbDayhap.PreventEnterBeep = True
        Me.txtIbDayhap.ReadOnly = True
        Me.txtIbDayhap.Size = New System.Drawing.Size(54, 21)
        Me.txtIbDayhap.TabIndex = 30
        Me.txtIbDayhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeDayhap
        '
        Me.txtWeDayhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtWeDayhap.Border.Class = "TextBoxBorder"
        Me.txtWeDayhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeDayhap.Location = New System.Drawing.Point(99, 6)
        Me.txtWeDayhap.Name = "txtWeDayhap"
        Me.txtWeDayhap.PreventEnterBeep = True
        Me.txtWeDayhap.ReadOnly = True
        Me.txtWeDayhap.Size = New System.Drawing.Size(54, 21)
        Me.txtWeDayhap.TabIndex = 29
        Me.txtWeDayhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX38
        '
        Me.LabelX38.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX38.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX38.ForeColor = System.Drawing.Color.Black
        Me.LabelX38.Location = New System.Drawing.Point(214, 6)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(95, 21)
        Me.LabelX38.TabIndex = 28
        Me.LabelX38.Text = "입원일계/월계 :"
        Me.LabelX38.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX39
        '
        Me.LabelX39.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX39.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX39.ForeColor = System.Drawing.Color.Black
        Me.LabelX39.Location = New System.Drawing.Point(3, 6)
        Me.LabelX39.Name = "LabelX39"
        Me.LabelX39.Size = New System.Drawing.Size(95, 21)
        Me.LabelX39.TabIndex = 27
        Me.LabelX39.Text = "외래일계/월계 :"
        Me.LabelX39.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'pnlMemo
        '
        Me.pnlMemo.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlMemo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlMemo.Controls.Add(Me.BtnPastMemo1)
        Me.pnlMemo.Controls.Add(Me.txtMemo)
        Me.pnlMemo.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlMemo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlMemo.Location = New System.Drawing.Point(0, 115)
        Me.pnlMemo.Name = "pnlMemo"
        Me.pnlMemo.Size = New System.Drawing.Size(423, 117)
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
        Me.pnlMemo.TabIndex = 508
        Me.pnlMemo.Text = "메모"
        '
        'BtnPastMemo1
        '
        Me.BtnPastMemo1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnPastMemo1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.BtnPastMemo1.Location = New System.Drawing.Point(313, 3)
        Me.BtnPastMemo1.Name = "BtnPastMemo1"
        Me.BtnPastMemo1.Size = New System.Drawing.Size(109, 23)
        Me.BtnPastMemo1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnPastMemo1.Symbol = "57391"
        Me.BtnPastMemo1.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.BtnPastMemo1.SymbolSize = 15.0!
        Me.BtnPastMemo1.TabIndex = 412
        Me.BtnPastMemo1.Text = "과거내역"
        Me.BtnPastMemo1.Visible = False
        '
        'txtMemo
        '
        Me.txtMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMemo.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtMemo.Location = New System.Drawing.Point(10, 27)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.22621}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtMemo.Size = New System.Drawing.Size(406, 86)
        Me.txtMemo.TabIndex = 410
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.txtHpTel)
        Me.PanelEx1.Controls.Add(Me.ltxtBsCode)
        Me.PanelEx1.Controls.Add(Me.sprPState)
        Me.PanelEx1.Controls.Add(Me.txtNai)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.lblJumin)
        Me.PanelEx1.Controls.Add(Me.cmbYuhyung)
        Me.PanelEx1.Controls.Add(Me.txtSex)
        Me.PanelEx1.Controls.Add(Me.txtTel)
        Me.PanelEx1.Controls.Add(Me.cmbJinchal)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.LabelX11)
        Me.PanelEx1.Controls.Add(Me.txtJuso)
        Me.PanelEx1.Controls.Add(Me.txtSuname)
        Me.PanelEx1.Controls.Add(Me.txtChartNum)
        Me.PanelEx1.Controls.Add(Me.LabelX12)
        Me.PanelEx1.Controls.Add(Me.LabelX13)
        Me.PanelEx1.Controls.Add(Me.LabelX14)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx1.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(393, 232)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 137
        '
        'txtHpTel
        '
        Me.txtHpTel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtHpTel.Border.Class = "TextBoxBorder"
        Me.txtHpTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHpTel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHpTel.Location = New System.Drawing.Point(219, 128)
        Me.txtHpTel.Name = "txtHpTel"
        Me.txtHpTel.PreventEnterBeep = True
        Me.txtHpTel.ReadOnly = True
        Me.txtHpTel.Size = New System.Drawing.Size(145, 22)
        Me.txtHpTel.TabIndex = 230
        '
        'ltxtBsCode
        '
        Me.ltxtBsCode.Font = New System.Drawing.Font("굴림", 9.75!)
        Me.ltxtBsCode.ForeColor = System.Drawing.Color.Maroon
        Me.ltxtBsCode.LabelBackColor = System.Drawing.Color.Transparent
        Me.ltxtBsCode.LabelFont = New System.Drawing.Font("돋움", 9.75!)
        Me.ltxtBsCode.LabelForeColor = System.Drawing.Color.Maroon
        Me.ltxtBsCode.LabelText = "병실"
        Me.ltxtBsCode.LabelWidth = 35
        Me.ltxtBsCode.Location = New System.Drawing.Point(37, 157)
        Me.ltxtBsCode.Margin = New System.Windows.Forms.Padding(4)
        Me.ltxtBsCode.MaximumSize = New System.Drawing.Size(999, 22)
        Me.ltxtBsCode.MinimumSize = New System.Drawing.Size(20, 22)
        Me.ltxtBsCode.Name = "ltxtBsCode"
        Me.ltxtBsCode.ReadOnly = False
        Me.ltxtBsCode.Size = New System.Drawing.Size(180, 22)
        Me.ltxtBsCode.TabIndex = 229
        Me.ltxtBsCode.TextBackColor = System.Drawing.SystemColors.Window
        Me.ltxtBsCode.TextFont = New System.Drawing.Font("돋움", 9.75!)
        Me.ltxtBsCode.TextForeColor = System.Drawing.SystemColors.WindowText
        Me.ltxtBsCode.Visible = False
        '
        'sprPState
        '
        Me.sprPState.AccessibleDescription = "sprPState, Sheet1, Row 0, Column 0, 환자정보:"
        Me.sprPState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprPState.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprPState.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Location = New System.Drawing.Point(2, 187)
        Me.sprPState.Name = "sprPState"
        Me.sprPState.RetainSelectionBlock = False
        Me.sprPState.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPState_Sheet1})
        Me.sprPState.Size = New System.Drawing.Size(385, 42)
        Me.sprPState.TabIndex = 222
        Me.sprPState.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Visible = False
        '
        'sprPState_Sheet1
        '
        Me.sprPState_Sheet1.Reset()
        Me.sprPState_Sheet1.SheetName = "Sheet1"
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPState_Sheet1.ColumnCount = 12
        Me.sprPState_Sheet1.ColumnHeader.RowCount = 0
        Me.sprPState_Sheet1.RowCount = 2
        Me.sprPState_Sheet1.RowHeader.ColumnCount = 0
        Me.sprPState_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprPState_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(0, 0).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 0).Value = "환자정보:"
        Me.sprPState_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(0, 1).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 2).ColumnSpan = 10
        Me.sprPState_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPState_Sheet1.Cells.Get(0, 2).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 2).Tag = "환자정보"
        Me.sprPState_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(0, 3).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 4).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 5).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 6).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 7).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 8).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 9).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 10).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 11).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 0).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 0).Value = "낙상:"
        Me.sprPState_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 1).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 1).Tag = "낙상"
        Me.sprPState_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 2).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 2).Value = "욕창:"
        Me.sprPState_Sheet1.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 3).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 3).Tag = "욕창"
        Me.sprPState_Sheet1.Cells.Get(1, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 4).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 4).Value = "통증:"
        Me.sprPState_Sheet1.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 5).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 5).Tag = "통증"
        Me.sprPState_Sheet1.Cells.Get(1, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 6).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 6).Value = "MMSE:"
        Me.sprPState_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 7).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 7).Tag = "MMSE"
        Me.sprPState_Sheet1.Cells.Get(1, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 8).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 8).Value = "GDS:"
        Me.sprPState_Sheet1.Cells.Get(1, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 9).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 9).Tag = "GDS"
        Me.sprPState_Sheet1.Cells.Get(1, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 10).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 10).Value = "CDR:"
        Me.sprPState_Sheet1.Cells.Get(1, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 11).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 11).Tag = "CDR"
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(0).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(1).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(2).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(4).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(6).Width = 48.0!
        Me.sprPState_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(7).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(8).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(9).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(10).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(11).Width = 25.0!
        Me.sprPState_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprPState_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPState_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtNai
        '
        Me.txtNai.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtNai.Border.Class = "TextBoxBorder"
        Me.txtNai.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNai.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNai.ForeColor = System.Drawing.Color.Red
        Me.txtNai.Location = New System.Drawing.Point(208, 43)
        Me.txtNai.Name = "txtNai"
        Me.txtNai.PreventEnterBeep = True
        Me.txtNai.ReadOnly = True
        Me.txtNai.Size = New System.Drawing.Size(35, 22)
        Me.txtNai.TabIndex = 18
        Me.txtNai.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Red
        Me.LabelX2.Location = New System.Drawing.Point(248, 45)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(20, 19)
        Me.LabelX2.TabIndex = 19
        Me.LabelX2.Text = "세"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblJumin
        '
        Me.lblJumin.AutoSize = True
        '
        '
        '
        Me.lblJumin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJumin.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblJumin.ForeColor = System.Drawing.Color.Maroon
        Me.lblJumin.Location = New System.Drawing.Point(260, 45)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(104, 17)
        Me.lblJumin.TabIndex = 21
        Me.lblJumin.Text = "( 1977-01-01 )"
        Me.lblJumin.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbYuhyung
        '
        Me.cmbYuhyung.DisplayMember = "Text"
        Me.cmbYuhyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYuhyung.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbYuhyung.FormattingEnabled = True
        Me.cmbYuhyung.ItemHeight = 17
        Me.cmbYuhyung.Location = New System.Drawing.Point(175, 15)
        Me.cmbYuhyung.Name = "cmbYuhyung"
        Me.cmbYuhyung.Size = New System.Drawing.Size(97, 23)
        Me.cmbYuhyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbYuhyung.TabIndex = 20
        '
        'txtSex
        '
        Me.txtSex.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSex.ForeColor = System.Drawing.Color.Red
        Me.txtSex.Location = New System.Drawing.Point(175, 43)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.ReadOnly = True
        Me.txtSex.Size = New System.Drawing.Size(30, 22)
        Me.txtSex.TabIndex = 17
        Me.txtSex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtTel.Border.Class = "TextBoxBorder"
        Me.txtTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTel.Location = New System.Drawing.Point(72, 128)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.PreventEnterBeep = True
        Me.txtTel.ReadOnly = True
        Me.txtTel.Size = New System.Drawing.Size(145, 22)
        Me.txtTel.TabIndex = 14
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 17
        Me.cmbJinchal.Location = New System.Drawing.Point(72, 71)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(171, 23)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 13
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX4.Location = New System.Drawing.Point(-14, 128)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(83, 25)
        Me.LabelX4.TabIndex = 10
        Me.LabelX4.Text = "전화번호"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX11.Location = New System.Drawing.Point(-14, 71)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(83, 26)
        Me.LabelX11.TabIndex = 9
        Me.LabelX11.Text = "진료실"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtJuso
        '
        Me.txtJuso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtJuso.Border.Class = "TextBoxBorder"
        Me.txtJuso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJuso.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtJuso.Location = New System.Drawing.Point(72, 100)
        Me.txtJuso.Name = "txtJuso"
        Me.txtJuso.PreventEnterBeep = True
        Me.txtJuso.ReadOnly = True
        Me.txtJuso.Size = New System.Drawing.Size(292, 22)
        Me.txtJuso.TabIndex = 8
        '
        'txtSuname
        '
        Me.txtSuname.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSuname.ForeColor = System.Drawing.Color.Blue
        Me.txtSuname.Location = New System.Drawing.Point(72, 43)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(100, 22)
        Me.txtSuname.TabIndex = 7
        '
        'txtChartNum
        '
        Me.txtChartNum.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtChartNum.Border.Class = "TextBoxBorder"
        Me.txtChartNum.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChartNum.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtChartNum.ForeColor = System.Drawing.Color.Blue
        Me.txtChartNum.Location = New System.Drawing.Point(72, 15)
        Me.txtChartNum.Name = "txtChartNum"
        Me.txtChartNum.PreventEnterBeep = True
        Me.txtChartNum.ReadOnly = True
        Me.txtChartNum.Size = New System.Drawing.Size(100, 22)
        Me.txtChartNum.TabIndex = 6
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX12.Location = New System.Drawing.Point(-14, 100)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(83, 25)
        Me.LabelX12.TabIndex = 5
        Me.LabelX12.Text = "주소"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX13
        '
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX13.Location = New System.Drawing.Point(-14, 43)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(83, 25)
        Me.LabelX13.TabIndex = 4
        Me.LabelX13.Text = "수진자명"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX14.Location = New System.Drawing.Point(-14, 15)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(83, 25)
        Me.LabelX14.TabIndex = 3
        Me.LabelX14.Text = "차트번호"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelEx8, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelEx3, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 46.49805!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 53.50195!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(416, 514)
        Me.TableLayoutPanel1.TabIndex = 584
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx8.Controls.Add(Me.PatientList1)
        Me.PanelEx8.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx8.Location = New System.Drawing.Point(3, 241)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(410, 270)
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx8.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx8.Style.MarginLeft = 5
        Me.PanelEx8.Style.MarginTop = 5
        Me.PanelEx8.TabIndex = 528
        '
        'PatientList1
        '
        Me.PatientList1.ActiveSheetIndex = 0
        Me.PatientList1.Ctms = Nothing
        Me.PatientList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PatientList1.DtiYmd = Me.dtpTDBDate
        Me.PatientList1.Kind = PatientList.GallevelKind.한방검사실
        Me.PatientList1.Location = New System.Drawing.Point(0, 0)
        Me.PatientList1.Name = "PatientList1"
        Me.PatientList1.SelectedTabIndex = 0
        Me.PatientList1.Size = New System.Drawing.Size(410, 270)
        Me.PatientList1.TabIndex = 0
        Me.PatientList1.Weibgu = "2"
        '
        'dtpTDBDate
        '
        '
        '
        '
        Me.dtpTDBDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpTDBDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpTDBDate.ButtonDropDown.Visible = True
        Me.dtpTDBDate.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpTDBDate.Format = DevComponents.Editors.eDateTimePickerFormat.[Long]
        Me.dtpTDBDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dtpTDBDate.IsPopupCalendarOpen = False
        Me.dtpTDBDate.Location = New System.Drawing.Point(66, 30)
        '
        '
        '
        Me.dtpTDBDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpTDBDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpTDBDate.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.TodayButtonVisible = True
        Me.dtpTDBDate.Name = "dtpTDBDate"
        Me.dtpTDBDate.ShowUpDown = True
        Me.dtpTDBDate.Size = New System.Drawing.Size(341, 22)
        Me.dtpTDBDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpTDBDate.TabIndex = 3
        Me.dtpTDBDate.Value = New Date(2017, 1, 19, 19, 15, 59, 0)
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.cmbBeep)
        Me.PanelEx3.Controls.Add(Me.cmbGubun)
        Me.PanelEx3.Controls.Add(Me.dtpTDBDate)
        Me.PanelEx3.Controls.Add(Me.CalendarSheet)
        Me.PanelEx3.Controls.Add(Me.LabelX29)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Location = New System.Drawing.Point(3, 3)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(410, 232)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 133
        Me.PanelEx3.Text = "PanelEx3"
        '
        'cmbBeep
        '
        Me.cmbBeep.DisplayMember = "Text"
        Me.cmbBeep.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBeep.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBeep.FormattingEnabled = True
        Me.cmbBeep.ItemHeight = 17
        Me.cmbBeep.Location = New System.Drawing.Point(261, 3)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Size = New System.Drawing.Size(146, 23)
        Me.cmbBeep.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBeep.TabIndex = 2
        Me.cmbBeep.Text = "해당없음"
        '
        'cmbGubun
        '
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 17
        Me.cmbGubun.Location = New System.Drawing.Point(66, 3)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(189, 23)
        Me.cmbGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbGubun.TabIndex = 3
        Me.cmbGubun.Text = "한방검사실"
        '
        'CalendarSheet
        '
        Me.CalendarSheet.AccessibleDescription = "sprCal, Sheet1, Row 0, Column 0, "
        Me.CalendarSheet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CalendarSheet.FocusRenderer = Me_EnhancedFocusIndicatorRenderer1
        Me.CalendarSheet.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.CalendarSheet.HorizontalScrollBar.Name = ""
        Me.CalendarSheet.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.CalendarSheet.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.CalendarSheet.Location = New System.Drawing.Point(4, 56)
        Me.CalendarSheet.Name = "CalendarSheet"
        Me.CalendarSheet.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCal_Sheet1})
        Me.CalendarSheet.Size = New System.Drawing.Size(403, 174)
        Me.CalendarSheet.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.CalendarSheet.TabIndex = 2
        Me.CalendarSheet.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprCal_Sheet1
        '
        Me.sprCal_Sheet1.Reset()
        Me.sprCal_Sheet1.SheetName = "Sheet1"
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCal_Sheet1.ColumnCount = 14
        Me.sprCal_Sheet1.RowCount = 6
        Me.sprCal_Sheet1.RowHeader.ColumnCount = 0
        Me.sprCal_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCal_Sheet1.Cells.Get(0, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 1).ParseFormatString = "n"
        Me.sprCal_Sheet1.Cells.Get(0, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 1).ParseFormatString = "n"
        Me.sprCal_Sheet1.Cells.Get(1, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 2).ParseFormatString = "n"
        Me.sprCal_Sheet1.Cells.Get(1, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(5, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 11).Border = ComplexBorder3
        Me.sprCal_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "일"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 2).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "월"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 4).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "화"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 6).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "수"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 8).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "목"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "금"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "토"
        Me.sprCal_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.sprCal_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(0).Label = "일"
        Me.sprCal_Sheet1.Columns.Get(0).Locked = True
        Me.sprCal_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(0).Width = 40.0!
        Me.sprCal_Sheet1.Columns.Get(1).Locked = True
        Me.sprCal_Sheet1.Columns.Get(1).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(2).Label = "월"
        Me.sprCal_Sheet1.Columns.Get(2).Locked = True
        Me.sprCal_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(2).Width = 40.0!
        Me.sprCal_Sheet1.Columns.Get(3).Locked = True
        Me.sprCal_Sheet1.Columns.Get(3).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(4).Label = "화"
        Me.sprCal_Sheet1.Columns.Get(4).Locked = True
        Me.sprCal_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(4).Width = 40.0!
        Me.sprCal_Sheet1.Columns.Get(5).Locked = True
        Me.sprCal_Sheet1.Columns.Get(5).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(6).Label = "수"
        Me.sprCal_Sheet1.Columns.Get(6).Locked = True
        Me.sprCal_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(6).Width = 40.0!
        Me.sprCal_Sheet1.Columns.Get(7).Locked = True
        Me.sprCal_Sheet1.Columns.Get(7).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(8).Label = "목"
        Me.sprCal_Sheet1.Columns.Get(8).Locked = True
        Me.sprCal_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(8).Width = 40.0!
        Me.sprCal_Sheet1.Columns.Get(9).Locked = True
        Me.sprCal_Sheet1.Columns.Get(9).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(10).Label = "금"
        Me.sprCal_Sheet1.Columns.Get(10).Locked = True
        Me.sprCal_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(10).Width = 40.0!
        Me.sprCal_Sheet1.Columns.Get(11).Locked = True
        Me.sprCal_Sheet1.Columns.Get(11).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(12).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(12).Label = "토"
        Me.sprCal_Sheet1.Columns.Get(12).Locked = True
        Me.sprCal_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(12).Width = 40.0!
        Me.sprCal_Sheet1.Columns.Get(13).Locked = True
        Me.sprCal_Sheet1.Columns.Get(13).Width = 17.0!
        Me.sprCal_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprCal_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprCal_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCal_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCal_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprCal_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprCal_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCal_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.Rows.Get(0).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(1).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(2).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(3).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(4).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(5).Height = 25.0!
        Me.sprCal_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX29
        '
        '
        '
        '
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX29.ForeColor = System.Drawing.Color.Black
        Me.LabelX29.Location = New System.Drawing.Point(5, 30)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(55, 21)
        Me.LabelX29.TabIndex = 2
        Me.LabelX29.Text = "일   자"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'flyPnlSetting
        '
        Me.flyPnlSetting.Controls.Add(Me.FlyoutPanelControl1)
        Me.flyPnlSetting.Location = New System.Drawing.Point(132, 545)
        Me.flyPnlSetting.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.flyPnlSetting.LookAndFeel.UseDefaultLookAndFeel = False
        Me.flyPnlSetting.Name = "flyPnlSetting"
        Me.flyPnlSetting.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.flyPnlSetting.OwnerControl = Me.btnSetting
        Me.flyPnlSetting.Size = New System.Drawing.Size(248, 158)
        Me.flyPnlSetting.TabIndex = 556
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
        Me.defaultWeibControl.CheckedIndex = 2
        '
        'HistorySheet
        '
        Me.HistorySheet.AccessibleDescription = "sprHis, 처방내역, Row 0, Column 0, "
        Me.HistorySheet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HistorySheet.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HistorySheet.EditModeReplace = True
        Me.HistorySheet.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HistorySheet.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.HistorySheet.HorizontalScrollBar.Name = ""
        Me.HistorySheet.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.HistorySheet.Location = New System.Drawing.Point(0, 514)
        Me.HistorySheet.Name = "HistorySheet"
        Me.HistorySheet.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHis_처방내역, Me.sprHis_과거내역, Me.sprHis_과거메모})
        Me.HistorySheet.Size = New System.Drawing.Size(1238, 336)
        Me.HistorySheet.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.HistorySheet.TabIndex = 144
        Me.HistorySheet.TabStripInsertTab = False
        Me.HistorySheet.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.[Fixed]
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HistorySheet.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.HistorySheet.VerticalScrollBar.Name = ""
        Me.HistorySheet.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprHis_처방내역
        '
        Me.sprHis_처방내역.Reset()
        Me.sprHis_처방내역.SheetName = "처방내역"
        Me.sprHis_처방내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHis_처방내역.ColumnCount = 30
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
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 2).Value = "용법"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 3).Value = "약수가 명칭"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 4).Value = "검사코드"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 5).Value = "명칭"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 6).Value = "수"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 7).Value = "결과치"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 8).Value = "참고치"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 9).Value = "진료실전달사항"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 10).Value = "진찰실"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 11).Value = "UserName"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 12).Value = "Dup1"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 13).Value = "Mcode"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 14).Value = "Chauto"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 15).Value = "Jyauto"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 16).Value = "남(최고)"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 17).Value = "남(최저)"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 18).Value = "여(최고)"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 19).Value = "여(최저)"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 20).Value = "소아(최고)"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 21).Value = "소아(최저)"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 22).Value = "코드"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 23).Value = "명칭"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 24).Value = "일투"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 25).Value = "D"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 26).Value = "총"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 27).Value = "oYongbup"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 28).Value = "oilto"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 29).Value = "oHaesu"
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
        Me.sprHis_처방내역.Columns.Get(0).Width = 30.0!
        Me.sprHis_처방내역.Columns.Get(1).CellType = TextCellType1
        Me.sprHis_처방내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(1).Label = "코드"
        Me.sprHis_처방내역.Columns.Get(1).Locked = True
        Me.sprHis_처방내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(1).Width = 70.0!
        Me.sprHis_처방내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(2).Label = "용법"
        Me.sprHis_처방내역.Columns.Get(2).Locked = True
        Me.sprHis_처방내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(2).Width = 40.0!
        Me.sprHis_처방내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(3).Label = "약수가 명칭"
        Me.sprHis_처방내역.Columns.Get(3).Locked = True
        Me.sprHis_처방내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(3).Width = 200.0!
        Me.sprHis_처방내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(4).Label = "검사코드"
        Me.sprHis_처방내역.Columns.Get(4).Locked = True
        Me.sprHis_처방내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(4).Width = 65.0!
        Me.sprHis_처방내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(5).Label = "명칭"
        Me.sprHis_처방내역.Columns.Get(5).Locked = True
        Me.sprHis_처방내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(5).Width = 155.0!
        Me.sprHis_처방내역.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.Columns.Get(6).Label = "수"
        Me.sprHis_처방내역.Columns.Get(6).Locked = True
        Me.sprHis_처방내역.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(6).Width = 25.0!
        Me.sprHis_처방내역.Columns.Get(7).BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.sprHis_처방내역.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(7).Label = "결과치"
        Me.sprHis_처방내역.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(7).Width = 200.0!
        Me.sprHis_처방내역.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(8).Label = "참고치"
        Me.sprHis_처방내역.Columns.Get(8).Locked = True
        Me.sprHis_처방내역.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(8).Width = 180.0!
        Me.sprHis_처방내역.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(9).Label = "진료실전달사항"
        Me.sprHis_처방내역.Columns.Get(9).Locked = True
        Me.sprHis_처방내역.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(9).Width = 250.0!
        Me.sprHis_처방내역.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(10).Label = "진찰실"
        Me.sprHis_처방내역.Columns.Get(10).Locked = True
        Me.sprHis_처방내역.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(11).Label = "UserName"
        Me.sprHis_처방내역.Columns.Get(11).Locked = True
        Me.sprHis_처방내역.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(11).Width = 80.0!
        Me.sprHis_처방내역.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(12).Label = "Dup1"
        Me.sprHis_처방내역.Columns.Get(12).Locked = True
        Me.sprHis_처방내역.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(12).Width = 45.0!
        Me.sprHis_처방내역.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(13).Label = "Mcode"
        Me.sprHis_처방내역.Columns.Get(13).Locked = True
        Me.sprHis_처방내역.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(14).Label = "Chauto"
        Me.sprHis_처방내역.Columns.Get(14).Locked = True
        Me.sprHis_처방내역.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(15).Label = "Jyauto"
        Me.sprHis_처방내역.Columns.Get(15).Locked = True
        Me.sprHis_처방내역.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(16).Label = "남(최고)"
        Me.sprHis_처방내역.Columns.Get(16).Locked = True
        Me.sprHis_처방내역.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(16).Width = 70.0!
        Me.sprHis_처방내역.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(17).Label = "남(최저)"
        Me.sprHis_처방내역.Columns.Get(17).Locked = True
        Me.sprHis_처방내역.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(17).Width = 70.0!
        Me.sprHis_처방내역.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(18).Label = "여(최고)"
        Me.sprHis_처방내역.Columns.Get(18).Locked = True
        Me.sprHis_처방내역.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(18).Width = 70.0!
        Me.sprHis_처방내역.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(19).Label = "여(최저)"
        Me.sprHis_처방내역.Columns.Get(19).Locked = True
        Me.sprHis_처방내역.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(19).Width = 70.0!
        Me.sprHis_처방내역.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(20).Label = "소아(최고)"
        Me.sprHis_처방내역.Columns.Get(20).Locked = True
        Me.sprHis_처방내역.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(20).Width = 70.0!
        Me.sprHis_처방내역.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(21).Label = "소아(최저)"
        Me.sprHis_처방내역.Columns.Get(21).Locked = True
        Me.sprHis_처방내역.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(21).Width = 70.0!
        Me.sprHis_처방내역.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(22).Label = "코드"
        Me.sprHis_처방내역.Columns.Get(22).Locked = True
        Me.sprHis_처방내역.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(22).Width = 70.0!
        Me.sprHis_처방내역.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(23).Label = "명칭"
        Me.sprHis_처방내역.Columns.Get(23).Locked = True
        Me.sprHis_처방내역.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(23).Width = 200.0!
        Me.sprHis_처방내역.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(24).Label = "일투"
        Me.sprHis_처방내역.Columns.Get(24).Locked = True
        Me.sprHis_처방내역.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(24).Width = 50.0!
        Me.sprHis_처방내역.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(25).Label = "D"
        Me.sprHis_처방내역.Columns.Get(25).Locked = True
        Me.sprHis_처방내역.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(25).Width = 40.0!
        Me.sprHis_처방내역.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(26).Label = "총"
        Me.sprHis_처방내역.Columns.Get(26).Locked = True
        Me.sprHis_처방내역.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(26).Width = 40.0!
        Me.sprHis_처방내역.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(27).Label = "oYongbup"
        Me.sprHis_처방내역.Columns.Get(27).Locked = True
        Me.sprHis_처방내역.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(27).Width = 72.0!
        Me.sprHis_처방내역.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(28).Label = "oilto"
        Me.sprHis_처방내역.Columns.Get(28).Locked = True
        Me.sprHis_처방내역.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(29).Label = "oHaesu"
        Me.sprHis_처방내역.Columns.Get(29).Locked = True
        Me.sprHis_처방내역.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.DefaultStyle.Locked = False
        Me.sprHis_처방내역.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprHis_처방내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.FilterBar.DefaultStyle.Locked = False
        Me.sprHis_처방내역.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprHis_처방내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprHis_처방내역.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprHis_처방내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.FilterBarHeaderStyle.Locked = False
        Me.sprHis_처방내역.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprHis_처방내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprHis_처방내역.RowHeader.Columns.Default.Resizable = False
        Me.sprHis_처방내역.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.RowHeader.DefaultStyle.Locked = False
        Me.sprHis_처방내역.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprHis_처방내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.SheetCornerStyle.Locked = False
        Me.sprHis_처방내역.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprHis_처방내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_처방내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprHis_과거내역
        '
        Me.sprHis_과거내역.Reset()
        Me.sprHis_과거내역.SheetName = "과거내역"
        Me.sprHis_과거내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHis_과거내역.ColumnCount = 21
        Me.sprHis_과거내역.ActiveColumnIndex = 8
        Me.sprHis_과거내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHis_과거내역.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 1).Value = "검사일자"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 3).Value = "용법"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 4).Value = "약수가 명칭"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 5).Value = "코드"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 6).Value = "명칭"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 7).Value = "수"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 8).Value = "결과치"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 9).Value = "정상범위"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 10).Value = "진 료 실 전 달 사 항"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 11).Value = "UserName"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 12).Value = "진"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 13).Value = "검사User"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 15).Value = "남(최고)"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 16).Value = "남(최저)"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 17).Value = "여(최고)"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 18).Value = "여(최저)"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 19).Value = "소아(최고)"
        Me.sprHis_과거내역.ColumnHeader.Cells.Get(0, 20).Value = "소아(최저)"
        Me.sprHis_과거내역.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(0).Label = "처방일자"
        Me.sprHis_과거내역.Columns.Get(0).Locked = True
        Me.sprHis_과거내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(0).Width = 80.0!
        Me.sprHis_과거내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(1).Label = "검사일자"
        Me.sprHis_과거내역.Columns.Get(1).Locked = True
        Me.sprHis_과거내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(1).Width = 80.0!
        Me.sprHis_과거내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(2).Label = "코드"
        Me.sprHis_과거내역.Columns.Get(2).Locked = True
        Me.sprHis_과거내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(3).Label = "용법"
        Me.sprHis_과거내역.Columns.Get(3).Locked = True
        Me.sprHis_과거내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(3).Width = 40.0!
        Me.sprHis_과거내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(4).Label = "약수가 명칭"
        Me.sprHis_과거내역.Columns.Get(4).Locked = True
        Me.sprHis_과거내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(4).Width = 200.0!
        Me.sprHis_과거내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(5).Label = "코드"
        Me.sprHis_과거내역.Columns.Get(5).Locked = True
        Me.sprHis_과거내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(6).Label = "명칭"
        Me.sprHis_과거내역.Columns.Get(6).Locked = True
        Me.sprHis_과거내역.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(6).Width = 155.0!
        Me.sprHis_과거내역.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(7).Label = "수"
        Me.sprHis_과거내역.Columns.Get(7).Locked = True
        Me.sprHis_과거내역.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(7).Width = 25.0!
        Me.sprHis_과거내역.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.sprHis_과거내역.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(8).Label = "결과치"
        Me.sprHis_과거내역.Columns.Get(8).Locked = True
        Me.sprHis_과거내역.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(8).Width = 90.0!
        Me.sprHis_과거내역.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(9).Label = "정상범위"
        Me.sprHis_과거내역.Columns.Get(9).Locked = True
        Me.sprHis_과거내역.Columns.Get(9).Width = 110.0!
        Me.sprHis_과거내역.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(10).Label = "진 료 실 전 달 사 항"
        Me.sprHis_과거내역.Columns.Get(10).Locked = True
        Me.sprHis_과거내역.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(10).Width = 260.0!
        Me.sprHis_과거내역.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(11).Label = "UserName"
        Me.sprHis_과거내역.Columns.Get(11).Locked = True
        Me.sprHis_과거내역.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(11).Width = 80.0!
        Me.sprHis_과거내역.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(12).Label = "진"
        Me.sprHis_과거내역.Columns.Get(12).Locked = True
        Me.sprHis_과거내역.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(12).Width = 30.0!
        Me.sprHis_과거내역.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(13).Label = "검사User"
        Me.sprHis_과거내역.Columns.Get(13).Locked = True
        Me.sprHis_과거내역.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(13).Width = 80.0!
        Me.sprHis_과거내역.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(14).Locked = True
        Me.sprHis_과거내역.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(14).Width = 41.0!
        Me.sprHis_과거내역.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(15).Label = "남(최고)"
        Me.sprHis_과거내역.Columns.Get(15).Locked = True
        Me.sprHis_과거내역.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(15).Width = 70.0!
        Me.sprHis_과거내역.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(16).Label = "남(최저)"
        Me.sprHis_과거내역.Columns.Get(16).Locked = True
        Me.sprHis_과거내역.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(16).Width = 70.0!
        Me.sprHis_과거내역.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(17).Label = "여(최고)"
        Me.sprHis_과거내역.Columns.Get(17).Locked = True
        Me.sprHis_과거내역.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(17).Width = 70.0!
        Me.sprHis_과거내역.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(18).Label = "여(최저)"
        Me.sprHis_과거내역.Columns.Get(18).Locked = True
        Me.sprHis_과거내역.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(18).Width = 70.0!
        Me.sprHis_과거내역.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(19).Label = "소아(최고)"
        Me.sprHis_과거내역.Columns.Get(19).Locked = True
        Me.sprHis_과거내역.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(19).Width = 70.0!
        Me.sprHis_과거내역.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거내역.Columns.Get(20).Label = "소아(최저)"
        Me.sprHis_과거내역.Columns.Get(20).Locked = True
        Me.sprHis_과거내역.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.Columns.Get(20).Width = 70.0!
        Me.sprHis_과거내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.DefaultStyle.Locked = False
        Me.sprHis_과거내역.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprHis_과거내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.FilterBar.DefaultStyle.Locked = False
        Me.sprHis_과거내역.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprHis_과거내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprHis_과거내역.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprHis_과거내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거내역.FilterBarHeaderStyle.Locked = False
        Me.sprHis_과거내역.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprHis_과거내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거내역.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprHis_과거내역.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprHis_과거내역.RowHeader.Columns.Default.Resizable = False
        Me.sprHis_과거내역.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.RowHeader.DefaultStyle.Locked = False
        Me.sprHis_과거내역.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprHis_과거내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprHis_과거내역.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprHis_과거내역.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거내역.SheetCornerStyle.Locked = False
        Me.sprHis_과거내역.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprHis_과거내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거내역.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprHis_과거메모
        '
        Me.sprHis_과거메모.Reset()
        Me.sprHis_과거메모.SheetName = "DC처방"
        Me.sprHis_과거메모.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHis_과거메모.ColumnCount = 13
        Me.sprHis_과거메모.ActiveColumnIndex = 11
        Me.sprHis_과거메모.ActiveRowIndex = 6
        Me.sprHis_과거메모.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHis_과거메모.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 1).Value = "용법"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 2).Value = "약수가 명칭"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 3).Value = "검사코드"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 4).Value = "명칭"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 5).Value = "수"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 6).Value = "진 료 실 전 달 사 항"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 7).Value = "진찰실"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 8).Value = "UserName"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 9).Value = "Dup1"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 10).Value = "Mcode"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 11).Value = "Chauto"
        Me.sprHis_과거메모.ColumnHeader.Cells.Get(0, 12).Value = "Jyauto"
        Me.sprHis_과거메모.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(0).Label = "코드"
        Me.sprHis_과거메모.Columns.Get(0).Locked = True
        Me.sprHis_과거메모.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(1).Label = "용법"
        Me.sprHis_과거메모.Columns.Get(1).Locked = True
        Me.sprHis_과거메모.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(1).Width = 40.0!
        Me.sprHis_과거메모.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(2).Label = "약수가 명칭"
        Me.sprHis_과거메모.Columns.Get(2).Locked = True
        Me.sprHis_과거메모.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(2).Width = 200.0!
        Me.sprHis_과거메모.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(3).Label = "검사코드"
        Me.sprHis_과거메모.Columns.Get(3).Locked = True
        Me.sprHis_과거메모.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(3).Width = 65.0!
        Me.sprHis_과거메모.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(4).Label = "명칭"
        Me.sprHis_과거메모.Columns.Get(4).Locked = True
        Me.sprHis_과거메모.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(4).Width = 150.0!
        Me.sprHis_과거메모.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(5).Label = "수"
        Me.sprHis_과거메모.Columns.Get(5).Locked = True
        Me.sprHis_과거메모.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(5).Width = 30.0!
        Me.sprHis_과거메모.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(6).Label = "진 료 실 전 달 사 항"
        Me.sprHis_과거메모.Columns.Get(6).Locked = True
        Me.sprHis_과거메모.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(6).Width = 260.0!
        Me.sprHis_과거메모.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(7).Label = "진찰실"
        Me.sprHis_과거메모.Columns.Get(7).Locked = True
        Me.sprHis_과거메모.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(8).Label = "UserName"
        Me.sprHis_과거메모.Columns.Get(8).Locked = True
        Me.sprHis_과거메모.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(8).Width = 80.0!
        Me.sprHis_과거메모.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(9).Label = "Dup1"
        Me.sprHis_과거메모.Columns.Get(9).Locked = True
        Me.sprHis_과거메모.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(9).Width = 45.0!
        Me.sprHis_과거메모.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(10).Label = "Mcode"
        Me.sprHis_과거메모.Columns.Get(10).Locked = True
        Me.sprHis_과거메모.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(11).Label = "Chauto"
        Me.sprHis_과거메모.Columns.Get(11).Locked = True
        Me.sprHis_과거메모.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_과거메모.Columns.Get(12).Label = "Jyauto"
        Me.sprHis_과거메모.Columns.Get(12).Locked = True
        Me.sprHis_과거메모.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.DefaultStyle.Locked = False
        Me.sprHis_과거메모.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprHis_과거메모.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.FilterBar.DefaultStyle.Locked = False
        Me.sprHis_과거메모.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprHis_과거메모.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprHis_과거메모.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprHis_과거메모.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_과거메모.FilterBarHeaderStyle.Locked = False
        Me.sprHis_과거메모.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprHis_과거메모.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_과거메모.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprHis_과거메모.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprHis_과거메모.RowHeader.Columns.Default.Resizable = False
        Me.sprHis_과거메모.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.RowHeader.DefaultStyle.Locked = False
        Me.sprHis_과거메모.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprHis_과거메모.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprHis_과거메모.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprHis_과거메모.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_과거메모.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_과거메모.SheetCornerStyle.Locked = False
        Me.sprHis_과거메모.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprHis_과거메모.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_과거메모.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHis_과거메모.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FlyoutMemo
        '
        Me.FlyoutMemo.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.Automatic
        Me.FlyoutMemo.DropShadow = False
        Me.FlyoutMemo.PointerSide = DevComponents.DotNetBar.Controls.ePointerSide.Top
        '
        'EmrFormContextMenuStrip1
        '
        Me.EmrFormContextMenuStrip1.ButtonVisible_EditAndEnrollment = False
        Me.EmrFormContextMenuStrip1.Name = "EmrFormContextMenuStrip1"
        Me.EmrFormContextMenuStrip1.PointerComponent = Me.btnForm
        Me.EmrFormContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'frmhEMRGumsa
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 884)
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmhEMRGumsa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "한방검사실"
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnlLeft.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.pnlMemo.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelEx8.ResumeLayout(False)
        CType(Me.dtpTDBDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.CalendarSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flyPnlSetting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flyPnlSetting.ResumeLayout(False)
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.HistorySheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHis_처방내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHis_과거내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHis_과거메모, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
