Partial Class FrmEMRCapture
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRCapture))
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer6 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer7 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer8 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.PnlCam = New System.Windows.Forms.Panel()
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.TxtYkAuto = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblMovieStatus = New DevComponents.DotNetBar.LabelX()
        Me.lblMovie = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtJumin = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtChamgo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CmbEtc = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.DtpYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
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
        Me.PnlCap = New System.Windows.Forms.Panel()
        Me.CapCapture = New VidGrab.VideoGrabber()
        Me.PnlKwa = New System.Windows.Forms.Panel()
        Me.SprCap3 = New FarPoint.Win.Spread.FpSpread()
        Me.SprCap3_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.SprCap2 = New FarPoint.Win.Spread.FpSpread()
        Me.SprCap2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabStrip2 = New DevComponents.DotNetBar.SuperTabStrip()
        Me.HistoryDateLabel = New DevComponents.DotNetBar.LabelX()
        Me.HistoryEtcLabel = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.ControlContainerItem2 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.ContextMenuSpread2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.그림지우기ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체지우기ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.소견서입력ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.출력ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PnlButton = New System.Windows.Forms.Panel()
        Me.BtnComplete = New DevComponents.DotNetBar.ButtonX()
        Me.BtnConnect = New DevComponents.DotNetBar.ButtonX()
        Me.BtnDisconnect = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCapture = New DevComponents.DotNetBar.ButtonX()
        Me.BtnDel = New DevComponents.DotNetBar.ButtonX()
        Me.BtnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.BtnCapSet = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnEtcSet1 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnEtcSet2 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnPrintSet = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnFile = New DevComponents.DotNetBar.ButtonX()
        Me.BtnSogyon = New DevComponents.DotNetBar.ButtonX()
        Me.BtnSave = New DevComponents.DotNetBar.ButtonX()
        Me.BtnCDWrite = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnMovieSave = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnMovieExit = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.BtnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.BtnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.PnlDaegi = New System.Windows.Forms.Panel()
        Me.SprYkList = New FarPoint.Win.Spread.FpSpread()
        Me.SprYkList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sTabYk = New DevComponents.DotNetBar.SuperTabStrip()
        Me.BtnReservelist = New DevComponents.DotNetBar.ButtonX()
        Me.StabEndo = New DevComponents.DotNetBar.SuperTabItem()
        Me.StabEndoComplete = New DevComponents.DotNetBar.SuperTabItem()
        Me.ControlContainerItem3 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.PnlSearch = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.TxtSearch = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PnlHyun = New System.Windows.Forms.Panel()
        Me.SprCap1 = New FarPoint.Win.Spread.FpSpread()
        Me.SprCap1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabStrip3 = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.ContextMenuSpread1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.그림지우기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체지우기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.출력ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PnlBottom = New System.Windows.Forms.Panel()
        Me.PnlRight = New System.Windows.Forms.Panel()
        Me.PnlCam.SuspendLayout()
        CType(Me.DtpYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCap.SuspendLayout()
        Me.PnlKwa.SuspendLayout()
        CType(Me.SprCap3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprCap3_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprCap2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprCap2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabStrip2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabStrip2.SuspendLayout()
        Me.ContextMenuSpread2.SuspendLayout()
        Me.PnlButton.SuspendLayout()
        Me.PnlDaegi.SuspendLayout()
        CType(Me.SprYkList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprYkList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sTabYk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTabYk.SuspendLayout()
        Me.PnlSearch.SuspendLayout()
        Me.PnlHyun.SuspendLayout()
        CType(Me.SprCap1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprCap1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabStrip3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuSpread1.SuspendLayout()
        Me.PnlBottom.SuspendLayout()
        Me.PnlRight.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlCam
        '
        Me.PnlCam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCam.Controls.Add(Me.btnViewer)
        Me.PnlCam.Controls.Add(Me.TxtYkAuto)
        Me.PnlCam.Controls.Add(Me.lblMovieStatus)
        Me.PnlCam.Controls.Add(Me.lblMovie)
        Me.PnlCam.Controls.Add(Me.LabelX1)
        Me.PnlCam.Controls.Add(Me.txtJumin)
        Me.PnlCam.Controls.Add(Me.TxtChamgo)
        Me.PnlCam.Controls.Add(Me.CmbEtc)
        Me.PnlCam.Controls.Add(Me.DtpYmd)
        Me.PnlCam.Controls.Add(Me.Label6)
        Me.PnlCam.Controls.Add(Me.Label5)
        Me.PnlCam.Controls.Add(Me.Label4)
        Me.PnlCam.Controls.Add(Me.txtNai)
        Me.PnlCam.Controls.Add(Me.LabelX14)
        Me.PnlCam.Controls.Add(Me.LabelX13)
        Me.PnlCam.Controls.Add(Me.LabelX12)
        Me.PnlCam.Controls.Add(Me.cmbYuhyung)
        Me.PnlCam.Controls.Add(Me.txtChartNum)
        Me.PnlCam.Controls.Add(Me.LabelX2)
        Me.PnlCam.Controls.Add(Me.txtSuname)
        Me.PnlCam.Controls.Add(Me.txtSex)
        Me.PnlCam.Controls.Add(Me.txtJuso)
        Me.PnlCam.Controls.Add(Me.txtTel)
        Me.PnlCam.Controls.Add(Me.LabelX11)
        Me.PnlCam.Controls.Add(Me.cmbJinchal)
        Me.PnlCam.Controls.Add(Me.LabelX4)
        Me.PnlCam.Controls.Add(Me.PnlCap)
        Me.PnlCam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCam.Location = New System.Drawing.Point(0, 39)
        Me.PnlCam.Name = "PnlCam"
        Me.PnlCam.Size = New System.Drawing.Size(896, 413)
        Me.PnlCam.TabIndex = 9
        '
        'btnViewer
        '
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(288, 2)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnViewer.Size = New System.Drawing.Size(99, 31)
        Me.btnViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnViewer.Symbol = ChrW(&HF0EA)
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 575
        Me.btnViewer.Text = "EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        '
        'TxtYkAuto
        '
        Me.TxtYkAuto.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtYkAuto.Border.Class = "TextBoxBorder"
        Me.TxtYkAuto.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtYkAuto.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TxtYkAuto.ForeColor = System.Drawing.Color.Blue
        Me.TxtYkAuto.Location = New System.Drawing.Point(73, 384)
        Me.TxtYkAuto.Name = "TxtYkAuto"
        Me.TxtYkAuto.PreventEnterBeep = True
        Me.TxtYkAuto.ReadOnly = True
        Me.TxtYkAuto.Size = New System.Drawing.Size(69, 22)
        Me.TxtYkAuto.TabIndex = 75
        Me.TxtYkAuto.Visible = False
        '
        'lblMovieStatus
        '
        Me.lblMovieStatus.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMovieStatus.Location = New System.Drawing.Point(75, 371)
        Me.lblMovieStatus.Name = "lblMovieStatus"
        Me.lblMovieStatus.Size = New System.Drawing.Size(322, 15)
        Me.lblMovieStatus.TabIndex = 65
        '
        'lblMovie
        '
        Me.lblMovie.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMovie.Location = New System.Drawing.Point(75, 356)
        Me.lblMovie.Name = "lblMovie"
        Me.lblMovie.Size = New System.Drawing.Size(322, 15)
        Me.lblMovie.TabIndex = 64
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX1.Location = New System.Drawing.Point(4, 73)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(65, 25)
        Me.LabelX1.TabIndex = 63
        Me.LabelX1.Text = "생년월일"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtJumin
        '
        Me.txtJumin.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtJumin.Border.Class = "TextBoxBorder"
        Me.txtJumin.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJumin.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtJumin.Location = New System.Drawing.Point(73, 73)
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.PreventEnterBeep = True
        Me.txtJumin.ReadOnly = True
        Me.txtJumin.Size = New System.Drawing.Size(172, 22)
        Me.txtJumin.TabIndex = 62
        '
        'TxtChamgo
        '
        '
        '
        '
        Me.TxtChamgo.Border.Class = "TextBoxBorder"
        Me.TxtChamgo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtChamgo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TxtChamgo.Location = New System.Drawing.Point(73, 237)
        Me.TxtChamgo.Multiline = True
        Me.TxtChamgo.Name = "TxtChamgo"
        Me.TxtChamgo.PreventEnterBeep = True
        Me.TxtChamgo.Size = New System.Drawing.Size(322, 110)
        Me.TxtChamgo.TabIndex = 61
        '
        'CmbEtc
        '
        Me.CmbEtc.DisplayMember = "Text"
        Me.CmbEtc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbEtc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEtc.FormattingEnabled = True
        Me.CmbEtc.ItemHeight = 16
        Me.CmbEtc.Location = New System.Drawing.Point(276, 207)
        Me.CmbEtc.Name = "CmbEtc"
        Me.CmbEtc.Size = New System.Drawing.Size(121, 22)
        Me.CmbEtc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmbEtc.TabIndex = 60
        '
        'DtpYmd
        '
        '
        '
        '
        Me.DtpYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DtpYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DtpYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DtpYmd.ButtonDropDown.Visible = True
        Me.DtpYmd.Enabled = False
        Me.DtpYmd.IsPopupCalendarOpen = False
        Me.DtpYmd.Location = New System.Drawing.Point(73, 207)
        '
        '
        '
        '
        '
        '
        Me.DtpYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DtpYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DtpYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.DtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DtpYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DtpYmd.MonthCalendar.DisplayMonth = New Date(2019, 2, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.DtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DtpYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DtpYmd.MonthCalendar.TodayButtonVisible = True
        Me.DtpYmd.Name = "DtpYmd"
        Me.DtpYmd.Size = New System.Drawing.Size(119, 21)
        Me.DtpYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DtpYmd.TabIndex = 59
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label6.Location = New System.Drawing.Point(213, 210)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 12)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "장치종류"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Location = New System.Drawing.Point(8, 239)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 12)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "참고사항"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(8, 210)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 12)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "저장일자"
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
        Me.txtNai.Location = New System.Drawing.Point(182, 42)
        Me.txtNai.Name = "txtNai"
        Me.txtNai.PreventEnterBeep = True
        Me.txtNai.ReadOnly = True
        Me.txtNai.Size = New System.Drawing.Size(35, 22)
        Me.txtNai.TabIndex = 50
        Me.txtNai.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX14.Location = New System.Drawing.Point(4, 10)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(65, 25)
        Me.LabelX14.TabIndex = 39
        Me.LabelX14.Text = "차트번호"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX13.Location = New System.Drawing.Point(4, 42)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(65, 25)
        Me.LabelX13.TabIndex = 40
        Me.LabelX13.Text = "수진자명"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX12.Location = New System.Drawing.Point(4, 136)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(65, 25)
        Me.LabelX12.TabIndex = 41
        Me.LabelX12.Text = "주      소"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbYuhyung
        '
        Me.cmbYuhyung.DisplayMember = "Text"
        Me.cmbYuhyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYuhyung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYuhyung.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbYuhyung.FormattingEnabled = True
        Me.cmbYuhyung.ItemHeight = 17
        Me.cmbYuhyung.Location = New System.Drawing.Point(182, 10)
        Me.cmbYuhyung.Name = "cmbYuhyung"
        Me.cmbYuhyung.Size = New System.Drawing.Size(97, 23)
        Me.cmbYuhyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbYuhyung.TabIndex = 52
        '
        'txtChartNum
        '
        Me.txtChartNum.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtChartNum.Border.Class = "TextBoxBorder"
        Me.txtChartNum.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChartNum.ButtonCustom.SymbolColor = System.Drawing.Color.Black
        Me.txtChartNum.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtChartNum.ForeColor = System.Drawing.Color.Blue
        Me.txtChartNum.Location = New System.Drawing.Point(73, 10)
        Me.txtChartNum.Name = "txtChartNum"
        Me.txtChartNum.PreventEnterBeep = True
        Me.txtChartNum.ReadOnly = True
        Me.txtChartNum.Size = New System.Drawing.Size(103, 22)
        Me.txtChartNum.TabIndex = 42
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Red
        Me.LabelX2.Location = New System.Drawing.Point(217, 45)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(20, 19)
        Me.LabelX2.TabIndex = 51
        Me.LabelX2.Text = "세"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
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
        Me.txtSuname.Location = New System.Drawing.Point(73, 42)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(69, 22)
        Me.txtSuname.TabIndex = 43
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
        Me.txtSex.Location = New System.Drawing.Point(146, 42)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.ReadOnly = True
        Me.txtSex.Size = New System.Drawing.Size(30, 22)
        Me.txtSex.TabIndex = 49
        Me.txtSex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.txtJuso.Location = New System.Drawing.Point(73, 136)
        Me.txtJuso.Name = "txtJuso"
        Me.txtJuso.PreventEnterBeep = True
        Me.txtJuso.ReadOnly = True
        Me.txtJuso.Size = New System.Drawing.Size(314, 22)
        Me.txtJuso.TabIndex = 44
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
        Me.txtTel.Location = New System.Drawing.Point(73, 167)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.PreventEnterBeep = True
        Me.txtTel.ReadOnly = True
        Me.txtTel.Size = New System.Drawing.Size(314, 22)
        Me.txtTel.TabIndex = 48
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX11.Location = New System.Drawing.Point(4, 104)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(65, 26)
        Me.LabelX11.TabIndex = 45
        Me.LabelX11.Text = "진 료 실"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJinchal.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 17
        Me.cmbJinchal.Location = New System.Drawing.Point(73, 104)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(172, 23)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 47
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX4.Location = New System.Drawing.Point(4, 167)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(65, 25)
        Me.LabelX4.TabIndex = 46
        Me.LabelX4.Text = "전화번호"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PnlCap
        '
        Me.PnlCap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlCap.BackColor = System.Drawing.Color.Black
        Me.PnlCap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCap.Controls.Add(Me.CapCapture)
        Me.PnlCap.Location = New System.Drawing.Point(403, 10)
        Me.PnlCap.Name = "PnlCap"
        Me.PnlCap.Size = New System.Drawing.Size(489, 400)
        Me.PnlCap.TabIndex = 74
        '
        'CapCapture
        '
        Me.CapCapture.AdjustOverlayAspectRatio = True
        Me.CapCapture.AdjustPixelAspectRatio = True
        Me.CapCapture.Aero = VidGrab.TAero.ae_Default
        Me.CapCapture.AnalogVideoStandard = -1
        Me.CapCapture.ApplicationPriority = VidGrab.TApplicationPriority.ap_default
        Me.CapCapture.ASFAudioBitRate = -1
        Me.CapCapture.ASFAudioChannels = -1
        Me.CapCapture.ASFDeinterlaceMode = VidGrab.TASFDeinterlaceMode.adm_NotInterlaced
        Me.CapCapture.ASFFixedFrameRate = False
        Me.CapCapture.ASFMediaServerPublishingPoint = ""
        Me.CapCapture.ASFMediaServerRemovePublishingPointAfterDisconnect = False
        Me.CapCapture.ASFMediaServerTemplatePublishingPoint = ""
        Me.CapCapture.ASFNetworkMaxUsers = 5
        Me.CapCapture.ASFNetworkPort = 0
        Me.CapCapture.ASFProfile = -1
        Me.CapCapture.ASFProfileFromCustomFile = ""
        Me.CapCapture.ASFProfileVersion = VidGrab.TASFProfileVersion.apv_ProfileVersion_8
        Me.CapCapture.ASFVideoBitRate = -1
        Me.CapCapture.ASFVideoFrameRate = 0.0R
        Me.CapCapture.ASFVideoHeight = -1
        Me.CapCapture.ASFVideoMaxKeyFrameSpacing = -1
        Me.CapCapture.ASFVideoQuality = -1
        Me.CapCapture.ASFVideoWidth = -1
        Me.CapCapture.AspectRatioToUse = -1.0R
        Me.CapCapture.AssociateAudioAndVideoDevices = False
        Me.CapCapture.AudioBalance = 0
        Me.CapCapture.AudioChannelRenderMode = VidGrab.TAudioChannelRenderMode.avrm_Normal
        Me.CapCapture.AudioCompressor = 0
        Me.CapCapture.AudioDevice = -1
        Me.CapCapture.AudioDeviceRendering = False
        Me.CapCapture.AudioFormat = VidGrab.TAudioFormat.af_default
        Me.CapCapture.AudioInput = -1
        Me.CapCapture.AudioInputBalance = 0
        Me.CapCapture.AudioInputLevel = 50000
        Me.CapCapture.AudioInputMono = False
        Me.CapCapture.AudioPeakEvent = False
        Me.CapCapture.AudioRecording = False
        Me.CapCapture.AudioRenderer = -1
        Me.CapCapture.AudioSource = VidGrab.TAudioSource.as_Default
        Me.CapCapture.AudioStreamNumber = -1
        Me.CapCapture.AudioSyncAdjustment = 0
        Me.CapCapture.AudioSyncAdjustmentEnabled = False
        Me.CapCapture.AudioVolume = 32767
        Me.CapCapture.AutoConnectRelatedPins = True
        Me.CapCapture.AutoFileName = VidGrab.TAutoFileName.fn_Sequential
        Me.CapCapture.AutoFileNameMinDigits = 6
        Me.CapCapture.AutoFilePrefix = "vg"
        Me.CapCapture.AutoRefreshPreview = False
        Me.CapCapture.AutoStartPlayer = True
        Me.CapCapture.AVIDurationUpdated = True
        Me.CapCapture.AVIFormatOpenDML = True
        Me.CapCapture.AVIFormatOpenDMLCompatibilityIndex = True
        Me.CapCapture.BackColor = System.Drawing.Color.DarkGray
        Me.CapCapture.BackgroundColor = 0
        Me.CapCapture.BufferCount = -1
        Me.CapCapture.BurstCount = 3
        Me.CapCapture.BurstInterval = 0
        Me.CapCapture.BurstMode = False
        Me.CapCapture.BurstType = VidGrab.TFrameCaptureDest.fc_TBitmap
        Me.CapCapture.BusyCursor = VidGrab.TCursors.cr_HourGlass
        Me.CapCapture.CameraControlSettings = True
        Me.CapCapture.CaptureFileExt = ""
        Me.CapCapture.ColorKey = 1048592
        Me.CapCapture.ColorKeyEnabled = False
        Me.CapCapture.CompressionMode = VidGrab.TCompressionMode.cm_NoCompression
        Me.CapCapture.CompressionType = VidGrab.TCompressionType.ct_Video
        Me.CapCapture.Cropping_Enabled = False
        Me.CapCapture.Cropping_Height = 120
        Me.CapCapture.Cropping_Outbounds = True
        Me.CapCapture.Cropping_Width = 160
        Me.CapCapture.Cropping_X = 0
        Me.CapCapture.Cropping_Y = 0
        Me.CapCapture.Cropping_Zoom = 1.0R
        Me.CapCapture.Display_Active = True
        Me.CapCapture.Display_AlphaBlendEnabled = False
        Me.CapCapture.Display_AlphaBlendValue = 180
        Me.CapCapture.Display_AspectRatio = VidGrab.TAspectRatio.ar_Box
        Me.CapCapture.Display_AutoSize = False
        Me.CapCapture.Display_Embedded = True
        Me.CapCapture.Display_FullScreen = False
        Me.CapCapture.Display_Height = 240
        Me.CapCapture.Display_Left = 10
        Me.CapCapture.Display_Monitor = 0
        Me.CapCapture.Display_MouseMovesWindow = True
        Me.CapCapture.Display_PanScanRatio = 50
        Me.CapCapture.Display_StayOnTop = False
        Me.CapCapture.Display_Top = 10
        Me.CapCapture.Display_TransparentColorEnabled = False
        Me.CapCapture.Display_TransparentColorValue = 255
        Me.CapCapture.Display_VideoPortEnabled = True
        Me.CapCapture.Display_Visible = True
        Me.CapCapture.Display_Width = 320
        Me.CapCapture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CapCapture.DoubleBuffered = False
        Me.CapCapture.DroppedFramesPollingInterval = -1
        Me.CapCapture.DualDisplay_Active = False
        Me.CapCapture.DualDisplay_AlphaBlendEnabled = False
        Me.CapCapture.DualDisplay_AlphaBlendValue = 180
        Me.CapCapture.DualDisplay_AspectRatio = VidGrab.TAspectRatio.ar_Stretch
        Me.CapCapture.DualDisplay_AutoSize = False
        Me.CapCapture.DualDisplay_Embedded = False
        Me.CapCapture.DualDisplay_FullScreen = False
        Me.CapCapture.DualDisplay_Height = 240
        Me.CapCapture.DualDisplay_Left = 20
        Me.CapCapture.DualDisplay_Monitor = 0
        Me.CapCapture.DualDisplay_MouseMovesWindow = True
        Me.CapCapture.DualDisplay_PanScanRatio = 50
        Me.CapCapture.DualDisplay_StayOnTop = False
        Me.CapCapture.DualDisplay_Top = 400
        Me.CapCapture.DualDisplay_TransparentColorEnabled = False
        Me.CapCapture.DualDisplay_TransparentColorValue = 255
        Me.CapCapture.DualDisplay_VideoPortEnabled = False
        Me.CapCapture.DualDisplay_Visible = True
        Me.CapCapture.DualDisplay_Width = 320
        Me.CapCapture.DVDateTimeEnabled = True
        Me.CapCapture.DVDiscontinuityMinimumInterval = 3
        Me.CapCapture.DVDTitle = 0
        Me.CapCapture.DVEncoder_VideoFormat = VidGrab.TDVVideoFormat.dvf_DVSD
        Me.CapCapture.DVEncoder_VideoResolution = VidGrab.TDVSize.dv_Full
        Me.CapCapture.DVEncoder_VideoStandard = VidGrab.TDVVideoStandard.dvs_Default
        Me.CapCapture.DVRecordingInNativeFormatSeparatesStreams = False
        Me.CapCapture.DVReduceFrameRate = False
        Me.CapCapture.DVRgb219 = False
        Me.CapCapture.DVTimeCodeEnabled = True
        Me.CapCapture.EventNotificationSynchrone = True
        Me.CapCapture.FixFlickerOrBlackCapture = False
        Me.CapCapture.FrameCaptureHeight = -1
        Me.CapCapture.FrameCaptureWidth = -1
        Me.CapCapture.FrameCaptureWithoutOverlay = False
        Me.CapCapture.FrameCaptureZoomSize = 100
        Me.CapCapture.FrameGrabber = VidGrab.TFrameGrabber.fg_BothStreams
        Me.CapCapture.FrameGrabberRGBFormat = VidGrab.TFrameGrabberRGBFormat.fgf_Default
        Me.CapCapture.FrameNumberStartsFromZero = False
        Me.CapCapture.FrameRate = 0.0R
        Me.CapCapture.HoldRecording = False
        Me.CapCapture.ImageOverlay_AlphaBlend = False
        Me.CapCapture.ImageOverlay_AlphaBlendValue = 180
        Me.CapCapture.ImageOverlay_ChromaKey = False
        Me.CapCapture.ImageOverlay_ChromaKeyLeewayPercent = 25
        Me.CapCapture.ImageOverlay_ChromaKeyRGBColor = 0
        Me.CapCapture.ImageOverlay_Height = -1
        Me.CapCapture.ImageOverlay_LeftLocation = 10
        Me.CapCapture.ImageOverlay_RotationAngle = 0.0R
        Me.CapCapture.ImageOverlay_StretchToVideoSize = False
        Me.CapCapture.ImageOverlay_TopLocation = 10
        Me.CapCapture.ImageOverlay_Transparent = False
        Me.CapCapture.ImageOverlay_TransparentColorValue = 0
        Me.CapCapture.ImageOverlay_UseTransparentColor = False
        Me.CapCapture.ImageOverlay_Width = -1
        Me.CapCapture.ImageOverlayEnabled = False
        Me.CapCapture.ImageOverlaySelector = 0
        Me.CapCapture.IPCameraURL = ""
        Me.CapCapture.JPEGPerformance = VidGrab.TJPEGPerformance.jpBestQuality
        Me.CapCapture.JPEGProgressiveDisplay = False
        Me.CapCapture.JPEGQuality = 100
        Me.CapCapture.LicenseString = "YOUR-VIDEOGRABBER-LICENSE-KEY"
        Me.CapCapture.Location = New System.Drawing.Point(0, 0)
        Me.CapCapture.LogoDisplayed = False
        Me.CapCapture.LogoLayout = VidGrab.TLogoLayout.lg_Stretched
        Me.CapCapture.MixAudioSamples_CurrentSourceLevel = 100
        Me.CapCapture.MixAudioSamples_ExternalSourceLevel = 100
        Me.CapCapture.Mixer_MosaicColumns = 1
        Me.CapCapture.Mixer_MosaicLines = 1
        Me.CapCapture.MotionDetector_CompareBlue = True
        Me.CapCapture.MotionDetector_CompareGreen = True
        Me.CapCapture.MotionDetector_CompareRed = True
        Me.CapCapture.MotionDetector_Enabled = False
        Me.CapCapture.MotionDetector_GreyScale = False
        Me.CapCapture.MotionDetector_Grid = "5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555555"
        Me.CapCapture.MotionDetector_MaxDetectionsPerSecond = 0.0R
        Me.CapCapture.MotionDetector_ReduceCPULoad = 1
        Me.CapCapture.MotionDetector_ReduceVideoNoise = False
        Me.CapCapture.MotionDetector_Triggered = False
        Me.CapCapture.MouseWheelEventEnabled = False
        Me.CapCapture.MpegStreamType = VidGrab.TMpegStreamType.mpst_Default
        Me.CapCapture.MultiplexedInputEmulation = True
        Me.CapCapture.MultiplexedRole = VidGrab.TMultiplexedRole.mr_NotMultiplexed
        Me.CapCapture.MultiplexedStabilizationDelay = 100
        Me.CapCapture.MultiplexedSwitchDelay = 0
        Me.CapCapture.Multiplexer = 0
        Me.CapCapture.MuteAudioRendering = False
        Me.CapCapture.Name = "CapCapture"
        Me.CapCapture.NetworkStreaming = VidGrab.TNetworkStreaming.ns_Disabled
        Me.CapCapture.NetworkStreamingType = VidGrab.TNetworkStreamingType.nst_AudioVideoStreaming
        Me.CapCapture.NormalCursor = VidGrab.TCursors.cr_Default
        Me.CapCapture.NotificationMethod = VidGrab.TNotificationMethod.nm_Thread
        Me.CapCapture.NotificationPriority = VidGrab.TThreadPriority.tpNormal
        Me.CapCapture.NotificationSleepTime = -1
        Me.CapCapture.OverlayAfterTransform = False
        Me.CapCapture.PlayerAudioRendering = True
        Me.CapCapture.PlayerDuration = 1
        Me.CapCapture.PlayerDVSize = VidGrab.TDVSize.dv_Full
        Me.CapCapture.PlayerFastSeekSpeedRatio = 4
        Me.CapCapture.PlayerFileName = ""
        Me.CapCapture.PlayerForcedCodec = ""
        Me.CapCapture.PlayerFramePosition = 1
        Me.CapCapture.PlayerRefreshPausedDisplay = False
        Me.CapCapture.PlayerRefreshPausedDisplayFrameRate = 0.0R
        Me.CapCapture.PlayerSpeedRatio = 1.0R
        Me.CapCapture.PlayerTimePosition = 0
        Me.CapCapture.PlayerTrackBarSynchrone = False
        Me.CapCapture.PlaylistIndex = 0
        Me.CapCapture.PreallocCapFileCopiedAfterRecording = True
        Me.CapCapture.PreallocCapFileEnabled = False
        Me.CapCapture.PreallocCapFileName = ""
        Me.CapCapture.PreallocCapFileSizeInMB = 100
        Me.CapCapture.PreviewZoomSize = 100
        Me.CapCapture.QuickDeviceInitialization = False
        Me.CapCapture.RawAudioSampleCapture = False
        Me.CapCapture.RawCaptureAsyncEvent = True
        Me.CapCapture.RawSampleCaptureLocation = VidGrab.TRawSampleCaptureLocation.rl_SourceFormat
        Me.CapCapture.RawVideoSampleCapture = False
        Me.CapCapture.RecordingAudioBitRate = -1
        Me.CapCapture.RecordingBacktimedFramesCount = 0
        Me.CapCapture.RecordingCanPause = False
        Me.CapCapture.RecordingFileName = ""
        Me.CapCapture.RecordingInNativeFormat = True
        Me.CapCapture.RecordingMethod = VidGrab.TRecordingMethod.rm_AVI
        Me.CapCapture.RecordingOnMotion_Enabled = False
        Me.CapCapture.RecordingOnMotion_MotionThreshold = 0.0R
        Me.CapCapture.RecordingOnMotion_NoMotionPauseDelayMs = 5000
        Me.CapCapture.RecordingPauseCreatesNewFile = False
        Me.CapCapture.RecordingSize = VidGrab.TRecordingSize.rs_Default
        Me.CapCapture.RecordingTimer = VidGrab.TRecordingTimer.rt_Disabled
        Me.CapCapture.RecordingTimerInterval = 0
        Me.CapCapture.RecordingVideoBitRate = -1
        Me.CapCapture.Reencoding_IncludeAudioStream = True
        Me.CapCapture.Reencoding_IncludeVideoStream = True
        Me.CapCapture.Reencoding_Method = VidGrab.TRecordingMethod.rm_AVI
        Me.CapCapture.Reencoding_NewVideoClip = ""
        Me.CapCapture.Reencoding_SourceVideoClip = ""
        Me.CapCapture.Reencoding_StartFrame = -1
        Me.CapCapture.Reencoding_StartTime = -1
        Me.CapCapture.Reencoding_StopFrame = -1
        Me.CapCapture.Reencoding_StopTime = -1
        Me.CapCapture.Reencoding_UseAudioCompressor = False
        Me.CapCapture.Reencoding_UseFrameGrabber = True
        Me.CapCapture.Reencoding_UseVideoCompressor = False
        Me.CapCapture.Reencoding_WMVOutput = False
        Me.CapCapture.ScreenRecordingLayeredWindows = False
        Me.CapCapture.ScreenRecordingMonitor = 0
        Me.CapCapture.ScreenRecordingNonVisibleWindows = False
        Me.CapCapture.ScreenRecordingThroughClipboard = False
        Me.CapCapture.ScreenRecordingWithCursor = True
        Me.CapCapture.SendToDV_DeviceIndex = -1
        Me.CapCapture.Size = New System.Drawing.Size(487, 398)
        Me.CapCapture.SpeakerBalance = 1910493808
        Me.CapCapture.SpeakerControl = False
        Me.CapCapture.SpeakerVolume = 1910493808
        Me.CapCapture.StoragePath = "C:\WINDOWS\System32"
        Me.CapCapture.StoreDeviceSettingsInRegistry = True
        Me.CapCapture.SyncCommands = True
        Me.CapCapture.SynchronizationRole = VidGrab.TSynchronizationRole.sr_Master
        Me.CapCapture.Synchronized = False
        Me.CapCapture.SyncPreview = VidGrab.TSyncPreview.sp_Auto
        Me.CapCapture.TabIndex = 0
        Me.CapCapture.TextOverlay_Align = VidGrab.TTextOverlayAlign.tf_Left
        Me.CapCapture.TextOverlay_BkColor = 16777215
        Me.CapCapture.TextOverlay_Enabled = False
        Me.CapCapture.TextOverlay_Font = -1979040075
        Me.CapCapture.TextOverlay_FontColor = 16776960
        Me.CapCapture.TextOverlay_Left = 0
        Me.CapCapture.TextOverlay_Right = -1
        Me.CapCapture.TextOverlay_Scrolling = False
        Me.CapCapture.TextOverlay_ScrollingSpeed = 1
        Me.CapCapture.TextOverlay_Selector = 0
        Me.CapCapture.TextOverlay_Shadow = True
        Me.CapCapture.TextOverlay_ShadowColor = 0
        Me.CapCapture.TextOverlay_ShadowDirection = VidGrab.TCardinalDirection.cd_SouthEast
        Me.CapCapture.TextOverlay_String = resources.GetString("CapCapture.TextOverlay_String")
        Me.CapCapture.TextOverlay_Top = 0
        Me.CapCapture.TextOverlay_Transparent = True
        Me.CapCapture.ThirdPartyDeinterlacer = ""
        Me.CapCapture.TranslateMouseCoordinates = True
        Me.CapCapture.TunerFrequency = -1
        Me.CapCapture.TunerMode = VidGrab.TTunerMode.tm_TVTuner
        Me.CapCapture.TVChannel = 0
        Me.CapCapture.TVCountryCode = 0
        Me.CapCapture.TVTunerInputType = VidGrab.TTunerInputType.TunerInputCable
        Me.CapCapture.TVUseFrequencyOverrides = False
        Me.CapCapture.UseClock = True
        Me.CapCapture.VCRHorizontalLocking = False
        Me.CapCapture.Version = "v8.5 build 8.5.2.2 - March 28, 2011 - Copyright ©2002-2011 Datastead"
        Me.CapCapture.VideoCompression_DataRate = -1
        Me.CapCapture.VideoCompression_KeyFrameRate = 15
        Me.CapCapture.VideoCompression_PFramesPerKeyFrame = 0
        Me.CapCapture.VideoCompression_Quality = 1.0R
        Me.CapCapture.VideoCompression_WindowSize = -1
        Me.CapCapture.VideoCompressor = 0
        Me.CapCapture.VideoControlSettings = True
        Me.CapCapture.VideoCursor = VidGrab.TCursors.cr_Default
        Me.CapCapture.VideoDevice = -1
        Me.CapCapture.VideoFormat = -1
        Me.CapCapture.VideoFromImages_BitmapsSortedBy = VidGrab.TFileSort.fs_TimeAsc
        Me.CapCapture.VideoFromImages_RepeatIndefinitely = False
        Me.CapCapture.VideoFromImages_SourceDirectory = "C:\WINDOWS\System32"
        Me.CapCapture.VideoFromImages_TemporaryFile = "SetOfBitmaps01.dat"
        Me.CapCapture.VideoInput = -1
        Me.CapCapture.VideoProcessing_Brightness = 0
        Me.CapCapture.VideoProcessing_Contrast = 0
        Me.CapCapture.VideoProcessing_Deinterlacing = VidGrab.TVideoDeinterlacing.di_Disabled
        Me.CapCapture.VideoProcessing_FlipHorizontal = False
        Me.CapCapture.VideoProcessing_FlipVertical = False
        Me.CapCapture.VideoProcessing_GrayScale = False
        Me.CapCapture.VideoProcessing_Hue = 0
        Me.CapCapture.VideoProcessing_InvertColors = False
        Me.CapCapture.VideoProcessing_Pixellization = 1
        Me.CapCapture.VideoProcessing_Rotation = VidGrab.TVideoRotation.rt_0_deg
        Me.CapCapture.VideoProcessing_RotationCustomAngle = 45.5R
        Me.CapCapture.VideoProcessing_Saturation = 0
        Me.CapCapture.VideoQualitySettings = True
        Me.CapCapture.VideoRenderer = VidGrab.TVideoRenderer.vr_AutoSelect
        Me.CapCapture.VideoRendererExternal = VidGrab.TVideoRendererExternal.vre_None
        Me.CapCapture.VideoRendererExternalIndex = -1
        Me.CapCapture.VideoSize = -1
        Me.CapCapture.VideoSource = VidGrab.TVideoSource.vs_VideoCaptureDevice
        Me.CapCapture.VideoSource_FileOrURL = ""
        Me.CapCapture.VideoSource_FileOrURL_StartTime = -1
        Me.CapCapture.VideoSource_FileOrURL_StopTime = -1
        Me.CapCapture.VideoSubtype = -1
        Me.CapCapture.VideoVisibleWhenStopped = False
        Me.CapCapture.VirtualAudioStreamControl = -1
        Me.CapCapture.VirtualVideoStreamControl = -1
        Me.CapCapture.VuMeter = VidGrab.TVuMeter.vu_Disabled
        Me.CapCapture.WebcamStillCaptureButton = VidGrab.TWebcamStillCaptureButton.wb_Disabled
        Me.CapCapture.ZoomCoeff = 1000
        Me.CapCapture.ZoomXCenter = 0
        Me.CapCapture.ZoomYCenter = 0
        '
        'PnlKwa
        '
        Me.PnlKwa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlKwa.Controls.Add(Me.SprCap3)
        Me.PnlKwa.Controls.Add(Me.SprCap2)
        Me.PnlKwa.Controls.Add(Me.SuperTabStrip2)
        Me.PnlKwa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlKwa.Location = New System.Drawing.Point(0, 0)
        Me.PnlKwa.Name = "PnlKwa"
        Me.PnlKwa.Size = New System.Drawing.Size(763, 409)
        Me.PnlKwa.TabIndex = 8
        '
        'SprCap3
        '
        Me.SprCap3.AccessibleDescription = "SprCap3, Sheet1, Row 0, Column 0, "
        Me.SprCap3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SprCap3.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprCap3.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprCap3.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.SprCap3.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.SprCap3.Location = New System.Drawing.Point(0, 26)
        Me.SprCap3.Name = "SprCap3"
        Me.SprCap3.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprCap3_Sheet1})
        Me.SprCap3.Size = New System.Drawing.Size(366, 381)
        Me.SprCap3.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.SprCap3.TabIndex = 1
        Me.SprCap3.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.Never
        Me.SprCap3.TabStripInsertTab = False
        Me.SprCap3.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Never
        Me.SprCap3.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprCap3.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprCap3.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.SprCap3.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'SprCap3_Sheet1
        '
        Me.SprCap3_Sheet1.Reset()
        Me.SprCap3_Sheet1.SheetName = "캡쳐과거내역"
        Me.SprCap3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprCap3_Sheet1.ColumnCount = 3
        Me.SprCap3_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SprCap3_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap3_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.SprCap3_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.SprCap3_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap3_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap3_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.SprCap3_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.SprCap3_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap3_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "캡쳐일자"
        Me.SprCap3_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "캡쳐종류"
        Me.SprCap3_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprCap3_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "                    참고사항"
        Me.SprCap3_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap3_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap3_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.SprCap3_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.SprCap3_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap3_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprCap3_Sheet1.Columns.Get(0).Label = "캡쳐일자"
        Me.SprCap3_Sheet1.Columns.Get(0).Locked = True
        Me.SprCap3_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprCap3_Sheet1.Columns.Get(0).Width = 80.0!
        Me.SprCap3_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprCap3_Sheet1.Columns.Get(1).Label = "캡쳐종류"
        Me.SprCap3_Sheet1.Columns.Get(1).Locked = True
        Me.SprCap3_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprCap3_Sheet1.Columns.Get(1).Width = 100.0!
        Me.SprCap3_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprCap3_Sheet1.Columns.Get(2).Label = "                    참고사항"
        Me.SprCap3_Sheet1.Columns.Get(2).Locked = True
        Me.SprCap3_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprCap3_Sheet1.Columns.Get(2).Width = 800.0!
        Me.SprCap3_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.DefaultStyle.Locked = False
        Me.SprCap3_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SprCap3_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap3_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.SprCap3_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.SprCap3_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap3_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap3_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.SprCap3_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.SprCap3_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap3_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprCap3_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap3_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.SprCap3_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.SprCap3_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap3_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.RowHeader.Visible = False
        Me.SprCap3_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap3_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap3_Sheet1.SheetCornerStyle.Locked = False
        Me.SprCap3_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.SprCap3_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap3_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SprCap2
        '
        Me.SprCap2.AccessibleDescription = "SprCap2, Sheet1, Row 0, Column 0, "
        Me.SprCap2.Dock = System.Windows.Forms.DockStyle.Right
        Me.SprCap2.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprCap2.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprCap2.HorizontalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.SprCap2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.SprCap2.Location = New System.Drawing.Point(366, 26)
        Me.SprCap2.Name = "SprCap2"
        Me.SprCap2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprCap2_Sheet1})
        Me.SprCap2.Size = New System.Drawing.Size(395, 381)
        Me.SprCap2.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.SprCap2.TabIndex = 4
        Me.SprCap2.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprCap2.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprCap2.VerticalScrollBar.Renderer = FlatScrollBarRenderer6
        '
        'SprCap2_Sheet1
        '
        Me.SprCap2_Sheet1.Reset()
        Me.SprCap2_Sheet1.SheetName = "Sheet1"
        Me.SprCap2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprCap2_Sheet1.ColumnCount = 6
        Me.SprCap2_Sheet1.RowCount = 50
        Me.SprCap2_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SprCap2_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap2_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.SprCap2_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.SprCap2_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap2_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap2_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.SprCap2_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.SprCap2_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap2_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap2_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.SprCap2_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.SprCap2_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap2_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.ColumnHeader.Visible = False
        Me.SprCap2_Sheet1.Columns.Get(0).CellType = TextCellType3
        Me.SprCap2_Sheet1.Columns.Get(0).Locked = True
        Me.SprCap2_Sheet1.Columns.Get(0).Width = 20.0!
        Me.SprCap2_Sheet1.Columns.Get(1).Locked = True
        Me.SprCap2_Sheet1.Columns.Get(1).Width = 100.0!
        Me.SprCap2_Sheet1.Columns.Get(2).Locked = True
        Me.SprCap2_Sheet1.Columns.Get(2).Width = 20.0!
        Me.SprCap2_Sheet1.Columns.Get(3).Locked = True
        Me.SprCap2_Sheet1.Columns.Get(3).Width = 100.0!
        Me.SprCap2_Sheet1.Columns.Get(4).Locked = True
        Me.SprCap2_Sheet1.Columns.Get(4).Width = 20.0!
        Me.SprCap2_Sheet1.Columns.Get(5).Locked = True
        Me.SprCap2_Sheet1.Columns.Get(5).Width = 100.0!
        Me.SprCap2_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.DefaultStyle.Locked = False
        Me.SprCap2_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SprCap2_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap2_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.SprCap2_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.SprCap2_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap2_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap2_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.SprCap2_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.SprCap2_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap2_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprCap2_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap2_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.SprCap2_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.SprCap2_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap2_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.RowHeader.Visible = False
        Me.SprCap2_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap2_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap2_Sheet1.SheetCornerStyle.Locked = False
        Me.SprCap2_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.SprCap2_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap2_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabStrip2
        '
        Me.SuperTabStrip2.AutoSelectAttachedControl = False
        '
        '
        '
        Me.SuperTabStrip2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SuperTabStrip2.ContainerControlProcessDialogKey = True
        '
        '
        '
        Me.SuperTabStrip2.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabStrip2.ControlBox.MenuBox.Name = ""
        Me.SuperTabStrip2.ControlBox.Name = ""
        Me.SuperTabStrip2.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabStrip2.ControlBox.MenuBox, Me.SuperTabStrip2.ControlBox.CloseBox})
        Me.SuperTabStrip2.ControlBox.Visible = False
        Me.SuperTabStrip2.Controls.Add(Me.HistoryDateLabel)
        Me.SuperTabStrip2.Controls.Add(Me.HistoryEtcLabel)
        Me.SuperTabStrip2.Dock = System.Windows.Forms.DockStyle.Top
        Me.SuperTabStrip2.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabStrip2.Name = "SuperTabStrip2"
        Me.SuperTabStrip2.ReorderTabsEnabled = True
        Me.SuperTabStrip2.SelectedTabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SuperTabStrip2.SelectedTabIndex = 0
        Me.SuperTabStrip2.Size = New System.Drawing.Size(761, 26)
        Me.SuperTabStrip2.TabCloseButtonHot = Nothing
        Me.SuperTabStrip2.TabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SuperTabStrip2.TabIndex = 6
        Me.SuperTabStrip2.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.ControlContainerItem1, Me.ControlContainerItem2})
        Me.SuperTabStrip2.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Flat
        Me.SuperTabStrip2.Text = "SuperTabStrip2"
        '
        'HistoryDateLabel
        '
        Me.HistoryDateLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.HistoryDateLabel.Location = New System.Drawing.Point(96, 1)
        Me.HistoryDateLabel.Name = "HistoryDateLabel"
        Me.HistoryDateLabel.Size = New System.Drawing.Size(106, 22)
        Me.HistoryDateLabel.TabIndex = 7
        '
        'HistoryEtcLabel
        '
        Me.HistoryEtcLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.HistoryEtcLabel.Location = New System.Drawing.Point(206, 1)
        Me.HistoryEtcLabel.Name = "HistoryEtcLabel"
        Me.HistoryEtcLabel.Size = New System.Drawing.Size(73, 22)
        Me.HistoryEtcLabel.TabIndex = 8
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "캡쳐과거내역"
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = False
        Me.ControlContainerItem1.Control = Me.HistoryDateLabel
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'ControlContainerItem2
        '
        Me.ControlContainerItem2.AllowItemResize = False
        Me.ControlContainerItem2.Control = Me.HistoryEtcLabel
        Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem2.Name = "ControlContainerItem2"
        '
        'ContextMenuSpread2
        '
        Me.ContextMenuSpread2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.그림지우기ToolStripMenuItem1, Me.전체지우기ToolStripMenuItem1, Me.소견서입력ToolStripMenuItem, Me.출력ToolStripMenuItem1})
        Me.ContextMenuSpread2.Name = "ContextMenuStrip2"
        Me.ContextMenuSpread2.Size = New System.Drawing.Size(135, 92)
        '
        '그림지우기ToolStripMenuItem1
        '
        Me.그림지우기ToolStripMenuItem1.Name = "그림지우기ToolStripMenuItem1"
        Me.그림지우기ToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.그림지우기ToolStripMenuItem1.Text = "그림지우기"
        '
        '전체지우기ToolStripMenuItem1
        '
        Me.전체지우기ToolStripMenuItem1.Name = "전체지우기ToolStripMenuItem1"
        Me.전체지우기ToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.전체지우기ToolStripMenuItem1.Text = "전체지우기"
        '
        '소견서입력ToolStripMenuItem
        '
        Me.소견서입력ToolStripMenuItem.Name = "소견서입력ToolStripMenuItem"
        Me.소견서입력ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.소견서입력ToolStripMenuItem.Text = "소견서입력"
        '
        '출력ToolStripMenuItem1
        '
        Me.출력ToolStripMenuItem1.Name = "출력ToolStripMenuItem1"
        Me.출력ToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.출력ToolStripMenuItem1.Text = "출력"
        '
        'PnlButton
        '
        Me.PnlButton.Controls.Add(Me.BtnComplete)
        Me.PnlButton.Controls.Add(Me.BtnConnect)
        Me.PnlButton.Controls.Add(Me.BtnCapture)
        Me.PnlButton.Controls.Add(Me.BtnDel)
        Me.PnlButton.Controls.Add(Me.BtnSetting)
        Me.PnlButton.Controls.Add(Me.BtnFile)
        Me.PnlButton.Controls.Add(Me.BtnSogyon)
        Me.PnlButton.Controls.Add(Me.BtnSave)
        Me.PnlButton.Controls.Add(Me.BtnCancel)
        Me.PnlButton.Controls.Add(Me.BtnPrint)
        Me.PnlButton.Controls.Add(Me.BtnExit)
        Me.PnlButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlButton.Location = New System.Drawing.Point(0, 0)
        Me.PnlButton.Name = "PnlButton"
        Me.PnlButton.Size = New System.Drawing.Size(896, 39)
        Me.PnlButton.TabIndex = 7
        '
        'BtnComplete
        '
        Me.BtnComplete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnComplete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnComplete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnComplete.Location = New System.Drawing.Point(733, 4)
        Me.BtnComplete.Name = "BtnComplete"
        Me.BtnComplete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnComplete.Size = New System.Drawing.Size(70, 32)
        Me.BtnComplete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnComplete.SubItemsExpandWidth = 15
        Me.BtnComplete.Symbol = ChrW(&HF00C)
        Me.BtnComplete.SymbolColor = System.Drawing.Color.Black
        Me.BtnComplete.SymbolSize = 15.0!
        Me.BtnComplete.TabIndex = 310
        Me.BtnComplete.Text = "완료" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.BtnComplete.Tooltip = "캡쳐를 완료하여 해당 환자의 예약을 처리합니다."
        '
        'BtnConnect
        '
        Me.BtnConnect.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnConnect.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnConnect.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnConnect.Location = New System.Drawing.Point(3, 4)
        Me.BtnConnect.Name = "BtnConnect"
        Me.BtnConnect.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnConnect.Size = New System.Drawing.Size(76, 32)
        Me.BtnConnect.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnConnect.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnDisconnect})
        Me.BtnConnect.SubItemsExpandWidth = 15
        Me.BtnConnect.Symbol = ChrW(&HF1E6)
        Me.BtnConnect.SymbolSize = 14.0!
        Me.BtnConnect.TabIndex = 308
        Me.BtnConnect.Text = "연결"
        '
        'BtnDisconnect
        '
        Me.BtnDisconnect.GlobalItem = False
        Me.BtnDisconnect.Name = "BtnDisconnect"
        Me.BtnDisconnect.Text = "연결끊기"
        '
        'BtnCapture
        '
        Me.BtnCapture.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnCapture.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnCapture.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnCapture.Location = New System.Drawing.Point(85, 4)
        Me.BtnCapture.Name = "BtnCapture"
        Me.BtnCapture.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnCapture.Size = New System.Drawing.Size(80, 32)
        Me.BtnCapture.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnCapture.SubItemsExpandWidth = 15
        Me.BtnCapture.Symbol = ChrW(&HF030)
        Me.BtnCapture.SymbolSize = 15.0!
        Me.BtnCapture.TabIndex = 308
        Me.BtnCapture.Text = "캡쳐"
        '
        'BtnDel
        '
        Me.BtnDel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnDel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnDel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnDel.Location = New System.Drawing.Point(257, 4)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnDel.Size = New System.Drawing.Size(73, 32)
        Me.BtnDel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnDel.SubItemsExpandWidth = 15
        Me.BtnDel.Symbol = ChrW(&HF014)
        Me.BtnDel.SymbolSize = 15.0!
        Me.BtnDel.TabIndex = 309
        Me.BtnDel.Text = "삭제"
        '
        'BtnSetting
        '
        Me.BtnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSetting.AutoExpandOnClick = True
        Me.BtnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnSetting.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnSetting.Location = New System.Drawing.Point(494, 4)
        Me.BtnSetting.Name = "BtnSetting"
        Me.BtnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnSetting.Size = New System.Drawing.Size(75, 32)
        Me.BtnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSetting.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnCapSet, Me.BtnEtcSet1, Me.BtnEtcSet2, Me.BtnPrintSet})
        Me.BtnSetting.SubItemsExpandWidth = 15
        Me.BtnSetting.Symbol = ChrW(&HF013)
        Me.BtnSetting.SymbolSize = 15.0!
        Me.BtnSetting.TabIndex = 308
        Me.BtnSetting.Text = "설정"
        '
        'BtnCapSet
        '
        Me.BtnCapSet.GlobalItem = False
        Me.BtnCapSet.Name = "BtnCapSet"
        Me.BtnCapSet.Text = "장치설정"
        '
        'BtnEtcSet1
        '
        Me.BtnEtcSet1.GlobalItem = False
        Me.BtnEtcSet1.Name = "BtnEtcSet1"
        Me.BtnEtcSet1.Text = "기타설정1"
        '
        'BtnEtcSet2
        '
        Me.BtnEtcSet2.GlobalItem = False
        Me.BtnEtcSet2.Name = "BtnEtcSet2"
        Me.BtnEtcSet2.Text = "기타설정2"
        '
        'BtnPrintSet
        '
        Me.BtnPrintSet.GlobalItem = False
        Me.BtnPrintSet.Name = "BtnPrintSet"
        Me.BtnPrintSet.Text = "프린터설정"
        '
        'BtnFile
        '
        Me.BtnFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnFile.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnFile.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnFile.Location = New System.Drawing.Point(575, 4)
        Me.BtnFile.Name = "BtnFile"
        Me.BtnFile.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnFile.Size = New System.Drawing.Size(73, 32)
        Me.BtnFile.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnFile.SubItemsExpandWidth = 15
        Me.BtnFile.Symbol = ChrW(&HF016)
        Me.BtnFile.SymbolSize = 15.0!
        Me.BtnFile.TabIndex = 307
        Me.BtnFile.Text = "파일"
        '
        'BtnSogyon
        '
        Me.BtnSogyon.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSogyon.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnSogyon.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnSogyon.Location = New System.Drawing.Point(654, 4)
        Me.BtnSogyon.Name = "BtnSogyon"
        Me.BtnSogyon.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnSogyon.Size = New System.Drawing.Size(73, 32)
        Me.BtnSogyon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSogyon.SubItemsExpandWidth = 15
        Me.BtnSogyon.Symbol = ChrW(&HF0F0)
        Me.BtnSogyon.SymbolSize = 15.0!
        Me.BtnSogyon.TabIndex = 307
        Me.BtnSogyon.Text = "소견서"
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(171, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnSave.Size = New System.Drawing.Size(80, 32)
        Me.BtnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSave.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BtnCDWrite, Me.BtnMovieSave, Me.BtnMovieExit})
        Me.BtnSave.Symbol = ChrW(&HF0C7)
        Me.BtnSave.SymbolSize = 15.0!
        Me.BtnSave.TabIndex = 308
        Me.BtnSave.Text = "저장"
        '
        'BtnCDWrite
        '
        Me.BtnCDWrite.GlobalItem = False
        Me.BtnCDWrite.Name = "BtnCDWrite"
        Me.BtnCDWrite.Text = "CD저장"
        '
        'BtnMovieSave
        '
        Me.BtnMovieSave.GlobalItem = False
        Me.BtnMovieSave.Name = "BtnMovieSave"
        Me.BtnMovieSave.Text = "동영상저장시작"
        '
        'BtnMovieExit
        '
        Me.BtnMovieExit.GlobalItem = False
        Me.BtnMovieExit.Name = "BtnMovieExit"
        Me.BtnMovieExit.Text = "동영상저장종료"
        '
        'BtnCancel
        '
        Me.BtnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(336, 4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnCancel.Size = New System.Drawing.Size(73, 32)
        Me.BtnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnCancel.Symbol = ChrW(&HF01E)
        Me.BtnCancel.SymbolSize = 15.0!
        Me.BtnCancel.TabIndex = 307
        Me.BtnCancel.Text = "취소"
        '
        'BtnPrint
        '
        Me.BtnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnPrint.Location = New System.Drawing.Point(415, 4)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnPrint.Size = New System.Drawing.Size(73, 32)
        Me.BtnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnPrint.SubItemsExpandWidth = 15
        Me.BtnPrint.Symbol = ChrW(&HF02F)
        Me.BtnPrint.SymbolSize = 15.0!
        Me.BtnPrint.TabIndex = 306
        Me.BtnPrint.Text = "출력"
        '
        'BtnExit
        '
        Me.BtnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(809, 4)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnExit.Size = New System.Drawing.Size(83, 32)
        Me.BtnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.BtnExit.SubItemsExpandWidth = 15
        Me.BtnExit.Symbol = ChrW(&HF011)
        Me.BtnExit.SymbolColor = System.Drawing.Color.Red
        Me.BtnExit.SymbolSize = 15.0!
        Me.BtnExit.TabIndex = 305
        Me.BtnExit.Text = "종료"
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
        'PnlDaegi
        '
        Me.PnlDaegi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDaegi.Controls.Add(Me.SprYkList)
        Me.PnlDaegi.Controls.Add(Me.sTabYk)
        Me.PnlDaegi.Controls.Add(Me.PnlSearch)
        Me.PnlDaegi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDaegi.Location = New System.Drawing.Point(0, 0)
        Me.PnlDaegi.Name = "PnlDaegi"
        Me.PnlDaegi.Size = New System.Drawing.Size(368, 452)
        Me.PnlDaegi.TabIndex = 11
        '
        'SprYkList
        '
        Me.SprYkList.AccessibleDescription = "SprYkList, 내시경, Row 0, Column 0, "
        Me.SprYkList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SprYkList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprYkList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprYkList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.SprYkList.Location = New System.Drawing.Point(0, 59)
        Me.SprYkList.Name = "SprYkList"
        Me.SprYkList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprYkList_Sheet1})
        Me.SprYkList.Size = New System.Drawing.Size(366, 391)
        Me.SprYkList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.SprYkList.TabIndex = 63
        Me.SprYkList.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.Never
        Me.SprYkList.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Never
        Me.SprYkList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprYkList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprYkList.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        '
        'SprYkList_Sheet1
        '
        Me.SprYkList_Sheet1.Reset()
        Me.SprYkList_Sheet1.SheetName = "내시경"
        Me.SprYkList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprYkList_Sheet1.ColumnCount = 10
        Me.SprYkList_Sheet1.RowCount = 100
        Me.SprYkList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SprYkList_Sheet1.Cells.Get(0, 1).Locked = True
        Me.SprYkList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYkList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.SprYkList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.SprYkList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYkList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYkList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.SprYkList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.SprYkList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYkList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "예약종류"
        Me.SprYkList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.SprYkList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.SprYkList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.SprYkList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "예약일시"
        Me.SprYkList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "예약시간"
        Me.SprYkList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "진료실"
        Me.SprYkList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "예약자"
        Me.SprYkList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "ykauto"
        Me.SprYkList_Sheet1.ColumnHeader.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprYkList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "예약사유"
        Me.SprYkList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYkList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.SprYkList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.SprYkList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYkList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.Columns.Get(0).Label = "예약종류"
        Me.SprYkList_Sheet1.Columns.Get(0).Locked = True
        Me.SprYkList_Sheet1.Columns.Get(0).Tag = "예약종류"
        Me.SprYkList_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.SprYkList_Sheet1.Columns.Get(1).Locked = True
        Me.SprYkList_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.SprYkList_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.SprYkList_Sheet1.Columns.Get(2).Locked = True
        Me.SprYkList_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.SprYkList_Sheet1.Columns.Get(3).Label = "유형"
        Me.SprYkList_Sheet1.Columns.Get(3).Locked = True
        Me.SprYkList_Sheet1.Columns.Get(3).Tag = "유형"
        Me.SprYkList_Sheet1.Columns.Get(3).Width = 30.0!
        Me.SprYkList_Sheet1.Columns.Get(4).Label = "예약일시"
        Me.SprYkList_Sheet1.Columns.Get(4).Locked = True
        Me.SprYkList_Sheet1.Columns.Get(4).Width = 80.0!
        Me.SprYkList_Sheet1.Columns.Get(5).Label = "예약시간"
        Me.SprYkList_Sheet1.Columns.Get(5).Locked = True
        Me.SprYkList_Sheet1.Columns.Get(6).Label = "진료실"
        Me.SprYkList_Sheet1.Columns.Get(6).Locked = True
        Me.SprYkList_Sheet1.Columns.Get(6).Width = 50.0!
        Me.SprYkList_Sheet1.Columns.Get(7).Label = "예약자"
        Me.SprYkList_Sheet1.Columns.Get(7).Locked = True
        Me.SprYkList_Sheet1.Columns.Get(8).Label = "ykauto"
        Me.SprYkList_Sheet1.Columns.Get(8).Tag = "ykauto"
        Me.SprYkList_Sheet1.Columns.Get(8).Visible = False
        Me.SprYkList_Sheet1.Columns.Get(9).Label = "예약사유"
        Me.SprYkList_Sheet1.Columns.Get(9).Locked = True
        Me.SprYkList_Sheet1.Columns.Get(9).Tag = "sayu"
        Me.SprYkList_Sheet1.Columns.Get(9).Width = 550.0!
        Me.SprYkList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYkList_Sheet1.DefaultStyle.Locked = True
        Me.SprYkList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SprYkList_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYkList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYkList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.SprYkList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.SprYkList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYkList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYkList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.SprYkList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.SprYkList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYkList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprYkList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYkList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.SprYkList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.SprYkList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYkList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.RowHeader.Visible = False
        Me.SprYkList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprYkList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprYkList_Sheet1.SheetCornerStyle.Locked = False
        Me.SprYkList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.SprYkList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprYkList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprYkList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sTabYk
        '
        Me.sTabYk.AutoSelectAttachedControl = False
        '
        '
        '
        Me.sTabYk.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sTabYk.ContainerControlProcessDialogKey = True
        '
        '
        '
        Me.sTabYk.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.sTabYk.ControlBox.MenuBox.Name = ""
        Me.sTabYk.ControlBox.Name = ""
        Me.sTabYk.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabYk.ControlBox.MenuBox, Me.sTabYk.ControlBox.CloseBox})
        Me.sTabYk.ControlBox.Visible = False
        Me.sTabYk.Controls.Add(Me.BtnReservelist)
        Me.sTabYk.Dock = System.Windows.Forms.DockStyle.Top
        Me.sTabYk.Location = New System.Drawing.Point(0, 32)
        Me.sTabYk.Name = "sTabYk"
        Me.sTabYk.ReorderTabsEnabled = True
        Me.sTabYk.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTabYk.SelectedTabIndex = 0
        Me.sTabYk.Size = New System.Drawing.Size(366, 27)
        Me.sTabYk.TabCloseButtonHot = Nothing
        Me.sTabYk.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabYk.TabIndex = 62
        Me.sTabYk.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.StabEndo, Me.StabEndoComplete, Me.ControlContainerItem3})
        Me.sTabYk.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Flat
        Me.sTabYk.Text = "초음파"
        '
        'BtnReservelist
        '
        Me.BtnReservelist.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnReservelist.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnReservelist.Location = New System.Drawing.Point(242, 1)
        Me.BtnReservelist.Name = "BtnReservelist"
        Me.BtnReservelist.Size = New System.Drawing.Size(75, 23)
        Me.BtnReservelist.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnReservelist.TabIndex = 0
        Me.BtnReservelist.Text = "예약현황"
        '
        'StabEndo
        '
        Me.StabEndo.FixedTabSize = New System.Drawing.Size(105, 0)
        Me.StabEndo.GlobalItem = False
        Me.StabEndo.Name = "StabEndo"
        Me.StabEndo.Text = "예약환자리스트"
        Me.StabEndo.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'StabEndoComplete
        '
        Me.StabEndoComplete.GlobalItem = False
        Me.StabEndoComplete.Name = "StabEndoComplete"
        Me.StabEndoComplete.Text = "예약완료환자리스트"
        '
        'ControlContainerItem3
        '
        Me.ControlContainerItem3.AllowItemResize = False
        Me.ControlContainerItem3.Control = Me.BtnReservelist
        Me.ControlContainerItem3.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem3.Name = "ControlContainerItem3"
        '
        'PnlSearch
        '
        Me.PnlSearch.Controls.Add(Me.Label1)
        Me.PnlSearch.Controls.Add(Me.BtnSearch)
        Me.PnlSearch.Controls.Add(Me.TxtSearch)
        Me.PnlSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSearch.Location = New System.Drawing.Point(0, 0)
        Me.PnlSearch.Name = "PnlSearch"
        Me.PnlSearch.Size = New System.Drawing.Size(366, 32)
        Me.PnlSearch.TabIndex = 64
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(11, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "검색(예약번호 혹은 수진자명)"
        '
        'BtnSearch
        '
        Me.BtnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnSearch.Location = New System.Drawing.Point(289, 4)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(58, 23)
        Me.BtnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSearch.Symbol = ChrW(&HF002)
        Me.BtnSearch.SymbolSize = 10.0!
        Me.BtnSearch.TabIndex = 0
        Me.BtnSearch.Text = "조회"
        Me.BtnSearch.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'TxtSearch
        '
        '
        '
        '
        Me.TxtSearch.Border.Class = "TextBoxBorder"
        Me.TxtSearch.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtSearch.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.TxtSearch.Location = New System.Drawing.Point(200, 5)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.PreventEnterBeep = True
        Me.TxtSearch.Size = New System.Drawing.Size(83, 21)
        Me.TxtSearch.TabIndex = 2
        '
        'PnlHyun
        '
        Me.PnlHyun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlHyun.Controls.Add(Me.SprCap1)
        Me.PnlHyun.Controls.Add(Me.SuperTabStrip3)
        Me.PnlHyun.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlHyun.Location = New System.Drawing.Point(763, 0)
        Me.PnlHyun.Name = "PnlHyun"
        Me.PnlHyun.Size = New System.Drawing.Size(501, 409)
        Me.PnlHyun.TabIndex = 12
        '
        'SprCap1
        '
        Me.SprCap1.AccessibleDescription = "SprCap1, Sheet1, Row 0, Column 0, "
        Me.SprCap1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SprCap1.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprCap1.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprCap1.HorizontalScrollBar.Renderer = FlatScrollBarRenderer7
        Me.SprCap1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.SprCap1.Location = New System.Drawing.Point(0, 26)
        Me.SprCap1.Name = "SprCap1"
        Me.SprCap1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprCap1_Sheet1})
        Me.SprCap1.Size = New System.Drawing.Size(499, 381)
        Me.SprCap1.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.SprCap1.TabIndex = 4
        Me.SprCap1.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprCap1.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprCap1.VerticalScrollBar.Renderer = FlatScrollBarRenderer8
        Me.SprCap1.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'SprCap1_Sheet1
        '
        Me.SprCap1_Sheet1.Reset()
        Me.SprCap1_Sheet1.SheetName = "Sheet1"
        Me.SprCap1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprCap1_Sheet1.ColumnCount = 5
        Me.SprCap1_Sheet1.RowCount = 20
        Me.SprCap1_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SprCap1_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap1_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.SprCap1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.SprCap1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap1_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap1_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.SprCap1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.SprCap1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap1_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap1_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.SprCap1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.SprCap1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap1_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.ColumnHeader.Visible = False
        Me.SprCap1_Sheet1.Columns.Get(0).Locked = True
        Me.SprCap1_Sheet1.Columns.Get(0).Width = 100.0!
        Me.SprCap1_Sheet1.Columns.Get(1).Locked = True
        Me.SprCap1_Sheet1.Columns.Get(1).Width = 100.0!
        Me.SprCap1_Sheet1.Columns.Get(2).Locked = True
        Me.SprCap1_Sheet1.Columns.Get(2).Width = 100.0!
        Me.SprCap1_Sheet1.Columns.Get(3).Locked = True
        Me.SprCap1_Sheet1.Columns.Get(3).Width = 100.0!
        Me.SprCap1_Sheet1.Columns.Get(4).Locked = True
        Me.SprCap1_Sheet1.Columns.Get(4).Width = 100.0!
        Me.SprCap1_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.DefaultStyle.Locked = False
        Me.SprCap1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SprCap1_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap1_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.SprCap1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.SprCap1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap1_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap1_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.SprCap1_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.SprCap1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap1_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprCap1_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap1_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.SprCap1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.SprCap1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap1_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.RowHeader.Visible = False
        Me.SprCap1_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCap1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCap1_Sheet1.SheetCornerStyle.Locked = False
        Me.SprCap1_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.SprCap1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCap1_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.SprCap1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabStrip3
        '
        Me.SuperTabStrip3.AutoSelectAttachedControl = False
        '
        '
        '
        Me.SuperTabStrip3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SuperTabStrip3.ContainerControlProcessDialogKey = True
        '
        '
        '
        Me.SuperTabStrip3.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabStrip3.ControlBox.MenuBox.Name = ""
        Me.SuperTabStrip3.ControlBox.Name = ""
        Me.SuperTabStrip3.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabStrip3.ControlBox.MenuBox, Me.SuperTabStrip3.ControlBox.CloseBox})
        Me.SuperTabStrip3.ControlBox.Visible = False
        Me.SuperTabStrip3.Dock = System.Windows.Forms.DockStyle.Top
        Me.SuperTabStrip3.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabStrip3.Name = "SuperTabStrip3"
        Me.SuperTabStrip3.ReorderTabsEnabled = True
        Me.SuperTabStrip3.SelectedTabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SuperTabStrip3.SelectedTabIndex = 0
        Me.SuperTabStrip3.Size = New System.Drawing.Size(499, 26)
        Me.SuperTabStrip3.TabCloseButtonHot = Nothing
        Me.SuperTabStrip3.TabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SuperTabStrip3.TabIndex = 6
        Me.SuperTabStrip3.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem2})
        Me.SuperTabStrip3.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Flat
        Me.SuperTabStrip3.Text = "SuperTabStrip3"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "캡쳐현재내역"
        '
        'ContextMenuSpread1
        '
        Me.ContextMenuSpread1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.그림지우기ToolStripMenuItem, Me.전체지우기ToolStripMenuItem, Me.출력ToolStripMenuItem})
        Me.ContextMenuSpread1.Name = "ContextMenuStrip1"
        Me.ContextMenuSpread1.Size = New System.Drawing.Size(135, 70)
        '
        '그림지우기ToolStripMenuItem
        '
        Me.그림지우기ToolStripMenuItem.Name = "그림지우기ToolStripMenuItem"
        Me.그림지우기ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.그림지우기ToolStripMenuItem.Text = "그림지우기"
        '
        '전체지우기ToolStripMenuItem
        '
        Me.전체지우기ToolStripMenuItem.Name = "전체지우기ToolStripMenuItem"
        Me.전체지우기ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.전체지우기ToolStripMenuItem.Text = "전체지우기"
        '
        '출력ToolStripMenuItem
        '
        Me.출력ToolStripMenuItem.Name = "출력ToolStripMenuItem"
        Me.출력ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.출력ToolStripMenuItem.Text = "출력"
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.FixedTabSize = New System.Drawing.Size(60, 0)
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "초음파"
        Me.SuperTabItem3.TextAlignment = DevComponents.DotNetBar.eItemAlignment.Near
        '
        'SerialPort1
        '
        Me.SerialPort1.DtrEnable = True
        Me.SerialPort1.PortName = "COM9"
        Me.SerialPort1.RtsEnable = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'PnlBottom
        '
        Me.PnlBottom.Controls.Add(Me.PnlKwa)
        Me.PnlBottom.Controls.Add(Me.PnlHyun)
        Me.PnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlBottom.Location = New System.Drawing.Point(0, 452)
        Me.PnlBottom.Name = "PnlBottom"
        Me.PnlBottom.Size = New System.Drawing.Size(1264, 409)
        Me.PnlBottom.TabIndex = 64
        '
        'PnlRight
        '
        Me.PnlRight.Controls.Add(Me.PnlCam)
        Me.PnlRight.Controls.Add(Me.PnlButton)
        Me.PnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlRight.Location = New System.Drawing.Point(368, 0)
        Me.PnlRight.Name = "PnlRight"
        Me.PnlRight.Size = New System.Drawing.Size(896, 452)
        Me.PnlRight.TabIndex = 64
        '
        'FrmEMRCapture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 861)
        Me.Controls.Add(Me.PnlDaegi)
        Me.Controls.Add(Me.PnlRight)
        Me.Controls.Add(Me.PnlBottom)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRCapture"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "영상지원실"
        Me.PnlCam.ResumeLayout(False)
        Me.PnlCam.PerformLayout()
        CType(Me.DtpYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCap.ResumeLayout(False)
        Me.PnlKwa.ResumeLayout(False)
        CType(Me.SprCap3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprCap3_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprCap2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprCap2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabStrip2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabStrip2.ResumeLayout(False)
        Me.ContextMenuSpread2.ResumeLayout(False)
        Me.PnlButton.ResumeLayout(False)
        Me.PnlDaegi.ResumeLayout(False)
        CType(Me.SprYkList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprYkList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sTabYk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTabYk.ResumeLayout(False)
        Me.PnlSearch.ResumeLayout(False)
        Me.PnlSearch.PerformLayout()
        Me.PnlHyun.ResumeLayout(False)
        CType(Me.SprCap1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprCap1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabStrip3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuSpread1.ResumeLayout(False)
        Me.PnlBottom.ResumeLayout(False)
        Me.PnlRight.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
