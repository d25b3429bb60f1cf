Partial Class frmOptometry
	Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer
        Dim ScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer
        Dim FocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer
        Dim ScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim ScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim FocusIndicatorRenderer2 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer
        Dim ScrollBarRenderer5 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptometry))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnForum = New DevComponents.DotNetBar.ButtonX()
        Me.btnForum로그인 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.btnScreenShot = New DevComponents.DotNetBar.ButtonX()
        Me.btn검사저장 = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btn임시저장 = New DevComponents.DotNetBar.ButtonX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.pnlBody_Bottom = New System.Windows.Forms.Panel()
        Me.pnlBody_Bottom_Right = New System.Windows.Forms.Panel()
        Me.GroupPanel8 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.uProHis = New cspControls.userProgressNoteOnlyHistory()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.pnlBody_Bottom_Left = New System.Windows.Forms.Panel()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.uProgress = New cspControls.userProgressNote()
        Me.pnlBody_Bottom_Bottom = New System.Windows.Forms.Panel()
        Me.pnlKichoGumsa = New System.Windows.Forms.Panel()
        Me.btnSave_기초검사 = New cspControls.ButtonXP()
        Me.User기초검사1 = New miteNo.User기초검사()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.pnlBody_Top = New System.Windows.Forms.Panel()
        Me.pnlBody_Top_Right = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtWardMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtTki = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtJujung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtDayJung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter6 = New System.Windows.Forms.Splitter()
        Me.pnlBody_Top_Left = New System.Windows.Forms.Panel()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtJuso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSayu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJinchal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtChart = New cspControls.txtChartH()
        Me.sprSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtYuhyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBirth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSexAge = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.pnlBody_Right = New System.Windows.Forms.Panel()
        Me.tabHistory = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprP = New FarPoint.Win.Spread.FpSpread()
        Me.sprP_외래환자분류 = New FarPoint.Win.Spread.SheetView()
        Me.tabi외래환자분류 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.OptometrySettings2 = New miteNo.OptometrySettings()
        Me.uHistory = New ComPublic.frmHistorys()
        Me.tabi과거력 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprOrder = New FarPoint.Win.Spread.FpSpread()
        Me.sprOrder_처방내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprOrder_과거내역 = New FarPoint.Win.Spread.SheetView()
        Me.sprOrder_DC처방 = New FarPoint.Win.Spread.SheetView()
        Me.tabi처방내역 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.pnlBody_Left = New System.Windows.Forms.Panel()
        Me.dtiYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cclStatus = New cspControls.ComboCheckList()
        Me.cmbBeep = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PatientList1 = New miteNo.PatientList()
        Me.uOptoList = New cspControls.userOptometryList()
        Me.uCalendar = New cspControls.UserCalendar()
        Me.InputTab = New cspControls.UserInputWithTab()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStripDropDownControl1 = New cspControls.ToolStripDropDownControl(Me.components)
        Me.PanelEx1.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlBody_Bottom.SuspendLayout()
        Me.pnlBody_Bottom_Right.SuspendLayout()
        Me.GroupPanel8.SuspendLayout()
        Me.pnlBody_Bottom_Left.SuspendLayout()
        Me.GroupPanel7.SuspendLayout()
        Me.pnlBody_Bottom_Bottom.SuspendLayout()
        Me.pnlKichoGumsa.SuspendLayout()
        Me.pnlBody_Top.SuspendLayout()
        Me.pnlBody_Top_Right.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.pnlBody_Top_Left.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBody_Right.SuspendLayout()
        CType(Me.tabHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabHistory.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.sprP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprP_외래환자분류, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOrder_처방내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOrder_과거내역, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOrder_DC처방, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBody_Left.SuspendLayout()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBeep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btnForum)
        Me.PanelEx1.Controls.Add(Me.btnSetting)
        Me.PanelEx1.Controls.Add(Me.btnViewer)
        Me.PanelEx1.Controls.Add(Me.btnScreenShot)
        Me.PanelEx1.Controls.Add(Me.btn검사저장)
        Me.PanelEx1.Controls.Add(Me.btnCancel)
        Me.PanelEx1.Controls.Add(Me.btn임시저장)
        Me.PanelEx1.Controls.Add(Me.btnExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1904, 27)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 5
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "검안실"
        '
        'btnForum
        '
        Me.btnForum.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnForum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnForum.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnForum.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnForum.Location = New System.Drawing.Point(1275, 2)
        Me.btnForum.Name = "btnForum"
        Me.btnForum.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnForum.Size = New System.Drawing.Size(101, 23)
        Me.btnForum.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnForum.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnForum로그인})
        Me.btnForum.Symbol = ChrW(&HF06E)
        Me.btnForum.SymbolColor = System.Drawing.Color.Green
        Me.btnForum.SymbolSize = 15.0!
        Me.btnForum.TabIndex = 461
        Me.btnForum.Text = "Forum"
        Me.btnForum.TextColor = System.Drawing.Color.Green
        '
        'btnForum로그인
        '
        Me.btnForum로그인.GlobalItem = False
        Me.btnForum로그인.Name = "btnForum로그인"
        Me.btnForum로그인.Text = "로그인설정"
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSetting.Location = New System.Drawing.Point(1799, 2)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSetting.Size = New System.Drawing.Size(50, 23)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSetting.TabIndex = 459
        Me.btnSetting.Text = "설정"
        '
        'btnViewer
        '
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(1379, 2)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnViewer.Size = New System.Drawing.Size(117, 23)
        Me.btnViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnViewer.Symbol = ChrW(&HF0EA)
        Me.btnViewer.SymbolColor = System.Drawing.Color.Green
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 457
        Me.btnViewer.Text = "EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        '
        'btnScreenShot
        '
        Me.btnScreenShot.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnScreenShot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScreenShot.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnScreenShot.Location = New System.Drawing.Point(1499, 2)
        Me.btnScreenShot.Name = "btnScreenShot"
        Me.btnScreenShot.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnScreenShot.Size = New System.Drawing.Size(98, 23)
        Me.btnScreenShot.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnScreenShot.TabIndex = 9
        Me.btnScreenShot.Text = "스크린샷(<u>Alt+Z</u>)"
        '
        'btn검사저장
        '
        Me.btn검사저장.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn검사저장.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn검사저장.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn검사저장.Location = New System.Drawing.Point(1673, 2)
        Me.btn검사저장.Name = "btn검사저장"
        Me.btn검사저장.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn검사저장.Size = New System.Drawing.Size(72, 23)
        Me.btn검사저장.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn검사저장.TabIndex = 5
        Me.btn검사저장.Text = "저장(&S)"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(1747, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnCancel.Size = New System.Drawing.Size(50, 23)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "취소(&C)"
        '
        'btn임시저장
        '
        Me.btn임시저장.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn임시저장.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn임시저장.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn임시저장.Location = New System.Drawing.Point(1599, 2)
        Me.btn임시저장.Name = "btn임시저장"
        Me.btn임시저장.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn임시저장.Size = New System.Drawing.Size(72, 23)
        Me.btn임시저장.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn임시저장.TabIndex = 6
        Me.btn임시저장.Text = "임시저장(&A)"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(1851, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnExit.Size = New System.Drawing.Size(50, 23)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "종료(&X)"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 608)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1904, 3)
        Me.Splitter1.TabIndex = 19
        Me.Splitter1.TabStop = False
        '
        'pnlBody
        '
        Me.pnlBody.Controls.Add(Me.pnlBody_Bottom)
        Me.pnlBody.Controls.Add(Me.Splitter4)
        Me.pnlBody.Controls.Add(Me.pnlBody_Top)
        Me.pnlBody.Controls.Add(Me.Splitter3)
        Me.pnlBody.Controls.Add(Me.pnlBody_Right)
        Me.pnlBody.Controls.Add(Me.Splitter2)
        Me.pnlBody.Controls.Add(Me.pnlBody_Left)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(0, 27)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(1904, 581)
        Me.pnlBody.TabIndex = 20
        '
        'pnlBody_Bottom
        '
        Me.pnlBody_Bottom.Controls.Add(Me.pnlBody_Bottom_Right)
        Me.pnlBody_Bottom.Controls.Add(Me.Splitter5)
        Me.pnlBody_Bottom.Controls.Add(Me.pnlBody_Bottom_Left)
        Me.pnlBody_Bottom.Controls.Add(Me.pnlBody_Bottom_Bottom)
        Me.pnlBody_Bottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody_Bottom.Location = New System.Drawing.Point(408, 209)
        Me.pnlBody_Bottom.Name = "pnlBody_Bottom"
        Me.pnlBody_Bottom.Size = New System.Drawing.Size(1082, 372)
        Me.pnlBody_Bottom.TabIndex = 24
        '
        'pnlBody_Bottom_Right
        '
        Me.pnlBody_Bottom_Right.Controls.Add(Me.GroupPanel8)
        Me.pnlBody_Bottom_Right.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody_Bottom_Right.Location = New System.Drawing.Point(638, 0)
        Me.pnlBody_Bottom_Right.Name = "pnlBody_Bottom_Right"
        Me.pnlBody_Bottom_Right.Size = New System.Drawing.Size(444, 256)
        Me.pnlBody_Bottom_Right.TabIndex = 27
        '
        'GroupPanel8
        '
        Me.GroupPanel8.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel8.Controls.Add(Me.uProHis)
        Me.GroupPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel8.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel8.Name = "GroupPanel8"
        Me.GroupPanel8.Size = New System.Drawing.Size(444, 256)
        Me.GroupPanel8.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel8.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel8.Style.BackColorGradientAngle = 90
        Me.GroupPanel8.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderBottomWidth = 1
        Me.GroupPanel8.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel8.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderLeftWidth = 1
        Me.GroupPanel8.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderRightWidth = 1
        Me.GroupPanel8.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderTopWidth = 1
        Me.GroupPanel8.Style.CornerDiameter = 4
        Me.GroupPanel8.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel8.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel8.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel8.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.TabIndex = 8
        Me.GroupPanel8.Text = "진료실 경과기록"
        '
        'uProHis
        '
        Me.uProHis.Column1Width = 155
        Me.uProHis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uProHis.Kind_ProgressNote = cspControls.userProgressNote.Kind.진료실
        Me.uProHis.Location = New System.Drawing.Point(0, 0)
        Me.uProHis.Name = "uProHis"
        Me.uProHis.Size = New System.Drawing.Size(438, 232)
        Me.uProHis.TabIndex = 0
        '
        'Splitter5
        '
        Me.Splitter5.BackColor = System.Drawing.Color.White
        Me.Splitter5.Location = New System.Drawing.Point(636, 0)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(2, 256)
        Me.Splitter5.TabIndex = 26
        Me.Splitter5.TabStop = False
        '
        'pnlBody_Bottom_Left
        '
        Me.pnlBody_Bottom_Left.Controls.Add(Me.GroupPanel7)
        Me.pnlBody_Bottom_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBody_Bottom_Left.Location = New System.Drawing.Point(0, 0)
        Me.pnlBody_Bottom_Left.Name = "pnlBody_Bottom_Left"
        Me.pnlBody_Bottom_Left.Size = New System.Drawing.Size(636, 256)
        Me.pnlBody_Bottom_Left.TabIndex = 25
        '
        'GroupPanel7
        '
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.uProgress)
        Me.GroupPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel7.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(636, 256)
        Me.GroupPanel7.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel7.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel7.Style.BackColorGradientAngle = 90
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderBottomWidth = 1
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderLeftWidth = 1
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderRightWidth = 1
        Me.GroupPanel7.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderTopWidth = 1
        Me.GroupPanel7.Style.CornerDiameter = 4
        Me.GroupPanel7.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel7.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel7.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel7.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.TabIndex = 7
        Me.GroupPanel7.Text = "검안실 경과기록"
        '
        'uProgress
        '
        Me.uProgress.BackColor = System.Drawing.Color.White
        Me.uProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uProgress.HotkeyOfJinchalVislble = False
        Me.uProgress.InputBoxWidth = 300
        Me.uProgress.Kind_ProgressNote = cspControls.userProgressNote.Kind.검안실
        Me.uProgress.Location = New System.Drawing.Point(0, 0)
        Me.uProgress.Name = "uProgress"
        Me.uProgress.Size = New System.Drawing.Size(630, 232)
        Me.uProgress.TabIndex = 0
        '
        'pnlBody_Bottom_Bottom
        '
        Me.pnlBody_Bottom_Bottom.Controls.Add(Me.pnlKichoGumsa)
        Me.pnlBody_Bottom_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBody_Bottom_Bottom.Location = New System.Drawing.Point(0, 256)
        Me.pnlBody_Bottom_Bottom.Name = "pnlBody_Bottom_Bottom"
        Me.pnlBody_Bottom_Bottom.Size = New System.Drawing.Size(1082, 116)
        Me.pnlBody_Bottom_Bottom.TabIndex = 28
        '
        'pnlKichoGumsa
        '
        Me.pnlKichoGumsa.BackColor = System.Drawing.Color.White
        Me.pnlKichoGumsa.Controls.Add(Me.btnSave_기초검사)
        Me.pnlKichoGumsa.Controls.Add(Me.User기초검사1)
        Me.pnlKichoGumsa.Controls.Add(Me.LabelX4)
        Me.pnlKichoGumsa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlKichoGumsa.Location = New System.Drawing.Point(0, 0)
        Me.pnlKichoGumsa.Name = "pnlKichoGumsa"
        Me.pnlKichoGumsa.Size = New System.Drawing.Size(1082, 116)
        Me.pnlKichoGumsa.TabIndex = 18
        Me.pnlKichoGumsa.Text = "접수실 기초검사"
        '
        'btnSave_기초검사
        '
        Me.btnSave_기초검사.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave_기초검사.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave_기초검사.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave_기초검사.Location = New System.Drawing.Point(1010, 1)
        Me.btnSave_기초검사.Name = "btnSave_기초검사"
        Me.btnSave_기초검사.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSave_기초검사.Size = New System.Drawing.Size(70, 20)
        Me.btnSave_기초검사.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave_기초검사.TabIndex = 4
        Me.btnSave_기초검사.Text = "저장"
        '
        'User기초검사1
        '
        Me.User기초검사1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User기초검사1.Location = New System.Drawing.Point(0, 22)
        Me.User기초검사1.Name = "User기초검사1"
        Me.User기초검사1.Size = New System.Drawing.Size(1082, 94)
        Me.User기초검사1.TabIndex = 3
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX4.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Teal
        Me.LabelX4.Location = New System.Drawing.Point(0, 0)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(1082, 22)
        Me.LabelX4.TabIndex = 2
        Me.LabelX4.Text = "▣ 기초검사"
        '
        'Splitter4
        '
        Me.Splitter4.BackColor = System.Drawing.Color.SteelBlue
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter4.Location = New System.Drawing.Point(408, 207)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(1082, 2)
        Me.Splitter4.TabIndex = 23
        Me.Splitter4.TabStop = False
        '
        'pnlBody_Top
        '
        Me.pnlBody_Top.Controls.Add(Me.pnlBody_Top_Right)
        Me.pnlBody_Top.Controls.Add(Me.Splitter6)
        Me.pnlBody_Top.Controls.Add(Me.pnlBody_Top_Left)
        Me.pnlBody_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBody_Top.Location = New System.Drawing.Point(408, 0)
        Me.pnlBody_Top.Name = "pnlBody_Top"
        Me.pnlBody_Top.Size = New System.Drawing.Size(1082, 207)
        Me.pnlBody_Top.TabIndex = 22
        '
        'pnlBody_Top_Right
        '
        Me.pnlBody_Top_Right.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlBody_Top_Right.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody_Top_Right.Location = New System.Drawing.Point(428, 0)
        Me.pnlBody_Top_Right.Name = "pnlBody_Top_Right"
        Me.pnlBody_Top_Right.Size = New System.Drawing.Size(654, 207)
        Me.pnlBody_Top_Right.TabIndex = 25
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupPanel6, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupPanel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupPanel4, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupPanel5, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(654, 207)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'GroupPanel6
        '
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.txtWardMemo)
        Me.GroupPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel6.Location = New System.Drawing.Point(490, 1)
        Me.GroupPanel6.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(163, 205)
        Me.GroupPanel6.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel6.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel6.Style.BackColorGradientAngle = 90
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderBottomWidth = 1
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderLeftWidth = 1
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderRightWidth = 1
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTopWidth = 1
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 16
        Me.GroupPanel6.Text = "병동메모"
        '
        'txtWardMemo
        '
        Me.txtWardMemo.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtWardMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtWardMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWardMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWardMemo.Location = New System.Drawing.Point(0, 0)
        Me.txtWardMemo.Name = "txtWardMemo"
        Me.txtWardMemo.ReadOnly = True
        Me.txtWardMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtWardMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtWardMemo.Size = New System.Drawing.Size(157, 181)
        Me.txtWardMemo.TabIndex = 409
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.txtTki)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel3.Location = New System.Drawing.Point(1, 1)
        Me.GroupPanel3.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(161, 205)
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 6
        Me.GroupPanel3.Text = "특이사항"
        '
        'txtTki
        '
        Me.txtTki.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtTki.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtTki.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTki.Location = New System.Drawing.Point(0, 0)
        Me.txtTki.Name = "txtTki"
        Me.txtTki.ReadOnly = True
        Me.txtTki.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtTki.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtTki.Size = New System.Drawing.Size(155, 181)
        Me.txtTki.TabIndex = 408
        '
        'GroupPanel4
        '
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.txtJujung)
        Me.GroupPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel4.Location = New System.Drawing.Point(164, 1)
        Me.GroupPanel4.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(161, 205)
        Me.GroupPanel4.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel4.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel4.Style.BackColorGradientAngle = 90
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderLeftWidth = 1
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRightWidth = 1
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 15
        Me.GroupPanel4.Text = "주요증상"
        '
        'txtJujung
        '
        Me.txtJujung.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtJujung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtJujung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJujung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtJujung.Location = New System.Drawing.Point(0, 0)
        Me.txtJujung.Name = "txtJujung"
        Me.txtJujung.ReadOnly = True
        Me.txtJujung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtJujung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtJujung.Size = New System.Drawing.Size(155, 181)
        Me.txtJujung.TabIndex = 409
        '
        'GroupPanel5
        '
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.txtDayJung)
        Me.GroupPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel5.Location = New System.Drawing.Point(327, 1)
        Me.GroupPanel5.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(161, 205)
        Me.GroupPanel5.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel5.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel5.Style.BackColorGradientAngle = 90
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderBottomWidth = 1
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderLeftWidth = 1
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderRightWidth = 1
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTopWidth = 1
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel5.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.TabIndex = 16
        Me.GroupPanel5.Text = "당일증상"
        '
        'txtDayJung
        '
        Me.txtDayJung.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtDayJung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtDayJung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDayJung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDayJung.Location = New System.Drawing.Point(0, 0)
        Me.txtDayJung.Name = "txtDayJung"
        Me.txtDayJung.ReadOnly = True
        Me.txtDayJung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" &
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtDayJung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtDayJung.Size = New System.Drawing.Size(155, 181)
        Me.txtDayJung.TabIndex = 409
        '
        'Splitter6
        '
        Me.Splitter6.BackColor = System.Drawing.Color.SteelBlue
        Me.Splitter6.Location = New System.Drawing.Point(426, 0)
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(2, 207)
        Me.Splitter6.TabIndex = 24
        Me.Splitter6.TabStop = False
        '
        'pnlBody_Top_Left
        '
        Me.pnlBody_Top_Left.Controls.Add(Me.GroupPanel1)
        Me.pnlBody_Top_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBody_Top_Left.Location = New System.Drawing.Point(0, 0)
        Me.pnlBody_Top_Left.Name = "pnlBody_Top_Left"
        Me.pnlBody_Top_Left.Size = New System.Drawing.Size(426, 207)
        Me.pnlBody_Top_Left.TabIndex = 0
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txtJuso)
        Me.GroupPanel1.Controls.Add(Me.txtSayu)
        Me.GroupPanel1.Controls.Add(Me.txtJinchal)
        Me.GroupPanel1.Controls.Add(Me.Label9)
        Me.GroupPanel1.Controls.Add(Me.txtChart)
        Me.GroupPanel1.Controls.Add(Me.sprSk)
        Me.GroupPanel1.Controls.Add(Me.Label1)
        Me.GroupPanel1.Controls.Add(Me.Label8)
        Me.GroupPanel1.Controls.Add(Me.Label2)
        Me.GroupPanel1.Controls.Add(Me.Label7)
        Me.GroupPanel1.Controls.Add(Me.Label3)
        Me.GroupPanel1.Controls.Add(Me.txtTel)
        Me.GroupPanel1.Controls.Add(Me.Label4)
        Me.GroupPanel1.Controls.Add(Me.Label6)
        Me.GroupPanel1.Controls.Add(Me.txtYuhyung)
        Me.GroupPanel1.Controls.Add(Me.txtBirth)
        Me.GroupPanel1.Controls.Add(Me.txtSuname)
        Me.GroupPanel1.Controls.Add(Me.Label5)
        Me.GroupPanel1.Controls.Add(Me.txtSexAge)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(4, 2)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(418, 201)
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 12
        Me.GroupPanel1.Text = "인적사항"
        '
        'txtJuso
        '
        Me.txtJuso.Border.Class = "TextBoxBorder"
        Me.txtJuso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJuso.Location = New System.Drawing.Point(59, 72)
        Me.txtJuso.Name = "txtJuso"
        Me.txtJuso.PreventEnterBeep = True
        Me.txtJuso.Size = New System.Drawing.Size(347, 21)
        Me.txtJuso.TabIndex = 15
        '
        'txtSayu
        '
        Me.txtSayu.Border.Class = "TextBoxBorder"
        Me.txtSayu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSayu.Location = New System.Drawing.Point(212, 49)
        Me.txtSayu.Name = "txtSayu"
        Me.txtSayu.PreventEnterBeep = True
        Me.txtSayu.Size = New System.Drawing.Size(194, 21)
        Me.txtSayu.TabIndex = 23
        '
        'txtJinchal
        '
        Me.txtJinchal.Border.Class = "TextBoxBorder"
        Me.txtJinchal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJinchal.Location = New System.Drawing.Point(59, 49)
        Me.txtJinchal.Name = "txtJinchal"
        Me.txtJinchal.PreventEnterBeep = True
        Me.txtJinchal.Size = New System.Drawing.Size(94, 21)
        Me.txtJinchal.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(153, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "내원사유"
        '
        'txtChart
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.ButtonCustom.Symbol = ChrW(&HF00D)
        Me.txtChart.ButtonCustom2.Symbol = ChrW(&HF002)
        Me.txtChart.ButtonCustom2.Visible = True
        Me.txtChart.Location = New System.Drawing.Point(59, 3)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.ShowSuname = False
        Me.txtChart.Size = New System.Drawing.Size(94, 21)
        Me.txtChart.TabIndex = 21
        '
        'sprSk
        '
        Me.sprSk.AccessibleDescription = "sprSk, Sheet1, Row 0, Column 0, "
        Me.sprSk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sprSk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        ScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSk.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.HorizontalScrollBar.Name = ""
        Me.sprSk.HorizontalScrollBar.Renderer = ScrollBarRenderer1
        Me.sprSk.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprSk.Location = New System.Drawing.Point(2, 98)
        Me.sprSk.MaximumSize = New System.Drawing.Size(1900, 1000)
        Me.sprSk.Name = "sprSk"
        Me.sprSk.RetainSelectionBlock = False
        Me.sprSk.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSk_Sheet1})
        Me.sprSk.Size = New System.Drawing.Size(409, 77)
        Me.sprSk.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSk.TabIndex = 20
        ScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSk.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.VerticalScrollBar.Name = ""
        Me.sprSk.VerticalScrollBar.Renderer = ScrollBarRenderer2
        '
        'sprSk_Sheet1
        '
        Me.sprSk_Sheet1.Reset()
        Me.sprSk_Sheet1.SheetName = "Sheet1"
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSk_Sheet1.ColumnCount = 9
        Me.sprSk_Sheet1.RowCount = 1
        Me.sprSk_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSk_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "P"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "과"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "개시일자"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "결"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "상"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "특정기호"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "UserName"
        Me.sprSk_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprSk_Sheet1.Columns.Get(0).Locked = True
        Me.sprSk_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprSk_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprSk_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprSk_Sheet1.Columns.Get(1).Locked = True
        Me.sprSk_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprSk_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(1).Width = 160.0!
        Me.sprSk_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(2).Label = "P"
        Me.sprSk_Sheet1.Columns.Get(2).Locked = True
        Me.sprSk_Sheet1.Columns.Get(2).Tag = "P"
        Me.sprSk_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(2).Width = 25.0!
        Me.sprSk_Sheet1.Columns.Get(3).Label = "과"
        Me.sprSk_Sheet1.Columns.Get(3).Locked = True
        Me.sprSk_Sheet1.Columns.Get(3).Tag = "과"
        Me.sprSk_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(4).Label = "개시일자"
        Me.sprSk_Sheet1.Columns.Get(4).Locked = True
        Me.sprSk_Sheet1.Columns.Get(4).Tag = "개시일자"
        Me.sprSk_Sheet1.Columns.Get(4).Width = 75.0!
        Me.sprSk_Sheet1.Columns.Get(5).Label = "결"
        Me.sprSk_Sheet1.Columns.Get(5).Locked = True
        Me.sprSk_Sheet1.Columns.Get(5).Tag = "결"
        Me.sprSk_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(6).Label = "상"
        Me.sprSk_Sheet1.Columns.Get(6).Locked = True
        Me.sprSk_Sheet1.Columns.Get(6).Tag = "상"
        Me.sprSk_Sheet1.Columns.Get(6).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(7).Label = "특정기호"
        Me.sprSk_Sheet1.Columns.Get(7).Locked = True
        Me.sprSk_Sheet1.Columns.Get(7).Tag = "특정기호"
        Me.sprSk_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprSk_Sheet1.Columns.Get(8).Label = "UserName"
        Me.sprSk_Sheet1.Columns.Get(8).Locked = True
        Me.sprSk_Sheet1.Columns.Get(8).Tag = "UserName"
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
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSk_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.Rows.Default.Height = 18.0!
        Me.sprSk_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "차트번호"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(27, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "주소"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(3, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "수진자명"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(15, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "진료실"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(177, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "유형"
        '
        'txtTel
        '
        Me.txtTel.Border.Class = "TextBoxBorder"
        Me.txtTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTel.Location = New System.Drawing.Point(322, 3)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.PreventEnterBeep = True
        Me.txtTel.Size = New System.Drawing.Size(84, 21)
        Me.txtTel.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(159, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "성/나이"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(263, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "전화번호"
        '
        'txtYuhyung
        '
        Me.txtYuhyung.Border.Class = "TextBoxBorder"
        Me.txtYuhyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYuhyung.Location = New System.Drawing.Point(212, 3)
        Me.txtYuhyung.Name = "txtYuhyung"
        Me.txtYuhyung.PreventEnterBeep = True
        Me.txtYuhyung.Size = New System.Drawing.Size(45, 21)
        Me.txtYuhyung.TabIndex = 5
        '
        'txtBirth
        '
        Me.txtBirth.Border.Class = "TextBoxBorder"
        Me.txtBirth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBirth.Location = New System.Drawing.Point(322, 26)
        Me.txtBirth.Name = "txtBirth"
        Me.txtBirth.PreventEnterBeep = True
        Me.txtBirth.Size = New System.Drawing.Size(84, 21)
        Me.txtBirth.TabIndex = 9
        '
        'txtSuname
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Location = New System.Drawing.Point(59, 26)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.Size = New System.Drawing.Size(94, 21)
        Me.txtSuname.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(263, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "생년월일"
        '
        'txtSexAge
        '
        Me.txtSexAge.Border.Class = "TextBoxBorder"
        Me.txtSexAge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSexAge.Location = New System.Drawing.Point(212, 26)
        Me.txtSexAge.Name = "txtSexAge"
        Me.txtSexAge.PreventEnterBeep = True
        Me.txtSexAge.Size = New System.Drawing.Size(45, 21)
        Me.txtSexAge.TabIndex = 7
        '
        'Splitter3
        '
        Me.Splitter3.BackColor = System.Drawing.Color.SteelBlue
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter3.Location = New System.Drawing.Point(1490, 0)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(2, 581)
        Me.Splitter3.TabIndex = 21
        Me.Splitter3.TabStop = False
        '
        'pnlBody_Right
        '
        Me.pnlBody_Right.Controls.Add(Me.tabHistory)
        Me.pnlBody_Right.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBody_Right.Location = New System.Drawing.Point(1492, 0)
        Me.pnlBody_Right.Name = "pnlBody_Right"
        Me.pnlBody_Right.Size = New System.Drawing.Size(412, 581)
        Me.pnlBody_Right.TabIndex = 20
        '
        'tabHistory
        '
        Me.tabHistory.BackColor = System.Drawing.Color.White
        Me.tabHistory.CanReorderTabs = True
        Me.tabHistory.Controls.Add(Me.TabControlPanel3)
        Me.tabHistory.Controls.Add(Me.TabControlPanel1)
        Me.tabHistory.Controls.Add(Me.TabControlPanel4)
        Me.tabHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabHistory.Location = New System.Drawing.Point(0, 0)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabHistory.SelectedTabIndex = 1
        Me.tabHistory.Size = New System.Drawing.Size(412, 581)
        Me.tabHistory.TabIndex = 10
        Me.tabHistory.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabHistory.Tabs.Add(Me.tabi과거력)
        Me.tabHistory.Tabs.Add(Me.tabi처방내역)
        Me.tabHistory.Tabs.Add(Me.tabi외래환자분류)
        Me.tabHistory.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.sprP)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(412, 555)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 9
        Me.TabControlPanel1.TabItem = Me.tabi외래환자분류
        '
        'sprP
        '
        Me.sprP.AccessibleDescription = "FpSpread1, 외래환자분류, Row 0, Column 0"
        Me.sprP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprP.EditModeReplace = True
        Me.sprP.FocusRenderer = FocusIndicatorRenderer1
        Me.sprP.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprP.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprP.HorizontalScrollBar.Name = ""
        Me.sprP.HorizontalScrollBar.Renderer = ScrollBarRenderer3
        Me.sprP.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprP.Location = New System.Drawing.Point(1, 1)
        Me.sprP.Name = "sprP"
        Me.sprP.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprP_외래환자분류})
        Me.sprP.Size = New System.Drawing.Size(410, 553)
        Me.sprP.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprP.TabIndex = 174
        Me.sprP.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.ShowDropDown
        Me.sprP.TabStripInsertTab = False
        Me.sprP.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprP.VerticalScrollBar.Name = ""
        Me.sprP.VerticalScrollBar.Renderer = ScrollBarRenderer4
        Me.sprP.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprP_외래환자분류
        '
        Me.sprP_외래환자분류.Reset()
        Me.sprP_외래환자분류.SheetName = "외래환자분류"
        Me.sprP_외래환자분류.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprP_외래환자분류.ColumnCount = 2
        Me.sprP_외래환자분류.ColumnHeader.RowCount = 0
        Me.sprP_외래환자분류.RowCount = 0
        Me.sprP_외래환자분류.RowHeader.ColumnCount = 0
        Me.sprP_외래환자분류.ActiveColumnIndex = -1
        Me.sprP_외래환자분류.ActiveRowIndex = -1
        Me.sprP_외래환자분류.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprP_외래환자분류.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprP_외래환자분류.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprP_외래환자분류.ColumnFooter.DefaultStyle.Locked = False
        Me.sprP_외래환자분류.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprP_외래환자분류.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprP_외래환자분류.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprP_외래환자분류.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprP_외래환자분류.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprP_외래환자분류.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprP_외래환자분류.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprP_외래환자분류.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprP_외래환자분류.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprP_외래환자분류.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprP_외래환자분류.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprP_외래환자분류.ColumnHeader.DefaultStyle.Locked = False
        Me.sprP_외래환자분류.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprP_외래환자분류.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprP_외래환자분류.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprP_외래환자분류.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        CheckBoxCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictRight
        Me.sprP_외래환자분류.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprP_외래환자분류.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprP_외래환자분류.Columns.Get(0).Locked = False
        Me.sprP_외래환자분류.Columns.Get(0).Tag = "C"
        Me.sprP_외래환자분류.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprP_외래환자분류.Columns.Get(0).Width = 23.0!
        Me.sprP_외래환자분류.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprP_외래환자분류.Columns.Get(1).Locked = True
        Me.sprP_외래환자분류.Columns.Get(1).Tag = "명칭"
        Me.sprP_외래환자분류.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprP_외래환자분류.Columns.Get(1).Width = 329.0!
        Me.sprP_외래환자분류.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.DefaultStyle.Locked = False
        Me.sprP_외래환자분류.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprP_외래환자분류.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprP_외래환자분류.FilterBar.DefaultStyle.Locked = False
        Me.sprP_외래환자분류.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprP_외래환자분류.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprP_외래환자분류.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprP_외래환자분류.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprP_외래환자분류.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprP_외래환자분류.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprP_외래환자분류.FilterBarHeaderStyle.Locked = False
        Me.sprP_외래환자분류.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprP_외래환자분류.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprP_외래환자분류.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprP_외래환자분류.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprP_외래환자분류.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprP_외래환자분류.Protect = True
        Me.sprP_외래환자분류.RowHeader.Columns.Default.Resizable = False
        Me.sprP_외래환자분류.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprP_외래환자분류.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprP_외래환자분류.RowHeader.DefaultStyle.Locked = False
        Me.sprP_외래환자분류.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprP_외래환자분류.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprP_외래환자분류.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprP_외래환자분류.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprP_외래환자분류.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprP_외래환자분류.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprP_외래환자분류.SheetCornerStyle.Locked = False
        Me.sprP_외래환자분류.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprP_외래환자분류.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprP_외래환자분류.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprP_외래환자분류.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabi외래환자분류
        '
        Me.tabi외래환자분류.AttachedControl = Me.TabControlPanel1
        Me.tabi외래환자분류.Name = "tabi외래환자분류"
        Me.tabi외래환자분류.Text = "외래환자분류"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.OptometrySettings2)
        Me.TabControlPanel3.Controls.Add(Me.uHistory)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(412, 555)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 1
        Me.TabControlPanel3.TabItem = Me.tabi과거력
        '
        'OptometrySettings2
        '
        Me.OptometrySettings2.Location = New System.Drawing.Point(38, 106)
        Me.OptometrySettings2.Name = "OptometrySettings2"
        Me.OptometrySettings2.Size = New System.Drawing.Size(294, 475)
        Me.OptometrySettings2.TabIndex = 0
        Me.OptometrySettings2.Visible = False
        '
        'uHistory
        '
        Me.uHistory.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.uHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uHistory.Location = New System.Drawing.Point(1, 1)
        Me.uHistory.Name = "uHistory"
        Me.uHistory.Size = New System.Drawing.Size(410, 553)
        Me.uHistory.TabIndex = 9
        '
        'tabi과거력
        '
        Me.tabi과거력.AttachedControl = Me.TabControlPanel3
        Me.tabi과거력.Name = "tabi과거력"
        Me.tabi과거력.Text = "과거력"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.sprOrder)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(412, 555)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 5
        Me.TabControlPanel4.TabItem = Me.tabi처방내역
        '
        'sprOrder
        '
        Me.sprOrder.AccessibleDescription = "sprOrder, 처방내역, Row 0, Column 0, "
        Me.sprOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprOrder.EditModeReplace = True
        Me.sprOrder.FocusRenderer = FocusIndicatorRenderer2
        Me.sprOrder.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprOrder.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprOrder.HorizontalScrollBar.Name = ""
        Me.sprOrder.HorizontalScrollBar.Renderer = ScrollBarRenderer5
        Me.sprOrder.Location = New System.Drawing.Point(1, 1)
        Me.sprOrder.Name = "sprOrder"
        Me.sprOrder.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOrder_처방내역, Me.sprOrder_과거내역, Me.sprOrder_DC처방})
        Me.sprOrder.Size = New System.Drawing.Size(410, 553)
        Me.sprOrder.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprOrder.TabIndex = 173
        Me.sprOrder.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.ShowDropDown
        Me.sprOrder.TabStripInsertTab = False
        '
        'sprOrder_처방내역
        '
        Me.sprOrder_처방내역.Reset()
        Me.sprOrder_처방내역.SheetName = "처방내역"
        Me.sprOrder_처방내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprOrder_처방내역.ColumnCount = 9
        Me.sprOrder_처방내역.RowCount = 1
        Me.sprOrder_처방내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprOrder_처방내역.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_처방내역.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 2).Value = "명     칭"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 3).Value = "예"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 4).Value = "일투"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 5).Value = "D"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 6).Value = "총투"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 7).Value = "용법"
        Me.sprOrder_처방내역.ColumnHeader.Cells.Get(0, 8).Value = "진 료 실 전 달 사 항"
        Me.sprOrder_처방내역.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_처방내역.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        CheckBoxCellType2.TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictRight
        Me.sprOrder_처방내역.Columns.Get(0).CellType = CheckBoxCellType2
        Me.sprOrder_처방내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(0).Label = "C"
        Me.sprOrder_처방내역.Columns.Get(0).Locked = False
        Me.sprOrder_처방내역.Columns.Get(0).Tag = "C"
        Me.sprOrder_처방내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(0).Width = 30.0!
        Me.sprOrder_처방내역.Columns.Get(1).CellType = TextCellType1
        Me.sprOrder_처방내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(1).Label = "코드"
        Me.sprOrder_처방내역.Columns.Get(1).Locked = True
        Me.sprOrder_처방내역.Columns.Get(1).Tag = "코드"
        Me.sprOrder_처방내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(2).Label = "명     칭"
        Me.sprOrder_처방내역.Columns.Get(2).Locked = True
        Me.sprOrder_처방내역.Columns.Get(2).Tag = "명칭"
        Me.sprOrder_처방내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(2).Width = 159.0!
        Me.sprOrder_처방내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(3).Label = "예"
        Me.sprOrder_처방내역.Columns.Get(3).Locked = True
        Me.sprOrder_처방내역.Columns.Get(3).Tag = "예"
        Me.sprOrder_처방내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(3).Width = 30.0!
        Me.sprOrder_처방내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_처방내역.Columns.Get(4).Label = "일투"
        Me.sprOrder_처방내역.Columns.Get(4).Locked = True
        Me.sprOrder_처방내역.Columns.Get(4).Tag = "일투"
        Me.sprOrder_처방내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(4).Width = 50.0!
        Me.sprOrder_처방내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_처방내역.Columns.Get(5).Label = "D"
        Me.sprOrder_처방내역.Columns.Get(5).Locked = True
        Me.sprOrder_처방내역.Columns.Get(5).Tag = "D"
        Me.sprOrder_처방내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(5).Width = 25.0!
        Me.sprOrder_처방내역.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_처방내역.Columns.Get(6).Label = "총투"
        Me.sprOrder_처방내역.Columns.Get(6).Locked = True
        Me.sprOrder_처방내역.Columns.Get(6).Tag = "총투"
        Me.sprOrder_처방내역.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(6).Width = 35.0!
        Me.sprOrder_처방내역.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(7).Label = "용법"
        Me.sprOrder_처방내역.Columns.Get(7).Tag = "용법"
        Me.sprOrder_처방내역.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(7).Width = 40.0!
        Me.sprOrder_처방내역.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_처방내역.Columns.Get(8).Label = "진 료 실 전 달 사 항"
        Me.sprOrder_처방내역.Columns.Get(8).Locked = True
        Me.sprOrder_처방내역.Columns.Get(8).Tag = "진료실전달사항"
        Me.sprOrder_처방내역.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.Columns.Get(8).Width = 180.0!
        Me.sprOrder_처방내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.DefaultStyle.Locked = False
        Me.sprOrder_처방내역.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.Locked = False
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_처방내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprOrder_처방내역.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprOrder_처방내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_처방내역.FilterBarHeaderStyle.Locked = False
        Me.sprOrder_처방내역.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprOrder_처방내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_처방내역.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_처방내역.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprOrder_처방내역.RowHeader.Columns.Default.Resizable = False
        Me.sprOrder_처방내역.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.Locked = False
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_처방내역.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_처방내역.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_처방내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_처방내역.SheetCornerStyle.Locked = False
        Me.sprOrder_처방내역.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprOrder_처방내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_처방내역.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_처방내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprOrder_과거내역
        '
        Me.sprOrder_과거내역.Reset()
        Me.sprOrder_과거내역.SheetName = "과거내역"
        Me.sprOrder_과거내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprOrder_과거내역.ColumnCount = 10
        Me.sprOrder_과거내역.RowCount = 1
        Me.sprOrder_과거내역.ActiveColumnIndex = 1
        Me.sprOrder_과거내역.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprOrder_과거내역.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_과거내역.ColumnFooter.DefaultStyle.Locked = False
        Me.sprOrder_과거내역.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprOrder_과거내역.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_과거내역.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_과거내역.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprOrder_과거내역.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprOrder_과거내역.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_과거내역.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprOrder_과거내역.ColumnHeader.Cells.Get(0, 1).Value = "C"
        Me.sprOrder_과거내역.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.sprOrder_과거내역.ColumnHeader.Cells.Get(0, 3).Value = "명     칭"
        Me.sprOrder_과거내역.ColumnHeader.Cells.Get(0, 4).Value = "예"
        Me.sprOrder_과거내역.ColumnHeader.Cells.Get(0, 5).Value = "일투"
        Me.sprOrder_과거내역.ColumnHeader.Cells.Get(0, 6).Value = "D"
        Me.sprOrder_과거내역.ColumnHeader.Cells.Get(0, 7).Value = "총투"
        Me.sprOrder_과거내역.ColumnHeader.Cells.Get(0, 8).Value = "용법"
        Me.sprOrder_과거내역.ColumnHeader.Cells.Get(0, 9).Value = "진 료 실 전 달 사 항"
        Me.sprOrder_과거내역.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_과거내역.ColumnHeader.DefaultStyle.Locked = False
        Me.sprOrder_과거내역.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprOrder_과거내역.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_과거내역.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(0).Label = "처방일자"
        Me.sprOrder_과거내역.Columns.Get(0).Locked = True
        Me.sprOrder_과거내역.Columns.Get(0).Tag = "처방일자"
        Me.sprOrder_과거내역.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(0).Width = 75.0!
        CheckBoxCellType3.TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictRight
        Me.sprOrder_과거내역.Columns.Get(1).CellType = CheckBoxCellType3
        Me.sprOrder_과거내역.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(1).Label = "C"
        Me.sprOrder_과거내역.Columns.Get(1).Locked = True
        Me.sprOrder_과거내역.Columns.Get(1).Tag = "C"
        Me.sprOrder_과거내역.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(1).Width = 30.0!
        Me.sprOrder_과거내역.Columns.Get(2).CellType = TextCellType2
        Me.sprOrder_과거내역.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_과거내역.Columns.Get(2).Label = "코드"
        Me.sprOrder_과거내역.Columns.Get(2).Locked = True
        Me.sprOrder_과거내역.Columns.Get(2).Tag = "코드"
        Me.sprOrder_과거내역.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_과거내역.Columns.Get(3).Label = "명     칭"
        Me.sprOrder_과거내역.Columns.Get(3).Locked = True
        Me.sprOrder_과거내역.Columns.Get(3).Tag = "명칭"
        Me.sprOrder_과거내역.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(3).Width = 250.0!
        Me.sprOrder_과거내역.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(4).Label = "예"
        Me.sprOrder_과거내역.Columns.Get(4).Locked = True
        Me.sprOrder_과거내역.Columns.Get(4).Tag = "예"
        Me.sprOrder_과거내역.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(4).Width = 30.0!
        Me.sprOrder_과거내역.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_과거내역.Columns.Get(5).Label = "일투"
        Me.sprOrder_과거내역.Columns.Get(5).Locked = True
        Me.sprOrder_과거내역.Columns.Get(5).Tag = "일투"
        Me.sprOrder_과거내역.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(5).Width = 50.0!
        Me.sprOrder_과거내역.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_과거내역.Columns.Get(6).Label = "D"
        Me.sprOrder_과거내역.Columns.Get(6).Locked = True
        Me.sprOrder_과거내역.Columns.Get(6).Tag = "D"
        Me.sprOrder_과거내역.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(6).Width = 25.0!
        Me.sprOrder_과거내역.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_과거내역.Columns.Get(7).Label = "총투"
        Me.sprOrder_과거내역.Columns.Get(7).Locked = True
        Me.sprOrder_과거내역.Columns.Get(7).Tag = "총투"
        Me.sprOrder_과거내역.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(7).Width = 35.0!
        Me.sprOrder_과거내역.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(8).Label = "용법"
        Me.sprOrder_과거내역.Columns.Get(8).Locked = True
        Me.sprOrder_과거내역.Columns.Get(8).Tag = "용법"
        Me.sprOrder_과거내역.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(8).Width = 40.0!
        Me.sprOrder_과거내역.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_과거내역.Columns.Get(9).Label = "진 료 실 전 달 사 항"
        Me.sprOrder_과거내역.Columns.Get(9).Locked = True
        Me.sprOrder_과거내역.Columns.Get(9).Tag = "진료실전달사항"
        Me.sprOrder_과거내역.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_과거내역.Columns.Get(9).Width = 180.0!
        Me.sprOrder_과거내역.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.DefaultStyle.Locked = False
        Me.sprOrder_과거내역.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprOrder_과거내역.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_과거내역.FilterBar.DefaultStyle.Locked = False
        Me.sprOrder_과거내역.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprOrder_과거내역.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_과거내역.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprOrder_과거내역.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprOrder_과거내역.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_과거내역.FilterBarHeaderStyle.Locked = False
        Me.sprOrder_과거내역.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprOrder_과거내역.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_과거내역.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprOrder_과거내역.RowHeader.Columns.Default.Resizable = False
        Me.sprOrder_과거내역.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_과거내역.RowHeader.DefaultStyle.Locked = False
        Me.sprOrder_과거내역.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprOrder_과거내역.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_과거내역.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_과거내역.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_과거내역.SheetCornerStyle.Locked = False
        Me.sprOrder_과거내역.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprOrder_과거내역.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_과거내역.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_과거내역.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprOrder_DC처방
        '
        Me.sprOrder_DC처방.Reset()
        Me.sprOrder_DC처방.SheetName = "DC처방"
        Me.sprOrder_DC처방.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprOrder_DC처방.ColumnCount = 9
        Me.sprOrder_DC처방.RowCount = 1
        Me.sprOrder_DC처방.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprOrder_DC처방.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_DC처방.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_DC처방.ColumnFooter.DefaultStyle.Locked = False
        Me.sprOrder_DC처방.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprOrder_DC처방.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_DC처방.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_DC처방.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_DC처방.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_DC처방.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprOrder_DC처방.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprOrder_DC처방.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_DC처방.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_DC처방.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprOrder_DC처방.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprOrder_DC처방.ColumnHeader.Cells.Get(0, 2).Value = "명     칭"
        Me.sprOrder_DC처방.ColumnHeader.Cells.Get(0, 3).Value = "예"
        Me.sprOrder_DC처방.ColumnHeader.Cells.Get(0, 4).Value = "일투"
        Me.sprOrder_DC처방.ColumnHeader.Cells.Get(0, 5).Value = "D"
        Me.sprOrder_DC처방.ColumnHeader.Cells.Get(0, 6).Value = "총투"
        Me.sprOrder_DC처방.ColumnHeader.Cells.Get(0, 7).Value = "용법"
        Me.sprOrder_DC처방.ColumnHeader.Cells.Get(0, 8).Value = "진 료 실 전 달 사 항"
        Me.sprOrder_DC처방.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_DC처방.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_DC처방.ColumnHeader.DefaultStyle.Locked = False
        Me.sprOrder_DC처방.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprOrder_DC처방.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_DC처방.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_DC처방.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        CheckBoxCellType4.TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictRight
        Me.sprOrder_DC처방.Columns.Get(0).CellType = CheckBoxCellType4
        Me.sprOrder_DC처방.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_DC처방.Columns.Get(0).Label = "C"
        Me.sprOrder_DC처방.Columns.Get(0).Locked = True
        Me.sprOrder_DC처방.Columns.Get(0).Tag = "C"
        Me.sprOrder_DC처방.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_DC처방.Columns.Get(0).Width = 30.0!
        Me.sprOrder_DC처방.Columns.Get(1).CellType = TextCellType3
        Me.sprOrder_DC처방.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_DC처방.Columns.Get(1).Label = "코드"
        Me.sprOrder_DC처방.Columns.Get(1).Locked = True
        Me.sprOrder_DC처방.Columns.Get(1).Tag = "코드"
        Me.sprOrder_DC처방.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_DC처방.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_DC처방.Columns.Get(2).Label = "명     칭"
        Me.sprOrder_DC처방.Columns.Get(2).Locked = True
        Me.sprOrder_DC처방.Columns.Get(2).Tag = "명칭"
        Me.sprOrder_DC처방.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_DC처방.Columns.Get(2).Width = 250.0!
        Me.sprOrder_DC처방.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_DC처방.Columns.Get(3).Label = "예"
        Me.sprOrder_DC처방.Columns.Get(3).Locked = True
        Me.sprOrder_DC처방.Columns.Get(3).Tag = "예"
        Me.sprOrder_DC처방.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_DC처방.Columns.Get(3).Width = 30.0!
        Me.sprOrder_DC처방.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_DC처방.Columns.Get(4).Label = "일투"
        Me.sprOrder_DC처방.Columns.Get(4).Locked = True
        Me.sprOrder_DC처방.Columns.Get(4).Tag = "일투"
        Me.sprOrder_DC처방.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_DC처방.Columns.Get(4).Width = 50.0!
        Me.sprOrder_DC처방.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_DC처방.Columns.Get(5).Label = "D"
        Me.sprOrder_DC처방.Columns.Get(5).Locked = True
        Me.sprOrder_DC처방.Columns.Get(5).Tag = "D"
        Me.sprOrder_DC처방.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_DC처방.Columns.Get(5).Width = 25.0!
        Me.sprOrder_DC처방.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_DC처방.Columns.Get(6).Label = "총투"
        Me.sprOrder_DC처방.Columns.Get(6).Locked = True
        Me.sprOrder_DC처방.Columns.Get(6).Tag = "총투"
        Me.sprOrder_DC처방.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_DC처방.Columns.Get(6).Width = 35.0!
        Me.sprOrder_DC처방.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_DC처방.Columns.Get(7).Label = "용법"
        Me.sprOrder_DC처방.Columns.Get(7).Locked = True
        Me.sprOrder_DC처방.Columns.Get(7).Tag = "용법"
        Me.sprOrder_DC처방.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_DC처방.Columns.Get(7).Width = 40.0!
        Me.sprOrder_DC처방.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_DC처방.Columns.Get(8).Label = "진 료 실 전 달 사 항"
        Me.sprOrder_DC처방.Columns.Get(8).Locked = True
        Me.sprOrder_DC처방.Columns.Get(8).Tag = "진료실전달사항"
        Me.sprOrder_DC처방.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_DC처방.Columns.Get(8).Width = 180.0!
        Me.sprOrder_DC처방.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_DC처방.DefaultStyle.Locked = False
        Me.sprOrder_DC처방.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprOrder_DC처방.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_DC처방.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_DC처방.FilterBar.DefaultStyle.Locked = False
        Me.sprOrder_DC처방.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprOrder_DC처방.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_DC처방.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_DC처방.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprOrder_DC처방.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprOrder_DC처방.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_DC처방.FilterBarHeaderStyle.Locked = False
        Me.sprOrder_DC처방.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprOrder_DC처방.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_DC처방.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_DC처방.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprOrder_DC처방.RowHeader.Columns.Default.Resizable = False
        Me.sprOrder_DC처방.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_DC처방.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_DC처방.RowHeader.DefaultStyle.Locked = False
        Me.sprOrder_DC처방.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprOrder_DC처방.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_DC처방.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_DC처방.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_DC처방.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_DC처방.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_DC처방.SheetCornerStyle.Locked = False
        Me.sprOrder_DC처방.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprOrder_DC처방.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_DC처방.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprOrder_DC처방.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabi처방내역
        '
        Me.tabi처방내역.AttachedControl = Me.TabControlPanel4
        Me.tabi처방내역.Name = "tabi처방내역"
        Me.tabi처방내역.Text = "처방내역"
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.SteelBlue
        Me.Splitter2.Location = New System.Drawing.Point(406, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(2, 581)
        Me.Splitter2.TabIndex = 19
        Me.Splitter2.TabStop = False
        '
        'pnlBody_Left
        '
        Me.pnlBody_Left.Controls.Add(Me.dtiYmd)
        Me.pnlBody_Left.Controls.Add(Me.cclStatus)
        Me.pnlBody_Left.Controls.Add(Me.cmbBeep)
        Me.pnlBody_Left.Controls.Add(Me.PatientList1)
        Me.pnlBody_Left.Controls.Add(Me.uOptoList)
        Me.pnlBody_Left.Controls.Add(Me.uCalendar)
        Me.pnlBody_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlBody_Left.Location = New System.Drawing.Point(0, 0)
        Me.pnlBody_Left.Name = "pnlBody_Left"
        Me.pnlBody_Left.Size = New System.Drawing.Size(406, 581)
        Me.pnlBody_Left.TabIndex = 8
        '
        'dtiYmd
        '
        Me.dtiYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.ButtonCustom.Text = "T"
        Me.dtiYmd.ButtonCustom.Visible = True
        Me.dtiYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiYmd.ButtonDropDown.Visible = True
        Me.dtiYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiYmd.IsPopupCalendarOpen = False
        Me.dtiYmd.Location = New System.Drawing.Point(6, 4)
        Me.dtiYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiYmd.MonthCalendar.ClearButtonVisible = True
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtiYmd.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtiYmd.Name = "dtiYmd"
        Me.dtiYmd.Size = New System.Drawing.Size(181, 22)
        Me.dtiYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiYmd.TabIndex = 460
        Me.dtiYmd.Value = New Date(2017, 1, 2, 0, 0, 0, 0)
        '
        'cclStatus
        '
        Me.cclStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cclStatus.BackColor = System.Drawing.Color.White
        Me.cclStatus.BackgroundStyle.Class = "TextBoxBorder"
        Me.cclStatus.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cclStatus.ButtonDropDown.Visible = True
        Me.cclStatus.Location = New System.Drawing.Point(189, 5)
        Me.cclStatus.Name = "cclStatus"
        Me.cclStatus.ReadOnly = True
        Me.cclStatus.Set_AutoText = cspControls.ComboCheckList.Set_AutoTextValues.None
        Me.cclStatus.Set_DropDownHeight = 120
        Me.cclStatus.Set_TextSeparator = "/"
        Me.cclStatus.Size = New System.Drawing.Size(90, 20)
        Me.cclStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cclStatus.TabIndex = 488
        Me.cclStatus.Text = ""
        '
        'cmbBeep
        '
        Me.cmbBeep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbBeep.Location = New System.Drawing.Point(280, 5)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Properties.AutoHeight = False
        Me.cmbBeep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBeep.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.cmbBeep.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbBeep.Size = New System.Drawing.Size(120, 20)
        Me.cmbBeep.TabIndex = 487
        '
        'PatientList1
        '
        Me.PatientList1.ActiveSheetIndex = 0
        Me.PatientList1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PatientList1.Ctms = Nothing
        Me.PatientList1.DtiYmd = Me.dtiYmd
        Me.PatientList1.Kind = miteNo.PatientList.GallevelKind.검안실
        Me.PatientList1.Location = New System.Drawing.Point(6, 221)
        Me.PatientList1.Name = "PatientList1"
        Me.PatientList1.SelectedTabIndex = 0
        Me.PatientList1.Size = New System.Drawing.Size(394, 357)
        Me.PatientList1.TabIndex = 465
        Me.PatientList1.Visible = False
        Me.PatientList1.Weibgu = "2"
        '
        'uOptoList
        '
        Me.uOptoList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uOptoList.BackColor = System.Drawing.Color.LightSteelBlue
        Me.uOptoList.GdListDiplay = True
        Me.uOptoList.Location = New System.Drawing.Point(6, 174)
        Me.uOptoList.Name = "uOptoList"
        Me.uOptoList.Size = New System.Drawing.Size(394, 404)
        Me.uOptoList.TabIndex = 464
        '
        'uCalendar
        '
        Me.uCalendar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uCalendar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uCalendar.EndDate = New Date(CType(0, Long))
        Me.uCalendar.Location = New System.Drawing.Point(6, 28)
        Me.uCalendar.Name = "uCalendar"
        Me.uCalendar.Size = New System.Drawing.Size(394, 143)
        Me.uCalendar.StartDate = New Date(CType(0, Long))
        Me.uCalendar.TabIndex = 461
        '
        'InputTab
        '
        Me.InputTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputTab.Location = New System.Drawing.Point(0, 0)
        Me.InputTab.Name = "InputTab"
        Me.InputTab.SelectedTabIndex = 0
        Me.InputTab.Size = New System.Drawing.Size(1904, 430)
        Me.InputTab.TabIndex = 24
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.InputTab)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 611)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1904, 430)
        Me.Panel1.TabIndex = 28
        '
        'ToolStripDropDownControl1
        '
        Me.ToolStripDropDownControl1.Content = Me.OptometrySettings2
        Me.ToolStripDropDownControl1.PopPosition = cspControls.Enums.PopupPosition.RightBottom
        Me.ToolStripDropDownControl1.TargetControl = Me.btnSetting
        '
        'frmOptometry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1904, 1041)
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmOptometry"
        Me.Text = "검안실"
        Me.PanelEx1.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody_Bottom.ResumeLayout(False)
        Me.pnlBody_Bottom_Right.ResumeLayout(False)
        Me.GroupPanel8.ResumeLayout(False)
        Me.pnlBody_Bottom_Left.ResumeLayout(False)
        Me.GroupPanel7.ResumeLayout(False)
        Me.pnlBody_Bottom_Bottom.ResumeLayout(False)
        Me.pnlKichoGumsa.ResumeLayout(False)
        Me.pnlBody_Top.ResumeLayout(False)
        Me.pnlBody_Top_Right.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        Me.pnlBody_Top_Left.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBody_Right.ResumeLayout(False)
        CType(Me.tabHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabHistory.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.sprP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprP_외래환자분류, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOrder_처방내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOrder_과거내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOrder_DC처방, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBody_Left.ResumeLayout(False)
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBeep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
