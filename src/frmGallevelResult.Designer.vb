Partial Class frmGallevelResult
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGallevelResult))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ClipboardMonitor1 = New cspControls.ClipboardMonitor()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExcel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btn_Pacs = New DevComponents.DotNetBar.ButtonX()
        Me.btn_PanDokSend = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.com_Ymd = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.opt_Col = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt_Row = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_His = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt_Byungsil = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Jumin = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_age = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_SuName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Chart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dt_STymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.lab_Chart = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Tab_Main = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.pnlSetting = New System.Windows.Forms.Panel()
        Me.btnClearLayout = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSaveLayout = New DevExpress.XtraEditors.SimpleButton()
        Me.chkCopyTabToSpace = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.iiSMonth = New DevComponents.Editors.IntegerInput()
        Me.spr_GamsaResult = New FarPoint.Win.Spread.FpSpread()
        Me.spr_GamsaResult_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr_GamsaResult_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.spr_GamsaResult_Sheet3 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbLabKind = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.com_Labs = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.opt_Day = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt_List = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dt_Geymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dt_Gsymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem_Gaumsa = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.spr_PanDokResult = New FarPoint.Win.Spread.FpSpread()
        Me.spr_PanDokResult_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.com_Part = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.dt_BEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dt_BSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.TabItem_Pandok = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnl_PandoxReading = New DevComponents.DotNetBar.PanelEx()
        Me.btn_ReadingSave = New DevComponents.DotNetBar.ButtonX()
        Me.btn_ReadingSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btn_ReadingSeek = New DevComponents.DotNetBar.ButtonX()
        Me.btn_ReadingCancel = New DevComponents.DotNetBar.ButtonX()
        Me.txt_Reading = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.spr_Reading = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Reading_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr_BangsaResult = New FarPoint.Win.Spread.FpSpread()
        Me.spr_BangsaResult_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem_Bangsa = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.spr_BloodResult = New FarPoint.Win.Spread.FpSpread()
        Me.spr_BloodResult_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem_Blood = New DevComponents.DotNetBar.SuperTabItem()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_POPPanDok = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_PanDokInput = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.FlyoutSetting = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.ctms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctmsTest = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi참고사항등록 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSToProgressNote = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.경과기록으로전송ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dt_STymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        CType(Me.Tab_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Main.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.pnlSetting.SuspendLayout()
        CType(Me.chkCopyTabToSpace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iiSMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_GamsaResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_GamsaResult_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_GamsaResult_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_GamsaResult_Sheet3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.cmbLabKind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        CType(Me.dt_Geymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_Gsymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel3.SuspendLayout()
        CType(Me.spr_PanDokResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_PanDokResult_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        CType(Me.dt_BEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_BSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.pnl_PandoxReading.SuspendLayout()
        CType(Me.spr_Reading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Reading_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_BangsaResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_BangsaResult_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel4.SuspendLayout()
        CType(Me.spr_BloodResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_BloodResult_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsTest.SuspendLayout()
        Me.CMSToProgressNote.SuspendLayout()
        Me.SuspendLayout()
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.ClipboardMonitor1)
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Controls.Add(Me.com_Ymd)
        Me.PanelEx1.Controls.Add(Me.GroupPanel1)
        Me.PanelEx1.Controls.Add(Me.chk_His)
        Me.PanelEx1.Controls.Add(Me.txt_Byungsil)
        Me.PanelEx1.Controls.Add(Me.txt_Jumin)
        Me.PanelEx1.Controls.Add(Me.txt_age)
        Me.PanelEx1.Controls.Add(Me.txt_SuName)
        Me.PanelEx1.Controls.Add(Me.txt_Chart)
        Me.PanelEx1.Controls.Add(Me.dt_STymd)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.LabelX3)
        Me.PanelEx1.Controls.Add(Me.LabelX5)
        Me.PanelEx1.Controls.Add(Me.lab_Chart)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1264, 56)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 12
        'ClipboardMonitor1
        Me.ClipboardMonitor1.BackColor = System.Drawing.Color.Red
        Me.ClipboardMonitor1.Location = New System.Drawing.Point(664, 20)
        Me.ClipboardMonitor1.Name = "ClipboardMonitor1"
        Me.ClipboardMonitor1.Size = New System.Drawing.Size(34, 27)
        Me.ClipboardMonitor1.TabIndex = 129
        Me.ClipboardMonitor1.Visible = False
        'FlowLayoutPanel1
        Me.FlowLayoutPanel1.Controls.Add(Me.btn_mExit)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSetting)
        Me.FlowLayoutPanel1.Controls.Add(Me.btn_mExcel)
        Me.FlowLayoutPanel1.Controls.Add(Me.btn_mPrint)
        Me.FlowLayoutPanel1.Controls.Add(Me.btn_mSearch)
        Me.FlowLayoutPanel1.Controls.Add(Me.btn_Pacs)
        Me.FlowLayoutPanel1.Controls.Add(Me.btn_PanDokSend)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(782, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(482, 56)
        Me.FlowLayoutPanel1.TabIndex = 8
        Me.FlowLayoutPanel1.WrapContents = False
        'btn_mExit
        Me.btn_mExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btn_mExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mExit.Location = New System.Drawing.Point(416, 3)
        Me.btn_mExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mExit.Size = New System.Drawing.Size(62, 50)
        Me.btn_mExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mExit.Symbol = Global.Microsoft.VisualBasic.ChrW(61457)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_mExit.SymbolSize = 11.0!
        Me.btn_mExit.TabIndex = 88
        Me.btn_mExit.Text = "종료"
        'btnSetting
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetting.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSetting.Location = New System.Drawing.Point(352, 3)
        Me.btnSetting.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSetting.Size = New System.Drawing.Size(62, 50)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSetting.Symbol = Global.Microsoft.VisualBasic.ChrW(61459)
        Me.btnSetting.SymbolSize = 11.0!
        Me.btnSetting.TabIndex = 87
        Me.btnSetting.Text = "설정"
        'btn_mExcel
        Me.btn_mExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btn_mExcel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExcel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mExcel.Location = New System.Drawing.Point(288, 3)
        Me.btn_mExcel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btn_mExcel.Name = "btn_mExcel"
        Me.btn_mExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mExcel.Size = New System.Drawing.Size(62, 50)
        Me.btn_mExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mExcel.Symbol = Global.Microsoft.VisualBasic.ChrW(61646)
        Me.btn_mExcel.SymbolSize = 11.0!
        Me.btn_mExcel.TabIndex = 86
        Me.btn_mExcel.Text = "엑셀"
        'btn_mPrint
        Me.btn_mPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btn_mPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mPrint.Location = New System.Drawing.Point(224, 3)
        Me.btn_mPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btn_mPrint.Name = "btn_mPrint"
        Me.btn_mPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mPrint.Size = New System.Drawing.Size(62, 50)
        Me.btn_mPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mPrint.Symbol = Global.Microsoft.VisualBasic.ChrW(61487)
        Me.btn_mPrint.SymbolSize = 11.0!
        Me.btn_mPrint.TabIndex = 86
        Me.btn_mPrint.Text = "출력"
        'btn_mSearch
        Me.btn_mSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btn_mSearch.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSearch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mSearch.Location = New System.Drawing.Point(160, 3)
        Me.btn_mSearch.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btn_mSearch.Name = "btn_mSearch"
        Me.btn_mSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mSearch.Size = New System.Drawing.Size(62, 50)
        Me.btn_mSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSearch.Symbol = Global.Microsoft.VisualBasic.ChrW(61442)
        Me.btn_mSearch.SymbolSize = 11.0!
        Me.btn_mSearch.TabIndex = 84
        Me.btn_mSearch.Text = "조회"
        'btn_Pacs
        Me.btn_Pacs.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Pacs.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btn_Pacs.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_Pacs.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_Pacs.Location = New System.Drawing.Point(96, 3)
        Me.btn_Pacs.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btn_Pacs.Name = "btn_Pacs"
        Me.btn_Pacs.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_Pacs.Size = New System.Drawing.Size(62, 50)
        Me.btn_Pacs.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_Pacs.Symbol = Global.Microsoft.VisualBasic.ChrW(61501)
        Me.btn_Pacs.SymbolSize = 11.0!
        Me.btn_Pacs.TabIndex = 84
        Me.btn_Pacs.Text = "PACS"
        Me.btn_Pacs.Visible = False
        'btn_PanDokSend
        Me.btn_PanDokSend.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_PanDokSend.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.btn_PanDokSend.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_PanDokSend.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_PanDokSend.Location = New System.Drawing.Point(32, 3)
        Me.btn_PanDokSend.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btn_PanDokSend.Name = "btn_PanDokSend"
        Me.btn_PanDokSend.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_PanDokSend.Size = New System.Drawing.Size(62, 50)
        Me.btn_PanDokSend.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_PanDokSend.Symbol = Global.Microsoft.VisualBasic.ChrW(61509)
        Me.btn_PanDokSend.SymbolSize = 11.0!
        Me.btn_PanDokSend.TabIndex = 84
        Me.btn_PanDokSend.Text = "판독전송"
        'LabelX2
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX2.Location = New System.Drawing.Point(141, 8)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(56, 18)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 128
        Me.LabelX2.Text = "수진자명"
        'LabelX1
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX1.Location = New System.Drawing.Point(285, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(49, 18)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 127
        Me.LabelX1.Text = "성/나이"
        'com_Ymd
        Me.com_Ymd.DisplayMember = "Text"
        Me.com_Ymd.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Ymd.FormattingEnabled = True
        Me.com_Ymd.ItemHeight = 15
        Me.com_Ymd.Location = New System.Drawing.Point(67, 28)
        Me.com_Ymd.Name = "com_Ymd"
        Me.com_Ymd.Size = New System.Drawing.Size(130, 21)
        Me.com_Ymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Ymd.TabIndex = 126
        'GroupPanel1
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.opt_Col)
        Me.GroupPanel1.Controls.Add(Me.opt_Row)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(469, 28)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(151, 22)
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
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
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 125
        'opt_Col
        Me.opt_Col.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt_Col.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt_Col.Location = New System.Drawing.Point(74, -1)
        Me.opt_Col.Name = "opt_Col"
        Me.opt_Col.Size = New System.Drawing.Size(81, 18)
        Me.opt_Col.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt_Col.TabIndex = 126
        Me.opt_Col.Text = "세로방향"
        'opt_Row
        Me.opt_Row.AutoSize = True
        Me.opt_Row.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt_Row.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt_Row.Checked = True
        Me.opt_Row.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opt_Row.CheckValue = "Y"
        Me.opt_Row.Location = New System.Drawing.Point(0, -1)
        Me.opt_Row.Name = "opt_Row"
        Me.opt_Row.Size = New System.Drawing.Size(76, 18)
        Me.opt_Row.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt_Row.TabIndex = 126
        Me.opt_Row.Text = "가로방향"
        'chk_His
        Me.chk_His.AutoSize = True
        Me.chk_His.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_His.Location = New System.Drawing.Point(203, 30)
        Me.chk_His.Name = "chk_His"
        Me.chk_His.Size = New System.Drawing.Size(64, 18)
        Me.chk_His.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_His.TabIndex = 124
        Me.chk_His.Text = "과거력"
        'txt_Byungsil
        Me.txt_Byungsil.Border.Class = "TextBoxBorder"
        Me.txt_Byungsil.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Byungsil.Location = New System.Drawing.Point(506, 5)
        Me.txt_Byungsil.Name = "txt_Byungsil"
        Me.txt_Byungsil.PreventEnterBeep = True
        Me.txt_Byungsil.Size = New System.Drawing.Size(93, 21)
        Me.txt_Byungsil.TabIndex = 123
        Me.txt_Byungsil.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txt_Jumin
        Me.txt_Jumin.Border.Class = "TextBoxBorder"
        Me.txt_Jumin.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Jumin.Location = New System.Drawing.Point(508, 6)
        Me.txt_Jumin.Name = "txt_Jumin"
        Me.txt_Jumin.PreventEnterBeep = True
        Me.txt_Jumin.Size = New System.Drawing.Size(112, 21)
        Me.txt_Jumin.TabIndex = 123
        Me.txt_Jumin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_Jumin.Visible = False
        'txt_age
        Me.txt_age.Border.Class = "TextBoxBorder"
        Me.txt_age.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_age.Location = New System.Drawing.Point(340, 5)
        Me.txt_age.Name = "txt_age"
        Me.txt_age.PreventEnterBeep = True
        Me.txt_age.Size = New System.Drawing.Size(47, 21)
        Me.txt_age.TabIndex = 123
        Me.txt_age.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txt_SuName
        Me.txt_SuName.Border.Class = "TextBoxBorder"
        Me.txt_SuName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_SuName.Location = New System.Drawing.Point(203, 5)
        Me.txt_SuName.Name = "txt_SuName"
        Me.txt_SuName.PreventEnterBeep = True
        Me.txt_SuName.Size = New System.Drawing.Size(76, 21)
        Me.txt_SuName.TabIndex = 123
        Me.txt_SuName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txt_Chart
        Me.txt_Chart.Border.Class = "TextBoxBorder"
        Me.txt_Chart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Chart.Location = New System.Drawing.Point(67, 5)
        Me.txt_Chart.Name = "txt_Chart"
        Me.txt_Chart.PreventEnterBeep = True
        Me.txt_Chart.Size = New System.Drawing.Size(68, 21)
        Me.txt_Chart.TabIndex = 123
        Me.txt_Chart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'dt_STymd
        Me.dt_STymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_STymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_STymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_STymd.ButtonDropDown.Visible = True
        Me.dt_STymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_STymd.IsPopupCalendarOpen = False
        Me.dt_STymd.Location = New System.Drawing.Point(340, 28)
        Me.dt_STymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_STymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_STymd.MonthCalendar.ClearButtonVisible = True
        Me.dt_STymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_STymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_STymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_STymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_STymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_STymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_STymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_STymd.MonthCalendar.DisplayMonth = New Date(2018, 1, 1, 0, 0, 0, 0)
        Me.dt_STymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_STymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_STymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_STymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_STymd.MonthCalendar.TodayButtonVisible = True
        Me.dt_STymd.Name = "dt_STymd"
        Me.dt_STymd.Size = New System.Drawing.Size(123, 21)
        Me.dt_STymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_STymd.TabIndex = 120
        Me.dt_STymd.Value = New Date(2018, 1, 3, 15, 42, 39, 0)
        'LabelX4
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX4.Location = New System.Drawing.Point(469, 8)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(31, 18)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 119
        Me.LabelX4.Text = "병동"
        'LabelX3
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX3.Location = New System.Drawing.Point(5, 8)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(56, 18)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 119
        Me.LabelX3.Text = "차트번호"
        'LabelX5
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX5.Location = New System.Drawing.Point(278, 29)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(56, 18)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 119
        Me.LabelX5.Text = "기준일자"
        'lab_Chart
        Me.lab_Chart.AutoSize = True
        Me.lab_Chart.BackColor = System.Drawing.Color.Transparent
        Me.lab_Chart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_Chart.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lab_Chart.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lab_Chart.Location = New System.Drawing.Point(5, 31)
        Me.lab_Chart.Name = "lab_Chart"
        Me.lab_Chart.Size = New System.Drawing.Size(56, 18)
        Me.lab_Chart.SymbolSize = 10.0!
        Me.lab_Chart.TabIndex = 119
        Me.lab_Chart.Text = "조회일자"
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.Tab_Main)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 56)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1264, 805)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 13
        Me.PanelEx2.Text = "PanelEx2"
        'Tab_Main
        Me.Tab_Main.ControlBox.CloseBox.Name = ""
        Me.Tab_Main.ControlBox.MenuBox.Name = ""
        Me.Tab_Main.ControlBox.Name = ""
        Me.Tab_Main.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Tab_Main.ControlBox.MenuBox, Me.Tab_Main.ControlBox.CloseBox})
        Me.Tab_Main.ControlBox.Visible = False
        Me.Tab_Main.Controls.Add(Me.SuperTabControlPanel1)
        Me.Tab_Main.Controls.Add(Me.SuperTabControlPanel3)
        Me.Tab_Main.Controls.Add(Me.SuperTabControlPanel2)
        Me.Tab_Main.Controls.Add(Me.SuperTabControlPanel4)
        Me.Tab_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab_Main.Location = New System.Drawing.Point(0, 0)
        Me.Tab_Main.Name = "Tab_Main"
        Me.Tab_Main.ReorderTabsEnabled = True
        Me.Tab_Main.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Tab_Main.SelectedTabIndex = 0
        Me.Tab_Main.Size = New System.Drawing.Size(1264, 805)
        Me.Tab_Main.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Tab_Main.TabIndex = 0
        Me.Tab_Main.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabItem_Gaumsa, Me.TabItem_Bangsa, Me.TabItem_Pandok, Me.TabItem_Blood})
        Me.Tab_Main.Text = "SuperTabControl1"
        'SuperTabControlPanel1
        Me.SuperTabControlPanel1.Controls.Add(Me.Bar)
        Me.SuperTabControlPanel1.Controls.Add(Me.pnlSetting)
        Me.SuperTabControlPanel1.Controls.Add(Me.spr_GamsaResult)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx3)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(1264, 777)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.TabItem_Gaumsa
        'Bar
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 754)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1264, 23)
        Me.Bar.TabIndex = 135
        Me.Bar.TextVisible = True
        Me.Bar.Visible = False
        'pnlSetting
        Me.pnlSetting.BackColor = System.Drawing.Color.White
        Me.pnlSetting.Controls.Add(Me.btnClearLayout)
        Me.pnlSetting.Controls.Add(Me.btnSaveLayout)
        Me.pnlSetting.Controls.Add(Me.chkCopyTabToSpace)
        Me.pnlSetting.Controls.Add(Me.LabelX14)
        Me.pnlSetting.Controls.Add(Me.LabelX11)
        Me.pnlSetting.Controls.Add(Me.iiSMonth)
        Me.pnlSetting.Location = New System.Drawing.Point(971, 71)
        Me.pnlSetting.Name = "pnlSetting"
        Me.pnlSetting.Size = New System.Drawing.Size(225, 85)
        Me.pnlSetting.TabIndex = 8
        Me.pnlSetting.Visible = False
        'btnClearLayout
        Me.btnClearLayout.ImageOptions.Image = CType(resources.GetObject("btnClearLayout.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClearLayout.Location = New System.Drawing.Point(95, 3)
        Me.btnClearLayout.Name = "btnClearLayout"
        Me.btnClearLayout.Size = New System.Drawing.Size(89, 23)
        Me.btnClearLayout.TabIndex = 134
        Me.btnClearLayout.Text = "화면초기화"
        'btnSaveLayout
        Me.btnSaveLayout.ImageOptions.Image = CType(resources.GetObject("btnSaveLayout.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSaveLayout.Location = New System.Drawing.Point(3, 3)
        Me.btnSaveLayout.Name = "btnSaveLayout"
        Me.btnSaveLayout.Size = New System.Drawing.Size(89, 23)
        Me.btnSaveLayout.TabIndex = 133
        Me.btnSaveLayout.Text = "화면저장"
        'chkCopyTabToSpace
        Me.chkCopyTabToSpace.Location = New System.Drawing.Point(6, 56)
        Me.chkCopyTabToSpace.Name = "chkCopyTabToSpace"
        Me.chkCopyTabToSpace.Properties.AutoWidth = True
        Me.chkCopyTabToSpace.Properties.Caption = "(Control+C)시 Tab => Space변환"
        Me.chkCopyTabToSpace.Size = New System.Drawing.Size(208, 20)
        Me.chkCopyTabToSpace.TabIndex = 132
        'LabelX14
        Me.LabelX14.AutoSize = True
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX14.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX14.Location = New System.Drawing.Point(160, 33)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(44, 18)
        Me.LabelX14.SymbolSize = 10.0!
        Me.LabelX14.TabIndex = 131
        Me.LabelX14.Text = "개월전"
        'LabelX11
        Me.LabelX11.AutoSize = True
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX11.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX11.Location = New System.Drawing.Point(6, 32)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(106, 18)
        Me.LabelX11.SymbolSize = 10.0!
        Me.LabelX11.TabIndex = 129
        Me.LabelX11.Text = "검색시작일자설정"
        'iiSMonth
        Me.iiSMonth.AllowEmptyState = False
        Me.iiSMonth.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiSMonth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iiSMonth.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiSMonth.Location = New System.Drawing.Point(118, 30)
        Me.iiSMonth.MaxValue = 99
        Me.iiSMonth.MinValue = 1
        Me.iiSMonth.Name = "iiSMonth"
        Me.iiSMonth.ShowUpDown = True
        Me.iiSMonth.Size = New System.Drawing.Size(38, 21)
        Me.iiSMonth.TabIndex = 130
        Me.iiSMonth.Value = 6
        'spr_GamsaResult
        Me.spr_GamsaResult.AccessibleDescription = "spr_GamsaResult, Sheet1, Row 0, Column 0"
        Me.spr_GamsaResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
    End Sub

End Class
