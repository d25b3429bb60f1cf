<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEMRCapSogyon
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRCapSogyon))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DtpYmd = New System.Windows.Forms.DateTimePicker()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TxtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtHospital = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtNai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtYoyangno = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtJumin = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.TxtCaymd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtDoctor = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.TxtMyonheo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtYeonNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PnlText = New System.Windows.Forms.Panel()
        Me.PnlSogyon = New System.Windows.Forms.Panel()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.TxtSogyon = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CmdSogyonFind = New DevComponents.DotNetBar.ButtonX()
        Me.PnlBigo = New System.Windows.Forms.Panel()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.TxtBigo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.BtnSave = New DevComponents.DotNetBar.ButtonX()
        Me.CmdQry = New DevComponents.DotNetBar.ButtonX()
        Me.BtnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.BtnExit = New DevComponents.DotNetBar.ButtonX()
        Me.BtnDel = New DevComponents.DotNetBar.ButtonX()
        Me.BtnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PnlImages = New System.Windows.Forms.Panel()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LblSogyon6 = New DevComponents.DotNetBar.LabelX()
        Me.ImgSogyon1 = New System.Windows.Forms.PictureBox()
        Me.LblSogyon5 = New DevComponents.DotNetBar.LabelX()
        Me.ImgSogyon2 = New System.Windows.Forms.PictureBox()
        Me.LblSogyon4 = New DevComponents.DotNetBar.LabelX()
        Me.ImgSogyon3 = New System.Windows.Forms.PictureBox()
        Me.LblSogyon3 = New DevComponents.DotNetBar.LabelX()
        Me.ImgSogyon4 = New System.Windows.Forms.PictureBox()
        Me.LblSogyon2 = New DevComponents.DotNetBar.LabelX()
        Me.ImgSogyon5 = New System.Windows.Forms.PictureBox()
        Me.LblSogyon1 = New DevComponents.DotNetBar.LabelX()
        Me.ImgSogyon6 = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.SprSo = New FarPoint.Win.Spread.FpSpread()
        Me.SprSo_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlText.SuspendLayout()
        Me.PnlSogyon.SuspendLayout()
        Me.PnlBigo.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.PnlImages.SuspendLayout()
        CType(Me.ImgSogyon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgSogyon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgSogyon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgSogyon4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgSogyon5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgSogyon6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.SprSo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprSo_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.DtpYmd)
        Me.Panel1.Controls.Add(Me.cmbJinchal)
        Me.Panel1.Controls.Add(Me.TxtSex)
        Me.Panel1.Controls.Add(Me.TxtHospital)
        Me.Panel1.Controls.Add(Me.TxtNai)
        Me.Panel1.Controls.Add(Me.TxtYoyangno)
        Me.Panel1.Controls.Add(Me.TxtJumin)
        Me.Panel1.Controls.Add(Me.LabelX12)
        Me.Panel1.Controls.Add(Me.LabelX11)
        Me.Panel1.Controls.Add(Me.LabelX10)
        Me.Panel1.Controls.Add(Me.LabelX9)
        Me.Panel1.Controls.Add(Me.LabelX8)
        Me.Panel1.Controls.Add(Me.LabelX7)
        Me.Panel1.Controls.Add(Me.TxtCaymd)
        Me.Panel1.Controls.Add(Me.TxtDoctor)
        Me.Panel1.Controls.Add(Me.TxtSuname)
        Me.Panel1.Controls.Add(Me.LabelX6)
        Me.Panel1.Controls.Add(Me.LabelX5)
        Me.Panel1.Controls.Add(Me.LabelX4)
        Me.Panel1.Controls.Add(Me.TxtMyonheo)
        Me.Panel1.Controls.Add(Me.TxtYeonNo)
        Me.Panel1.Controls.Add(Me.LabelX3)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(441, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(790, 100)
        Me.Panel1.TabIndex = 4
        '
        'DtpYmd
        '
        Me.DtpYmd.Location = New System.Drawing.Point(615, 70)
        Me.DtpYmd.Name = "DtpYmd"
        Me.DtpYmd.Size = New System.Drawing.Size(108, 21)
        Me.DtpYmd.TabIndex = 23
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 16
        Me.cmbJinchal.Location = New System.Drawing.Point(70, 70)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(99, 22)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 22
        '
        'TxtSex
        '
        '
        '
        '
        Me.TxtSex.Border.Class = "TextBoxBorder"
        Me.TxtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtSex.Location = New System.Drawing.Point(710, 12)
        Me.TxtSex.Name = "TxtSex"
        Me.TxtSex.PreventEnterBeep = True
        Me.TxtSex.ReadOnly = True
        Me.TxtSex.Size = New System.Drawing.Size(46, 21)
        Me.TxtSex.TabIndex = 21
        '
        'TxtHospital
        '
        '
        '
        '
        Me.TxtHospital.Border.Class = "TextBoxBorder"
        Me.TxtHospital.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtHospital.Location = New System.Drawing.Point(615, 41)
        Me.TxtHospital.Name = "TxtHospital"
        Me.TxtHospital.PreventEnterBeep = True
        Me.TxtHospital.ReadOnly = True
        Me.TxtHospital.Size = New System.Drawing.Size(169, 21)
        Me.TxtHospital.TabIndex = 20
        '
        'TxtNai
        '
        '
        '
        '
        Me.TxtNai.Border.Class = "TextBoxBorder"
        Me.TxtNai.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtNai.Location = New System.Drawing.Point(615, 12)
        Me.TxtNai.Name = "TxtNai"
        Me.TxtNai.PreventEnterBeep = True
        Me.TxtNai.ReadOnly = True
        Me.TxtNai.Size = New System.Drawing.Size(46, 21)
        Me.TxtNai.TabIndex = 19
        '
        'TxtYoyangno
        '
        '
        '
        '
        Me.TxtYoyangno.Border.Class = "TextBoxBorder"
        Me.TxtYoyangno.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtYoyangno.Location = New System.Drawing.Point(441, 41)
        Me.TxtYoyangno.Name = "TxtYoyangno"
        Me.TxtYoyangno.PreventEnterBeep = True
        Me.TxtYoyangno.ReadOnly = True
        Me.TxtYoyangno.Size = New System.Drawing.Size(100, 21)
        Me.TxtYoyangno.TabIndex = 18
        '
        'TxtJumin
        '
        '
        '
        '
        Me.TxtJumin.Border.Class = "TextBoxBorder"
        Me.TxtJumin.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtJumin.Location = New System.Drawing.Point(441, 12)
        Me.TxtJumin.Name = "TxtJumin"
        Me.TxtJumin.PreventEnterBeep = True
        Me.TxtJumin.ReadOnly = True
        Me.TxtJumin.Size = New System.Drawing.Size(100, 21)
        Me.TxtJumin.TabIndex = 17
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(550, 70)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(60, 23)
        Me.LabelX12.TabIndex = 16
        Me.LabelX12.Text = "출력일자"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Location = New System.Drawing.Point(550, 41)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(60, 23)
        Me.LabelX11.TabIndex = 15
        Me.LabelX11.Text = "병원명칭"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(671, 12)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(33, 23)
        Me.LabelX10.TabIndex = 14
        Me.LabelX10.Text = "성별"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(550, 12)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(60, 23)
        Me.LabelX9.TabIndex = 13
        Me.LabelX9.Text = "나이"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(375, 41)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(60, 23)
        Me.LabelX8.TabIndex = 12
        Me.LabelX8.Text = "요양기호"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(375, 12)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(60, 23)
        Me.LabelX7.TabIndex = 11
        Me.LabelX7.Text = "생년월일"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TxtCaymd
        '
        '
        '
        '
        Me.TxtCaymd.Border.Class = "TextBoxBorder"
        Me.TxtCaymd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCaymd.Location = New System.Drawing.Point(252, 70)
        Me.TxtCaymd.Name = "TxtCaymd"
        Me.TxtCaymd.PreventEnterBeep = True
        Me.TxtCaymd.ReadOnly = True
        Me.TxtCaymd.Size = New System.Drawing.Size(133, 21)
        Me.TxtCaymd.TabIndex = 10
        '
        'TxtDoctor
        '
        '
        '
        '
        Me.TxtDoctor.Border.Class = "TextBoxBorder"
        Me.TxtDoctor.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtDoctor.Location = New System.Drawing.Point(252, 41)
        Me.TxtDoctor.Name = "TxtDoctor"
        Me.TxtDoctor.PreventEnterBeep = True
        Me.TxtDoctor.ReadOnly = True
        Me.TxtDoctor.Size = New System.Drawing.Size(100, 21)
        Me.TxtDoctor.TabIndex = 9
        '
        'TxtSuname
        '
        '
        '
        '
        Me.TxtSuname.Border.Class = "TextBoxBorder"
        Me.TxtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtSuname.Location = New System.Drawing.Point(252, 12)
        Me.TxtSuname.Name = "TxtSuname"
        Me.TxtSuname.PreventEnterBeep = True
        Me.TxtSuname.ReadOnly = True
        Me.TxtSuname.Size = New System.Drawing.Size(100, 21)
        Me.TxtSuname.TabIndex = 8
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(186, 70)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(60, 23)
        Me.LabelX6.TabIndex = 7
        Me.LabelX6.Text = "캡쳐일자"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(186, 41)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(60, 23)
        Me.LabelX5.TabIndex = 6
        Me.LabelX5.Text = "의사성명"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(186, 12)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(60, 23)
        Me.LabelX4.TabIndex = 5
        Me.LabelX4.Text = "수진자명"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TxtMyonheo
        '
        '
        '
        '
        Me.TxtMyonheo.Border.Class = "TextBoxBorder"
        Me.TxtMyonheo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtMyonheo.Location = New System.Drawing.Point(70, 41)
        Me.TxtMyonheo.Name = "TxtMyonheo"
        Me.TxtMyonheo.PreventEnterBeep = True
        Me.TxtMyonheo.ReadOnly = True
        Me.TxtMyonheo.Size = New System.Drawing.Size(54, 21)
        Me.TxtMyonheo.TabIndex = 4
        '
        'TxtYeonNo
        '
        '
        '
        '
        Me.TxtYeonNo.Border.Class = "TextBoxBorder"
        Me.TxtYeonNo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtYeonNo.Location = New System.Drawing.Point(70, 12)
        Me.TxtYeonNo.Name = "TxtYeonNo"
        Me.TxtYeonNo.PreventEnterBeep = True
        Me.TxtYeonNo.ReadOnly = True
        Me.TxtYeonNo.Size = New System.Drawing.Size(100, 21)
        Me.TxtYeonNo.TabIndex = 3
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(3, 70)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(60, 23)
        Me.LabelX3.TabIndex = 2
        Me.LabelX3.Text = "담당의사"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(3, 41)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(60, 23)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "면허번호"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(3, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(60, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "연  번 호"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PnlText)
        Me.Panel2.Controls.Add(Me.Panel7)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(228, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(560, 459)
        Me.Panel2.TabIndex = 5
        '
        'PnlText
        '
        Me.PnlText.Controls.Add(Me.PnlSogyon)
        Me.PnlText.Controls.Add(Me.PnlBigo)
        Me.PnlText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlText.Location = New System.Drawing.Point(0, 0)
        Me.PnlText.Name = "PnlText"
        Me.PnlText.Size = New System.Drawing.Size(460, 457)
        Me.PnlText.TabIndex = 318
        '
        'PnlSogyon
        '
        Me.PnlSogyon.Controls.Add(Me.LabelX14)
        Me.PnlSogyon.Controls.Add(Me.TxtSogyon)
        Me.PnlSogyon.Controls.Add(Me.CmdSogyonFind)
        Me.PnlSogyon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSogyon.Location = New System.Drawing.Point(0, 0)
        Me.PnlSogyon.Name = "PnlSogyon"
        Me.PnlSogyon.Size = New System.Drawing.Size(460, 331)
        Me.PnlSogyon.TabIndex = 10
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Location = New System.Drawing.Point(3, 5)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(60, 20)
        Me.LabelX14.TabIndex = 4
        Me.LabelX14.Text = "소견내용"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TxtSogyon
        '
        Me.TxtSogyon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TxtSogyon.Border.Class = "TextBoxBorder"
        Me.TxtSogyon.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtSogyon.Location = New System.Drawing.Point(3, 26)
        Me.TxtSogyon.Multiline = True
        Me.TxtSogyon.Name = "TxtSogyon"
        Me.TxtSogyon.PreventEnterBeep = True
        Me.TxtSogyon.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSogyon.Size = New System.Drawing.Size(453, 303)
        Me.TxtSogyon.TabIndex = 5
        '
        'CmdSogyonFind
        '
        Me.CmdSogyonFind.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdSogyonFind.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.CmdSogyonFind.Location = New System.Drawing.Point(69, 4)
        Me.CmdSogyonFind.Name = "CmdSogyonFind"
        Me.CmdSogyonFind.Size = New System.Drawing.Size(34, 20)
        Me.CmdSogyonFind.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdSogyonFind.Symbol = ChrW(&HF00C)
        Me.CmdSogyonFind.SymbolSize = 15.0!
        Me.CmdSogyonFind.TabIndex = 6
        Me.CmdSogyonFind.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Center
        '
        'PnlBigo
        '
        Me.PnlBigo.Controls.Add(Me.LabelX15)
        Me.PnlBigo.Controls.Add(Me.TxtBigo)
        Me.PnlBigo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlBigo.Location = New System.Drawing.Point(0, 331)
        Me.PnlBigo.Name = "PnlBigo"
        Me.PnlBigo.Size = New System.Drawing.Size(460, 126)
        Me.PnlBigo.TabIndex = 9
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Location = New System.Drawing.Point(5, 6)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(60, 20)
        Me.LabelX15.TabIndex = 7
        Me.LabelX15.Text = "비    고"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TxtBigo
        '
        Me.TxtBigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TxtBigo.Border.Class = "TextBoxBorder"
        Me.TxtBigo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtBigo.Location = New System.Drawing.Point(3, 29)
        Me.TxtBigo.Multiline = True
        Me.TxtBigo.Name = "TxtBigo"
        Me.TxtBigo.PreventEnterBeep = True
        Me.TxtBigo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtBigo.Size = New System.Drawing.Size(453, 86)
        Me.TxtBigo.TabIndex = 8
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.BtnSave)
        Me.Panel7.Controls.Add(Me.CmdQry)
        Me.Panel7.Controls.Add(Me.BtnPrint)
        Me.Panel7.Controls.Add(Me.BtnExit)
        Me.Panel7.Controls.Add(Me.BtnDel)
        Me.Panel7.Controls.Add(Me.BtnCancel)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(460, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(98, 457)
        Me.Panel7.TabIndex = 317
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(5, 26)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnSave.Size = New System.Drawing.Size(80, 32)
        Me.BtnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSave.Symbol = ChrW(&HF0C7)
        Me.BtnSave.SymbolSize = 15.0!
        Me.BtnSave.TabIndex = 311
        Me.BtnSave.Text = "저장"
        '
        'CmdQry
        '
        Me.CmdQry.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdQry.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.CmdQry.Location = New System.Drawing.Point(3, 306)
        Me.CmdQry.Name = "CmdQry"
        Me.CmdQry.Size = New System.Drawing.Size(44, 23)
        Me.CmdQry.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdQry.Symbol = ChrW(&HF0A4)
        Me.CmdQry.TabIndex = 316
        '
        'BtnPrint
        '
        Me.BtnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnPrint.Location = New System.Drawing.Point(5, 64)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnPrint.Size = New System.Drawing.Size(80, 32)
        Me.BtnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnPrint.Symbol = ChrW(&HF02F)
        Me.BtnPrint.SymbolSize = 15.0!
        Me.BtnPrint.TabIndex = 312
        Me.BtnPrint.Text = "출력"
        '
        'BtnExit
        '
        Me.BtnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(5, 178)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnExit.Size = New System.Drawing.Size(80, 32)
        Me.BtnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnExit.Symbol = ChrW(&HF011)
        Me.BtnExit.SymbolColor = System.Drawing.Color.Red
        Me.BtnExit.SymbolSize = 15.0!
        Me.BtnExit.TabIndex = 315
        Me.BtnExit.Text = "종료"
        '
        'BtnDel
        '
        Me.BtnDel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnDel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnDel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnDel.Location = New System.Drawing.Point(5, 102)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnDel.Size = New System.Drawing.Size(80, 32)
        Me.BtnDel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnDel.Symbol = ChrW(&HF014)
        Me.BtnDel.SymbolSize = 15.0!
        Me.BtnDel.TabIndex = 313
        Me.BtnDel.Text = "삭제"
        '
        'BtnCancel
        '
        Me.BtnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(5, 140)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnCancel.Size = New System.Drawing.Size(80, 32)
        Me.BtnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnCancel.Symbol = ChrW(&HF01E)
        Me.BtnCancel.SymbolSize = 15.0!
        Me.BtnCancel.TabIndex = 314
        Me.BtnCancel.Text = "취소"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(441, 100)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(790, 461)
        Me.Panel3.TabIndex = 5
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel2)
        Me.Panel6.Controls.Add(Me.PnlImages)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(788, 459)
        Me.Panel6.TabIndex = 24
        '
        'PnlImages
        '
        Me.PnlImages.Controls.Add(Me.LabelX13)
        Me.PnlImages.Controls.Add(Me.LblSogyon6)
        Me.PnlImages.Controls.Add(Me.ImgSogyon1)
        Me.PnlImages.Controls.Add(Me.LblSogyon5)
        Me.PnlImages.Controls.Add(Me.ImgSogyon2)
        Me.PnlImages.Controls.Add(Me.LblSogyon4)
        Me.PnlImages.Controls.Add(Me.ImgSogyon3)
        Me.PnlImages.Controls.Add(Me.LblSogyon3)
        Me.PnlImages.Controls.Add(Me.ImgSogyon4)
        Me.PnlImages.Controls.Add(Me.LblSogyon2)
        Me.PnlImages.Controls.Add(Me.ImgSogyon5)
        Me.PnlImages.Controls.Add(Me.LblSogyon1)
        Me.PnlImages.Controls.Add(Me.ImgSogyon6)
        Me.PnlImages.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlImages.Location = New System.Drawing.Point(0, 0)
        Me.PnlImages.Name = "PnlImages"
        Me.PnlImages.Size = New System.Drawing.Size(228, 459)
        Me.PnlImages.TabIndex = 23
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(3, 3)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(60, 23)
        Me.LabelX13.TabIndex = 3
        Me.LabelX13.Text = "Findings"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LblSogyon6
        '
        Me.LblSogyon6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSogyon6.Location = New System.Drawing.Point(121, 344)
        Me.LblSogyon6.Name = "LblSogyon6"
        Me.LblSogyon6.Size = New System.Drawing.Size(100, 23)
        Me.LblSogyon6.TabIndex = 22
        Me.LblSogyon6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ImgSogyon1
        '
        Me.ImgSogyon1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgSogyon1.Location = New System.Drawing.Point(15, 32)
        Me.ImgSogyon1.Name = "ImgSogyon1"
        Me.ImgSogyon1.Size = New System.Drawing.Size(100, 80)
        Me.ImgSogyon1.TabIndex = 4
        Me.ImgSogyon1.TabStop = False
        '
        'LblSogyon5
        '
        Me.LblSogyon5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSogyon5.Location = New System.Drawing.Point(15, 344)
        Me.LblSogyon5.Name = "LblSogyon5"
        Me.LblSogyon5.Size = New System.Drawing.Size(100, 23)
        Me.LblSogyon5.TabIndex = 21
        Me.LblSogyon5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ImgSogyon2
        '
        Me.ImgSogyon2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgSogyon2.Location = New System.Drawing.Point(121, 32)
        Me.ImgSogyon2.Name = "ImgSogyon2"
        Me.ImgSogyon2.Size = New System.Drawing.Size(100, 80)
        Me.ImgSogyon2.TabIndex = 5
        Me.ImgSogyon2.TabStop = False
        '
        'LblSogyon4
        '
        Me.LblSogyon4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSogyon4.Location = New System.Drawing.Point(121, 231)
        Me.LblSogyon4.Name = "LblSogyon4"
        Me.LblSogyon4.Size = New System.Drawing.Size(100, 23)
        Me.LblSogyon4.TabIndex = 20
        Me.LblSogyon4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ImgSogyon3
        '
        Me.ImgSogyon3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgSogyon3.Location = New System.Drawing.Point(15, 145)
        Me.ImgSogyon3.Name = "ImgSogyon3"
        Me.ImgSogyon3.Size = New System.Drawing.Size(100, 80)
        Me.ImgSogyon3.TabIndex = 6
        Me.ImgSogyon3.TabStop = False
        '
        'LblSogyon3
        '
        Me.LblSogyon3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSogyon3.Location = New System.Drawing.Point(15, 231)
        Me.LblSogyon3.Name = "LblSogyon3"
        Me.LblSogyon3.Size = New System.Drawing.Size(100, 23)
        Me.LblSogyon3.TabIndex = 19
        Me.LblSogyon3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ImgSogyon4
        '
        Me.ImgSogyon4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgSogyon4.Location = New System.Drawing.Point(121, 145)
        Me.ImgSogyon4.Name = "ImgSogyon4"
        Me.ImgSogyon4.Size = New System.Drawing.Size(100, 80)
        Me.ImgSogyon4.TabIndex = 7
        Me.ImgSogyon4.TabStop = False
        '
        'LblSogyon2
        '
        Me.LblSogyon2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSogyon2.Location = New System.Drawing.Point(121, 118)
        Me.LblSogyon2.Name = "LblSogyon2"
        Me.LblSogyon2.Size = New System.Drawing.Size(100, 23)
        Me.LblSogyon2.TabIndex = 18
        Me.LblSogyon2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ImgSogyon5
        '
        Me.ImgSogyon5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgSogyon5.Location = New System.Drawing.Point(15, 258)
        Me.ImgSogyon5.Name = "ImgSogyon5"
        Me.ImgSogyon5.Size = New System.Drawing.Size(100, 80)
        Me.ImgSogyon5.TabIndex = 13
        Me.ImgSogyon5.TabStop = False
        '
        'LblSogyon1
        '
        Me.LblSogyon1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSogyon1.Location = New System.Drawing.Point(15, 118)
        Me.LblSogyon1.Name = "LblSogyon1"
        Me.LblSogyon1.Size = New System.Drawing.Size(100, 23)
        Me.LblSogyon1.TabIndex = 17
        Me.LblSogyon1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ImgSogyon6
        '
        Me.ImgSogyon6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgSogyon6.Location = New System.Drawing.Point(121, 258)
        Me.ImgSogyon6.Name = "ImgSogyon6"
        Me.ImgSogyon6.Size = New System.Drawing.Size(100, 80)
        Me.ImgSogyon6.TabIndex = 14
        Me.ImgSogyon6.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.SprSo)
        Me.Panel4.Controls.Add(Me.LabelX17)
        Me.Panel4.Controls.Add(Me.LabelX16)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(441, 561)
        Me.Panel4.TabIndex = 10
        '
        'SprSo
        '
        Me.SprSo.AccessibleDescription = "SprSo, Sheet1, Row 0, Column 0, "
        Me.SprSo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SprSo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SprSo.FocusRenderer = FocusIndicatorRenderer1
        Me.SprSo.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprSo.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprSo.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.SprSo.HorizontalScrollBar.TabIndex = 16
        Me.SprSo.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.SprSo.Location = New System.Drawing.Point(0, 23)
        Me.SprSo.Name = "SprSo"
        Me.SprSo.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprSo_Sheet1})
        Me.SprSo.Size = New System.Drawing.Size(439, 513)
        Me.SprSo.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.SprSo.TabIndex = 16
        Me.SprSo.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprSo.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprSo.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.SprSo.VerticalScrollBar.TabIndex = 17
        '
        'SprSo_Sheet1
        '
        Me.SprSo_Sheet1.Reset()
        Me.SprSo_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.SprSo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprSo_Sheet1.ColumnCount = 6
        Me.SprSo_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSo_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprSo_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.SprSo_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSo_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSo_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprSo_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.SprSo_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSo_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "연번호"
        Me.SprSo_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.SprSo_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.SprSo_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
        Me.SprSo_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "생년월일"
        Me.SprSo_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "캡쳐일자"
        Me.SprSo_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSo_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprSo_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.SprSo_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSo_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprSo_Sheet1.Columns.Get(0).Label = "연번호"
        Me.SprSo_Sheet1.Columns.Get(0).Locked = True
        Me.SprSo_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprSo_Sheet1.Columns.Get(0).Width = 80.0!
        Me.SprSo_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.SprSo_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprSo_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.SprSo_Sheet1.Columns.Get(1).Locked = True
        Me.SprSo_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprSo_Sheet1.Columns.Get(2).CellType = TextCellType2
        Me.SprSo_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprSo_Sheet1.Columns.Get(2).Label = "유형"
        Me.SprSo_Sheet1.Columns.Get(2).Locked = True
        Me.SprSo_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprSo_Sheet1.Columns.Get(2).Width = 30.0!
        Me.SprSo_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprSo_Sheet1.Columns.Get(3).Label = "수진자명"
        Me.SprSo_Sheet1.Columns.Get(3).Locked = True
        Me.SprSo_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprSo_Sheet1.Columns.Get(3).Width = 80.0!
        Me.SprSo_Sheet1.Columns.Get(4).CellType = TextCellType3
        Me.SprSo_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprSo_Sheet1.Columns.Get(4).Label = "생년월일"
        Me.SprSo_Sheet1.Columns.Get(4).Locked = True
        Me.SprSo_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprSo_Sheet1.Columns.Get(4).Width = 100.0!
        Me.SprSo_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SprSo_Sheet1.Columns.Get(5).Label = "캡쳐일자"
        Me.SprSo_Sheet1.Columns.Get(5).Locked = True
        Me.SprSo_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprSo_Sheet1.Columns.Get(5).Width = 70.0!
        Me.SprSo_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSo_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprSo_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.SprSo_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSo_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSo_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprSo_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.SprSo_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSo_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprSo_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSo_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprSo_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.SprSo_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSo_Sheet1.RowHeader.Visible = False
        Me.SprSo_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSo_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprSo_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.SprSo_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelX17.Font = New System.Drawing.Font("돋움체", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX17.Location = New System.Drawing.Point(0, 536)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(439, 23)
        Me.LabelX17.TabIndex = 14
        Me.LabelX17.Text = "더블클릭하면 선택한 소견서가 조회됩니다."
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX16.Font = New System.Drawing.Font("돋움체", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX16.Location = New System.Drawing.Point(0, 0)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(439, 23)
        Me.LabelX16.TabIndex = 2
        Me.LabelX16.Text = "캡쳐소견서 조회"
        '
        'FrmEMRCapSogyon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1231, 561)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmEMRCapSogyon"
        Me.Text = "캡쳐소견"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.PnlText.ResumeLayout(False)
        Me.PnlSogyon.ResumeLayout(False)
        Me.PnlBigo.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.PnlImages.ResumeLayout(False)
        CType(Me.ImgSogyon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgSogyon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgSogyon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgSogyon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgSogyon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgSogyon6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.SprSo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprSo_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtDoctor As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtMyonheo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtYeonNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtSex As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtHospital As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtNai As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtYoyangno As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtJumin As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtCaymd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DtpYmd As DateTimePicker
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmdSogyonFind As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtSogyon As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtBigo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BtnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnDel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdQry As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ImgSogyon1 As PictureBox
    Friend WithEvents ImgSogyon6 As PictureBox
    Friend WithEvents ImgSogyon5 As PictureBox
    Friend WithEvents ImgSogyon4 As PictureBox
    Friend WithEvents ImgSogyon3 As PictureBox
    Friend WithEvents ImgSogyon2 As PictureBox
    Friend WithEvents LblSogyon6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblSogyon5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblSogyon4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblSogyon3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblSogyon2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblSogyon1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel4 As Panel
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents SprSo As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SprSo_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PnlText As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents PnlImages As Panel
    Friend WithEvents PnlSogyon As Panel
    Friend WithEvents PnlBigo As Panel
End Class
