Partial Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderFlatOffice2016Colorful")
        Dim FlatColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarFlatOffice2016Colorful")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarHeaderFlatOffice2016Colorful")
        Dim FlatFilterBarHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterFlatOffice2016Colorful")
        Dim FlatColumnFooterRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderFlatOffice2016Colorful")
        Dim FlatRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerHeaderFlatOffice2016Colorful")
        Dim FlatCornerHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin1 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterFlatOffice2016Colorful")
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderFlatOffice2016Colorful")
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerHeaderFlatOffice2016Colorful")
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarFlatOffice2016Colorful")
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarHeaderFlatOffice2016Colorful")
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer(2, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.White)
        Dim FlatInterfaceRenderer1 As FarPoint.Win.Spread.FlatInterfaceRenderer = New FarPoint.Win.Spread.FlatInterfaceRenderer()
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderFlatOffice2016Colorful")
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim StatusBarSkin1 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim RichTextCellType7 As FarPoint.Win.Spread.CellType.RichTextCellType = New FarPoint.Win.Spread.CellType.RichTextCellType()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.btnForms = New DevComponents.DotNetBar.ButtonX()
        Me.btn진료실바로가기 = New DevComponents.DotNetBar.ButtonX()
        Me.btnSusulYeyak = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnScreenSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnScreenReset = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlShortCuts = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnFormShortcuts = New DevComponents.DotNetBar.ButtonX()
        Me.btnForm = New DevComponents.DotNetBar.ButtonX()
        Me.btnEMRViewer = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gbProgress = New System.Windows.Forms.GroupBox()
        Me.optGanhoProgress = New miteNo.RadioCheck()
        Me.optSusulProgress = New miteNo.RadioCheck()
        Me.sprProg = New FarPoint.Win.Spread.FpSpread()
        Me.sprProg_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprProg_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprProg_Sheet3 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtProgress = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.lblSelected = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbFontStyle = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel()
        Me.btnBold = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItalic = New DevComponents.DotNetBar.ButtonItem()
        Me.btnUnderline = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStrike = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTextColor = New DevComponents.DotNetBar.ColorPickerDropDown()
        Me.iiFontSize = New DevComponents.Editors.IntegerInput()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnHotKey = New DevComponents.DotNetBar.ButtonX()
        Me.btnHotKeyAdd = New DevComponents.DotNetBar.ButtonX()
        Me.txtName_Prog = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.dtiYmd_Prog = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiTime_Prog = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.btnCancel_Prog = New DevComponents.DotNetBar.ButtonX()
        Me.btnDelete_Prog = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave_Prog = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PrevSusulControl1 = New miteNo.PrevSusulControl()
        Me.txtCirc = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtScrub = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAsst2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAsst1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDrains = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.txtSponge = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rbBiosy0 = New System.Windows.Forms.RadioButton()
        Me.rbBiosy1 = New System.Windows.Forms.RadioButton()
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.btnOrder = New DevComponents.DotNetBar.ButtonX()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.txt_M_Memo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.lbM_Anesth = New miteNo.CustomLabel()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.cmb_M_Doctor = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.opt_M_1 = New System.Windows.Forms.RadioButton()
        Me.cmb_M_Anesth = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.opt_M_0 = New System.Windows.Forms.RadioButton()
        Me.txtSusul = New miteNo.Op.Control.SusulmyungControl()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.opt수술 = New System.Windows.Forms.RadioButton()
        Me.opt처치 = New System.Windows.Forms.RadioButton()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.optGubun5 = New System.Windows.Forms.RadioButton()
        Me.optGubun4 = New System.Windows.Forms.RadioButton()
        Me.optGubun3 = New System.Windows.Forms.RadioButton()
        Me.txt_Y_EDate = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Y_SDate = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dti_H_EDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dti_H_SDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiEDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiSDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dti_M_EDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dti_M_SDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSusulPosition = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lbSusulPosition = New miteNo.CustomLabel()
        Me.txtJindan = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.optGubun2 = New System.Windows.Forms.RadioButton()
        Me.optGubun1 = New System.Windows.Forms.RadioButton()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.txtMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.lbJindanMyung = New miteNo.CustomLabel()
        Me.cmbRoom = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbDoctor = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lbSusulMyung = New miteNo.CustomLabel()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.lbDoctor = New DevComponents.DotNetBar.LabelX()
        Me.lbRoom = New miteNo.CustomLabel()
        Me.btnBaseS02 = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnMixPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnHyPrint = New DevComponents.DotNetBar.ButtonX()
        Me.txtYuhyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtWeibgu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.sprSk = New FarPoint.Win.Spread.FpSpread()
        Me.sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.txtHD = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJinchal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtBogoja = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtBscode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtIbymd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSexAge = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.sprCal = New FarPoint.Win.Spread.FpSpread()
        Me.sprCal_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.dtiYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.UserOrderSend1 = New miteNo.userOrderSend()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gbNs = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabInfo2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprGumsa = New FarPoint.Win.Spread.FpSpread()
        Me.sprGumsa_검사기록 = New FarPoint.Win.Spread.SheetView()
        Me.tabiInfo_Gumsa = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprToyak = New FarPoint.Win.Spread.FpSpread()
        Me.SheetView2 = New FarPoint.Win.Spread.SheetView()
        Me.tabiInfo_Toyak = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprXray = New FarPoint.Win.Spread.FpSpread()
        Me.sprXray_Xray = New FarPoint.Win.Spread.SheetView()
        Me.tabiInfo_Xray = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabInfo1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.gpnlPA = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.UserPickupActing1 = New cspControls.UserPickupActing()
        Me.sprKichoGumsa = New FarPoint.Win.Spread.FpSpread()
        Me.sprKichoGumsa_기초검사 = New FarPoint.Win.Spread.SheetView()
        Me.tabiInfo_Kicho = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnlNurseRecord_Ib = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabiInfo_NsIb = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnlNurseRecord_We = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabiInfo_NsWe = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnlIOSheet = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabiInfo_IOSheet = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnlVital = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabiInfo_Vital = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.UserSelect1 = New miteNo.userSelect()
        Me.pnlBar = New DevComponents.DotNetBar.PanelEx()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.tabList = New DevComponents.DotNetBar.TabStrip()
        Me.tabiList_All = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabiList_Yeyak = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabiList_Susul = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabiList_Heal = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabiList_Complete = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabiList_Tomorrow = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.opt_S_ALL = New System.Windows.Forms.RadioButton()
        Me.opt_S_We = New System.Windows.Forms.RadioButton()
        Me.opt_S_Ib = New System.Windows.Forms.RadioButton()
        Me.cmb_S_Room = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.cmb_S_Doctor = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.btnRe = New DevComponents.DotNetBar.ButtonX()
        Me.EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip()
        Me.pnlTop.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbProgress.SuspendLayout()
        CType(Me.sprProg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProg_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProg_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprProg_Sheet3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.iiFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.dtiYmd_Prog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiTime_Prog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.dti_H_EDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dti_H_SDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiEDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dti_M_EDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dti_M_SDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.gbNs.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.tabInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabInfo2.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.sprGumsa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGumsa_검사기록, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel5.SuspendLayout()
        CType(Me.sprToyak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SheetView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel6.SuspendLayout()
        CType(Me.sprXray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprXray_Xray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabInfo1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.gpnlPA.SuspendLayout()
        CType(Me.sprKichoGumsa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprKichoGumsa_기초검사, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.pnlBar.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTop.Controls.Add(Me.btnForms)
        Me.pnlTop.Controls.Add(Me.btn진료실바로가기)
        Me.pnlTop.Controls.Add(Me.btnSusulYeyak)
        Me.pnlTop.Controls.Add(Me.cmdExit)
        Me.pnlTop.Controls.Add(Me.pnlShortCuts)
        Me.pnlTop.Controls.Add(Me.btnFormShortcuts)
        Me.pnlTop.Controls.Add(Me.btnForm)
        Me.pnlTop.Controls.Add(Me.btnEMRViewer)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1479, 37)
        Me.pnlTop.TabIndex = 2
        '
        'btnForms
        '
        Me.btnForms.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnForms.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnForms.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnForms.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnForms.Location = New System.Drawing.Point(173, 2)
        Me.btnForms.Name = "btnForms"
        Me.btnForms.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnForms.Size = New System.Drawing.Size(21, 31)
        Me.btnForms.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnForms.SubItemsExpandWidth = 20
        Me.btnForms.SymbolSize = 13.0!
        Me.btnForms.TabIndex = 165
        Me.btnForms.Text = "▼"
        Me.btnForms.TextColor = System.Drawing.Color.Maroon
        '
        'btn진료실바로가기
        '
        Me.btn진료실바로가기.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn진료실바로가기.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btn진료실바로가기.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn진료실바로가기.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn진료실바로가기.Location = New System.Drawing.Point(63, 2)
        Me.btn진료실바로가기.Name = "btn진료실바로가기"
        Me.btn진료실바로가기.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn진료실바로가기.Size = New System.Drawing.Size(60, 31)
        Me.btn진료실바로가기.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btn진료실바로가기.SubItemsExpandWidth = 20
        Me.btn진료실바로가기.SymbolSize = 13.0!
        Me.btn진료실바로가기.TabIndex = 164
        Me.btn진료실바로가기.Text = "진료실" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "바로가기"
        Me.btn진료실바로가기.TextColor = System.Drawing.Color.DarkGreen
        '
        'btnSusulYeyak
        '
        Me.btnSusulYeyak.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSusulYeyak.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnSusulYeyak.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSusulYeyak.Location = New System.Drawing.Point(1306, 0)
        Me.btnSusulYeyak.Name = "btnSusulYeyak"
        Me.btnSusulYeyak.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSusulYeyak.Size = New System.Drawing.Size(96, 35)
        Me.btnSusulYeyak.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnSusulYeyak.Symbol = Global.Microsoft.VisualBasic.ChrW(61930)
        Me.btnSusulYeyak.SymbolSize = 13.0!
        Me.btnSusulYeyak.TabIndex = 159
        Me.btnSusulYeyak.Text = "수술예약"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Location = New System.Drawing.Point(1402, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(75, 35)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnScreenSave, Me.btnScreenReset})
        Me.cmdExit.Symbol = Global.Microsoft.VisualBasic.ChrW(61457)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 13.0!
        Me.cmdExit.TabIndex = 156
        Me.cmdExit.Text = "종료"
        '
        'btnScreenSave
        '
        Me.btnScreenSave.GlobalItem = False
        Me.btnScreenSave.Name = "btnScreenSave"
        Me.btnScreenSave.Text = "화면저장"
        '
        'btnScreenReset
        '
        Me.btnScreenReset.GlobalItem = False
        Me.btnScreenReset.Name = "btnScreenReset"
        Me.btnScreenReset.Text = "화면저장취소"
        '
        'pnlShortCuts
        '
        Me.pnlShortCuts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlShortCuts.Location = New System.Drawing.Point(260, 3)
        Me.pnlShortCuts.Name = "pnlShortCuts"
        Me.pnlShortCuts.Size = New System.Drawing.Size(1040, 28)
        Me.pnlShortCuts.TabIndex = 162
        Me.pnlShortCuts.WrapContents = False
        '
        'btnFormShortcuts
        '
        Me.btnFormShortcuts.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFormShortcuts.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnFormShortcuts.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnFormShortcuts.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnFormShortcuts.Location = New System.Drawing.Point(196, 2)
        Me.btnFormShortcuts.Name = "btnFormShortcuts"
        Me.btnFormShortcuts.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnFormShortcuts.Size = New System.Drawing.Size(62, 31)
        Me.btnFormShortcuts.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnFormShortcuts.SymbolSize = 13.0!
        Me.btnFormShortcuts.TabIndex = 161
        Me.btnFormShortcuts.Text = "서식" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "바로가기"
        Me.btnFormShortcuts.TextColor = System.Drawing.Color.RoyalBlue
        '
        'btnForm
        '
        Me.btnForm.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnForm.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnForm.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnForm.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnForm.Location = New System.Drawing.Point(125, 2)
        Me.btnForm.Name = "btnForm"
        Me.btnForm.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnForm.Size = New System.Drawing.Size(48, 31)
        Me.btnForm.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnForm.SubItemsExpandWidth = 20
        Me.btnForm.SymbolSize = 13.0!
        Me.btnForm.TabIndex = 160
        Me.btnForm.Text = "서식" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "리스트"
        '
        'btnEMRViewer
        '
        Me.btnEMRViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEMRViewer.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnEMRViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnEMRViewer.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnEMRViewer.Location = New System.Drawing.Point(1, 2)
        Me.btnEMRViewer.Name = "btnEMRViewer"
        Me.btnEMRViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnEMRViewer.Size = New System.Drawing.Size(60, 31)
        Me.btnEMRViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnEMRViewer.SubItemsExpandWidth = 20
        Me.btnEMRViewer.SymbolSize = 13.0!
        Me.btnEMRViewer.TabIndex = 163
        Me.btnEMRViewer.Text = "EMR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "뷰어"
        Me.btnEMRViewer.TextColor = System.Drawing.Color.DarkGreen
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gbProgress)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.sprCal)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.dtiYmd)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(671, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(808, 974)
        Me.Panel1.TabIndex = 3
        '
        'gbProgress
        '
        Me.gbProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbProgress.Controls.Add(Me.optGanhoProgress)
        Me.gbProgress.Controls.Add(Me.optSusulProgress)
        Me.gbProgress.Controls.Add(Me.sprProg)
        Me.gbProgress.Controls.Add(Me.Splitter1)
        Me.gbProgress.Controls.Add(Me.Panel4)
        Me.gbProgress.Controls.Add(Me.PanelEx1)
        Me.gbProgress.Location = New System.Drawing.Point(3, 558)
        Me.gbProgress.Name = "gbProgress"
        Me.gbProgress.Size = New System.Drawing.Size(799, 413)
        Me.gbProgress.TabIndex = 337
        Me.gbProgress.TabStop = False
        '
        'optGanhoProgress
        '
        Me.optGanhoProgress.AutoSize = True
        '
        '
        '
        Me.optGanhoProgress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optGanhoProgress.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optGanhoProgress.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.optGanhoProgress.ForeColor = System.Drawing.Color.Black
        Me.optGanhoProgress.Location = New System.Drawing.Point(117, -1)
        Me.optGanhoProgress.Name = "optGanhoProgress"
        Me.optGanhoProgress.Size = New System.Drawing.Size(101, 18)
        Me.optGanhoProgress.TabIndex = 59
        Me.optGanhoProgress.Text = "수술간호기록"
        Me.optGanhoProgress.TextColor = System.Drawing.Color.Black
        '
        'optSusulProgress
        '
        Me.optSusulProgress.AutoSize = True
        '
        '
        '
        Me.optSusulProgress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optSusulProgress.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optSusulProgress.Checked = True
        Me.optSusulProgress.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optSusulProgress.CheckValue = "Y"
        Me.optSusulProgress.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.optSusulProgress.ForeColor = System.Drawing.Color.Blue
        Me.optSusulProgress.Location = New System.Drawing.Point(10, -1)
        Me.optSusulProgress.Name = "optSusulProgress"
        Me.optSusulProgress.Size = New System.Drawing.Size(101, 18)
        Me.optSusulProgress.TabIndex = 58
        Me.optSusulProgress.Text = "수술경과기록"
        Me.optSusulProgress.TextColor = System.Drawing.Color.Blue
        '
        'sprProg
        '
        Me.sprProg.AccessibleDescription = "sprProg, Sheet1, Row 0, Column 0, "
        Me.sprProg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprProg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprProg.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprProg.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprProg.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprProg.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprProg.Location = New System.Drawing.Point(3, 45)
        Me.sprProg.Name = "sprProg"
        NamedStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnHeaderRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.ContainSelectBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        FlatColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.Font = Nothing
        FlatColumnHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.GridLineNormalColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        FlatColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        FlatColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.Name = "FlatColumnHeaderRenderer13"
        FlatColumnHeaderRenderer1.TextRotationAngle = 0.0R
        FlatColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle1.Renderer = FlatColumnHeaderRenderer1
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FilterBarCellType1.FormatString = ""
        NamedStyle2.CellType = FilterBarCellType1
        NamedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.Renderer = FilterBarCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        NamedStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatFilterBarHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.Font = Nothing
        FlatFilterBarHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        FlatFilterBarHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.Name = "FlatFilterBarHeaderRenderer13"
        FlatFilterBarHeaderRenderer1.TextRotationAngle = 0.0R
        FlatFilterBarHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle3.Renderer = FlatFilterBarHeaderRenderer1
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnFooterRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnFooterRenderer1.BackColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.ContainSelectBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        FlatColumnFooterRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.Font = Nothing
        FlatColumnFooterRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.GridLineNormalColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        FlatColumnFooterRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        FlatColumnFooterRenderer1.LightColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.Name = "FlatColumnFooterRenderer13"
        FlatColumnFooterRenderer1.TextRotationAngle = 0.0R
        FlatColumnFooterRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle4.Renderer = FlatColumnFooterRenderer1
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatRowHeaderRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.ContainSelectBackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        FlatRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.Font = Nothing
        FlatRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.GridLineNormalColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        FlatRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        FlatRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.Name = "FlatRowHeaderRenderer13"
        FlatRowHeaderRenderer1.TextRotationAngle = 0.0R
        FlatRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle5.Renderer = FlatRowHeaderRenderer1
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        NamedStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatCornerHeaderRenderer1.NormalTriangleColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        NamedStyle6.Renderer = FlatCornerHeaderRenderer1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle7.BackColor = System.Drawing.SystemColors.Window
        NamedStyle7.CellType = GeneralCellType1
        NamedStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle7.Renderer = GeneralCellType1
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg.PaintActiveCellInSelection = True
        Me.sprProg.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprProg_Sheet1, Me.sprProg_Sheet2, Me.sprProg_Sheet3})
        Me.sprProg.Size = New System.Drawing.Size(354, 365)
        NamedStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        NamedStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle8.Renderer = FlatColumnFooterRenderer1
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle8.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.ColumnFooterDefaultStyle = NamedStyle8
        NamedStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        NamedStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle9.Renderer = FlatColumnHeaderRenderer1
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle9.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.ColumnHeaderDefaultStyle = NamedStyle9
        NamedStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        NamedStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle10.Renderer = FlatCornerHeaderRenderer1
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle10.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.CornerDefaultStyle = NamedStyle10
        NamedStyle11.BackColor = System.Drawing.SystemColors.Window
        NamedStyle11.CellType = GeneralCellType1
        NamedStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle11.Renderer = GeneralCellType1
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle11.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.DefaultStyle = NamedStyle11
        NamedStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        NamedStyle12.CellType = FilterBarCellType1
        NamedStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle12.Renderer = FilterBarCellType1
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle12.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.FilterBarDefaultStyle = NamedStyle12
        NamedStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        NamedStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle13.Renderer = FlatFilterBarHeaderRenderer1
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle13.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.FilterBarHeaderDefaultStyle = NamedStyle13
        FlatFocusIndicatorRenderer1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SpreadSkin1.FocusRenderer = FlatFocusIndicatorRenderer1
        FlatInterfaceRenderer1.ArrowColorDisabled = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        FlatInterfaceRenderer1.ArrowColorEnabled = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatInterfaceRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatInterfaceRenderer1.GrayAreaColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatInterfaceRenderer1.RangeGroupBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatInterfaceRenderer1.SplitBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        FlatInterfaceRenderer1.SplitBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        FlatInterfaceRenderer1.SplitBoxBorderColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        SpreadSkin1.InterfaceRenderer = FlatInterfaceRenderer1
        SpreadSkin1.Name = "CustomSkin2"
        NamedStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        NamedStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle14.Renderer = FlatRowHeaderRenderer1
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle14.VisualStyles = FarPoint.Win.VisualStyles.Auto
        SpreadSkin1.RowHeaderDefaultStyle = NamedStyle14
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        SpreadSkin1.ScrollBarRenderer = FlatScrollBarRenderer2
        SpreadSkin1.SelectionRenderer = New FarPoint.Win.Spread.FlatSelectionRenderer()
        StatusBarSkin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        StatusBarSkin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        StatusBarSkin1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        StatusBarSkin1.Name = "Office2016Colorful"
        StatusBarSkin1.ZoomButtonHoverColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        StatusBarSkin1.ZoomSliderColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        StatusBarSkin1.ZoomSliderHoverColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        StatusBarSkin1.ZoomSliderTrackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        SpreadSkin1.StatusBarSkin = StatusBarSkin1
        Me.sprProg.Skin = SpreadSkin1
        Me.sprProg.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7})
        Me.sprProg.TabIndex = 49
        Me.sprProg.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.sprProg.TabStripInsertTab = False
        Me.sprProg.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprProg.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer3.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer3.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprProg.VerticalScrollBar.Renderer = FlatScrollBarRenderer3
        '
        'sprProg_Sheet1
        '
        Me.sprProg_Sheet1.Reset()
        Me.sprProg_Sheet1.SheetName = "수술경과기록"
        Me.sprProg_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprProg_Sheet1.ColumnCount = 3
        Me.sprProg_Sheet1.RowCount = 1
        Me.sprProg_Sheet1.RowHeader.ColumnCount = 0
        Me.sprProg_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprProg_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProg_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprProg_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016Colorful"
        Me.sprProg_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprProg_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "작성일자"
        Me.sprProg_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "작성자"
        Me.sprProg_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprProg_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprProg_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016Colorful"
        Me.sprProg_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprProg_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprProg_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprProg_Sheet1.Columns.Get(0).Label = "C"
        Me.sprProg_Sheet1.Columns.Get(0).Locked = False
        Me.sprProg_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprProg_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprProg_Sheet1.Columns.Get(0).Width = 24.0!
        RichTextCellType7.Multiline = True
        RichTextCellType7.WordWrap = True
        Me.sprProg_Sheet1.Columns.Get(1).CellType = RichTextCellType7
        Me.sprProg_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprProg_Sheet1.Columns.Get(1).Label = "작성일자"
        Me.sprProg_Sheet1.Columns.Get(1).Locked = True
        Me.sprProg_Sheet1.Columns.Get(1).Tag = "작성일자"
        Me.sprProg_Sheet1.Columns.Get(1).Width = 155.0!
        Me.sprProg_Sheet1.Columns.Get(2).Label = "작성자"
        Me.sprProg_Sheet1.Columns.Get(2).Locked = True
        Me.sprProg_Sheet1.Columns.Get(2).Tag = "작성자"
        Me.sprProg_Sheet1.Columns.Get(2).Width = 155.0!
        Me.sprProg_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet1.DefaultStyle.Locked = False
        Me.sprProg_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprProg_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprProg_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
