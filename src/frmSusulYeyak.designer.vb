Partial Class frmSusulYeyak
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSusulYeyak))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnClear = New DevComponents.DotNetBar.ButtonX()
        Me.btnReserveLoad = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnScreenSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnScreenReset = New DevComponents.DotNetBar.ButtonItem()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        Me.UserSelect1 = New miteNo.userSelect()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gbSusul = New System.Windows.Forms.GroupBox()
        Me.txtCirc = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtScrub = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAsst2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAsst1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnBaseC = New DevComponents.DotNetBar.ButtonX()
        Me.cmb_M_Doctor = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txt_M_Memo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.opt_M_1 = New System.Windows.Forms.RadioButton()
        Me.cmb_M_Anesth = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.opt_M_0 = New System.Windows.Forms.RadioButton()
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
        Me.txtSusul = New miteNo.Op.Control.SusulmyungControl()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.opt수술 = New System.Windows.Forms.RadioButton()
        Me.opt처치 = New System.Windows.Forms.RadioButton()
        Me.optGubun5 = New System.Windows.Forms.RadioButton()
        Me.optGubun4 = New System.Windows.Forms.RadioButton()
        Me.optGubun3 = New System.Windows.Forms.RadioButton()
        Me.optGubun2 = New System.Windows.Forms.RadioButton()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btnSchedule = New DevComponents.DotNetBar.ButtonX()
        Me.btnBaseS01 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBaseS02 = New DevComponents.DotNetBar.ButtonX()
        Me.txtJindan = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.iiMin = New DevComponents.Editors.IntegerInput()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.iiHour = New DevComponents.Editors.IntegerInput()
        Me.dtpEymd = New System.Windows.Forms.DateTimePicker()
        Me.optGubun1 = New System.Windows.Forms.RadioButton()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.btnBase02 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase01 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBaseB = New DevComponents.DotNetBar.ButtonX()
        Me.btnBaseA = New DevComponents.DotNetBar.ButtonX()
        Me.cmbSusulPosition = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.txtMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.cmbRoom = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbDoctor = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtpSymd = New System.Windows.Forms.DateTimePicker()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.gbInjuk = New System.Windows.Forms.GroupBox()
        Me.txtJinchal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.optWeibgu2 = New System.Windows.Forms.RadioButton()
        Me.optWeibgu1 = New System.Windows.Forms.RadioButton()
        Me.SkSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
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
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btn_S_Search = New DevComponents.DotNetBar.ButtonX()
        Me.cmb_S_Gubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.txt_S_Susulmyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.cmb_S_Room = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.cmb_S_Doctor = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.spr_S_List = New FarPoint.Win.Spread.FpSpread()
        Me.spr_S_List_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.dtp_S_Eymd = New System.Windows.Forms.DateTimePicker()
        Me.dtp_S_symd = New System.Windows.Forms.DateTimePicker()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnListExcel = New DevComponents.DotNetBar.ButtonX()
        Me.btnListPrint = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.ctmsList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.예약취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnReserveList = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gbSusul.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.iiMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iiHour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbInjuk.SuspendLayout()
        CType(Me.SkSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.spr_S_List, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_S_List_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.ctmsList.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnClear)
        Me.Panel1.Controls.Add(Me.btnReserveLoad)
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.btnReserveList)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1264, 32)
        Me.Panel1.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Location = New System.Drawing.Point(847, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSave.Size = New System.Drawing.Size(70, 30)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.Symbol = ChrW(&HF022)
        Me.btnSave.SymbolColor = System.Drawing.Color.Blue
        Me.btnSave.SymbolSize = 13.0!
        Me.btnSave.TabIndex = 162
        Me.btnSave.Text = "예약"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClear.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.Location = New System.Drawing.Point(917, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnClear.Size = New System.Drawing.Size(70, 30)
        Me.btnClear.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClear.Symbol = ChrW(&HF00D)
        Me.btnClear.SymbolColor = System.Drawing.Color.Blue
        Me.btnClear.SymbolSize = 13.0!
        Me.btnClear.TabIndex = 161
        Me.btnClear.Text = "취소"
        '
        'btnReserveLoad
        '
        Me.btnReserveLoad.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReserveLoad.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnReserveLoad.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReserveLoad.Location = New System.Drawing.Point(987, 0)
        Me.btnReserveLoad.Name = "btnReserveLoad"
        Me.btnReserveLoad.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnReserveLoad.Size = New System.Drawing.Size(100, 30)
        Me.btnReserveLoad.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReserveLoad.Symbol = ChrW(&HF022)
        Me.btnReserveLoad.SymbolColor = System.Drawing.Color.DarkSlateGray
        Me.btnReserveLoad.SymbolSize = 13.0!
        Me.btnReserveLoad.TabIndex = 160
        Me.btnReserveLoad.Text = "예약관리"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Location = New System.Drawing.Point(1187, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(75, 30)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnScreenSave, Me.btnScreenReset})
        Me.cmdExit.Symbol = ChrW(&HF011)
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
        'lblTitle
        '
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTitle.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(536, 30)
        Me.lblTitle.Symbol = ChrW(&HF1EA)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "수 술 예 약"
        '
        'UserSelect1
        '
        Me.UserSelect1.BackColor = System.Drawing.SystemColors.Highlight
        Me.UserSelect1.Location = New System.Drawing.Point(684, 17)
        Me.UserSelect1.Name = "UserSelect1"
        Me.UserSelect1.Size = New System.Drawing.Size(182, 46)
        Me.UserSelect1.TabIndex = 62
        Me.UserSelect1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.gbSusul)
        Me.Panel2.Controls.Add(Me.gbInjuk)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 32)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1264, 328)
        Me.Panel2.TabIndex = 1
        '
        'gbSusul
        '
        Me.gbSusul.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbSusul.Controls.Add(Me.txtCirc)
        Me.gbSusul.Controls.Add(Me.txtScrub)
        Me.gbSusul.Controls.Add(Me.txtAsst2)
        Me.gbSusul.Controls.Add(Me.txtAsst1)
        Me.gbSusul.Controls.Add(Me.Panel7)
        Me.gbSusul.Controls.Add(Me.txtDrains)
        Me.gbSusul.Controls.Add(Me.LabelX33)
        Me.gbSusul.Controls.Add(Me.txtSponge)
        Me.gbSusul.Controls.Add(Me.LabelX32)
        Me.gbSusul.Controls.Add(Me.Panel6)
        Me.gbSusul.Controls.Add(Me.LabelX31)
        Me.gbSusul.Controls.Add(Me.LabelX30)
        Me.gbSusul.Controls.Add(Me.LabelX29)
        Me.gbSusul.Controls.Add(Me.txtSusul)
        Me.gbSusul.Controls.Add(Me.Panel5)
        Me.gbSusul.Controls.Add(Me.optGubun5)
        Me.gbSusul.Controls.Add(Me.optGubun4)
        Me.gbSusul.Controls.Add(Me.optGubun3)
        Me.gbSusul.Controls.Add(Me.optGubun2)
        Me.gbSusul.Controls.Add(Me.LabelX1)
        Me.gbSusul.Controls.Add(Me.btnSchedule)
        Me.gbSusul.Controls.Add(Me.UserSelect1)
        Me.gbSusul.Controls.Add(Me.btnBaseS01)
        Me.gbSusul.Controls.Add(Me.btnBaseS02)
        Me.gbSusul.Controls.Add(Me.txtJindan)
        Me.gbSusul.Controls.Add(Me.LabelX28)
        Me.gbSusul.Controls.Add(Me.iiMin)
        Me.gbSusul.Controls.Add(Me.LabelX27)
        Me.gbSusul.Controls.Add(Me.iiHour)
        Me.gbSusul.Controls.Add(Me.dtpEymd)
        Me.gbSusul.Controls.Add(Me.optGubun1)
        Me.gbSusul.Controls.Add(Me.LabelX26)
        Me.gbSusul.Controls.Add(Me.btnBase02)
        Me.gbSusul.Controls.Add(Me.btnBase01)
        Me.gbSusul.Controls.Add(Me.btnBaseB)
        Me.gbSusul.Controls.Add(Me.btnBaseA)
        Me.gbSusul.Controls.Add(Me.cmbSusulPosition)
        Me.gbSusul.Controls.Add(Me.LabelX20)
        Me.gbSusul.Controls.Add(Me.txtMemo)
        Me.gbSusul.Controls.Add(Me.LabelX17)
        Me.gbSusul.Controls.Add(Me.LabelX16)
        Me.gbSusul.Controls.Add(Me.LabelX11)
        Me.gbSusul.Controls.Add(Me.cmbRoom)
        Me.gbSusul.Controls.Add(Me.cmbDoctor)
        Me.gbSusul.Controls.Add(Me.dtpSymd)
        Me.gbSusul.Controls.Add(Me.LabelX9)
        Me.gbSusul.Controls.Add(Me.LabelX10)
        Me.gbSusul.Controls.Add(Me.LabelX14)
        Me.gbSusul.Controls.Add(Me.LabelX15)
        Me.gbSusul.Location = New System.Drawing.Point(386, 5)
        Me.gbSusul.Name = "gbSusul"
        Me.gbSusul.Size = New System.Drawing.Size(875, 319)
        Me.gbSusul.TabIndex = 15
        Me.gbSusul.TabStop = False
        Me.gbSusul.Text = "수술 정보"
        '
        'txtCirc
        '
        Me.txtCirc.Border.Class = "TextBoxBorder"
        Me.txtCirc.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCirc.Location = New System.Drawing.Point(754, 119)
        Me.txtCirc.Name = "txtCirc"
        Me.txtCirc.PreventEnterBeep = True
        Me.txtCirc.Size = New System.Drawing.Size(106, 22)
        Me.txtCirc.TabIndex = 202
        '
        'txtScrub
        '
        Me.txtScrub.Border.Class = "TextBoxBorder"
        Me.txtScrub.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtScrub.Location = New System.Drawing.Point(647, 119)
        Me.txtScrub.Name = "txtScrub"
        Me.txtScrub.PreventEnterBeep = True
        Me.txtScrub.Size = New System.Drawing.Size(106, 22)
        Me.txtScrub.TabIndex = 201
        '
        'txtAsst2
        '
        Me.txtAsst2.Border.Class = "TextBoxBorder"
        Me.txtAsst2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAsst2.Location = New System.Drawing.Point(754, 94)
        Me.txtAsst2.Name = "txtAsst2"
        Me.txtAsst2.PreventEnterBeep = True
        Me.txtAsst2.Size = New System.Drawing.Size(106, 22)
        Me.txtAsst2.TabIndex = 200
        '
        'txtAsst1
        '
        Me.txtAsst1.Border.Class = "TextBoxBorder"
        Me.txtAsst1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAsst1.Location = New System.Drawing.Point(647, 94)
        Me.txtAsst1.Name = "txtAsst1"
        Me.txtAsst1.PreventEnterBeep = True
        Me.txtAsst1.Size = New System.Drawing.Size(106, 22)
        Me.txtAsst1.TabIndex = 199
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.btnBaseC)
        Me.Panel7.Controls.Add(Me.cmb_M_Doctor)
        Me.Panel7.Controls.Add(Me.txt_M_Memo)
        Me.Panel7.Controls.Add(Me.LabelX13)
        Me.Panel7.Controls.Add(Me.LabelX5)
        Me.Panel7.Controls.Add(Me.LabelX12)
        Me.Panel7.Controls.Add(Me.opt_M_1)
        Me.Panel7.Controls.Add(Me.cmb_M_Anesth)
        Me.Panel7.Controls.Add(Me.opt_M_0)
        Me.Panel7.Location = New System.Drawing.Point(564, 219)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(306, 100)
        Me.Panel7.TabIndex = 198
        '
        'btnBaseC
        '
        Me.btnBaseC.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBaseC.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnBaseC.Location = New System.Drawing.Point(267, 27)
        Me.btnBaseC.Name = "btnBaseC"
        Me.btnBaseC.Size = New System.Drawing.Size(23, 23)
        Me.btnBaseC.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBaseC.Symbol = ChrW(&HF046)
        Me.btnBaseC.SymbolColor = System.Drawing.Color.RoyalBlue
        Me.btnBaseC.SymbolSize = 12.0!
        Me.btnBaseC.TabIndex = 45
        Me.btnBaseC.Tag = "C"
        '
        'cmb_M_Doctor
        '
        Me.cmb_M_Doctor.DisplayMember = "Text"
        Me.cmb_M_Doctor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb_M_Doctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_M_Doctor.FormattingEnabled = True
        Me.cmb_M_Doctor.ItemHeight = 17
        Me.cmb_M_Doctor.Location = New System.Drawing.Point(83, 3)
        Me.cmb_M_Doctor.Name = "cmb_M_Doctor"
        Me.cmb_M_Doctor.Size = New System.Drawing.Size(108, 23)
        Me.cmb_M_Doctor.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmb_M_Doctor.TabIndex = 29
        '
        'txt_M_Memo
        '
        Me.txt_M_Memo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txt_M_Memo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_M_Memo.Location = New System.Drawing.Point(83, 53)
        Me.txt_M_Memo.Name = "txt_M_Memo"
        Me.txt_M_Memo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" & _
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.19041}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt_M_Memo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_M_Memo.Size = New System.Drawing.Size(218, 43)
        Me.txt_M_Memo.TabIndex = 40
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX13.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX13.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX13.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX13.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX13.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX13.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX13.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX13.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(3, 27)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(77, 22)
        Me.LabelX13.TabIndex = 28
        Me.LabelX13.Text = "마취방법"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX5.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX5.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX5.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX5.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(3, 51)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(77, 22)
        Me.LabelX5.TabIndex = 39
        Me.LabelX5.Text = "메모"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX12.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX12.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX12.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX12.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(3, 3)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(77, 22)
        Me.LabelX12.TabIndex = 27
        Me.LabelX12.Text = "마취전문의"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'opt_M_1
        '
        Me.opt_M_1.AutoSize = True
        Me.opt_M_1.Location = New System.Drawing.Point(242, 6)
        Me.opt_M_1.Name = "opt_M_1"
        Me.opt_M_1.Size = New System.Drawing.Size(51, 17)
        Me.opt_M_1.TabIndex = 32
        Me.opt_M_1.Text = "초빙"
        Me.opt_M_1.UseVisualStyleBackColor = True
        '
        'cmb_M_Anesth
        '
        Me.cmb_M_Anesth.DisplayMember = "Text"
        Me.cmb_M_Anesth.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb_M_Anesth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_M_Anesth.FormattingEnabled = True
        Me.cmb_M_Anesth.ItemHeight = 17
        Me.cmb_M_Anesth.Location = New System.Drawing.Point(83, 27)
        Me.cmb_M_Anesth.Name = "cmb_M_Anesth"
        Me.cmb_M_Anesth.Size = New System.Drawing.Size(181, 23)
        Me.cmb_M_Anesth.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmb_M_Anesth.TabIndex = 30
        '
        'opt_M_0
        '
        Me.opt_M_0.AutoSize = True
        Me.opt_M_0.Checked = True
        Me.opt_M_0.Location = New System.Drawing.Point(192, 6)
        Me.opt_M_0.Name = "opt_M_0"
        Me.opt_M_0.Size = New System.Drawing.Size(51, 17)
        Me.opt_M_0.TabIndex = 31
        Me.opt_M_0.TabStop = True
        Me.opt_M_0.Text = "원내"
        Me.opt_M_0.UseVisualStyleBackColor = True
        '
        'txtDrains
        '
        Me.txtDrains.Border.Class = "TextBoxBorder"
        Me.txtDrains.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDrains.Location = New System.Drawing.Point(647, 144)
        Me.txtDrains.Name = "txtDrains"
        Me.txtDrains.PreventEnterBeep = True
        Me.txtDrains.Size = New System.Drawing.Size(213, 22)
        Me.txtDrains.TabIndex = 197
        '
        'LabelX33
        '
        Me.LabelX33.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX33.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX33.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX33.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX33.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX33.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX33.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX33.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX33.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.Location = New System.Drawing.Point(567, 193)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(77, 23)
        Me.LabelX33.TabIndex = 196
        Me.LabelX33.Text = "Biosy"
        Me.LabelX33.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtSponge
        '
        Me.txtSponge.Border.Class = "TextBoxBorder"
        Me.txtSponge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSponge.Location = New System.Drawing.Point(666, 169)
        Me.txtSponge.Name = "txtSponge"
        Me.txtSponge.PreventEnterBeep = True
        Me.txtSponge.Size = New System.Drawing.Size(194, 22)
        Me.txtSponge.TabIndex = 195
        '
        'LabelX32
        '
        Me.LabelX32.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX32.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX32.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX32.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX32.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX32.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX32.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX32.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX32.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX32.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX32.Location = New System.Drawing.Point(567, 93)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(77, 23)
        Me.LabelX32.TabIndex = 190
        Me.LabelX32.Text = "Assistant"
        Me.LabelX32.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rbBiosy0)
        Me.Panel6.Controls.Add(Me.rbBiosy1)
        Me.Panel6.Location = New System.Drawing.Point(647, 193)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(87, 23)
        Me.Panel6.TabIndex = 189
        '
        'rbBiosy0
        '
        Me.rbBiosy0.AutoSize = True
        Me.rbBiosy0.Checked = True
        Me.rbBiosy0.Location = New System.Drawing.Point(46, 4)
        Me.rbBiosy0.Name = "rbBiosy0"
        Me.rbBiosy0.Size = New System.Drawing.Size(38, 17)
        Me.rbBiosy0.TabIndex = 166
        Me.rbBiosy0.TabStop = True
        Me.rbBiosy0.Text = "무"
        Me.rbBiosy0.UseVisualStyleBackColor = True
        '
        'rbBiosy1
        '
        Me.rbBiosy1.AutoSize = True
        Me.rbBiosy1.Location = New System.Drawing.Point(5, 4)
        Me.rbBiosy1.Name = "rbBiosy1"
        Me.rbBiosy1.Size = New System.Drawing.Size(38, 17)
        Me.rbBiosy1.TabIndex = 167
        Me.rbBiosy1.Text = "유"
        Me.rbBiosy1.UseVisualStyleBackColor = True
        '
        'LabelX31
        '
        Me.LabelX31.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX31.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX31.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX31.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX31.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX31.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX31.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX31.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX31.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX31.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX31.Location = New System.Drawing.Point(567, 143)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(77, 23)
        Me.LabelX31.TabIndex = 188
        Me.LabelX31.Text = "Drains"
        Me.LabelX31.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX30
        '
        Me.LabelX30.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX30.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX30.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX30.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX30.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX30.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX30.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX30.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX30.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.Location = New System.Drawing.Point(567, 168)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(96, 23)
        Me.LabelX30.TabIndex = 187
        Me.LabelX30.Text = "Spongecount"
        Me.LabelX30.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX29
        '
        Me.LabelX29.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX29.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX29.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX29.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX29.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX29.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX29.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX29.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX29.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Location = New System.Drawing.Point(567, 118)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(77, 23)
        Me.LabelX29.TabIndex = 186
        Me.LabelX29.Text = "Scrub/Circ"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtSusul
        '
        Me.txtSusul.ButtonVisible = False
        Me.txtSusul.Kind = miteNo.Op.Control.OpNameControlKind.수술예약
        Me.txtSusul.Location = New System.Drawing.Point(84, 156)
        Me.txtSusul.Name = "txtSusul"
        Me.txtSusul.Size = New System.Drawing.Size(443, 82)
        Me.txtSusul.TabIndex = 169
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.opt수술)
        Me.Panel5.Controls.Add(Me.opt처치)
        Me.Panel5.Location = New System.Drawing.Point(430, 286)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(123, 31)
        Me.Panel5.TabIndex = 168
        '
        'opt수술
        '
        Me.opt수술.AutoSize = True
        Me.opt수술.Checked = True
        Me.opt수술.Location = New System.Drawing.Point(4, 7)
        Me.opt수술.Name = "opt수술"
        Me.opt수술.Size = New System.Drawing.Size(51, 17)
        Me.opt수술.TabIndex = 166
        Me.opt수술.TabStop = True
        Me.opt수술.Text = "수술"
        Me.opt수술.UseVisualStyleBackColor = True
        '
        'opt처치
        '
        Me.opt처치.AutoSize = True
        Me.opt처치.Location = New System.Drawing.Point(57, 7)
        Me.opt처치.Name = "opt처치"
        Me.opt처치.Size = New System.Drawing.Size(51, 17)
        Me.opt처치.TabIndex = 167
        Me.opt처치.Text = "처치"
        Me.opt처치.UseVisualStyleBackColor = True
        '
        'optGubun5
        '
        Me.optGubun5.AutoSize = True
        Me.optGubun5.Enabled = False
        Me.optGubun5.ForeColor = System.Drawing.Color.Maroon
        Me.optGubun5.Location = New System.Drawing.Point(312, 293)
        Me.optGubun5.Name = "optGubun5"
        Me.optGubun5.Size = New System.Drawing.Size(51, 17)
        Me.optGubun5.TabIndex = 164
        Me.optGubun5.Text = "완료"
        Me.optGubun5.UseVisualStyleBackColor = True
        '
        'optGubun4
        '
        Me.optGubun4.AutoSize = True
        Me.optGubun4.Enabled = False
        Me.optGubun4.ForeColor = System.Drawing.Color.Maroon
        Me.optGubun4.Location = New System.Drawing.Point(259, 293)
        Me.optGubun4.Name = "optGubun4"
        Me.optGubun4.Size = New System.Drawing.Size(51, 17)
        Me.optGubun4.TabIndex = 163
        Me.optGubun4.Text = "회복"
        Me.optGubun4.UseVisualStyleBackColor = True
        '
        'optGubun3
        '
        Me.optGubun3.AutoSize = True
        Me.optGubun3.Enabled = False
        Me.optGubun3.ForeColor = System.Drawing.Color.Maroon
        Me.optGubun3.Location = New System.Drawing.Point(193, 293)
        Me.optGubun3.Name = "optGubun3"
        Me.optGubun3.Size = New System.Drawing.Size(64, 17)
        Me.optGubun3.TabIndex = 162
        Me.optGubun3.Text = "수술중"
        Me.optGubun3.UseVisualStyleBackColor = True
        '
        'optGubun2
        '
        Me.optGubun2.AutoSize = True
        Me.optGubun2.ForeColor = System.Drawing.Color.Maroon
        Me.optGubun2.Location = New System.Drawing.Point(140, 293)
        Me.optGubun2.Name = "optGubun2"
        Me.optGubun2.Size = New System.Drawing.Size(51, 17)
        Me.optGubun2.TabIndex = 52
        Me.optGubun2.Text = "확정"
        Me.optGubun2.UseVisualStyleBackColor = True
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX1.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX1.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX1.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX1.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(366, 290)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(63, 22)
        Me.LabelX1.TabIndex = 165
        Me.LabelX1.Text = "구분"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnSchedule
        '
        Me.btnSchedule.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSchedule.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnSchedule.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnSchedule.Location = New System.Drawing.Point(293, 45)
        Me.btnSchedule.Name = "btnSchedule"
        Me.btnSchedule.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSchedule.Size = New System.Drawing.Size(141, 22)
        Me.btnSchedule.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSchedule.Symbol = ChrW(&HF022)
        Me.btnSchedule.SymbolSize = 13.0!
        Me.btnSchedule.TabIndex = 160
        Me.btnSchedule.Text = "스케줄 확인"
        Me.btnSchedule.TextColor = System.Drawing.Color.White
        '
        'btnBaseS01
        '
        Me.btnBaseS01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBaseS01.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnBaseS01.Location = New System.Drawing.Point(58, 215)
        Me.btnBaseS01.Name = "btnBaseS01"
        Me.btnBaseS01.Size = New System.Drawing.Size(23, 23)
        Me.btnBaseS01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBaseS01.Symbol = ChrW(&HF002)
        Me.btnBaseS01.SymbolColor = System.Drawing.Color.DimGray
        Me.btnBaseS01.SymbolSize = 12.0!
        Me.btnBaseS01.TabIndex = 61
        Me.btnBaseS01.Tag = "02"
        '
        'btnBaseS02
        '
        Me.btnBaseS02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBaseS02.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnBaseS02.Location = New System.Drawing.Point(58, 129)
        Me.btnBaseS02.Name = "btnBaseS02"
        Me.btnBaseS02.Size = New System.Drawing.Size(23, 23)
        Me.btnBaseS02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBaseS02.Symbol = ChrW(&HF002)
        Me.btnBaseS02.SymbolColor = System.Drawing.Color.DimGray
        Me.btnBaseS02.SymbolSize = 12.0!
        Me.btnBaseS02.TabIndex = 60
        Me.btnBaseS02.Tag = "02"
        '
        'txtJindan
        '
        Me.txtJindan.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtJindan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJindan.Location = New System.Drawing.Point(84, 94)
        Me.txtJindan.Name = "txtJindan"
        Me.txtJindan.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" & _
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.19041}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtJindan.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtJindan.Size = New System.Drawing.Size(443, 58)
        Me.txtJindan.TabIndex = 58
        '
        'LabelX28
        '
        Me.LabelX28.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX28.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX28.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX28.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX28.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX28.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX28.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX28.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX28.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.Location = New System.Drawing.Point(490, 21)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(37, 22)
        Me.LabelX28.TabIndex = 57
        Me.LabelX28.Text = "분"
        Me.LabelX28.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'iiMin
        '
        Me.iiMin.AllowEmptyState = False
        Me.iiMin.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiMin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iiMin.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiMin.Location = New System.Drawing.Point(447, 21)
        Me.iiMin.MaxValue = 59
        Me.iiMin.MinValue = 0
        Me.iiMin.Name = "iiMin"
        Me.iiMin.ShowUpDown = True
        Me.iiMin.Size = New System.Drawing.Size(42, 22)
        Me.iiMin.TabIndex = 56
        '
        'LabelX27
        '
        Me.LabelX27.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX27.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX27.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX27.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX27.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX27.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX27.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX27.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX27.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.Location = New System.Drawing.Point(407, 21)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(37, 22)
        Me.LabelX27.TabIndex = 55
        Me.LabelX27.Text = "시간"
        Me.LabelX27.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'iiHour
        '
        Me.iiHour.AllowEmptyState = False
        Me.iiHour.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiHour.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iiHour.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiHour.Location = New System.Drawing.Point(371, 21)
        Me.iiHour.MaxValue = 24
        Me.iiHour.MinValue = 0
        Me.iiHour.Name = "iiHour"
        Me.iiHour.ShowUpDown = True
        Me.iiHour.Size = New System.Drawing.Size(37, 22)
        Me.iiHour.TabIndex = 54
        '
        'dtpEymd
        '
        Me.dtpEymd.CustomFormat = "yyyy년 MM월 dd일 (HH시 mm분)"
        Me.dtpEymd.Enabled = False
        Me.dtpEymd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEymd.Location = New System.Drawing.Point(84, 45)
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(206, 22)
        Me.dtpEymd.TabIndex = 53
        '
        'optGubun1
        '
        Me.optGubun1.AutoSize = True
        Me.optGubun1.Checked = True
        Me.optGubun1.Location = New System.Drawing.Point(87, 293)
        Me.optGubun1.Name = "optGubun1"
        Me.optGubun1.Size = New System.Drawing.Size(51, 17)
        Me.optGubun1.TabIndex = 51
        Me.optGubun1.TabStop = True
        Me.optGubun1.Text = "예약"
        Me.optGubun1.UseVisualStyleBackColor = True
        '
        'LabelX26
        '
        Me.LabelX26.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX26.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX26.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX26.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX26.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX26.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX26.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX26.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX26.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(6, 290)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(75, 22)
        Me.LabelX26.TabIndex = 50
        Me.LabelX26.Text = "상태"
        Me.LabelX26.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnBase02
        '
        Me.btnBase02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBase02.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnBase02.Location = New System.Drawing.Point(530, 94)
        Me.btnBase02.Name = "btnBase02"
        Me.btnBase02.Size = New System.Drawing.Size(23, 23)
        Me.btnBase02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBase02.Symbol = ChrW(&HF046)
        Me.btnBase02.SymbolColor = System.Drawing.Color.RoyalBlue
        Me.btnBase02.SymbolSize = 12.0!
        Me.btnBase02.TabIndex = 48
        Me.btnBase02.Tag = "02"
        '
        'btnBase01
        '
        Me.btnBase01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBase01.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnBase01.Location = New System.Drawing.Point(530, 156)
        Me.btnBase01.Name = "btnBase01"
        Me.btnBase01.Size = New System.Drawing.Size(23, 23)
        Me.btnBase01.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBase01.Symbol = ChrW(&HF046)
        Me.btnBase01.SymbolColor = System.Drawing.Color.RoyalBlue
        Me.btnBase01.SymbolSize = 12.0!
        Me.btnBase01.TabIndex = 46
        Me.btnBase01.Tag = "01"
        '
        'btnBaseB
        '
        Me.btnBaseB.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBaseB.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnBaseB.Location = New System.Drawing.Point(829, 69)
        Me.btnBaseB.Name = "btnBaseB"
        Me.btnBaseB.Size = New System.Drawing.Size(23, 23)
        Me.btnBaseB.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBaseB.Symbol = ChrW(&HF046)
        Me.btnBaseB.SymbolColor = System.Drawing.Color.RoyalBlue
        Me.btnBaseB.SymbolSize = 12.0!
        Me.btnBaseB.TabIndex = 45
        Me.btnBaseB.Tag = "B"
        '
        'btnBaseA
        '
        Me.btnBaseA.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBaseA.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnBaseA.Location = New System.Drawing.Point(530, 69)
        Me.btnBaseA.Name = "btnBaseA"
        Me.btnBaseA.Size = New System.Drawing.Size(23, 23)
        Me.btnBaseA.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBaseA.Symbol = ChrW(&HF046)
        Me.btnBaseA.SymbolColor = System.Drawing.Color.RoyalBlue
        Me.btnBaseA.SymbolSize = 12.0!
        Me.btnBaseA.TabIndex = 44
        Me.btnBaseA.Tag = "A"
        '
        'cmbSusulPosition
        '
        Me.cmbSusulPosition.DisplayMember = "Text"
        Me.cmbSusulPosition.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSusulPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSusulPosition.FormattingEnabled = True
        Me.cmbSusulPosition.ItemHeight = 17
        Me.cmbSusulPosition.Location = New System.Drawing.Point(647, 69)
        Me.cmbSusulPosition.Name = "cmbSusulPosition"
        Me.cmbSusulPosition.Size = New System.Drawing.Size(179, 23)
        Me.cmbSusulPosition.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSusulPosition.TabIndex = 41
        '
        'LabelX20
        '
        Me.LabelX20.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX20.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX20.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX20.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX20.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX20.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX20.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX20.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX20.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Location = New System.Drawing.Point(567, 69)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(77, 22)
        Me.LabelX20.TabIndex = 39
        Me.LabelX20.Text = "수술자세"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtMemo
        '
        Me.txtMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMemo.Location = New System.Drawing.Point(84, 240)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" & _
    "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.19041}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtMemo.Size = New System.Drawing.Size(443, 45)
        Me.txtMemo.TabIndex = 38
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX17.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX17.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX17.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX17.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Location = New System.Drawing.Point(6, 240)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(75, 22)
        Me.LabelX17.TabIndex = 37
        Me.LabelX17.Text = "메모"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX16.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX16.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX16.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX16.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX16.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX16.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX16.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX16.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Location = New System.Drawing.Point(293, 21)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(75, 22)
        Me.LabelX16.TabIndex = 35
        Me.LabelX16.Text = "소요시간"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX11.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX11.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX11.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX11.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Location = New System.Drawing.Point(6, 94)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(75, 22)
        Me.LabelX11.TabIndex = 28
        Me.LabelX11.Text = "진단명"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbRoom
        '
        Me.cmbRoom.DisplayMember = "Text"
        Me.cmbRoom.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRoom.FormattingEnabled = True
        Me.cmbRoom.ItemHeight = 17
        Me.cmbRoom.Location = New System.Drawing.Point(357, 69)
        Me.cmbRoom.Name = "cmbRoom"
        Me.cmbRoom.Size = New System.Drawing.Size(170, 23)
        Me.cmbRoom.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbRoom.TabIndex = 26
        '
        'cmbDoctor
        '
        Me.cmbDoctor.DisplayMember = "Text"
        Me.cmbDoctor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoctor.FormattingEnabled = True
        Me.cmbDoctor.ItemHeight = 17
        Me.cmbDoctor.Location = New System.Drawing.Point(84, 69)
        Me.cmbDoctor.Name = "cmbDoctor"
        Me.cmbDoctor.Size = New System.Drawing.Size(191, 23)
        Me.cmbDoctor.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbDoctor.TabIndex = 25
        '
        'dtpSymd
        '
        Me.dtpSymd.CustomFormat = "yyyy년 MM월 dd일 (HH시 mm분)"
        Me.dtpSymd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSymd.Location = New System.Drawing.Point(84, 21)
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(206, 22)
        Me.dtpSymd.TabIndex = 24
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX9.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX9.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX9.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX9.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX9.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX9.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX9.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX9.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(6, 154)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(75, 22)
        Me.LabelX9.TabIndex = 21
        Me.LabelX9.Text = "수술명"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX10.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX10.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX10.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX10.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(6, 21)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(75, 46)
        Me.LabelX10.TabIndex = 0
        Me.LabelX10.Text = "수술일시"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX14.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX14.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX14.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX14.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX14.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX14.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX14.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX14.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Location = New System.Drawing.Point(6, 69)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(75, 22)
        Me.LabelX14.TabIndex = 4
        Me.LabelX14.Text = "집도의"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX15.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX15.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX15.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX15.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX15.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX15.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX15.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX15.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Location = New System.Drawing.Point(279, 69)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(75, 22)
        Me.LabelX15.TabIndex = 8
        Me.LabelX15.Text = "수술실"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'gbInjuk
        '
        Me.gbInjuk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbInjuk.Controls.Add(Me.txtJinchal)
        Me.gbInjuk.Controls.Add(Me.LabelX25)
        Me.gbInjuk.Controls.Add(Me.optWeibgu2)
        Me.gbInjuk.Controls.Add(Me.optWeibgu1)
        Me.gbInjuk.Controls.Add(Me.SkSpread)
        Me.gbInjuk.Controls.Add(Me.LabelX2)
        Me.gbInjuk.Controls.Add(Me.txtBogoja)
        Me.gbInjuk.Controls.Add(Me.txtChart)
        Me.gbInjuk.Controls.Add(Me.LabelX8)
        Me.gbInjuk.Controls.Add(Me.LabelX3)
        Me.gbInjuk.Controls.Add(Me.txtBscode)
        Me.gbInjuk.Controls.Add(Me.txtSuname)
        Me.gbInjuk.Controls.Add(Me.LabelX7)
        Me.gbInjuk.Controls.Add(Me.LabelX4)
        Me.gbInjuk.Controls.Add(Me.txtIbymd)
        Me.gbInjuk.Controls.Add(Me.txtSexAge)
        Me.gbInjuk.Controls.Add(Me.LabelX6)
        Me.gbInjuk.Location = New System.Drawing.Point(3, 5)
        Me.gbInjuk.Name = "gbInjuk"
        Me.gbInjuk.Size = New System.Drawing.Size(377, 319)
        Me.gbInjuk.TabIndex = 14
        Me.gbInjuk.TabStop = False
        Me.gbInjuk.Text = "기본 정보"
        '
        'txtJinchal
        '
        Me.txtJinchal.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txtJinchal.Border.Class = "TextBoxBorder"
        Me.txtJinchal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJinchal.Location = New System.Drawing.Point(84, 120)
        Me.txtJinchal.Name = "txtJinchal"
        Me.txtJinchal.PreventEnterBeep = True
        Me.txtJinchal.ReadOnly = True
        Me.txtJinchal.Size = New System.Drawing.Size(100, 22)
        Me.txtJinchal.TabIndex = 36
        '
        'LabelX25
        '
        Me.LabelX25.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX25.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX25.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX25.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX25.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX25.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX25.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX25.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX25.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Location = New System.Drawing.Point(6, 120)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(75, 22)
        Me.LabelX25.TabIndex = 35
        Me.LabelX25.Text = "주치의"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'optWeibgu2
        '
        Me.optWeibgu2.AutoSize = True
        Me.optWeibgu2.Enabled = False
        Me.optWeibgu2.Location = New System.Drawing.Point(59, 21)
        Me.optWeibgu2.Name = "optWeibgu2"
        Me.optWeibgu2.Size = New System.Drawing.Size(51, 17)
        Me.optWeibgu2.TabIndex = 34
        Me.optWeibgu2.Text = "외래"
        Me.optWeibgu2.UseVisualStyleBackColor = True
        '
        'optWeibgu1
        '
        Me.optWeibgu1.AutoSize = True
        Me.optWeibgu1.Checked = True
        Me.optWeibgu1.Enabled = False
        Me.optWeibgu1.Location = New System.Drawing.Point(9, 21)
        Me.optWeibgu1.Name = "optWeibgu1"
        Me.optWeibgu1.Size = New System.Drawing.Size(51, 17)
        Me.optWeibgu1.TabIndex = 33
        Me.optWeibgu1.TabStop = True
        Me.optWeibgu1.Text = "입원"
        Me.optWeibgu1.UseVisualStyleBackColor = True
        '
        'SkSpread
        '
        Me.SkSpread.AccessibleDescription = "SkSpread, Sheet1, Row 0, Column 0, "
        Me.SkSpread.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SkSpread.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SkSpread.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SkSpread.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.SkSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.SkSpread.Location = New System.Drawing.Point(6, 148)
        Me.SkSpread.MaximumSize = New System.Drawing.Size(1900, 1000)
        Me.SkSpread.Name = "SkSpread"
        Me.SkSpread.RetainSelectionBlock = False
        Me.SkSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSk_Sheet1})
        Me.SkSpread.Size = New System.Drawing.Size(362, 159)
        Me.SkSpread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.SkSpread.TabIndex = 20
        '
        'SkSpread.VerticalScrollBar
        '
        Me.SkSpread.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SkSpread.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SkSpread.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprSk_Sheet1
        '
        Me.sprSk_Sheet1.Reset()
        Me.sprSk_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSk_Sheet1.ColumnCount = 4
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
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "개시일자"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "특정기호"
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
        Me.sprSk_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprSk_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprSk_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprSk_Sheet1.Columns.Get(1).Locked = True
        Me.sprSk_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprSk_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(1).Width = 180.0!
        Me.sprSk_Sheet1.Columns.Get(2).Label = "개시일자"
        Me.sprSk_Sheet1.Columns.Get(2).Locked = True
        Me.sprSk_Sheet1.Columns.Get(2).Tag = "개시일자"
        Me.sprSk_Sheet1.Columns.Get(2).Width = 75.0!
        Me.sprSk_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.sprSk_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(3).Label = "특정기호"
        Me.sprSk_Sheet1.Columns.Get(3).Tag = "특정기호"
        Me.sprSk_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(3).Width = 68.0!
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
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX2.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(6, 48)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 22)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "차트번호"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtBogoja
        '
        Me.txtBogoja.BackColor = System.Drawing.Color.White
        Me.txtBogoja.Border.Class = "TextBoxBorder"
        Me.txtBogoja.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBogoja.Location = New System.Drawing.Point(268, 72)
        Me.txtBogoja.Name = "txtBogoja"
        Me.txtBogoja.PreventEnterBeep = True
        Me.txtBogoja.Size = New System.Drawing.Size(100, 22)
        Me.txtBogoja.TabIndex = 13
        '
        'txtChart
        '
        Me.txtChart.BackColor = System.Drawing.Color.White
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txtChart.ButtonCustom.SymbolColor = System.Drawing.Color.Blue
        Me.txtChart.ButtonCustom.Visible = True
        Me.txtChart.Location = New System.Drawing.Point(84, 48)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.ReadOnly = True
        Me.txtChart.Size = New System.Drawing.Size(100, 22)
        Me.txtChart.TabIndex = 1
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX8.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX8.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX8.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX8.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(190, 72)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(75, 22)
        Me.LabelX8.TabIndex = 12
        Me.LabelX8.Text = "보호자"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX3.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX3.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX3.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX3.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(190, 48)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(75, 22)
        Me.LabelX3.TabIndex = 2
        Me.LabelX3.Text = "수진자명"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtBscode
        '
        Me.txtBscode.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txtBscode.Border.Class = "TextBoxBorder"
        Me.txtBscode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBscode.Location = New System.Drawing.Point(268, 96)
        Me.txtBscode.Name = "txtBscode"
        Me.txtBscode.PreventEnterBeep = True
        Me.txtBscode.ReadOnly = True
        Me.txtBscode.Size = New System.Drawing.Size(100, 22)
        Me.txtBscode.TabIndex = 11
        '
        'txtSuname
        '
        Me.txtSuname.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Location = New System.Drawing.Point(268, 48)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(100, 22)
        Me.txtSuname.TabIndex = 3
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX7.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX7.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX7.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX7.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(190, 96)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(75, 22)
        Me.LabelX7.TabIndex = 10
        Me.LabelX7.Text = "병동"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX4.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX4.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX4.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX4.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(6, 72)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 22)
        Me.LabelX4.TabIndex = 4
        Me.LabelX4.Text = "성/나이"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtIbymd
        '
        Me.txtIbymd.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txtIbymd.Border.Class = "TextBoxBorder"
        Me.txtIbymd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbymd.Location = New System.Drawing.Point(84, 96)
        Me.txtIbymd.Name = "txtIbymd"
        Me.txtIbymd.PreventEnterBeep = True
        Me.txtIbymd.ReadOnly = True
        Me.txtIbymd.Size = New System.Drawing.Size(100, 22)
        Me.txtIbymd.TabIndex = 9
        '
        'txtSexAge
        '
        Me.txtSexAge.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txtSexAge.Border.Class = "TextBoxBorder"
        Me.txtSexAge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSexAge.Location = New System.Drawing.Point(84, 72)
        Me.txtSexAge.Name = "txtSexAge"
        Me.txtSexAge.PreventEnterBeep = True
        Me.txtSexAge.ReadOnly = True
        Me.txtSexAge.Size = New System.Drawing.Size(100, 22)
        Me.txtSexAge.TabIndex = 5
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX6.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX6.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX6.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX6.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(6, 96)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(75, 22)
        Me.LabelX6.TabIndex = 8
        Me.LabelX6.Text = "입원일자"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 360)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1264, 2)
        Me.Splitter1.TabIndex = 2
        Me.Splitter1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btn_S_Search)
        Me.Panel3.Controls.Add(Me.cmb_S_Gubun)
        Me.Panel3.Controls.Add(Me.LabelX24)
        Me.Panel3.Controls.Add(Me.txt_S_Susulmyung)
        Me.Panel3.Controls.Add(Me.LabelX23)
        Me.Panel3.Controls.Add(Me.cmb_S_Room)
        Me.Panel3.Controls.Add(Me.LabelX22)
        Me.Panel3.Controls.Add(Me.cmb_S_Doctor)
        Me.Panel3.Controls.Add(Me.LabelX21)
        Me.Panel3.Controls.Add(Me.spr_S_List)
        Me.Panel3.Controls.Add(Me.dtp_S_Eymd)
        Me.Panel3.Controls.Add(Me.dtp_S_symd)
        Me.Panel3.Controls.Add(Me.LabelX19)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 362)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1264, 499)
        Me.Panel3.TabIndex = 4
        '
        'btn_S_Search
        '
        Me.btn_S_Search.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_S_Search.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn_S_Search.Location = New System.Drawing.Point(1188, 38)
        Me.btn_S_Search.Name = "btn_S_Search"
        Me.btn_S_Search.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_S_Search.Size = New System.Drawing.Size(70, 23)
        Me.btn_S_Search.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_S_Search.Symbol = ChrW(&HF002)
        Me.btn_S_Search.SymbolColor = System.Drawing.Color.Blue
        Me.btn_S_Search.SymbolSize = 13.0!
        Me.btn_S_Search.TabIndex = 158
        Me.btn_S_Search.Text = "조회"
        '
        'cmb_S_Gubun
        '
        Me.cmb_S_Gubun.DisplayMember = "Text"
        Me.cmb_S_Gubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb_S_Gubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_S_Gubun.FormattingEnabled = True
        Me.cmb_S_Gubun.ItemHeight = 17
        Me.cmb_S_Gubun.Location = New System.Drawing.Point(1078, 38)
        Me.cmb_S_Gubun.Name = "cmb_S_Gubun"
        Me.cmb_S_Gubun.Size = New System.Drawing.Size(107, 23)
        Me.cmb_S_Gubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmb_S_Gubun.TabIndex = 35
        '
        'LabelX24
        '
        Me.LabelX24.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX24.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX24.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX24.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX24.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX24.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX24.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX24.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX24.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Location = New System.Drawing.Point(1000, 38)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(75, 22)
        Me.LabelX24.TabIndex = 34
        Me.LabelX24.Text = "구분"
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txt_S_Susulmyung
        '
        Me.txt_S_Susulmyung.Border.Class = "TextBoxBorder"
        Me.txt_S_Susulmyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_S_Susulmyung.Location = New System.Drawing.Point(762, 38)
        Me.txt_S_Susulmyung.Name = "txt_S_Susulmyung"
        Me.txt_S_Susulmyung.PreventEnterBeep = True
        Me.txt_S_Susulmyung.Size = New System.Drawing.Size(232, 22)
        Me.txt_S_Susulmyung.TabIndex = 33
        '
        'LabelX23
        '
        Me.LabelX23.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX23.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX23.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX23.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX23.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX23.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Location = New System.Drawing.Point(684, 38)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(75, 22)
        Me.LabelX23.TabIndex = 32
        Me.LabelX23.Text = "수술명"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmb_S_Room
        '
        Me.cmb_S_Room.DisplayMember = "Text"
        Me.cmb_S_Room.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb_S_Room.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_S_Room.FormattingEnabled = True
        Me.cmb_S_Room.ItemHeight = 17
        Me.cmb_S_Room.Location = New System.Drawing.Point(571, 38)
        Me.cmb_S_Room.Name = "cmb_S_Room"
        Me.cmb_S_Room.Size = New System.Drawing.Size(107, 23)
        Me.cmb_S_Room.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmb_S_Room.TabIndex = 31
        '
        'LabelX22
        '
        Me.LabelX22.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX22.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX22.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX22.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX22.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX22.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX22.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX22.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX22.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Location = New System.Drawing.Point(493, 38)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(75, 22)
        Me.LabelX22.TabIndex = 30
        Me.LabelX22.Text = "수술실"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmb_S_Doctor
        '
        Me.cmb_S_Doctor.DisplayMember = "Text"
        Me.cmb_S_Doctor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb_S_Doctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_S_Doctor.FormattingEnabled = True
        Me.cmb_S_Doctor.ItemHeight = 17
        Me.cmb_S_Doctor.Location = New System.Drawing.Point(380, 38)
        Me.cmb_S_Doctor.Name = "cmb_S_Doctor"
        Me.cmb_S_Doctor.Size = New System.Drawing.Size(107, 23)
        Me.cmb_S_Doctor.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmb_S_Doctor.TabIndex = 29
        '
        'LabelX21
        '
        Me.LabelX21.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX21.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX21.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX21.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX21.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX21.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX21.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX21.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX21.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Location = New System.Drawing.Point(302, 38)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(75, 22)
        Me.LabelX21.TabIndex = 28
        Me.LabelX21.Text = "집도의"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'spr_S_List
        '
        Me.spr_S_List.AccessibleDescription = "spr_S_List, Sheet1, Row 0, Column 0, "
        Me.spr_S_List.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spr_S_List.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr_S_List.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_S_List.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr_S_List.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.spr_S_List.Location = New System.Drawing.Point(9, 66)
        Me.spr_S_List.Name = "spr_S_List"
        Me.spr_S_List.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_S_List_Sheet1})
        Me.spr_S_List.Size = New System.Drawing.Size(1249, 428)
        Me.spr_S_List.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.spr_S_List.TabIndex = 27
        '
        'spr_S_List.VerticalScrollBar
        '
        Me.spr_S_List.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_S_List.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr_S_List.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        '
        'spr_S_List_Sheet1
        '
        Me.spr_S_List_Sheet1.Reset()
        Me.spr_S_List_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_S_List_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_S_List_Sheet1.ColumnCount = 12
        Me.spr_S_List_Sheet1.RowCount = 1
        Me.spr_S_List_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_S_List_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_S_List_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_S_List_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.spr_S_List_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_S_List_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_S_List_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_S_List_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.spr_S_List_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_S_List_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Date"
        Me.spr_S_List_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Time"
        Me.spr_S_List_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Chart"
        Me.spr_S_List_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Name"
        Me.spr_S_List_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Sex"
        Me.spr_S_List_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Op.Dr"
        Me.spr_S_List_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Diagnosis.N"
        Me.spr_S_List_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Op.Name"
        Me.spr_S_List_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "Memo"
        Me.spr_S_List_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "Anesth"
        Me.spr_S_List_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "State"
        Me.spr_S_List_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "구분"
        Me.spr_S_List_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_S_List_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_S_List_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.spr_S_List_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_S_List_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(0).Label = "Date"
        Me.spr_S_List_Sheet1.Columns.Get(0).Locked = True
        Me.spr_S_List_Sheet1.Columns.Get(0).Tag = "Date"
        Me.spr_S_List_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(0).Width = 70.0!
        Me.spr_S_List_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(1).Label = "Time"
        Me.spr_S_List_Sheet1.Columns.Get(1).Locked = True
        Me.spr_S_List_Sheet1.Columns.Get(1).Tag = "Time"
        Me.spr_S_List_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(1).Width = 38.0!
        Me.spr_S_List_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(2).Label = "Chart"
        Me.spr_S_List_Sheet1.Columns.Get(2).Locked = True
        Me.spr_S_List_Sheet1.Columns.Get(2).Tag = "Chart"
        Me.spr_S_List_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(2).Width = 55.0!
        Me.spr_S_List_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_S_List_Sheet1.Columns.Get(3).Label = "Name"
        Me.spr_S_List_Sheet1.Columns.Get(3).Locked = True
        Me.spr_S_List_Sheet1.Columns.Get(3).Tag = "Name"
        Me.spr_S_List_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(4).Label = "Sex"
        Me.spr_S_List_Sheet1.Columns.Get(4).Locked = True
        Me.spr_S_List_Sheet1.Columns.Get(4).Tag = "Sex"
        Me.spr_S_List_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(4).Width = 40.0!
        Me.spr_S_List_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_S_List_Sheet1.Columns.Get(5).Label = "Op.Dr"
        Me.spr_S_List_Sheet1.Columns.Get(5).Locked = True
        Me.spr_S_List_Sheet1.Columns.Get(5).Tag = "Op.Dr"
        Me.spr_S_List_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_S_List_Sheet1.Columns.Get(6).Label = "Diagnosis.N"
        Me.spr_S_List_Sheet1.Columns.Get(6).Locked = True
        Me.spr_S_List_Sheet1.Columns.Get(6).Tag = "Diagnosis.N"
        Me.spr_S_List_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(6).Width = 245.0!
        Me.spr_S_List_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_S_List_Sheet1.Columns.Get(7).Label = "Op.Name"
        Me.spr_S_List_Sheet1.Columns.Get(7).Locked = True
        Me.spr_S_List_Sheet1.Columns.Get(7).Tag = "Op.Name"
        Me.spr_S_List_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(7).Width = 245.0!
        Me.spr_S_List_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_S_List_Sheet1.Columns.Get(8).Label = "Memo"
        Me.spr_S_List_Sheet1.Columns.Get(8).Locked = True
        Me.spr_S_List_Sheet1.Columns.Get(8).Tag = "Memo"
        Me.spr_S_List_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(8).Width = 220.0!
        Me.spr_S_List_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_S_List_Sheet1.Columns.Get(9).Label = "Anesth"
        Me.spr_S_List_Sheet1.Columns.Get(9).Locked = True
        Me.spr_S_List_Sheet1.Columns.Get(9).Tag = "Anesth"
        Me.spr_S_List_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(9).Width = 90.0!
        Me.spr_S_List_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(10).Label = "State"
        Me.spr_S_List_Sheet1.Columns.Get(10).Locked = True
        Me.spr_S_List_Sheet1.Columns.Get(10).Tag = "State"
        Me.spr_S_List_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_S_List_Sheet1.Columns.Get(10).Width = 40.0!
        Me.spr_S_List_Sheet1.Columns.Get(11).Label = "구분"
        Me.spr_S_List_Sheet1.Columns.Get(11).Tag = "구분"
        Me.spr_S_List_Sheet1.Columns.Get(11).Width = 40.0!
        Me.spr_S_List_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.DefaultStyle.Locked = False
        Me.spr_S_List_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_S_List_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_S_List_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_S_List_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.spr_S_List_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_S_List_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_S_List_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_S_List_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.spr_S_List_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_S_List_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_S_List_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_S_List_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_S_List_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.spr_S_List_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_S_List_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_S_List_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_S_List_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_S_List_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.spr_S_List_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_S_List_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_S_List_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'dtp_S_Eymd
        '
        Me.dtp_S_Eymd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_S_Eymd.Location = New System.Drawing.Point(196, 38)
        Me.dtp_S_Eymd.Name = "dtp_S_Eymd"
        Me.dtp_S_Eymd.Size = New System.Drawing.Size(100, 22)
        Me.dtp_S_Eymd.TabIndex = 26
        '
        'dtp_S_symd
        '
        Me.dtp_S_symd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_S_symd.Location = New System.Drawing.Point(90, 38)
        Me.dtp_S_symd.Name = "dtp_S_symd"
        Me.dtp_S_symd.Size = New System.Drawing.Size(100, 22)
        Me.dtp_S_symd.TabIndex = 25
        '
        'LabelX19
        '
        Me.LabelX19.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX19.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX19.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX19.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX19.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX19.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX19.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX19.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX19.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Location = New System.Drawing.Point(9, 38)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(75, 22)
        Me.LabelX19.TabIndex = 2
        Me.LabelX19.Text = "예약일자"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnListExcel)
        Me.Panel4.Controls.Add(Me.btnListPrint)
        Me.Panel4.Controls.Add(Me.LabelX18)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1264, 32)
        Me.Panel4.TabIndex = 1
        '
        'btnListExcel
        '
        Me.btnListExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnListExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnListExcel.Location = New System.Drawing.Point(1114, 5)
        Me.btnListExcel.Name = "btnListExcel"
        Me.btnListExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnListExcel.Size = New System.Drawing.Size(70, 23)
        Me.btnListExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnListExcel.Symbol = ChrW(&HF1C3)
        Me.btnListExcel.SymbolSize = 13.0!
        Me.btnListExcel.TabIndex = 160
        Me.btnListExcel.Text = "엑셀"
        Me.btnListExcel.TextColor = System.Drawing.Color.Blue
        '
        'btnListPrint
        '
        Me.btnListPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnListPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnListPrint.Location = New System.Drawing.Point(1187, 5)
        Me.btnListPrint.Name = "btnListPrint"
        Me.btnListPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnListPrint.Size = New System.Drawing.Size(70, 23)
        Me.btnListPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnListPrint.Symbol = ChrW(&HF02F)
        Me.btnListPrint.SymbolSize = 13.0!
        Me.btnListPrint.TabIndex = 159
        Me.btnListPrint.Text = "출력"
        Me.btnListPrint.TextColor = System.Drawing.Color.Blue
        '
        'LabelX18
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelX18.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(0, 0)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(189, 30)
        Me.LabelX18.Symbol = ChrW(&HF00B)
        Me.LabelX18.TabIndex = 0
        Me.LabelX18.Text = "수술예약 리스트"
        '
        'ctmsList
        '
        Me.ctmsList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.예약취소})
        Me.ctmsList.Name = "ctmsList"
        Me.ctmsList.Size = New System.Drawing.Size(127, 26)
        '
        '예약취소
        '
        Me.예약취소.ForeColor = System.Drawing.Color.Red
        Me.예약취소.Name = "예약취소"
        Me.예약취소.Size = New System.Drawing.Size(126, 22)
        Me.예약취소.Text = "예약 취소"
        '
        'btnReserveList
        '
        Me.btnReserveList.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReserveList.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnReserveList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReserveList.Location = New System.Drawing.Point(1087, 0)
        Me.btnReserveList.Name = "btnReserveList"
        Me.btnReserveList.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnReserveList.Size = New System.Drawing.Size(100, 30)
        Me.btnReserveList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReserveList.Symbol = ChrW(&HF022)
        Me.btnReserveList.SymbolColor = System.Drawing.Color.DarkSlateGray
        Me.btnReserveList.SymbolSize = 13.0!
        Me.btnReserveList.TabIndex = 163
        Me.btnReserveList.Text = "예약리스트"
        '
        'frmSusulYeyak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 861)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSusulYeyak"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "수술예약"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.gbSusul.ResumeLayout(False)
        Me.gbSusul.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.iiMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iiHour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbInjuk.ResumeLayout(False)
        Me.gbInjuk.PerformLayout()
        CType(Me.SkSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.spr_S_List, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_S_List_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.ctmsList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
