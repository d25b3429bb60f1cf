Partial Class frmhEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.btnHisRclick = New DevComponents.DotNetBar.ButtonItem()
        Me.모두선택 = New DevComponents.DotNetBar.ButtonItem()
        Me.모두선택해제 = New DevComponents.DotNetBar.ButtonItem()
        Me.해당코드선택 = New DevComponents.DotNetBar.ButtonItem()
        Me.해당코드해제 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.시간삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnListRclick = New DevComponents.DotNetBar.ButtonItem()
        Me.대기상태로 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.블럭선택 = New DevComponents.DotNetBar.ButtonItem()
        Me.블럭선택해제 = New DevComponents.DotNetBar.ButtonItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdMeditong = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.cmdNext = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.lblChkChk = New DevComponents.DotNetBar.LabelX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.btnOrder = New DevComponents.DotNetBar.ButtonX()
        Me.btnMsg = New DevComponents.DotNetBar.ButtonX()
        Me.btnMuli = New DevComponents.DotNetBar.ButtonX()
        Me.btnGallevelList = New DevComponents.DotNetBar.ButtonX()
        Me.btnGae = New DevComponents.DotNetBar.ButtonX()
        Me.btnNot = New DevComponents.DotNetBar.ButtonX()
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.btnForm = New DevComponents.DotNetBar.ButtonX()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.tabHis = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.flyPnlSetting = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.defaultWeibControl = New miteNo.User환자리스트_입원외래설정()
        Me.HistorySpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprHis_처방내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprHis_과거내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprHis_과거메모 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.sprProgressHistory = New FarPoint.Win.Spread.FpSpread()
        Me.sprProgressHistory_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprProgressHistory_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.cmdInput = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtProgress = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.cmdPCancel = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cmdPDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPFont = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPSave = New DevComponents.DotNetBar.ButtonX()
        Me.SuperTabItem6 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.txtWardMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.txtTki = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.txtDayJung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.txtJujung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.sprSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlMemo = New DevComponents.DotNetBar.PanelEx()
        Me.BtnPastMemo1 = New miteNo.BtnPastMemo()
        Me.txtMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.txtIbMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.PatientList1 = New miteNo.PatientList()
        Me.ctmsList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.대기상태로ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dtpTDBDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbBeep = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.sprCal = New FarPoint.Win.Spread.FpSpread()
        Me.sprCal_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.FlyoutMemo = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        CType(Me.tabHis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabHis.SuspendLayout()
        Me.SuperTabControlPanel4.SuspendLayout()
        CType(Me.flyPnlSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flyPnlSetting.SuspendLayout()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.HistorySpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHis_처방내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHis_과거내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHis_과거메모, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.sprProgressHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProgressHistory_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProgressHistory_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.PanelEx9.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMemo.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        Me.ctmsList.SuspendLayout()
        CType(Me.dtpTDBDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Timer1
        Me.Timer1.Interval = 10000
        'ContextMenuBar1
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.ContextMenuBar1.IsMaximized = False
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnHisRclick, Me.btnListRclick})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(209, 6)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(203, 26)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ContextMenuBar1.TabIndex = 178
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        'btnHisRclick
        Me.btnHisRclick.AutoExpandOnClick = True
        Me.btnHisRclick.Name = "btnHisRclick"
        Me.btnHisRclick.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.모두선택, Me.모두선택해제, Me.해당코드선택, Me.해당코드해제, Me.LabelItem1, Me.시간삭제})
        Me.btnHisRclick.Text = "sprHis우클릭"
        '모두선택
        Me.모두선택.Name = "모두선택"
        Me.모두선택.Text = "모두선택"
        '모두선택해제
        Me.모두선택해제.Name = "모두선택해제"
        Me.모두선택해제.Text = "모두선택해제"
        '해당코드선택
        Me.해당코드선택.Name = "해당코드선택"
        Me.해당코드선택.Text = "해당코드선택"
        '해당코드해제
        Me.해당코드해제.Name = "해당코드해제"
        Me.해당코드해제.Text = "해당코드해제"
        'LabelItem1
        Me.LabelItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.LabelItem1.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.LabelItem1.Height = 2
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.PaddingBottom = 1
        Me.LabelItem1.PaddingLeft = 10
        Me.LabelItem1.PaddingTop = 1
        Me.LabelItem1.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem1.Width = 1
        '시간삭제
        Me.시간삭제.Name = "시간삭제"
        Me.시간삭제.Text = "시간삭제"
        'btnListRclick
        Me.btnListRclick.AutoExpandOnClick = True
        Me.btnListRclick.Name = "btnListRclick"
        Me.btnListRclick.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.대기상태로})
        Me.btnListRclick.Text = "sprList우클릭"
        '대기상태로
        Me.대기상태로.Name = "대기상태로"
        Me.대기상태로.Text = "대기상태로"
        'ButtonItem2
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "모두선택"
        'ButtonItem3
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "모두선택해제"
        'ButtonItem4
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "해당코드선택"
        'ButtonItem5
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "해당코드해제"
        'LabelItem2
        Me.LabelItem2.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem2.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem2.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelItem2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LabelItem2.Height = 2
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.PaddingBottom = 1
        Me.LabelItem2.PaddingLeft = 10
        Me.LabelItem2.PaddingTop = 1
        Me.LabelItem2.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItem2.Width = 1
        '블럭선택
        Me.블럭선택.Name = "블럭선택"
        Me.블럭선택.Text = "블럭선택"
        '블럭선택해제
        Me.블럭선택해제.Name = "블럭선택해제"
        Me.블럭선택해제.Text = "블럭선택해제"
        'Panel1
        Me.Panel1.Controls.Add(Me.cmdMeditong)
        Me.Panel1.Controls.Add(Me.btnViewer)
        Me.Panel1.Controls.Add(Me.cmdNext)
        Me.Panel1.Controls.Add(Me.cmdSave)
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Controls.Add(Me.cmdPrint)
        Me.Panel1.Controls.Add(Me.btnSetting)
        Me.Panel1.Controls.Add(Me.lblChkChk)
        Me.Panel1.Controls.Add(Me.ContextMenuBar1)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1280, 34)
        Me.Panel1.TabIndex = 187
        'cmdMeditong
        Me.cmdMeditong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdMeditong.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.cmdMeditong.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdMeditong.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdMeditong.Location = New System.Drawing.Point(517, 0)
        Me.cmdMeditong.Name = "cmdMeditong"
        Me.cmdMeditong.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdMeditong.Size = New System.Drawing.Size(99, 34)
        Me.cmdMeditong.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdMeditong.Symbol = "59540"
        Me.cmdMeditong.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.cmdMeditong.SymbolSize = 15.0!
        Me.cmdMeditong.TabIndex = 459
        Me.cmdMeditong.Text = "환자안전" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사고보고"
        'btnViewer
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.btnViewer.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(616, 0)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnViewer.Size = New System.Drawing.Size(124, 34)
        Me.btnViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnViewer.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0EA)
        Me.btnViewer.SymbolColor = System.Drawing.Color.Green
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 457
        Me.btnViewer.Text = "EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        'cmdNext
        Me.cmdNext.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdNext.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.cmdNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdNext.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(740, 0)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdNext.Size = New System.Drawing.Size(90, 34)
        Me.cmdNext.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdNext.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01D)
        Me.cmdNext.SymbolSize = 15.0!
        Me.cmdNext.TabIndex = 132
        Me.cmdNext.Text = "Next"
        'cmdSave
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.cmdSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(830, 0)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSave.Size = New System.Drawing.Size(90, 34)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdSave.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 131
        Me.cmdSave.Text = "저장"
        'cmdCancel
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(920, 0)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(90, 34)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdCancel.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 130
        Me.cmdCancel.Text = "취소"
        'cmdPrint
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.cmdPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1010, 0)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(90, 34)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdPrint.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 129
        Me.cmdPrint.Text = "출력"
        'btnSetting
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.btnSetting.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetting.Location = New System.Drawing.Point(1100, 0)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSetting.Size = New System.Drawing.Size(90, 34)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSetting.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF013)
        Me.btnSetting.SymbolSize = 15.0!
        Me.btnSetting.TabIndex = 458
        Me.btnSetting.Text = "설정"
        'lblChkChk
        Me.lblChkChk.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblChkChk.ForeColor = System.Drawing.Color.Maroon
        Me.lblChkChk.Location = New System.Drawing.Point(19, 8)
        Me.lblChkChk.Name = "lblChkChk"
        Me.lblChkChk.Size = New System.Drawing.Size(23, 21)
        Me.lblChkChk.TabIndex = 23
        Me.lblChkChk.Text = "Y"
        Me.lblChkChk.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblChkChk.Visible = False
        'cmdExit
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1190, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2, 8, 8, 8)
        Me.cmdExit.Size = New System.Drawing.Size(90, 34)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 127
        Me.cmdExit.Text = "종료"
        'btn화면저장
        Me.btn화면저장.GlobalItem = False
        Me.btn화면저장.Name = "btn화면저장"
        Me.btn화면저장.Text = "화면저장"
        'btn화면초기화
        Me.btn화면초기화.GlobalItem = False
        Me.btn화면초기화.Name = "btn화면초기화"
        Me.btn화면초기화.Text = "화면초기화"
        'pnlLeft
        Me.pnlLeft.BackColor = System.Drawing.Color.White
        Me.pnlLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLeft.Controls.Add(Me.btnOrder)
        Me.pnlLeft.Controls.Add(Me.btnMsg)
        Me.pnlLeft.Controls.Add(Me.btnMuli)
        Me.pnlLeft.Controls.Add(Me.btnGallevelList)
        Me.pnlLeft.Controls.Add(Me.btnGae)
        Me.pnlLeft.Controls.Add(Me.btnNot)
        Me.pnlLeft.Controls.Add(Me.btnOk)
        Me.pnlLeft.Controls.Add(Me.btnForm)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 34)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(42, 854)
        Me.pnlLeft.TabIndex = 464
        'btnOrder
        Me.btnOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOrder.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOrder.Location = New System.Drawing.Point(0, 462)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOrder.Size = New System.Drawing.Size(40, 142)
        Me.btnOrder.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnOrder.TabIndex = 18
        Me.btnOrder.Text = "추" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "가" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "처" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "방" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "삭" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "제" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "메" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "세" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        'btnMsg
        Me.btnMsg.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMsg.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnMsg.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMsg.Location = New System.Drawing.Point(0, 410)
        Me.btnMsg.Name = "btnMsg"
        Me.btnMsg.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnMsg.Size = New System.Drawing.Size(40, 52)
        Me.btnMsg.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnMsg.TabIndex = 17
        Me.btnMsg.Text = "쪽" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        'btnMuli
        Me.btnMuli.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMuli.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnMuli.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnMuli.Location = New System.Drawing.Point(0, 314)
        Me.btnMuli.Name = "btnMuli"
        Me.btnMuli.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnMuli.Size = New System.Drawing.Size(40, 96)
        Me.btnMuli.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnMuli.TabIndex = 16
        Me.btnMuli.Text = "물" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "치" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "료" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "대" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "장"
        'btnGallevelList
        Me.btnGallevelList.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGallevelList.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnGallevelList.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnGallevelList.Location = New System.Drawing.Point(0, 262)
        Me.btnGallevelList.Name = "btnGallevelList"
        Me.btnGallevelList.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnGallevelList.Size = New System.Drawing.Size(40, 52)
        Me.btnGallevelList.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnGallevelList.TabIndex = 15
        Me.btnGallevelList.Text = "리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "스" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "트"
        'btnGae
        Me.btnGae.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGae.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnGae.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnGae.Location = New System.Drawing.Point(0, 210)
        Me.btnGae.Name = "btnGae"
        Me.btnGae.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnGae.Size = New System.Drawing.Size(40, 52)
        Me.btnGae.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnGae.TabIndex = 9
        Me.btnGae.Text = "집" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "계"
        'btnNot
        Me.btnNot.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNot.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnNot.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnNot.Location = New System.Drawing.Point(0, 131)
        Me.btnNot.Name = "btnNot"
        Me.btnNot.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnNot.Size = New System.Drawing.Size(40, 79)
        Me.btnNot.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnNot.TabIndex = 8
        Me.btnNot.Text = "미" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "치" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "료" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "조" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "회"
        'btnOk
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOk.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnOk.Location = New System.Drawing.Point(0, 52)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnOk.Size = New System.Drawing.Size(40, 79)
        Me.btnOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnOk.TabIndex = 7
        Me.btnOk.Text = "기" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "록" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "조" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "회"
        'btnForm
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
        'pnlBody
        Me.pnlBody.Controls.Add(Me.tabHis)
        Me.pnlBody.Controls.Add(Me.TableLayoutPanel2)
        Me.pnlBody.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(42, 34)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(1238, 854)
        Me.pnlBody.TabIndex = 465
        'tabHis
        Me.tabHis.ControlBox.CloseBox.Name = ""
        Me.tabHis.ControlBox.MenuBox.Name = ""
        Me.tabHis.ControlBox.MenuBox.Visible = False
        Me.tabHis.ControlBox.Name = ""
        Me.tabHis.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabHis.ControlBox.MenuBox, Me.tabHis.ControlBox.CloseBox})
        Me.tabHis.Controls.Add(Me.SuperTabControlPanel4)
        Me.tabHis.Controls.Add(Me.SuperTabControlPanel5)
        Me.tabHis.Controls.Add(Me.SuperTabControlPanel6)
        Me.tabHis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabHis.Location = New System.Drawing.Point(415, 386)
        Me.tabHis.Name = "tabHis"
        Me.tabHis.ReorderTabsEnabled = False
        Me.tabHis.SelectedTabFont = New System.Drawing.Font("돋움", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tabHis.SelectedTabIndex = 0
        Me.tabHis.Size = New System.Drawing.Size(823, 468)
        Me.tabHis.TabFont = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabHis.TabIndex = 415
        Me.tabHis.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem5, Me.SuperTabItem6})
        Me.tabHis.Text = "SuperTabControl2"
        'SuperTabControlPanel4
        Me.SuperTabControlPanel4.Controls.Add(Me.flyPnlSetting)
        Me.SuperTabControlPanel4.Controls.Add(Me.HistorySpread)
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(0, 32)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(823, 436)
        Me.SuperTabControlPanel4.TabIndex = 1
        Me.SuperTabControlPanel4.TabItem = Me.SuperTabItem5
        'flyPnlSetting
        Me.flyPnlSetting.Controls.Add(Me.FlyoutPanelControl1)
        Me.flyPnlSetting.Location = New System.Drawing.Point(285, 144)
        Me.flyPnlSetting.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.flyPnlSetting.LookAndFeel.UseDefaultLookAndFeel = False
        Me.flyPnlSetting.Name = "flyPnlSetting"
        Me.flyPnlSetting.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.flyPnlSetting.OwnerControl = Me.btnSetting
        Me.flyPnlSetting.Size = New System.Drawing.Size(248, 158)
        Me.flyPnlSetting.TabIndex = 169
        'FlyoutPanelControl1
        Me.FlyoutPanelControl1.Controls.Add(Me.GroupControl1)
        Me.FlyoutPanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl1.FlyoutPanel = Me.flyPnlSetting
        Me.FlyoutPanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl1.Size = New System.Drawing.Size(248, 158)
        Me.FlyoutPanelControl1.TabIndex = 0
        'GroupControl1
        Me.GroupControl1.Controls.Add(Me.defaultWeibControl)
        Me.GroupControl1.Location = New System.Drawing.Point(9, 7)
        Me.GroupControl1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(230, 144)
        Me.GroupControl1.TabIndex = 356
        Me.GroupControl1.Text = "컴퓨터별 설정"
        'defaultWeibControl
        Me.defaultWeibControl.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.defaultWeibControl.IsAllRadioButtonVisible = True
        Me.defaultWeibControl.Location = New System.Drawing.Point(5, 24)
        Me.defaultWeibControl.Name = "defaultWeibControl"
        Me.defaultWeibControl.Size = New System.Drawing.Size(217, 46)
        Me.defaultWeibControl.TabIndex = 354
        Me.defaultWeibControl.CheckedIndex = 0
        'HistorySpread
        Me.HistorySpread.AccessibleDescription = "sprHis, 처방내역, Row 0, Column 0, "
        Me.HistorySpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HistorySpread.EditModeReplace = True
        EnhancedFocusIndicatorRenderer1.DrawFocusRectangle = True
        Me.HistorySpread.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.HistorySpread.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.HistorySpread.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.HistorySpread.HorizontalScrollBar.Name = ""
        EnhancedScrollBarRenderer1.DisplayBackgroundPaintBar = True
        EnhancedScrollBarRenderer1.Flat = False
        EnhancedScrollBarRenderer1.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.HistorySpread.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.HistorySpread.Location = New System.Drawing.Point(0, 0)
        Me.HistorySpread.Name = "sprHis"
        Me.HistorySpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHis_처방내역, Me.sprHis_과거내역, Me.sprHis_과거메모})
        Me.HistorySpread.Size = New System.Drawing.Size(823, 436)
        Me.HistorySpread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.HistorySpread.TabIndex = 146
        Me.HistorySpread.TabStripInsertTab = False
        Me.HistorySpread.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.HistorySpread.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.HistorySpread.VerticalScrollBar.Name = ""
        EnhancedScrollBarRenderer2.DisplayBackgroundPaintBar = True
        EnhancedScrollBarRenderer2.Flat = False
        EnhancedScrollBarRenderer2.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.HistorySpread.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        'sprHis_처방내역
        Me.sprHis_처방내역.Reset()
        Me.sprHis_처방내역.SheetName = "처방내역"
        Me.sprHis_처방내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHis_처방내역.ColumnCount = 17
        Me.sprHis_처방내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHis_처방내역.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprHis_처방내역.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 2).Value = "용법"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 3).Value = "약수가 명칭"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 4).Value = "일투"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 5).Value = "D"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 6).Value = "순번"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 7).Value = "시작시간"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 8).Value = "종료시간"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 9).Value = "진료실 전달사항"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 10).Value = "UserName"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 11).Value = "Dup1"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 12).Value = "Chauto"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 13).Value = "Jyauto"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 14).Value = "oYongbup"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 15).Value = "oilto"
        Me.sprHis_처방내역.ColumnHeader.Cells.Get(0, 16).Value = "plAuto"
        Me.sprHis_처방내역.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHis_처방내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.sprHis_처방내역.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[False]
        CheckBoxCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.Right
        Me.sprHis_처방내역.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprHis_처방내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(0).Label = "C"
        Me.sprHis_처방내역.Columns.Get(0).Tag = "C"
        Me.sprHis_처방내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(0).Width = 30.0!
        Me.sprHis_처방내역.Columns.Get(1).CellType = TextCellType1
        Me.sprHis_처방내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(1).Label = "코드"
        Me.sprHis_처방내역.Columns.Get(1).Locked = True
        Me.sprHis_처방내역.Columns.Get(1).Tag = "코드"
        Me.sprHis_처방내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(1).Width = 70.0!
        Me.sprHis_처방내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(2).Label = "용법"
        Me.sprHis_처방내역.Columns.Get(2).Locked = True
        Me.sprHis_처방내역.Columns.Get(2).Tag = "용법"
        Me.sprHis_처방내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(2).Width = 40.0!
        Me.sprHis_처방내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(3).Label = "약수가 명칭"
        Me.sprHis_처방내역.Columns.Get(3).Locked = True
        Me.sprHis_처방내역.Columns.Get(3).Tag = "약수가명칭"
        Me.sprHis_처방내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(3).Width = 250.0!
        Me.sprHis_처방내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(4).Label = "일투"
        Me.sprHis_처방내역.Columns.Get(4).Locked = True
        Me.sprHis_처방내역.Columns.Get(4).Tag = "일투"
        Me.sprHis_처방내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHis_처방내역.Columns.Get(5).Label = "D"
        Me.sprHis_처방내역.Columns.Get(5).Locked = True
        Me.sprHis_처방내역.Columns.Get(5).Tag = "D"
        Me.sprHis_처방내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(5).Width = 25.0!
        Me.sprHis_처방내역.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHis_처방내역.Columns.Get(6).Label = "순번"
        Me.sprHis_처방내역.Columns.Get(6).Locked = True
        Me.sprHis_처방내역.Columns.Get(6).Tag = "순번"
        Me.sprHis_처방내역.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHis_처방내역.Columns.Get(6).Width = 40.0!
        Me.sprHis_처방내역.Columns.Get(7).BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
