Partial Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        DockContainerItem1 = New DevComponents.DotNetBar.DockContainerItem()
        Timer1 = New System.Windows.Forms.Timer(components)
        grpKicho = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        sTabMenu = New DevComponents.DotNetBar.SuperTabStrip()
        stiSearch = New DevComponents.DotNetBar.SuperTabItem()
        stiMsg = New DevComponents.DotNetBar.SuperTabItem()
        stiEtc = New DevComponents.DotNetBar.SuperTabItem()
        stiForm = New DevComponents.DotNetBar.SuperTabItem()
        pnlMain = New Panel()
        Splitter10 = New Splitter()
        Panel5 = New Panel()
        Splitter9 = New Splitter()
        sprHis = New FarPoint.Win.Spread.FpSpread()
        sprHis_처방내역 = New FarPoint.Win.Spread.SheetView()
        sprHis_과거내역 = New FarPoint.Win.Spread.SheetView()
        sprHis_과거메모 = New FarPoint.Win.Spread.SheetView()
        Panel3 = New Panel()
        Panel9 = New Panel()
        PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        txtWardMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Splitter6 = New Splitter()
        PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        txtDayJung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Splitter5 = New Splitter()
        PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        txtJujung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Splitter4 = New Splitter()
        PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        txtTki = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Splitter8 = New Splitter()
        Panel2 = New Panel()
        Panel8 = New Panel()
        Splitter3 = New Splitter()
        Panel6 = New Panel()
        pnlMemo = New DevComponents.DotNetBar.PanelEx()
        BtnPastMemo1 = New BtnPastMemo()
        txtMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Splitter2 = New Splitter()
        Panel7 = New Panel()
        sprSk = New FarPoint.Win.Spread.FpSpread()
        sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        txtIbMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        txtWeMonhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        txtIbDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        txtWeDayhap = New DevComponents.DotNetBar.Controls.TextBoxX()
        LabelX38 = New DevComponents.DotNetBar.LabelX()
        LabelX39 = New DevComponents.DotNetBar.LabelX()
        PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        txtHpTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        txtChartNum = New cspControls.txtChartH()
        ltxtBsCode = New cspControls.LabeldTextBox()
        sprPState = New FarPoint.Win.Spread.FpSpread()
        sprPState_Sheet1 = New FarPoint.Win.Spread.SheetView()
        chkPan = New DevComponents.DotNetBar.Controls.CheckBoxX()
        lblJumin = New DevComponents.DotNetBar.LabelX()
        cmbYuhyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        LabelX2 = New DevComponents.DotNetBar.LabelX()
        txtNai = New DevComponents.DotNetBar.Controls.TextBoxX()
        txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        txtXray = New DevComponents.DotNetBar.Controls.TextBoxX()
        txtTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        LabelX3 = New DevComponents.DotNetBar.LabelX()
        LabelX4 = New DevComponents.DotNetBar.LabelX()
        LabelX11 = New DevComponents.DotNetBar.LabelX()
        txtJuso = New DevComponents.DotNetBar.Controls.TextBoxX()
        txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        LabelX12 = New DevComponents.DotNetBar.LabelX()
        LabelX13 = New DevComponents.DotNetBar.LabelX()
        LabelX14 = New DevComponents.DotNetBar.LabelX()
        Panel4 = New Panel()
        Panel1 = New Panel()
        PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        PatientList1 = New PatientList()
        dtpTDBDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Label11 = New Label()
        Label12 = New Label()
        Label5 = New Label()
        Label6 = New Label()
        Label7 = New Label()
        Label8 = New Label()
        Label2 = New Label()
        Label1 = New Label()
        Splitter1 = New Splitter()
        PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        cmbBeep = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        sprCal = New FarPoint.Win.Spread.FpSpread()
        sprCal_Sheet1 = New FarPoint.Win.Spread.SheetView()
        LabelX29 = New DevComponents.DotNetBar.LabelX()
        StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        cmdExit = New DevComponents.DotNetBar.ButtonX()
        btnSETUP = New DevComponents.DotNetBar.ButtonItem()
        btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        btnSetting = New DevComponents.DotNetBar.ButtonX()
        cmdPrint = New DevComponents.DotNetBar.ButtonX()
        cmdCancel = New DevComponents.DotNetBar.ButtonX()
        cmdSave = New DevComponents.DotNetBar.ButtonX()
        cmdNext = New DevComponents.DotNetBar.ButtonX()
        cmdJupsu = New DevComponents.DotNetBar.ButtonX()
        btnViewer = New DevComponents.DotNetBar.ButtonX()
        cmdMeditong = New DevComponents.DotNetBar.ButtonX()
        pnlSetting = New Panel()
        GroupBox2 = New GroupBox()
        optAll = New RadioButton()
        optWe = New RadioButton()
        optIb = New RadioButton()
        Menubar = New DevComponents.DotNetBar.ContextMenuBar()
        처방팝업 = New DevComponents.DotNetBar.ButtonItem()
        모두선택 = New DevComponents.DotNetBar.ButtonItem()
        모두선택해제 = New DevComponents.DotNetBar.ButtonItem()
        해당코드선택 = New DevComponents.DotNetBar.ButtonItem()
        해당코드해제 = New DevComponents.DotNetBar.ButtonItem()
        SlidePanel1 = New DevComponents.DotNetBar.Controls.SlidePanel()
        iPnlMenu = New DevComponents.DotNetBar.ItemPanel()
        btnGumsaJo = New DevComponents.DotNetBar.ButtonItem()
        btnMGumsaJo = New DevComponents.DotNetBar.ButtonItem()
        btnDemon = New DevComponents.DotNetBar.ButtonItem()
        btnMessage = New DevComponents.DotNetBar.ButtonItem()
        btnBangCount = New DevComponents.DotNetBar.ButtonItem()
        btnListPrint = New DevComponents.DotNetBar.ButtonItem()
        FlyoutMemo = New DevComponents.DotNetBar.Controls.Flyout(components)
        FlyoutSetting = New DevComponents.DotNetBar.Controls.Flyout(components)
        EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip()
        CType(sTabMenu, ComponentModel.ISupportInitialize).BeginInit()
        pnlMain.SuspendLayout()
        Panel5.SuspendLayout()
        CType(sprHis, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprHis_처방내역, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprHis_과거내역, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprHis_과거메모, ComponentModel.ISupportInitialize).BeginInit()
        Panel3.SuspendLayout()
        Panel9.SuspendLayout()
        PanelEx10.SuspendLayout()
        PanelEx6.SuspendLayout()
        PanelEx4.SuspendLayout()
        PanelEx7.SuspendLayout()
        Panel2.SuspendLayout()
        Panel8.SuspendLayout()
        Panel6.SuspendLayout()
        pnlMemo.SuspendLayout()
        Panel7.SuspendLayout()
        CType(sprSk, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprSk_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        PanelEx9.SuspendLayout()
        PanelEx1.SuspendLayout()
        CType(sprPState, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprPState_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        Panel4.SuspendLayout()
        Panel1.SuspendLayout()
        PanelEx5.SuspendLayout()
        CType(dtpTDBDate, ComponentModel.ISupportInitialize).BeginInit()
        PanelEx2.SuspendLayout()
        PanelEx3.SuspendLayout()
        CType(sprCal, ComponentModel.ISupportInitialize).BeginInit()
        CType(sprCal_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        CType(StackPanel1, ComponentModel.ISupportInitialize).BeginInit()
        CType(StackPanel1, DevExpress.Utils.Layout.XtraLayoutPanelBase).SuspendLayout()
        pnlSetting.SuspendLayout()
        GroupBox2.SuspendLayout()
        CType(Menubar, ComponentModel.ISupportInitialize).BeginInit()
        SlidePanel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' DockContainerItem1
        ' 
        DockContainerItem1.Name = "DockContainerItem1"
        DockContainerItem1.Text = "기타메뉴"
        ' 
        ' grpKicho
        ' 
        grpKicho.BackStyle.BackColor = Color.FromArgb(CByte(214), CByte(223), CByte(247))
        grpKicho.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        grpKicho.BackStyle.BorderBottomWidth = 1
        grpKicho.BackStyle.BorderColor = Color.White
        grpKicho.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        grpKicho.BackStyle.BorderLeftWidth = 1
        grpKicho.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        grpKicho.BackStyle.BorderRightWidth = 1
        grpKicho.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        grpKicho.Cursor = Cursors.Default
        grpKicho.Expanded = True
        grpKicho.Name = "grpKicho"
        grpKicho.StockStyle = CType(98, DevComponents.DotNetBar.eExplorerBarStockStyle)
        grpKicho.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {ButtonItem1})
        grpKicho.Text = "기초"
        grpKicho.TitleHotStyle.BackColor = SystemColors.Window
        grpKicho.TitleHotStyle.BackColor2 = SystemColors.InactiveCaption
        grpKicho.TitleHotStyle.CornerDiameter = 3
        grpKicho.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        grpKicho.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        grpKicho.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        grpKicho.TitleHotStyle.TextColor = SystemColors.ActiveCaption
        grpKicho.TitleStyle.BackColor = SystemColors.Window
        grpKicho.TitleStyle.BackColor2SchemePart = CType(1, DevComponents.DotNetBar.eColorSchemePart)
        grpKicho.TitleStyle.CornerDiameter = 3
        grpKicho.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        grpKicho.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        grpKicho.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        grpKicho.TitleStyle.TextColor = SystemColors.ControlText
        ' 
        ' ButtonItem1
        ' 
        ButtonItem1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        ButtonItem1.Cursor = Cursors.Hand
        ButtonItem1.ForeColor = Color.FromArgb(CByte(33), CByte(93), CByte(198))
        ButtonItem1.HotFontUnderline = True
        ButtonItem1.HotForeColor = Color.FromArgb(CByte(66), CByte(142), CByte(255))
        ButtonItem1.HotTrackingStyle = CType(2, DevComponents.DotNetBar.eHotTrackingStyle)
        ButtonItem1.Name = "ButtonItem1"
        ButtonItem1.Text = "New Button"
        ' 
        ' sTabMenu
        ' 
        sTabMenu.AutoSelectAttachedControl = False
        sTabMenu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        sTabMenu.ContainerControlProcessDialogKey = True
        sTabMenu.ControlBox.CloseBox.Name = ""
        sTabMenu.ControlBox.MenuBox.Name = ""
        sTabMenu.ControlBox.Name = ""
        sTabMenu.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {sTabMenu.ControlBox.MenuBox, sTabMenu.ControlBox.CloseBox})
        sTabMenu.ControlBox.Visible = False
        sTabMenu.Dock = DockStyle.Left
        sTabMenu.Font = New Font("돋움", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        sTabMenu.Location = New Point(0, 0)
        sTabMenu.Name = "sTabMenu"
        sTabMenu.ReorderTabsEnabled = False
        sTabMenu.SelectedTabFont = New Font("돋움", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        sTabMenu.SelectedTabIndex = 0
        sTabMenu.Size = New Size(34, 861)
        sTabMenu.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        sTabMenu.TabCloseButtonHot = Nothing
        sTabMenu.TabFont = New Font("돋움", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(129))
        sTabMenu.TabIndex = 286
        sTabMenu.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {stiSearch, stiMsg, stiEtc, stiForm})
        sTabMenu.TabStyle = CType(6, DevComponents.DotNetBar.eSuperTabStyle)
        sTabMenu.TabVerticalSpacing = 5
        sTabMenu.Text = "SuperTabStrip1"
        ' 
        ' stiSearch
        ' 
        stiSearch.GlobalItem = False
        stiSearch.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.TopCenter
        stiSearch.Name = "stiSearch"
        stiSearch.Symbol = ChrW(&HF06A)
        stiSearch.SymbolSize = 15F
        stiSearch.Tag = "0"
        stiSearch.Text = "조" & vbCrLf & "회"
        ' 
        ' stiMsg
        ' 
        stiMsg.GlobalItem = False
        stiMsg.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.TopCenter
        stiMsg.Name = "stiMsg"
        stiMsg.Symbol = ChrW(&HF003)
        stiMsg.SymbolSize = 15F
        stiMsg.Tag = "1"
        stiMsg.Text = "쪽" & vbCrLf & "지"
        stiMsg.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        ' 
        ' stiEtc
        ' 
        stiEtc.GlobalItem = False
        stiEtc.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.TopCenter
        stiEtc.Name = "stiEtc"
        stiEtc.Symbol = ChrW(&HF009)
        stiEtc.SymbolSize = 15F
        stiEtc.Tag = "2"
        stiEtc.Text = "기" & vbCrLf & "타"
        ' 
        ' stiForm
        ' 
        stiForm.GlobalItem = False
        stiForm.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.TopCenter
        stiForm.Name = "stiForm"
        stiForm.Symbol = "57429"
        stiForm.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        stiForm.SymbolSize = 15F
        stiForm.Tag = "F"
        stiForm.Text = "서" & vbCrLf & "식"
        ' 
        ' pnlMain
        ' 
        pnlMain.Controls.Add(Splitter10)
        pnlMain.Controls.Add(Panel5)
        pnlMain.Controls.Add(Panel4)
        pnlMain.Controls.Add(StackPanel1)
        pnlMain.Controls.Add(pnlSetting)
        pnlMain.Controls.Add(Menubar)
        pnlMain.Controls.Add(SlidePanel1)
        pnlMain.Dock = DockStyle.Fill
        pnlMain.Location = New Point(34, 0)
        pnlMain.Name = "pnlMain"
        pnlMain.Size = New Size(1230, 861)
        pnlMain.TabIndex = 287
        ' 
        ' Splitter10
        ' 
        Splitter10.Location = New Point(425, 36)
        Splitter10.Name = "Splitter10"
        Splitter10.Size = New Size(3, 825)
        Splitter10.TabIndex = 647
        Splitter10.TabStop = False
        ' 
        ' Panel5
        ' 
        Panel5.Controls.Add(Splitter9)
        Panel5.Controls.Add(sprHis)
        Panel5.Controls.Add(Panel3)
        Panel5.Dock = DockStyle.Fill
        Panel5.Location = New Point(425, 36)
        Panel5.Name = "Panel5"
        Panel5.Size = New Size(805, 825)
        Panel5.TabIndex = 646
        ' 
        ' Splitter9
        ' 
        Splitter9.Dock = DockStyle.Top
        Splitter9.Location = New Point(0, 368)
        Splitter9.Name = "Splitter9"
        Splitter9.Size = New Size(805, 3)
        Splitter9.TabIndex = 646
        Splitter9.TabStop = False
        ' 
        ' sprHis
        ' 
        sprHis.AccessibleDescription = "sprHis, 처방내역, Row 0, Column 0, "
        sprHis.BorderStyle = BorderStyle.FixedSingle
        sprHis.Dock = DockStyle.Fill
        sprHis.EditModeReplace = True

        InitializeComponentPart2()
        InitializeComponentPart3()
    End Sub

End Class
