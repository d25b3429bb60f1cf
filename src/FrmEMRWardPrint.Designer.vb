Partial Class FrmEMRWardPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRWardPrint))
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.btnPrtset = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.Flyout1 = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.pnlPrintOption = New DevComponents.DotNetBar.PanelEx()
        Me.chkDC유저기준 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk의사명진료기준 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.chk조제전후 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkAmpDisposal = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPrintSetting_ToyakiltoShow = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPrintSetting_ShowToyak = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPrintSetting_Changeilto = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnBatchCntSave = New DevComponents.DotNetBar.ButtonX()
        Me.chkChartPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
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
        Me.cmbDCOut = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkDCOut = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkYakPrint = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ChkActingTime = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkInj = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.optBase = New System.Windows.Forms.RadioButton()
        Me.optActing = New System.Windows.Forms.RadioButton()
        Me.cmbJGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonX()
        Me.btnListPrint = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_대기 = New FarPoint.Win.Spread.SheetView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmbJin = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem17 = New DevComponents.Editors.ComboItem()
        Me.ComboItem18 = New DevComponents.Editors.ComboItem()
        Me.ComboItem19 = New DevComponents.Editors.ComboItem()
        Me.ComboItem20 = New DevComponents.Editors.ComboItem()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.lblBD = New DevComponents.DotNetBar.LabelX()
        Me.btnBatch = New DevComponents.DotNetBar.ButtonX()
        Me.cmbBD = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem13 = New DevComponents.Editors.ComboItem()
        Me.ComboItem14 = New DevComponents.Editors.ComboItem()
        Me.ComboItem15 = New DevComponents.Editors.ComboItem()
        Me.ComboItem16 = New DevComponents.Editors.ComboItem()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnlBar = New DevComponents.DotNetBar.PanelEx()
        Me.sprOrder = New FarPoint.Win.Spread.FpSpread()
        Me.sprOrder_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.dtiYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.rgPrint = New DevExpress.XtraEditors.RadioGroup()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.chkYakPrint_Sort = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDrug2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkHyangjung2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.pnlPrintOption.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_대기, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOrder_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgPrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        Me.SuspendLayout()
        'btnPrtset
        Me.btnPrtset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrtset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrtset.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnPrtset.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrtset.Location = New System.Drawing.Point(1317, 4)
        Me.btnPrtset.Name = "btnPrtset"
        Me.btnPrtset.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnPrtset.Size = New System.Drawing.Size(70, 33)
        Me.btnPrtset.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnPrtset.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF013)
        Me.btnPrtset.SymbolSize = 15.0!
        Me.btnPrtset.TabIndex = 451
        Me.btnPrtset.Text = "설정"
        'cmdExit
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1393, 4)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(75, 33)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 450
        Me.cmdExit.Text = "종료"
        'btnPrint
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(1013, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnPrint.Size = New System.Drawing.Size(70, 33)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnPrint.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF02F)
        Me.btnPrint.SymbolSize = 15.0!
        Me.btnPrint.TabIndex = 449
        Me.btnPrint.Text = "출력"
        'btnCancel
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(1241, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnCancel.Size = New System.Drawing.Size(70, 33)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnCancel.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01E)
        Me.btnCancel.SymbolSize = 15.0!
        Me.btnCancel.TabIndex = 448
        Me.btnCancel.Text = "취소"
        'Flyout1
        Me.Flyout1.Content = Me.pnlPrintOption
        Me.Flyout1.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.Auto
        Me.Flyout1.DropShadow = False
        Me.Flyout1.Parent = Me
        Me.Flyout1.PointerSide = DevComponents.DotNetBar.Controls.ePointerSide.Left
        Me.Flyout1.TargetControl = Me.btnPrtset
        'pnlPrintOption
        Me.pnlPrintOption.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlPrintOption.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.pnlPrintOption.Controls.Add(Me.chkDC유저기준)
        Me.pnlPrintOption.Controls.Add(Me.chk의사명진료기준)
        Me.pnlPrintOption.Controls.Add(Me.GroupBox7)
        Me.pnlPrintOption.Controls.Add(Me.GroupBox6)
        Me.pnlPrintOption.Controls.Add(Me.cmbDMaesu)
        Me.pnlPrintOption.Controls.Add(Me.cmbPMaesu)
        Me.pnlPrintOption.Controls.Add(Me.chkHyangjung)
        Me.pnlPrintOption.Controls.Add(Me.chkDrug)
        Me.pnlPrintOption.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlPrintOption.Location = New System.Drawing.Point(419, 185)
        Me.pnlPrintOption.Name = "pnlPrintOption"
        Me.pnlPrintOption.Size = New System.Drawing.Size(428, 207)
        Me.pnlPrintOption.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlPrintOption.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlPrintOption.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlPrintOption.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlPrintOption.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlPrintOption.Style.GradientAngle = 90
        Me.pnlPrintOption.TabIndex = 466
        Me.pnlPrintOption.Visible = False
        'chkDC유저기준
        Me.chkDC유저기준.AutoSize = True
        Me.chkDC유저기준.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDC유저기준.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkDC유저기준.Location = New System.Drawing.Point(14, 144)
        Me.chkDC유저기준.Name = "chkDC유저기준"
        Me.chkDC유저기준.Size = New System.Drawing.Size(140, 19)
        Me.chkDC유저기준.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkDC유저기준.TabIndex = 352
        Me.chkDC유저기준.Text = "DC유저 기준 출력"
        Me.chkDC유저기준.TextColor = System.Drawing.Color.Black
        'chk의사명진료기준
        Me.chk의사명진료기준.AutoSize = True
        Me.chk의사명진료기준.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk의사명진료기준.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chk의사명진료기준.Location = New System.Drawing.Point(14, 119)
        Me.chk의사명진료기준.Name = "chk의사명진료기준"
        Me.chk의사명진료기준.Size = New System.Drawing.Size(143, 19)
        Me.chk의사명진료기준.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk의사명진료기준.TabIndex = 351
        Me.chk의사명진료기준.Text = "의사명 진료일기준"
        Me.chk의사명진료기준.TextColor = System.Drawing.Color.Black
        'GroupBox7
        Me.GroupBox7.Controls.Add(Me.chk조제전후)
        Me.GroupBox7.Controls.Add(Me.chkAmpDisposal)
        Me.GroupBox7.Controls.Add(Me.chkPrintSetting_ToyakiltoShow)
        Me.GroupBox7.Controls.Add(Me.chkPrintSetting_ShowToyak)
        Me.GroupBox7.Controls.Add(Me.chkPrintSetting_Changeilto)
        Me.GroupBox7.Location = New System.Drawing.Point(184, 4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(240, 199)
        Me.GroupBox7.TabIndex = 350
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "전체 설정"
        'chk조제전후
        Me.chk조제전후.AutoSize = True
        Me.chk조제전후.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk조제전후.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chk조제전후.Location = New System.Drawing.Point(10, 170)
        Me.chk조제전후.Name = "chk조제전후"
        Me.chk조제전후.Size = New System.Drawing.Size(202, 19)
        Me.chk조제전후.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk조제전후.TabIndex = 353
        Me.chk조제전후.Text = "출력시 조제 전,후 점검 표시"
        Me.chk조제전후.TextColor = System.Drawing.Color.Blue
        'chkAmpDisposal
        Me.chkAmpDisposal.AutoSize = True
        Me.chkAmpDisposal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAmpDisposal.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkAmpDisposal.Location = New System.Drawing.Point(10, 145)
        Me.chkAmpDisposal.Name = "chkAmpDisposal"
        Me.chkAmpDisposal.Size = New System.Drawing.Size(179, 19)
        Me.chkAmpDisposal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkAmpDisposal.TabIndex = 351
        Me.chkAmpDisposal.Text = "출력시 앰플 폐기량 표시"
        Me.chkAmpDisposal.TextColor = System.Drawing.Color.Blue
        'chkPrintSetting_ToyakiltoShow
        Me.chkPrintSetting_ToyakiltoShow.AutoSize = True
        Me.chkPrintSetting_ToyakiltoShow.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPrintSetting_ToyakiltoShow.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkPrintSetting_ToyakiltoShow.Location = New System.Drawing.Point(11, 25)
        Me.chkPrintSetting_ToyakiltoShow.Name = "chkPrintSetting_ToyakiltoShow"
        Me.chkPrintSetting_ToyakiltoShow.Size = New System.Drawing.Size(196, 34)
        Me.chkPrintSetting_ToyakiltoShow.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkPrintSetting_ToyakiltoShow.TabIndex = 350
        Me.chkPrintSetting_ToyakiltoShow.Text = "(레이저 프린트)출력시" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 1회투약량, 일투 모두 출력"
        Me.chkPrintSetting_ToyakiltoShow.TextColor = System.Drawing.Color.Blue
        'chkPrintSetting_ShowToyak
        Me.chkPrintSetting_ShowToyak.AutoSize = True
        Me.chkPrintSetting_ShowToyak.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPrintSetting_ShowToyak.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkPrintSetting_ShowToyak.Location = New System.Drawing.Point(10, 105)
        Me.chkPrintSetting_ShowToyak.Name = "chkPrintSetting_ShowToyak"
        Me.chkPrintSetting_ShowToyak.Size = New System.Drawing.Size(166, 34)
        Me.chkPrintSetting_ShowToyak.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkPrintSetting_ShowToyak.TabIndex = 349
        Me.chkPrintSetting_ShowToyak.Text = "(레이저 프린트)출력시" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 투약량 표시"
        Me.chkPrintSetting_ShowToyak.TextColor = System.Drawing.Color.Blue
        'chkPrintSetting_Changeilto
        Me.chkPrintSetting_Changeilto.AutoSize = True
        Me.chkPrintSetting_Changeilto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPrintSetting_Changeilto.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkPrintSetting_Changeilto.Location = New System.Drawing.Point(10, 65)
        Me.chkPrintSetting_Changeilto.Name = "chkPrintSetting_Changeilto"
        Me.chkPrintSetting_Changeilto.Size = New System.Drawing.Size(205, 34)
        Me.chkPrintSetting_Changeilto.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkPrintSetting_Changeilto.TabIndex = 348
        Me.chkPrintSetting_Changeilto.Text = "(레이저 프린트)출력시" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 일투 → 1회투약량으로 변경"
        Me.chkPrintSetting_Changeilto.TextColor = System.Drawing.Color.Blue
        'GroupBox6
        Me.GroupBox6.Controls.Add(Me.btnBatchCntSave)
        Me.GroupBox6.Controls.Add(Me.chkChartPrint)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 56)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(175, 57)
        Me.GroupBox6.TabIndex = 347
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "클라이언트 설정"
        'btnBatchCntSave
        Me.btnBatchCntSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBatchCntSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnBatchCntSave.Location = New System.Drawing.Point(119, 20)
        Me.btnBatchCntSave.Name = "btnBatchCntSave"
        Me.btnBatchCntSave.Size = New System.Drawing.Size(50, 21)
        Me.btnBatchCntSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnBatchCntSave.TabIndex = 343
        Me.btnBatchCntSave.Text = "저장"
        'chkChartPrint
        Me.chkChartPrint.AutoSize = True
        Me.chkChartPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkChartPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkChartPrint.Location = New System.Drawing.Point(11, 20)
        Me.chkChartPrint.Name = "chkChartPrint"
        Me.chkChartPrint.Size = New System.Drawing.Size(97, 19)
        Me.chkChartPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkChartPrint.TabIndex = 333
        Me.chkChartPrint.Text = "환자별출력"
        Me.chkChartPrint.TextColor = System.Drawing.Color.Blue
        'cmbDMaesu
        Me.cmbDMaesu.DisplayMember = "Text"
        Me.cmbDMaesu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDMaesu.FormattingEnabled = True
        Me.cmbDMaesu.ItemHeight = 16
        Me.cmbDMaesu.Items.AddRange(New Object() {Me.ComboItem9, Me.ComboItem10, Me.ComboItem11, Me.ComboItem12})
        Me.cmbDMaesu.Location = New System.Drawing.Point(122, 28)
        Me.cmbDMaesu.Name = "cmbDMaesu"
        Me.cmbDMaesu.Size = New System.Drawing.Size(50, 22)
        Me.cmbDMaesu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbDMaesu.TabIndex = 336
        'ComboItem9
        Me.ComboItem9.Text = "1 매"
        'ComboItem10
        Me.ComboItem10.Text = "2 매"
        'ComboItem11
        Me.ComboItem11.Text = "3 매"
        'ComboItem12
        Me.ComboItem12.Text = "4 매"
        'cmbPMaesu
        Me.cmbPMaesu.DisplayMember = "Text"
        Me.cmbPMaesu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPMaesu.FormattingEnabled = True
        Me.cmbPMaesu.ItemHeight = 16
        Me.cmbPMaesu.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4})
        Me.cmbPMaesu.Location = New System.Drawing.Point(122, 3)
        Me.cmbPMaesu.Name = "cmbPMaesu"
        Me.cmbPMaesu.Size = New System.Drawing.Size(50, 22)
        Me.cmbPMaesu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbPMaesu.TabIndex = 334
        'ComboItem1
        Me.ComboItem1.Text = "1 매"
        'ComboItem2
        Me.ComboItem2.Text = "2 매"
        'ComboItem3
        Me.ComboItem3.Text = "3 매"
        'ComboItem4
        Me.ComboItem4.Text = "4 매"
        'chkHyangjung
        Me.chkHyangjung.AutoSize = True
        Me.chkHyangjung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkHyangjung.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkHyangjung.Location = New System.Drawing.Point(14, 4)
        Me.chkHyangjung.Name = "chkHyangjung"
        Me.chkHyangjung.Size = New System.Drawing.Size(102, 19)
        Me.chkHyangjung.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkHyangjung.TabIndex = 320
        Me.chkHyangjung.Text = "향정 처방전"
        Me.chkHyangjung.TextColor = System.Drawing.Color.Blue
        'chkDrug
        Me.chkDrug.AutoSize = True
        Me.chkDrug.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDrug.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkDrug.Location = New System.Drawing.Point(14, 29)
        Me.chkDrug.Name = "chkDrug"
        Me.chkDrug.Size = New System.Drawing.Size(102, 19)
        Me.chkDrug.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkDrug.TabIndex = 321
        Me.chkDrug.Text = "마약 처방전"
        Me.chkDrug.TextColor = System.Drawing.Color.Blue
        'cmbDCOut
        Me.cmbDCOut.DisplayMember = "Text"
        Me.cmbDCOut.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDCOut.Enabled = False
        Me.cmbDCOut.FormattingEnabled = True
        Me.cmbDCOut.ItemHeight = 17
        Me.cmbDCOut.Location = New System.Drawing.Point(707, 4)
        Me.cmbDCOut.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.cmbDCOut.Name = "cmbDCOut"
        Me.cmbDCOut.Size = New System.Drawing.Size(93, 23)
        Me.cmbDCOut.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbDCOut.TabIndex = 462
        Me.cmbDCOut.Visible = False
        'chkDCOut
        Me.chkDCOut.AutoSize = True
        Me.chkDCOut.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDCOut.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkDCOut.Location = New System.Drawing.Point(224, 9)
        Me.chkDCOut.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.chkDCOut.Name = "chkDCOut"
        Me.chkDCOut.Size = New System.Drawing.Size(114, 19)
        Me.chkDCOut.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkDCOut.TabIndex = 324
        Me.chkDCOut.Text = "DC/감량 출력"
        Me.chkDCOut.TextColor = System.Drawing.Color.Red
        'chkYakPrint
        Me.chkYakPrint.AutoSize = True
        Me.chkYakPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYakPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkYakPrint.Location = New System.Drawing.Point(340, 9)
        Me.chkYakPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.chkYakPrint.Name = "chkYakPrint"
        Me.chkYakPrint.Size = New System.Drawing.Size(166, 19)
        Me.chkYakPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkYakPrint.TabIndex = 323
        Me.chkYakPrint.Text = "마약/향정 약품별 출력"
        Me.chkYakPrint.TextColor = System.Drawing.Color.Blue
        'ChkActingTime
        Me.ChkActingTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkActingTime.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ChkActingTime.Location = New System.Drawing.Point(394, 14)
        Me.ChkActingTime.Name = "ChkActingTime"
        Me.ChkActingTime.Size = New System.Drawing.Size(68, 16)
        Me.ChkActingTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ChkActingTime.TabIndex = 475
        Me.ChkActingTime.Text = "Acting"
        Me.ChkActingTime.TextColor = System.Drawing.Color.Blue
        Me.ChkActingTime.Visible = False
        'chkInj
        Me.chkInj.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkInj.Location = New System.Drawing.Point(337, 14)
        Me.chkInj.Name = "chkInj"
        Me.chkInj.Size = New System.Drawing.Size(51, 16)
        Me.chkInj.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkInj.TabIndex = 458
        Me.chkInj.Text = "주사"
        Me.chkInj.Visible = False
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.optBase)
        Me.PanelEx1.Controls.Add(Me.optActing)
        Me.PanelEx1.Controls.Add(Me.cmbJGubun)
        Me.PanelEx1.Controls.Add(Me.cmbDCOut)
        Me.PanelEx1.Controls.Add(Me.btnExcel)
        Me.PanelEx1.Controls.Add(Me.btnListPrint)
        Me.PanelEx1.Controls.Add(Me.btnPrint)
        Me.PanelEx1.Controls.Add(Me.btnCancel)
        Me.PanelEx1.Controls.Add(Me.ChkActingTime)
        Me.PanelEx1.Controls.Add(Me.chkInj)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.btnPrtset)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1471, 41)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 10
        Me.PanelEx1.TabIndex = 482
        Me.PanelEx1.Text = "병동[마약/향정]출력"
        'optBase
        Me.optBase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.optBase.AutoSize = True
        Me.optBase.Location = New System.Drawing.Point(906, 22)
        Me.optBase.Name = "optBase"
        Me.optBase.Size = New System.Drawing.Size(75, 16)
        Me.optBase.TabIndex = 481
        Me.optBase.Text = "기본 양식"
        Me.optBase.UseVisualStyleBackColor = True
        Me.optBase.Visible = False
        'optActing
        Me.optActing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.optActing.AutoSize = True
        Me.optActing.Checked = True
        Me.optActing.Location = New System.Drawing.Point(906, 3)
        Me.optActing.Name = "optActing"
        Me.optActing.Size = New System.Drawing.Size(103, 16)
        Me.optActing.TabIndex = 480
        Me.optActing.TabStop = True
        Me.optActing.Text = "주사 액팅 양식"
        Me.optActing.UseVisualStyleBackColor = True
        Me.optActing.Visible = False
        'cmbJGubun
        Me.cmbJGubun.DisplayMember = "Text"
        Me.cmbJGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJGubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJGubun.FormattingEnabled = True
        Me.cmbJGubun.ItemHeight = 16
        Me.cmbJGubun.Location = New System.Drawing.Point(470, 8)
        Me.cmbJGubun.Margin = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.cmbJGubun.Name = "cmbJGubun"
        Me.cmbJGubun.Size = New System.Drawing.Size(89, 22)
        Me.cmbJGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbJGubun.TabIndex = 479
        Me.cmbJGubun.Visible = False
        'btnExcel
        Me.btnExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnExcel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExcel.Location = New System.Drawing.Point(1172, 4)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnExcel.Size = New System.Drawing.Size(70, 33)
        Me.btnExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnExcel.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF1C3)
        Me.btnExcel.SymbolSize = 15.0!
        Me.btnExcel.TabIndex = 477
        Me.btnExcel.Text = "엑셀" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "저장"
        'btnListPrint
        Me.btnListPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnListPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnListPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnListPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnListPrint.Location = New System.Drawing.Point(1089, 4)
        Me.btnListPrint.Name = "btnListPrint"
        Me.btnListPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnListPrint.Size = New System.Drawing.Size(84, 33)
        Me.btnListPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnListPrint.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0F6)
        Me.btnListPrint.SymbolSize = 15.0!
        Me.btnListPrint.TabIndex = 476
        Me.btnListPrint.Text = "리스트" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "출력"
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.sprList)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(385, 604)
        Me.Panel1.TabIndex = 486
        'sprList
        Me.sprList.AccessibleDescription = "sprList, 전체, Row 0, Column 0, False"
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprList.Location = New System.Drawing.Point(0, 37)
        Me.sprList.Name = "sprList"
        Me.sprList.RetainSelectionBlock = False
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_대기})
        Me.sprList.Size = New System.Drawing.Size(383, 565)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 461
        Me.sprList.TabStripInsertTab = False
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        'sprList_대기
        Me.sprList_대기.Reset()
        Me.sprList_대기.SheetName = "전체"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_대기.ColumnCount = 16
        Me.sprList_대기.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_대기.Cells.Get(0, 0).Value = False
        Me.sprList_대기.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_대기.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_대기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_대기.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 1).Value = "수진자"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 5).Value = "진료실"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 6).Value = "병실"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 7).Value = "비고"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 8).Value = "시간"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 9).Value = "처방일자"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 10).Value = "구분"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 11).Value = "내원사유"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 12).Value = "UserName"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 13).Value = "gdAuto"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 14).Value = "사업"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 15).Value = "jrAuto"
        Me.sprList_대기.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprList_대기.Columns.Get(0).Label = "C"
        Me.sprList_대기.Columns.Get(0).Locked = False
        Me.sprList_대기.Columns.Get(0).Tag = "C"
        Me.sprList_대기.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(0).Width = 20.0!
        Me.sprList_대기.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_대기.Columns.Get(1).Label = "수진자"
        Me.sprList_대기.Columns.Get(1).Locked = True
        Me.sprList_대기.Columns.Get(1).Tag = "수진자"
        Me.sprList_대기.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(2).CellType = TextCellType1
        Me.sprList_대기.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(2).Label = "유형"
        Me.sprList_대기.Columns.Get(2).Locked = True
        Me.sprList_대기.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(2).Width = 30.0!
        Me.sprList_대기.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(3).Label = "성"
        Me.sprList_대기.Columns.Get(3).Locked = True
        Me.sprList_대기.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(3).Width = 30.0!
        Me.sprList_대기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(4).Label = "나이"
        Me.sprList_대기.Columns.Get(4).Locked = True
        Me.sprList_대기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(4).Width = 40.0!
        Me.sprList_대기.Columns.Get(5).CellType = TextCellType2
        Me.sprList_대기.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_대기.Columns.Get(5).Label = "진료실"
        Me.sprList_대기.Columns.Get(5).Locked = True
        Me.sprList_대기.Columns.Get(5).Tag = "진료실"
        Me.sprList_대기.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(5).Width = 80.0!
        Me.sprList_대기.Columns.Get(6).Label = "병실"
        Me.sprList_대기.Columns.Get(6).Locked = True
        Me.sprList_대기.Columns.Get(6).Tag = "병실"
        Me.sprList_대기.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(6).Width = 70.0!
        Me.sprList_대기.Columns.Get(7).Label = "비고"
        Me.sprList_대기.Columns.Get(7).Locked = True
        Me.sprList_대기.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(8).Label = "시간"
        Me.sprList_대기.Columns.Get(8).Locked = True
        Me.sprList_대기.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(8).Width = 40.0!
        Me.sprList_대기.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(9).Label = "처방일자"
        Me.sprList_대기.Columns.Get(9).Locked = True
        Me.sprList_대기.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(9).Width = 100.0!
        Me.sprList_대기.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(10).Label = "구분"
        Me.sprList_대기.Columns.Get(10).Locked = True
        Me.sprList_대기.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(10).Width = 40.0!
        Me.sprList_대기.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_대기.Columns.Get(11).Label = "내원사유"
        Me.sprList_대기.Columns.Get(11).Locked = True
        Me.sprList_대기.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(11).Width = 250.0!
        Me.sprList_대기.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_대기.Columns.Get(12).Label = "UserName"
        Me.sprList_대기.Columns.Get(12).Locked = True
        Me.sprList_대기.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(12).Width = 80.0!
        Me.sprList_대기.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(13).Label = "gdAuto"
        Me.sprList_대기.Columns.Get(13).Locked = True
        Me.sprList_대기.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(14).CellType = TextCellType3
        Me.sprList_대기.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(14).Label = "사업"
        Me.sprList_대기.Columns.Get(14).Locked = True
        Me.sprList_대기.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(14).Width = 40.0!
        Me.sprList_대기.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(15).Label = "jrAuto"
        Me.sprList_대기.Columns.Get(15).Locked = True
        Me.sprList_대기.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.DefaultStyle.Locked = False
        Me.sprList_대기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_대기.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.FilterBar.DefaultStyle.Locked = False
        Me.sprList_대기.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_대기.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.FilterBarHeaderStyle.Locked = False
        Me.sprList_대기.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.RowHeader.Columns.Default.Resizable = False
        Me.sprList_대기.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.RowHeader.DefaultStyle.Locked = False
        Me.sprList_대기.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.SheetCornerStyle.Locked = False
        Me.sprList_대기.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList_대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'Panel2
        Me.Panel2.Controls.Add(Me.cmbJin)
        Me.Panel2.Controls.Add(Me.LabelX2)
        Me.Panel2.Controls.Add(Me.lblBD)
        Me.Panel2.Controls.Add(Me.btnBatch)
        Me.Panel2.Controls.Add(Me.cmbBD)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(383, 37)
        Me.Panel2.TabIndex = 460
        'cmbJin
        Me.cmbJin.DisplayMember = "Text"
        Me.cmbJin.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJin.DropDownWidth = 200
        Me.cmbJin.FormattingEnabled = True
        Me.cmbJin.ItemHeight = 16
        Me.cmbJin.Items.AddRange(New Object() {Me.ComboItem17, Me.ComboItem18, Me.ComboItem19, Me.ComboItem20})
        Me.cmbJin.Location = New System.Drawing.Point(177, 7)
        Me.cmbJin.Name = "cmbJin"
        Me.cmbJin.Size = New System.Drawing.Size(95, 22)
        Me.cmbJin.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbJin.TabIndex = 465
        'ComboItem17
        Me.ComboItem17.Text = "1 매"
        'ComboItem18
        Me.ComboItem18.Text = "2 매"
        'ComboItem19
        Me.ComboItem19.Text = "3 매"
        'ComboItem20
        Me.ComboItem20.Text = "4 매"
        'LabelX2
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(140, 10)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(34, 19)
        Me.LabelX2.TabIndex = 464
        Me.LabelX2.Text = "진료"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        'lblBD
        Me.lblBD.AutoSize = True
        Me.lblBD.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBD.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBD.Location = New System.Drawing.Point(3, 10)
        Me.lblBD.Name = "lblBD"
        Me.lblBD.Size = New System.Drawing.Size(34, 19)
        Me.lblBD.TabIndex = 463
        Me.lblBD.Text = "병동"
        Me.lblBD.TextAlignment = System.Drawing.StringAlignment.Far
        'btnBatch
        Me.btnBatch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBatch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnBatch.FocusCuesEnabled = False
        Me.btnBatch.Image = CType(resources.GetObject("btnBatch.Image"), System.Drawing.Image)
        Me.btnBatch.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.btnBatch.Location = New System.Drawing.Point(272, 3)
        Me.btnBatch.Name = "btnBatch"
        Me.btnBatch.Size = New System.Drawing.Size(114, 31)
        Me.btnBatch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnBatch.TabIndex = 462
        Me.btnBatch.Text = "선택환자 보기"
        'cmbBD
        Me.cmbBD.DisplayMember = "Text"
        Me.cmbBD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBD.DropDownWidth = 200
        Me.cmbBD.FormattingEnabled = True
        Me.cmbBD.ItemHeight = 16
        Me.cmbBD.Items.AddRange(New Object() {Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16})
        Me.cmbBD.Location = New System.Drawing.Point(40, 7)
        Me.cmbBD.Name = "cmbBD"
        Me.cmbBD.Size = New System.Drawing.Size(96, 22)
        Me.cmbBD.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbBD.TabIndex = 459
        'ComboItem13
        Me.ComboItem13.Text = "1 매"
        'ComboItem14
        Me.ComboItem14.Text = "2 매"
        'ComboItem15
        Me.ComboItem15.Text = "3 매"
        'ComboItem16
        Me.ComboItem16.Text = "4 매"
        'Splitter1
        Me.Splitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Splitter1.Location = New System.Drawing.Point(385, 41)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 604)
        Me.Splitter1.TabIndex = 487
        Me.Splitter1.TabStop = False
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.pnlBar)
        Me.Panel3.Controls.Add(Me.pnlPrintOption)
        Me.Panel3.Controls.Add(Me.sprOrder)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(388, 41)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1083, 604)
        Me.Panel3.TabIndex = 488
        'pnlBar
        Me.pnlBar.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBar.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.pnlBar.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBar.Location = New System.Drawing.Point(105, 398)
        Me.pnlBar.Name = "pnlBar"
        Me.pnlBar.Size = New System.Drawing.Size(399, 123)
        Me.pnlBar.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBar.Style.BackColor1.Color = System.Drawing.Color.DimGray
        Me.pnlBar.Style.BackColor2.Color = System.Drawing.Color.Silver
        Me.pnlBar.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlBar.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.pnlBar.Style.BorderWidth = 5
        Me.pnlBar.Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlBar.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlBar.Style.GradientAngle = 90
        Me.pnlBar.Style.WordWrap = True
        Me.pnlBar.TabIndex = 473
        Me.pnlBar.Text = "데이터를 저장중 입니다."
        Me.pnlBar.Visible = False
        'sprOrder
        Me.sprOrder.AccessibleDescription = "sprOrder, 처방내역, Row 0, Column 0, "
        Me.sprOrder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprOrder.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprOrder.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprOrder.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprOrder.Location = New System.Drawing.Point(0, 37)
        Me.sprOrder.Name = "sprOrder"
        Me.sprOrder.RetainSelectionBlock = False
        Me.sprOrder.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOrder_Sheet1})
        Me.sprOrder.Size = New System.Drawing.Size(1081, 565)
        Me.sprOrder.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprOrder.TabIndex = 464
        Me.sprOrder.TabStripInsertTab = False
        Me.sprOrder.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprOrder.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprOrder.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprOrder.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprOrder.SetViewportTopRow(0, 0, 18)
        'sprOrder_Sheet1
        Me.sprOrder_Sheet1.Reset()
        Me.sprOrder_Sheet1.SheetName = "처방내역"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprOrder_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprOrder_Sheet1.ColumnCount = 28
        Me.sprOrder_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprOrder_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "C"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "완"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Order"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "DC"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "코드"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "명칭"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "일자"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "예"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "감"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "구분"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "투약량"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "일투"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "D"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "총"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "용법"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "진료실 전달사항"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "금기구분"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "금기내용"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "UserName"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "ChAuto"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "JyAuto"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "Gumchk"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "P"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "DC사유"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "Saup"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "OrderDay"
        Me.sprOrder_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "처방시간"
        Me.sprOrder_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(0).Label = " "
        Me.sprOrder_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(0).Width = 21.0!
        Me.sprOrder_Sheet1.Columns.Get(1).CellType = CheckBoxCellType2
        Me.sprOrder_Sheet1.Columns.Get(1).Label = "C"
        Me.sprOrder_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(1).Width = 18.0!
        Me.sprOrder_Sheet1.Columns.Get(2).Label = "완"
        Me.sprOrder_Sheet1.Columns.Get(2).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(2).Width = 20.0!
        Me.sprOrder_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.sprOrder_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(3).Label = "Order"
        Me.sprOrder_Sheet1.Columns.Get(3).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(3).Width = 38.0!
        Me.sprOrder_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(4).Label = "DC"
        Me.sprOrder_Sheet1.Columns.Get(4).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(4).Width = 27.0!
        Me.sprOrder_Sheet1.Columns.Get(5).CellType = TextCellType5
        Me.sprOrder_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(5).Label = "코드"
        Me.sprOrder_Sheet1.Columns.Get(5).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(5).Width = 55.0!
        Me.sprOrder_Sheet1.Columns.Get(6).CellType = TextCellType6
        Me.sprOrder_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(6).Label = "명칭"
        Me.sprOrder_Sheet1.Columns.Get(6).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(6).Width = 214.0!
        Me.sprOrder_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(7).Label = "일자"
        Me.sprOrder_Sheet1.Columns.Get(7).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(7).Width = 143.0!
        Me.sprOrder_Sheet1.Columns.Get(8).CellType = TextCellType7
        Me.sprOrder_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(8).Label = "예"
        Me.sprOrder_Sheet1.Columns.Get(8).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(8).Width = 22.0!
        Me.sprOrder_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(9).Label = "감"
        Me.sprOrder_Sheet1.Columns.Get(9).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(9).Width = 22.0!
        Me.sprOrder_Sheet1.Columns.Get(10).CellType = TextCellType8
        Me.sprOrder_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(10).Label = "구분"
        Me.sprOrder_Sheet1.Columns.Get(10).Locked = False
        Me.sprOrder_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(10).Width = 46.0!
        Me.sprOrder_Sheet1.Columns.Get(11).CellType = TextCellType9
        Me.sprOrder_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(11).Label = "투약량"
        Me.sprOrder_Sheet1.Columns.Get(11).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(11).Width = 47.0!
        Me.sprOrder_Sheet1.Columns.Get(12).CellType = TextCellType10
        Me.sprOrder_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(12).Label = "일투"
        Me.sprOrder_Sheet1.Columns.Get(12).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(12).Width = 43.0!
        Me.sprOrder_Sheet1.Columns.Get(13).CellType = TextCellType11
        Me.sprOrder_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(13).Label = "D"
        Me.sprOrder_Sheet1.Columns.Get(13).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(13).Width = 18.0!
        Me.sprOrder_Sheet1.Columns.Get(14).CellType = TextCellType12
        Me.sprOrder_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprOrder_Sheet1.Columns.Get(14).Label = "총"
        Me.sprOrder_Sheet1.Columns.Get(14).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(14).Width = 35.0!
        Me.sprOrder_Sheet1.Columns.Get(15).CellType = TextCellType13
        Me.sprOrder_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(15).Label = "용법"
        Me.sprOrder_Sheet1.Columns.Get(15).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(15).Width = 54.0!
        Me.sprOrder_Sheet1.Columns.Get(16).Label = "진료실 전달사항"
        Me.sprOrder_Sheet1.Columns.Get(16).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(16).Width = 297.0!
        Me.sprOrder_Sheet1.Columns.Get(17).Label = "금기구분"
        Me.sprOrder_Sheet1.Columns.Get(17).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(17).Tag = "금기구분"
        Me.sprOrder_Sheet1.Columns.Get(18).Label = "금기내용"
        Me.sprOrder_Sheet1.Columns.Get(18).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(18).Width = 191.0!
        Me.sprOrder_Sheet1.Columns.Get(19).Label = "UserName"
        Me.sprOrder_Sheet1.Columns.Get(19).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(19).Width = 88.0!
        Me.sprOrder_Sheet1.Columns.Get(20).Label = "ChAuto"
        Me.sprOrder_Sheet1.Columns.Get(20).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(21).Label = "JyAuto"
        Me.sprOrder_Sheet1.Columns.Get(21).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(22).Label = "Gumchk"
        Me.sprOrder_Sheet1.Columns.Get(22).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(23).Label = "P"
        Me.sprOrder_Sheet1.Columns.Get(23).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(23).Width = 25.0!
        Me.sprOrder_Sheet1.Columns.Get(24).Label = "DC사유"
        Me.sprOrder_Sheet1.Columns.Get(24).Locked = True
        Me.sprOrder_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(25).Label = "Saup"
        Me.sprOrder_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(26).Label = "OrderDay"
        Me.sprOrder_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(26).Width = 75.0!
        Me.sprOrder_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOrder_Sheet1.Columns.Get(27).Label = "처방시간"
        Me.sprOrder_Sheet1.Columns.Get(27).Tag = "처방시간"
        Me.sprOrder_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOrder_Sheet1.Columns.Get(27).Width = 125.0!
        Me.sprOrder_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprOrder_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.RowHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.sprOrder_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprOrder_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.Rows.Get(6).Height = 19.0!
        Me.sprOrder_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOrder_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOrder_Sheet1.SheetCornerStyle.Locked = False
        Me.sprOrder_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprOrder_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOrder_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOrder_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'Panel4
        Me.Panel4.Controls.Add(Me.StackPanel2)
        Me.Panel4.Controls.Add(Me.StackPanel1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1081, 37)
        Me.Panel4.TabIndex = 463
        'StackPanel2
        Me.StackPanel2.Controls.Add(Me.dtiYmd)
        Me.StackPanel2.Controls.Add(Me.dtiEymd)
        Me.StackPanel2.Controls.Add(Me.btnSearch)
        Me.StackPanel2.Controls.Add(Me.rgPrint)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel2.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(508, 37)
        Me.StackPanel2.TabIndex = 481
        'dtiYmd
        Me.dtiYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiYmd.ButtonDropDown.Visible = True
        Me.dtiYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiYmd.IsPopupCalendarOpen = False
        Me.dtiYmd.Location = New System.Drawing.Point(1, 7)
        Me.dtiYmd.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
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
        Me.dtiYmd.Size = New System.Drawing.Size(130, 22)
        Me.dtiYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiYmd.TabIndex = 454
        Me.dtiYmd.Value = New Date(2017, 1, 2, 0, 0, 0, 0)
        'dtiEymd
        Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEymd.ButtonDropDown.Visible = True
        Me.dtiEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiEymd.IsPopupCalendarOpen = False
        Me.dtiEymd.Location = New System.Drawing.Point(133, 7)
        Me.dtiEymd.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(130, 22)
        Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiEymd.TabIndex = 461
        Me.dtiEymd.Value = New Date(2017, 1, 2, 0, 0, 0, 0)
        'btnSearch
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnSearch.Location = New System.Drawing.Point(265, 7)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSearch.Size = New System.Drawing.Size(49, 23)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSearch.TabIndex = 463
        Me.btnSearch.Text = "조회"
        'rgPrint
        Me.rgPrint.EditValue = "전체"
        Me.rgPrint.Location = New System.Drawing.Point(318, 4)
        Me.rgPrint.Name = "rgPrint"
        Me.rgPrint.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("미출력", "미출력"), New DevExpress.XtraEditors.Controls.RadioGroupItem("출력", "출력"), New DevExpress.XtraEditors.Controls.RadioGroupItem("전체", "전체")})
        Me.rgPrint.Size = New System.Drawing.Size(186, 29)
        Me.rgPrint.TabIndex = 480
        'StackPanel1
        Me.StackPanel1.Controls.Add(Me.chkYakPrint_Sort)
        Me.StackPanel1.Controls.Add(Me.chkYakPrint)
        Me.StackPanel1.Controls.Add(Me.chkDCOut)
        Me.StackPanel1.Controls.Add(Me.chkDrug2)
        Me.StackPanel1.Controls.Add(Me.chkHyangjung2)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(515, 0)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(566, 37)
        Me.StackPanel1.TabIndex = 480
        'chkYakPrint_Sort
        Me.chkYakPrint_Sort.AutoSize = True
        Me.chkYakPrint_Sort.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYakPrint_Sort.Enabled = False
        Me.chkYakPrint_Sort.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkYakPrint_Sort.Location = New System.Drawing.Point(508, 9)
        Me.chkYakPrint_Sort.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.chkYakPrint_Sort.Name = "chkYakPrint_Sort"
        Me.chkYakPrint_Sort.Size = New System.Drawing.Size(57, 19)
        Me.chkYakPrint_Sort.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkYakPrint_Sort.TabIndex = 464
        Me.chkYakPrint_Sort.Text = "정렬"
        Me.chkYakPrint_Sort.TextColor = System.Drawing.Color.DarkViolet
        'chkDrug2
        Me.chkDrug2.AutoSize = True
        Me.chkDrug2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDrug2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkDrug2.Location = New System.Drawing.Point(118, 9)
        Me.chkDrug2.Name = "chkDrug2"
        Me.chkDrug2.Size = New System.Drawing.Size(102, 19)
        Me.chkDrug2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkDrug2.TabIndex = 465
        Me.chkDrug2.Text = "마약 처방전"
        Me.chkDrug2.TextColor = System.Drawing.Color.Blue
        'chkHyangjung2
        Me.chkHyangjung2.AutoSize = True
        Me.chkHyangjung2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkHyangjung2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkHyangjung2.Location = New System.Drawing.Point(10, 9)
        Me.chkHyangjung2.Name = "chkHyangjung2"
        Me.chkHyangjung2.Size = New System.Drawing.Size(102, 19)
        Me.chkHyangjung2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkHyangjung2.TabIndex = 466
        Me.chkHyangjung2.Text = "향정 처방전"
        Me.chkHyangjung2.TextColor = System.Drawing.Color.Blue
        'FrmEMRWardPrint
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1471, 645)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRWardPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "병동[마약/향정 출력]"
        Me.pnlPrintOption.ResumeLayout(False)
        Me.pnlPrintOption.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_대기, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOrder_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgPrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
