<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEndo
    Inherits DevExpress.XtraEditors.XtraForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEndo))
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.btnreServationCheck = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.yKChk = New System.Windows.Forms.CheckBox()
        Me.eYkYmd = New DevExpress.XtraEditors.DateEdit()
        Me.sYkYmd = New DevExpress.XtraEditors.DateEdit()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnComplete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnJinlyoReceipt = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReceipt = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefreash = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelTop = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelEndoTop1 = New System.Windows.Forms.Panel()
        Me.PanelendoTopss = New System.Windows.Forms.Panel()
        Me.cmbSeconds = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtpYdate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpYtime = New DevExpress.XtraEditors.TimeEdit()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSayu = New DevExpress.XtraEditors.TextEdit()
        Me.txtChart = New DevExpress.XtraEditors.TextEdit()
        Me.txtSuname = New DevExpress.XtraEditors.TextEdit()
        Me.txtSex = New DevExpress.XtraEditors.TextEdit()
        Me.txtAge = New DevExpress.XtraEditors.TextEdit()
        Me.txtbirth = New DevExpress.XtraEditors.TextEdit()
        Me.btnClick = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBeep = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbJinchal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Spr = New FarPoint.Win.Spread.FpSpread()
        Me.Spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.CmsSpr = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.내시경연결Spr = New System.Windows.Forms.ToolStripMenuItem()
        Me.예약삭제Spr = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CmsSprHis = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.내시경연결SprHis = New System.Windows.Forms.ToolStripMenuItem()
        Me.재접수ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.출력SprHis = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEndoMid = New System.Windows.Forms.Panel()
        Me.PanelEndoBtm = New System.Windows.Forms.Panel()
        Me.SprHis = New FarPoint.Win.Spread.FpSpread()
        Me.SheetView1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.RealTimeSource1 = New DevExpress.Data.RealTimeSource()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.waitSplitter = New DevExpress.XtraEditors.SplitterControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.eYkYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eYkYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sYkYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sYkYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.PanelEndoTop1.SuspendLayout()
        Me.PanelendoTopss.SuspendLayout()
        CType(Me.cmbSeconds.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYtime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.txtSayu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSuname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbirth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBeep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbJinchal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmsSpr.SuspendLayout()
        Me.CmsSprHis.SuspendLayout()
        Me.PanelEndoMid.SuspendLayout()
        Me.PanelEndoBtm.SuspendLayout()
        CType(Me.SprHis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnreServationCheck
        '
        Me.btnreServationCheck.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnreServationCheck.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnreServationCheck.Appearance.Options.UseFont = True
        Me.btnreServationCheck.Appearance.Options.UseForeColor = True
        Me.btnreServationCheck.ImageOptions.Image = CType(resources.GetObject("btnreServationCheck.ImageOptions.Image"), System.Drawing.Image)
        Me.btnreServationCheck.Location = New System.Drawing.Point(385, 5)
        Me.btnreServationCheck.Name = "btnreServationCheck"
        Me.btnreServationCheck.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnreServationCheck.Size = New System.Drawing.Size(98, 27)
        Me.btnreServationCheck.TabIndex = 3
        Me.btnreServationCheck.Text = "예약조회&V"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.yKChk)
        Me.PanelControl1.Controls.Add(Me.eYkYmd)
        Me.PanelControl1.Controls.Add(Me.sYkYmd)
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Controls.Add(Me.btnreServationCheck)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1069, 36)
        Me.PanelControl1.TabIndex = 2
        '
        'yKChk
        '
        Me.yKChk.AutoSize = True
        Me.yKChk.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.yKChk.Location = New System.Drawing.Point(11, 10)
        Me.yKChk.Name = "yKChk"
        Me.yKChk.Size = New System.Drawing.Size(110, 17)
        Me.yKChk.TabIndex = 0
        Me.yKChk.Text = "예약일자조회"
        Me.yKChk.UseVisualStyleBackColor = True
        '
        'eYkYmd
        '
        Me.eYkYmd.EditValue = New Date(2023, 4, 1, 15, 33, 33, 0)
        Me.eYkYmd.Location = New System.Drawing.Point(258, 9)
        Me.eYkYmd.Name = "eYkYmd"
        Me.eYkYmd.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.eYkYmd.Properties.Appearance.Options.UseFont = True
        Me.eYkYmd.Properties.Appearance.Options.UseTextOptions = True
        Me.eYkYmd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.eYkYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.eYkYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.eYkYmd.Properties.DisplayFormat.FormatString = "yyyy년 MM월 dd일"
        Me.eYkYmd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.eYkYmd.Properties.EditFormat.FormatString = "yyyy년 MM월 dd일"
        Me.eYkYmd.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.eYkYmd.Properties.MaskSettings.Set("mask", "yyyy년 MM월 dd일")
        Me.eYkYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.eYkYmd.Size = New System.Drawing.Size(121, 18)
        Me.eYkYmd.TabIndex = 2
        '
        'sYkYmd
        '
        Me.sYkYmd.EditValue = New Date(2023, 4, 1, 15, 33, 33, 0)
        Me.sYkYmd.Location = New System.Drawing.Point(131, 9)
        Me.sYkYmd.Name = "sYkYmd"
        Me.sYkYmd.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sYkYmd.Properties.Appearance.Options.UseFont = True
        Me.sYkYmd.Properties.Appearance.Options.UseTextOptions = True
        Me.sYkYmd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.sYkYmd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sYkYmd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sYkYmd.Properties.DisplayFormat.FormatString = "yyyy년 MM월 dd일"
        Me.sYkYmd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.sYkYmd.Properties.EditFormat.FormatString = "yyyy년 MM월 dd일"
        Me.sYkYmd.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.sYkYmd.Properties.MaskSettings.Set("mask", "yyyy년 MM월 dd일")
        Me.sYkYmd.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.sYkYmd.Size = New System.Drawing.Size(121, 18)
        Me.sYkYmd.TabIndex = 1
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.btnExit)
        Me.StackPanel1.Controls.Add(Me.btnCancel)
        Me.StackPanel1.Controls.Add(Me.btnComplete)
        Me.StackPanel1.Controls.Add(Me.btnJinlyoReceipt)
        Me.StackPanel1.Controls.Add(Me.btnReceipt)
        Me.StackPanel1.Controls.Add(Me.btnPrint)
        Me.StackPanel1.Controls.Add(Me.btnRefreash)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(517, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(550, 32)
        Me.StackPanel1.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.ImageOptions.Image = My.Resources.Resources.close_16x16
        Me.btnExit.Location = New System.Drawing.Point(475, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnExit.Size = New System.Drawing.Size(72, 27)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "종료&E"
        '
        'btnCancel
        '
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.clearall_16x16
        Me.btnCancel.Location = New System.Drawing.Point(411, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnCancel.Size = New System.Drawing.Size(58, 27)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "취소"
        '
        'btnComplete
        '
        Me.btnComplete.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnComplete.Appearance.Options.UseFont = True
        Me.btnComplete.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.btnComplete.Location = New System.Drawing.Point(347, 2)
        Me.btnComplete.Name = "btnComplete"
        Me.btnComplete.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnComplete.Size = New System.Drawing.Size(58, 27)
        Me.btnComplete.TabIndex = 5
        Me.btnComplete.Text = "완료"
        '
        'btnJinlyoReceipt
        '
        Me.btnJinlyoReceipt.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnJinlyoReceipt.Appearance.Options.UseFont = True
        Me.btnJinlyoReceipt.ImageOptions.Image = My.Resources.Resources.customer_16x16
        Me.btnJinlyoReceipt.Location = New System.Drawing.Point(256, 2)
        Me.btnJinlyoReceipt.Name = "btnJinlyoReceipt"
        Me.btnJinlyoReceipt.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnJinlyoReceipt.Size = New System.Drawing.Size(85, 27)
        Me.btnJinlyoReceipt.TabIndex = 4
        Me.btnJinlyoReceipt.Text = "진료접수"
        '
        'btnReceipt
        '
        Me.btnReceipt.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnReceipt.Appearance.Options.UseFont = True
        Me.btnReceipt.ImageOptions.Image = My.Resources.Resources.boreport_16x16
        Me.btnReceipt.Location = New System.Drawing.Point(179, 2)
        Me.btnReceipt.Name = "btnReceipt"
        Me.btnReceipt.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnReceipt.Size = New System.Drawing.Size(71, 27)
        Me.btnReceipt.TabIndex = 3
        Me.btnReceipt.Text = "접수"
        '
        'btnPrint
        '
        Me.btnPrint.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnPrint.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Appearance.Options.UseFont = True
        Me.btnPrint.Appearance.Options.UseForeColor = True
        Me.btnPrint.ImageOptions.Image = My.Resources.Resources.print_16x16
        Me.btnPrint.Location = New System.Drawing.Point(105, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnPrint.Size = New System.Drawing.Size(68, 27)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "출력"
        '
        'btnRefreash
        '
        Me.btnRefreash.Appearance.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnRefreash.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnRefreash.Appearance.Options.UseFont = True
        Me.btnRefreash.Appearance.Options.UseForeColor = True
        Me.btnRefreash.ImageOptions.Image = My.Resources.Resources.refresh_16x16
        Me.btnRefreash.Location = New System.Drawing.Point(8, 2)
        Me.btnRefreash.Name = "btnRefreash"
        Me.btnRefreash.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnRefreash.Size = New System.Drawing.Size(91, 27)
        Me.btnRefreash.TabIndex = 1
        Me.btnRefreash.Text = "새로고침&N"
        '
        'PanelTop
        '
        Me.PanelTop.Controls.Add(Me.PanelControl3)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 36)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(1069, 117)
        Me.PanelTop.TabIndex = 3
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.PanelEndoTop1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1065, 114)
        Me.PanelControl3.TabIndex = 4
        '
        'PanelEndoTop1
        '
        Me.PanelEndoTop1.BackColor = System.Drawing.Color.White
        Me.PanelEndoTop1.Controls.Add(Me.PanelendoTopss)
        Me.PanelEndoTop1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEndoTop1.Location = New System.Drawing.Point(2, 2)
        Me.PanelEndoTop1.Name = "PanelEndoTop1"
        Me.PanelEndoTop1.Size = New System.Drawing.Size(1061, 110)
        Me.PanelEndoTop1.TabIndex = 5
        '
        'PanelendoTopss
        '
        Me.PanelendoTopss.Controls.Add(Me.cmbSeconds)
        Me.PanelendoTopss.Controls.Add(Me.dtpYdate)
        Me.PanelendoTopss.Controls.Add(Me.dtpDate)
        Me.PanelendoTopss.Controls.Add(Me.dtpYtime)
        Me.PanelendoTopss.Controls.Add(Me.Panel3)
        Me.PanelendoTopss.Controls.Add(Me.LabelControl1)
        Me.PanelendoTopss.Controls.Add(Me.LabelControl8)
        Me.PanelendoTopss.Controls.Add(Me.LabelControl9)
        Me.PanelendoTopss.Controls.Add(Me.cmbBeep)
        Me.PanelendoTopss.Controls.Add(Me.LabelControl10)
        Me.PanelendoTopss.Controls.Add(Me.LabelControl4)
        Me.PanelendoTopss.Controls.Add(Me.LabelControl3)
        Me.PanelendoTopss.Controls.Add(Me.cmbJinchal)
        Me.PanelendoTopss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelendoTopss.Location = New System.Drawing.Point(0, 0)
        Me.PanelendoTopss.Name = "PanelendoTopss"
        Me.PanelendoTopss.Size = New System.Drawing.Size(1061, 110)
        Me.PanelendoTopss.TabIndex = 16
        '
        'cmbSeconds
        '
        Me.cmbSeconds.Location = New System.Drawing.Point(496, 10)
        Me.cmbSeconds.Name = "cmbSeconds"
        Me.cmbSeconds.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSeconds.Properties.Items.AddRange(New Object() {"", "5초", "10초", "15초", "20초", "25초", "30초", "35초", "40초", "45초", "50초", "55초", "60초"})
        Me.cmbSeconds.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSeconds.Size = New System.Drawing.Size(74, 18)
        Me.cmbSeconds.TabIndex = 1
        '
        'dtpYdate
        '
        Me.dtpYdate.EditValue = New Date(2023, 4, 1, 15, 33, 33, 0)
        Me.dtpYdate.Location = New System.Drawing.Point(912, 45)
        Me.dtpYdate.Name = "dtpYdate"
        Me.dtpYdate.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpYdate.Properties.Appearance.Options.UseFont = True
        Me.dtpYdate.Properties.Appearance.Options.UseTextOptions = True
        Me.dtpYdate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dtpYdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpYdate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpYdate.Properties.DisplayFormat.FormatString = "yyyy년 MM월 dd일"
        Me.dtpYdate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpYdate.Properties.EditFormat.FormatString = "yyyy년 MM월 dd일"
        Me.dtpYdate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpYdate.Properties.MaskSettings.Set("mask", "yyyy년 MM월 dd일")
        Me.dtpYdate.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtpYdate.Size = New System.Drawing.Size(138, 18)
        Me.dtpYdate.TabIndex = 4
        '
        'dtpDate
        '
        Me.dtpDate.EditValue = New Date(2023, 4, 1, 15, 33, 46, 0)
        Me.dtpDate.Location = New System.Drawing.Point(657, 11)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpDate.Properties.Appearance.Options.UseFont = True
        Me.dtpDate.Properties.Appearance.Options.UseTextOptions = True
        Me.dtpDate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dtpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.Properties.DisplayFormat.FormatString = "yyyy년 MM월 dd일"
        Me.dtpDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpDate.Properties.EditFormat.FormatString = "yyyy년 MM월 dd일"
        Me.dtpDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpDate.Properties.MaskSettings.Set("mask", "yyyy년 MM월 dd일")
        Me.dtpDate.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtpDate.Size = New System.Drawing.Size(151, 18)
        Me.dtpDate.TabIndex = 2
        Me.dtpDate.Tag = "일자"
        Me.dtpDate.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.[Object]
        '
        'dtpYtime
        '
        Me.dtpYtime.EditValue = New Date(2023, 3, 22, 0, 0, 0, 0)
        Me.dtpYtime.Location = New System.Drawing.Point(912, 79)
        Me.dtpYtime.Name = "dtpYtime"
        Me.dtpYtime.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpYtime.Properties.Appearance.Options.UseFont = True
        Me.dtpYtime.Properties.Appearance.Options.UseTextOptions = True
        Me.dtpYtime.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dtpYtime.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.dtpYtime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpYtime.Properties.DisplayFormat.FormatString = " tt hh ː mm ː ss"
        Me.dtpYtime.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpYtime.Properties.EditFormat.FormatString = " tt hh ː mm ː ss"
        Me.dtpYtime.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpYtime.Properties.MaskSettings.Set("mask", "tt HHːmm")
        Me.dtpYtime.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dtpYtime.Properties.UseMaskAsDisplayFormat = True
        Me.dtpYtime.Size = New System.Drawing.Size(138, 18)
        Me.dtpYtime.TabIndex = 5
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.LabelControl13)
        Me.Panel3.Controls.Add(Me.LabelControl6)
        Me.Panel3.Controls.Add(Me.LabelControl12)
        Me.Panel3.Controls.Add(Me.LabelControl2)
        Me.Panel3.Controls.Add(Me.LabelControl7)
        Me.Panel3.Controls.Add(Me.LabelControl11)
        Me.Panel3.Controls.Add(Me.txtSayu)
        Me.Panel3.Controls.Add(Me.txtChart)
        Me.Panel3.Controls.Add(Me.txtSuname)
        Me.Panel3.Controls.Add(Me.txtSex)
        Me.Panel3.Controls.Add(Me.txtAge)
        Me.Panel3.Controls.Add(Me.txtbirth)
        Me.Panel3.Controls.Add(Me.btnClick)
        Me.Panel3.Location = New System.Drawing.Point(10, 35)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(803, 71)
        Me.Panel3.TabIndex = 15
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Enabled = False
        Me.LabelControl13.Location = New System.Drawing.Point(684, 40)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(44, 24)
        Me.LabelControl13.TabIndex = 8
        Me.LabelControl13.Text = " 성별"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Enabled = False
        Me.LabelControl6.Location = New System.Drawing.Point(684, 8)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(44, 24)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = " 나이"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.Enabled = False
        Me.LabelControl12.Location = New System.Drawing.Point(461, 7)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(75, 24)
        Me.LabelControl12.TabIndex = 8
        Me.LabelControl12.Text = " 생년월일"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Enabled = False
        Me.LabelControl2.Location = New System.Drawing.Point(4, 38)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 24)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = " 예약사유  "
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Enabled = False
        Me.LabelControl7.Location = New System.Drawing.Point(238, 8)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(75, 24)
        Me.LabelControl7.TabIndex = 7
        Me.LabelControl7.Text = " 차트번호"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Enabled = False
        Me.LabelControl11.Location = New System.Drawing.Point(4, 7)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(75, 24)
        Me.LabelControl11.TabIndex = 7
        Me.LabelControl11.Text = " 수진자명  "
        '
        'txtSayu
        '
        Me.txtSayu.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSayu.Location = New System.Drawing.Point(85, 41)
        Me.txtSayu.Name = "txtSayu"
        Me.txtSayu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtSayu.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSayu.Properties.Appearance.Options.UseFont = True
        Me.txtSayu.Size = New System.Drawing.Size(591, 18)
        Me.txtSayu.TabIndex = 10
        '
        'txtChart
        '
        Me.txtChart.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtChart.Location = New System.Drawing.Point(319, 12)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtChart.Properties.Appearance.Options.UseFont = True
        Me.txtChart.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtChart.Properties.ReadOnly = True
        Me.txtChart.Size = New System.Drawing.Size(135, 16)
        Me.txtChart.TabIndex = 7
        '
        'txtSuname
        '
        Me.txtSuname.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSuname.Location = New System.Drawing.Point(85, 11)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSuname.Properties.Appearance.Options.UseFont = True
        Me.txtSuname.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtSuname.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSuname.Size = New System.Drawing.Size(106, 18)
        Me.txtSuname.TabIndex = 6
        '
        'txtSex
        '
        Me.txtSex.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtSex.Location = New System.Drawing.Point(737, 44)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSex.Properties.Appearance.Options.UseFont = True
        Me.txtSex.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSex.Properties.ReadOnly = True
        Me.txtSex.Size = New System.Drawing.Size(48, 16)
        Me.txtSex.TabIndex = 11
        '
        'txtAge
        '
        Me.txtAge.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAge.Location = New System.Drawing.Point(737, 11)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAge.Properties.Appearance.Options.UseFont = True
        Me.txtAge.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAge.Properties.ReadOnly = True
        Me.txtAge.Size = New System.Drawing.Size(48, 16)
        Me.txtAge.TabIndex = 9
        '
        'txtbirth
        '
        Me.txtbirth.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtbirth.Location = New System.Drawing.Point(541, 11)
        Me.txtbirth.Name = "txtbirth"
        Me.txtbirth.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtbirth.Properties.Appearance.Options.UseFont = True
        Me.txtbirth.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtbirth.Properties.ReadOnly = True
        Me.txtbirth.Size = New System.Drawing.Size(135, 16)
        Me.txtbirth.TabIndex = 8
        '
        'btnClick
        '
        Me.btnClick.ImageOptions.SvgImage = My.Resources.Resources.actions_zoom
        Me.btnClick.Location = New System.Drawing.Point(193, -1)
        Me.btnClick.Name = "btnClick"
        Me.btnClick.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnClick.Size = New System.Drawing.Size(44, 43)
        Me.btnClick.TabIndex = 6
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("돋움", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 8)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(192, 21)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "내시경 대기자 목록"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Enabled = False
        Me.LabelControl8.Location = New System.Drawing.Point(829, 75)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(75, 24)
        Me.LabelControl8.TabIndex = 14
        Me.LabelControl8.Text = " 예약시간  "
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Enabled = False
        Me.LabelControl9.Location = New System.Drawing.Point(829, 42)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(75, 24)
        Me.LabelControl9.TabIndex = 13
        Me.LabelControl9.Text = " 예약일자  "
        '
        'cmbBeep
        '
        Me.cmbBeep.Location = New System.Drawing.Point(367, 10)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBeep.Properties.Appearance.Options.UseFont = True
        Me.cmbBeep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBeep.Properties.Items.AddRange(New Object() {" ", "1. 1명 이상", "2. 2명 이상", "3. 3명 이상", "4. 4명 이상", "5. 5명 이상", "6. 6명 이상", "7. 7명 이상"})
        Me.cmbBeep.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbBeep.Size = New System.Drawing.Size(123, 18)
        Me.cmbBeep.TabIndex = 0
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Enabled = False
        Me.LabelControl10.Location = New System.Drawing.Point(829, 10)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(75, 24)
        Me.LabelControl10.TabIndex = 12
        Me.LabelControl10.Text = "  진료실  "
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Enabled = False
        Me.LabelControl4.Location = New System.Drawing.Point(217, 7)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(146, 24)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = " 접수인원 / 타이머"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Enabled = False
        Me.LabelControl3.Location = New System.Drawing.Point(576, 7)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(75, 24)
        Me.LabelControl3.TabIndex = 11
        Me.LabelControl3.Text = " 접수일자  "
        '
        'cmbJinchal
        '
        Me.cmbJinchal.Location = New System.Drawing.Point(912, 13)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Properties.Appearance.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJinchal.Properties.Appearance.Options.UseFont = True
        Me.cmbJinchal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbJinchal.Properties.DisplayFormat.FormatString = "hh:mm:ss"
        Me.cmbJinchal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.cmbJinchal.Properties.EditFormat.FormatString = "hh:mm:ss"
        Me.cmbJinchal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.cmbJinchal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbJinchal.Size = New System.Drawing.Size(138, 18)
        Me.cmbJinchal.TabIndex = 3
        '
        'Spr
        '
        Me.Spr.AccessibleDescription = "Spr, Sheet1, Row 0, Column 0"
        Me.Spr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spr.FocusRenderer = EnhancedFocusIndicatorRenderer1
        '
        '
        '
        Me.Spr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.Spr.HorizontalScrollBar.Name = ""
        Me.Spr.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.Spr.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.Spr.Location = New System.Drawing.Point(0, 0)
        Me.Spr.Name = "Spr"
        Me.Spr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.Spr_Sheet1})
        Me.Spr.Size = New System.Drawing.Size(1069, 260)
        Me.Spr.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.Spr.TabIndex = 2
        '
        'Spr_Sheet1
        '
        Me.Spr_Sheet1.Reset()
        Me.Spr_Sheet1.SheetName = "Sheet1"
        Me.Spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.Spr_Sheet1.ColumnCount = 13
        Me.Spr_Sheet1.RowCount = 1
        Me.Spr_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.Spr_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.Spr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.Spr_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.Spr_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.Spr_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "예약일자"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = Nothing
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 1).Locked = False
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "예약시간"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = Nothing
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Locked = False
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "진료실"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = Nothing
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 3).Locked = False
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = Nothing
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 4).Locked = False
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "유형"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = Nothing
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 5).Locked = False
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "수진자명"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = Nothing
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 6).Locked = False
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = Nothing
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 7).Locked = False
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "성별"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = Nothing
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 8).Locked = False
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "예약사유"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = Nothing
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 9).Locked = False
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "외/입"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 10).Font = Nothing
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 10).Locked = False
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "접수일자"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 11).Font = Nothing
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 11).Locked = False
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "접수시간"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 12).Font = Nothing
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 12).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 12).Locked = False
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "예약자"
        Me.Spr_Sheet1.ColumnHeader.Cells.Get(0, 12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.Spr_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.Spr_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.Black
        Me.Spr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(0).Label = "예약일자"
        Me.Spr_Sheet1.Columns.Get(0).Tag = "예약일자"
        Me.Spr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(0).Width = 77.0!
        Me.Spr_Sheet1.Columns.Get(1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(1).Label = "예약시간"
        Me.Spr_Sheet1.Columns.Get(1).Locked = True
        Me.Spr_Sheet1.Columns.Get(1).Tag = "예약시간"
        Me.Spr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(1).Width = 69.0!
        Me.Spr_Sheet1.Columns.Get(2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(2).Label = "진료실"
        Me.Spr_Sheet1.Columns.Get(2).Locked = True
        Me.Spr_Sheet1.Columns.Get(2).Tag = "진료실"
        Me.Spr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(2).Width = 74.0!
        Me.Spr_Sheet1.Columns.Get(3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(3).Label = "차트번호"
        Me.Spr_Sheet1.Columns.Get(3).Locked = True
        Me.Spr_Sheet1.Columns.Get(3).Tag = "차트번호"
        Me.Spr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(3).Width = 83.0!
        Me.Spr_Sheet1.Columns.Get(4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(4).Label = "유형"
        Me.Spr_Sheet1.Columns.Get(4).Locked = True
        Me.Spr_Sheet1.Columns.Get(4).Tag = "유형"
        Me.Spr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(4).Width = 38.0!
        Me.Spr_Sheet1.Columns.Get(5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(5).Label = "수진자명"
        Me.Spr_Sheet1.Columns.Get(5).Locked = True
        Me.Spr_Sheet1.Columns.Get(5).Tag = "수진자명"
        Me.Spr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(5).Width = 83.0!
        Me.Spr_Sheet1.Columns.Get(6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(6).Label = "나이"
        Me.Spr_Sheet1.Columns.Get(6).Locked = True
        Me.Spr_Sheet1.Columns.Get(6).Tag = "나이"
        Me.Spr_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(6).Width = 50.0!
        Me.Spr_Sheet1.Columns.Get(7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(7).Label = "성별"
        Me.Spr_Sheet1.Columns.Get(7).Locked = True
        Me.Spr_Sheet1.Columns.Get(7).Tag = "성별"
        Me.Spr_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(7).Width = 50.0!
        Me.Spr_Sheet1.Columns.Get(8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.Spr_Sheet1.Columns.Get(8).Label = "예약사유"
        Me.Spr_Sheet1.Columns.Get(8).Locked = True
        Me.Spr_Sheet1.Columns.Get(8).Tag = "예약사유"
        Me.Spr_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(8).Width = 178.0!
        Me.Spr_Sheet1.Columns.Get(9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(9).Label = "외/입"
        Me.Spr_Sheet1.Columns.Get(9).Locked = True
        Me.Spr_Sheet1.Columns.Get(9).Tag = "외/입"
        Me.Spr_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(9).Width = 58.0!
        Me.Spr_Sheet1.Columns.Get(10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(10).Label = "접수일자"
        Me.Spr_Sheet1.Columns.Get(10).Locked = True
        Me.Spr_Sheet1.Columns.Get(10).Tag = "접수일자"
        Me.Spr_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(10).Width = 100.0!
        Me.Spr_Sheet1.Columns.Get(11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spr_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(11).Label = "접수시간"
        Me.Spr_Sheet1.Columns.Get(11).Locked = True
        Me.Spr_Sheet1.Columns.Get(11).Tag = "접수시간"
        Me.Spr_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(11).Width = 79.0!
        Me.Spr_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(12).Label = "예약자"
        Me.Spr_Sheet1.Columns.Get(12).Locked = True
        Me.Spr_Sheet1.Columns.Get(12).Tag = "예약자"
        Me.Spr_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.Columns.Get(12).Width = 83.0!
        Me.Spr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.DefaultStyle.Locked = False
        Me.Spr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.Spr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.Spr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.Spr_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.Spr_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.Spr_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.Spr_Sheet1.Protect = True
        Me.Spr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.Spr_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.Spr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.Spr_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.Spr_Sheet1.SheetCornerStyle.Locked = False
        Me.Spr_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.Spr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.Spr_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.Spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'CmsSpr
        '
        Me.CmsSpr.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.내시경연결Spr, Me.예약삭제Spr})
        Me.CmsSpr.Name = "CmssprHis"
        Me.CmsSpr.Size = New System.Drawing.Size(175, 48)
        '
        '내시경연결Spr
        '
        Me.내시경연결Spr.Name = "내시경연결Spr"
        Me.내시경연결Spr.Size = New System.Drawing.Size(174, 22)
        Me.내시경연결Spr.Text = " ▶ 내 시 경 연 결 "
        '
        '예약삭제Spr
        '
        Me.예약삭제Spr.Name = "예약삭제Spr"
        Me.예약삭제Spr.Size = New System.Drawing.Size(174, 22)
        Me.예약삭제Spr.Text = " ▶ 예 약 삭 제"
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'CmsSprHis
        '
        Me.CmsSprHis.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.내시경연결SprHis, Me.재접수ToolStripMenuItem, Me.출력SprHis})
        Me.CmsSprHis.Name = "CmsSpr"
        Me.CmsSprHis.Size = New System.Drawing.Size(171, 70)
        '
        '내시경연결SprHis
        '
        Me.내시경연결SprHis.Name = "내시경연결SprHis"
        Me.내시경연결SprHis.Size = New System.Drawing.Size(170, 22)
        Me.내시경연결SprHis.Text = " ▶ 내 시 경 연 결"
        '
        '재접수ToolStripMenuItem
        '
        Me.재접수ToolStripMenuItem.Name = "재접수ToolStripMenuItem"
        Me.재접수ToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.재접수ToolStripMenuItem.Text = " ▶ 재 접 수 "
        '
        '출력SprHis
        '
        Me.출력SprHis.Name = "출력SprHis"
        Me.출력SprHis.Size = New System.Drawing.Size(170, 22)
        Me.출력SprHis.Text = " ▶ 출 력"
        '
        'PanelEndoMid
        '
        Me.PanelEndoMid.BackColor = System.Drawing.Color.White
        Me.PanelEndoMid.Controls.Add(Me.Spr)
        Me.PanelEndoMid.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEndoMid.Location = New System.Drawing.Point(0, 153)
        Me.PanelEndoMid.Name = "PanelEndoMid"
        Me.PanelEndoMid.Size = New System.Drawing.Size(1069, 260)
        Me.PanelEndoMid.TabIndex = 11
        '
        'PanelEndoBtm
        '
        Me.PanelEndoBtm.BackColor = System.Drawing.Color.White
        Me.PanelEndoBtm.Controls.Add(Me.SprHis)
        Me.PanelEndoBtm.Controls.Add(Me.Panel1)
        Me.PanelEndoBtm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEndoBtm.Location = New System.Drawing.Point(0, 413)
        Me.PanelEndoBtm.Name = "PanelEndoBtm"
        Me.PanelEndoBtm.Size = New System.Drawing.Size(1069, 265)
        Me.PanelEndoBtm.TabIndex = 7
        '
        'SprHis
        '
        Me.SprHis.AccessibleDescription = "SprHis, Sheet1, Row 0, Column 0"
        Me.SprHis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SprHis.FocusRenderer = EnhancedFocusIndicatorRenderer1
        '
        '
        '
        Me.SprHis.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprHis.HorizontalScrollBar.Name = ""
        Me.SprHis.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.SprHis.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.SprHis.Location = New System.Drawing.Point(0, 37)
        Me.SprHis.Name = "SprHis"
        Me.SprHis.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SheetView1})
        Me.SprHis.Size = New System.Drawing.Size(1069, 228)
        Me.SprHis.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.SprHis.TabIndex = 3
        '
        'SheetView1
        '
        Me.SheetView1.Reset()
        Me.SheetView1.SheetName = "Sheet1"
        Me.SheetView1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SheetView1.ColumnCount = 12
        Me.SheetView1.RowCount = 1
        Me.SheetView1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SheetView1.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnFooter.DefaultStyle.Locked = False
        Me.SheetView1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.SheetView1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnFooterSheetCornerStyle.Locked = False
        Me.SheetView1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.SheetView1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnHeader.Cells.Get(0, 0).Font = Nothing
        Me.SheetView1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Cells.Get(0, 0).Locked = False
        Me.SheetView1.ColumnHeader.Cells.Get(0, 0).Value = "예약시간"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Cells.Get(0, 1).Font = Nothing
        Me.SheetView1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Cells.Get(0, 1).Locked = False
        Me.SheetView1.ColumnHeader.Cells.Get(0, 1).Value = "진료실"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Cells.Get(0, 2).Font = Nothing
        Me.SheetView1.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Cells.Get(0, 2).Locked = False
        Me.SheetView1.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Cells.Get(0, 3).Font = Nothing
        Me.SheetView1.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Cells.Get(0, 3).Locked = False
        Me.SheetView1.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Cells.Get(0, 4).Font = Nothing
        Me.SheetView1.ColumnHeader.Cells.Get(0, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Cells.Get(0, 4).Locked = False
        Me.SheetView1.ColumnHeader.Cells.Get(0, 4).Value = "수진자명"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Cells.Get(0, 5).Font = Nothing
        Me.SheetView1.ColumnHeader.Cells.Get(0, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Cells.Get(0, 5).Locked = False
        Me.SheetView1.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Cells.Get(0, 6).Font = Nothing
        Me.SheetView1.ColumnHeader.Cells.Get(0, 6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Cells.Get(0, 6).Locked = False
        Me.SheetView1.ColumnHeader.Cells.Get(0, 6).Value = "성별"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Cells.Get(0, 7).Font = Nothing
        Me.SheetView1.ColumnHeader.Cells.Get(0, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Cells.Get(0, 7).Locked = False
        Me.SheetView1.ColumnHeader.Cells.Get(0, 7).Value = "예약사유"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Cells.Get(0, 8).Font = Nothing
        Me.SheetView1.ColumnHeader.Cells.Get(0, 8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Cells.Get(0, 8).Locked = False
        Me.SheetView1.ColumnHeader.Cells.Get(0, 8).Value = "외/입"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Cells.Get(0, 9).Font = Nothing
        Me.SheetView1.ColumnHeader.Cells.Get(0, 9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Cells.Get(0, 9).Locked = False
        Me.SheetView1.ColumnHeader.Cells.Get(0, 9).Value = "접수일자"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Cells.Get(0, 10).Font = Nothing
        Me.SheetView1.ColumnHeader.Cells.Get(0, 10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Cells.Get(0, 10).Locked = False
        Me.SheetView1.ColumnHeader.Cells.Get(0, 10).Value = "접수시간"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Cells.Get(0, 11).Font = Nothing
        Me.SheetView1.ColumnHeader.Cells.Get(0, 11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.ColumnHeader.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView1.ColumnHeader.Cells.Get(0, 11).Locked = False
        Me.SheetView1.ColumnHeader.Cells.Get(0, 11).Value = "예약자"
        Me.SheetView1.ColumnHeader.Cells.Get(0, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.ColumnHeader.DefaultStyle.Locked = False
        Me.SheetView1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.SheetView1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(0).Label = "예약시간"
        Me.SheetView1.Columns.Get(0).Locked = True
        Me.SheetView1.Columns.Get(0).Tag = "예약시간"
        Me.SheetView1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(0).Width = 69.0!
        Me.SheetView1.Columns.Get(1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(1).Label = "진료실"
        Me.SheetView1.Columns.Get(1).Locked = True
        Me.SheetView1.Columns.Get(1).Tag = "진료실"
        Me.SheetView1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(1).Width = 74.0!
        Me.SheetView1.Columns.Get(2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(2).Label = "차트번호"
        Me.SheetView1.Columns.Get(2).Locked = True
        Me.SheetView1.Columns.Get(2).Tag = "차트번호"
        Me.SheetView1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(2).Width = 83.0!
        Me.SheetView1.Columns.Get(3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(3).Label = "유형"
        Me.SheetView1.Columns.Get(3).Locked = True
        Me.SheetView1.Columns.Get(3).Tag = "유형"
        Me.SheetView1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(3).Width = 38.0!
        Me.SheetView1.Columns.Get(4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(4).Label = "수진자명"
        Me.SheetView1.Columns.Get(4).Locked = True
        Me.SheetView1.Columns.Get(4).Tag = "수진자명"
        Me.SheetView1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(4).Width = 83.0!
        Me.SheetView1.Columns.Get(5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(5).Label = "나이"
        Me.SheetView1.Columns.Get(5).Locked = True
        Me.SheetView1.Columns.Get(5).Tag = "나이"
        Me.SheetView1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(5).Width = 50.0!
        Me.SheetView1.Columns.Get(6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(6).Label = "성별"
        Me.SheetView1.Columns.Get(6).Locked = True
        Me.SheetView1.Columns.Get(6).Tag = "성별"
        Me.SheetView1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(6).Width = 50.0!
        Me.SheetView1.Columns.Get(7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView1.Columns.Get(7).Label = "예약사유"
        Me.SheetView1.Columns.Get(7).Locked = True
        Me.SheetView1.Columns.Get(7).Tag = "예약사유"
        Me.SheetView1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(7).Width = 250.0!
        Me.SheetView1.Columns.Get(8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(8).Label = "외/입"
        Me.SheetView1.Columns.Get(8).Locked = True
        Me.SheetView1.Columns.Get(8).Tag = "외/입"
        Me.SheetView1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(8).Width = 58.0!
        Me.SheetView1.Columns.Get(9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(9).Label = "접수일자"
        Me.SheetView1.Columns.Get(9).Locked = True
        Me.SheetView1.Columns.Get(9).Tag = "접수일자"
        Me.SheetView1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(9).Width = 100.0!
        Me.SheetView1.Columns.Get(10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SheetView1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(10).Label = "접수시간"
        Me.SheetView1.Columns.Get(10).Locked = True
        Me.SheetView1.Columns.Get(10).Tag = "접수시간"
        Me.SheetView1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(10).Width = 79.0!
        Me.SheetView1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView1.Columns.Get(11).Label = "예약자"
        Me.SheetView1.Columns.Get(11).Locked = True
        Me.SheetView1.Columns.Get(11).Tag = "예약자"
        Me.SheetView1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.Columns.Get(11).Width = 83.0!
        Me.SheetView1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.DefaultStyle.Locked = False
        Me.SheetView1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SheetView1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.FilterBar.DefaultStyle.Locked = False
        Me.SheetView1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.SheetView1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.FilterBarHeaderStyle.Locked = False
        Me.SheetView1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.SheetView1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.GrayAreaBackColor = System.Drawing.Color.White
        Me.SheetView1.Protect = True
        Me.SheetView1.RowHeader.Columns.Default.Resizable = False
        Me.SheetView1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.RowHeader.DefaultStyle.Locked = False
        Me.SheetView1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.SheetView1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SheetView1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SheetView1.SheetCornerStyle.Locked = False
        Me.SheetView1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.SheetView1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SheetView1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelControl5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1069, 37)
        Me.Panel1.TabIndex = 7
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("돋움", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(13, 8)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(222, 21)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "당일 내시경 완료 환자"
        '
        'RealTimeSource1
        '
        Me.RealTimeSource1.DisplayableProperties = Nothing
        '
        'waitSplitter
        '
        Me.waitSplitter.Appearance.BackColor = System.Drawing.Color.White
        Me.waitSplitter.Appearance.Options.UseBackColor = True
        Me.waitSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.waitSplitter.Location = New System.Drawing.Point(0, 413)
        Me.waitSplitter.Name = "waitSplitter"
        Me.waitSplitter.Size = New System.Drawing.Size(1069, 6)
        Me.waitSplitter.TabIndex = 12
        Me.waitSplitter.TabStop = False
        '
        'frmEndo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1069, 678)
        Me.Controls.Add(Me.waitSplitter)
        Me.Controls.Add(Me.PanelEndoBtm)
        Me.Controls.Add(Me.PanelEndoMid)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.PanelControl1)
        Me.IconOptions.Image = My.Resources.Resources._48x48
        Me.KeyPreview = True
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmEndo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "내시경대기자"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.eYkYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eYkYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sYkYmd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sYkYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelEndoTop1.ResumeLayout(False)
        Me.PanelendoTopss.ResumeLayout(False)
        Me.PanelendoTopss.PerformLayout()
        CType(Me.cmbSeconds.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYtime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.txtSayu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSuname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbirth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBeep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbJinchal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Spr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmsSpr.ResumeLayout(False)
        Me.CmsSprHis.ResumeLayout(False)
        Me.PanelEndoMid.ResumeLayout(False)
        Me.PanelEndoBtm.ResumeLayout(False)
        CType(Me.SprHis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnreServationCheck As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtSuname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbBeep As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtChart As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbirth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnClick As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSayu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbJinchal As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelEndoTop1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelendoTopss As System.Windows.Forms.Panel
    Friend WithEvents Spr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents dtpYtime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents dtpDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Spr_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEndoMid As System.Windows.Forms.Panel
    Friend WithEvents PanelEndoBtm As System.Windows.Forms.Panel
    Friend WithEvents CmsSprHis As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 내시경연결SprHis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmsSpr As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 출력SprHis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 내시경연결Spr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 예약삭제Spr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dtpYdate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnComplete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnJinlyoReceipt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReceipt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefreash As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SprHis As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SheetView1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents RealTimeSource1 As DevExpress.Data.RealTimeSource
    Friend WithEvents 재접수ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents eYkYmd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents sYkYmd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSex As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAge As DevExpress.XtraEditors.TextEdit
    Friend WithEvents yKChk As CheckBox
    Friend WithEvents cmbSeconds As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As Panel
    Friend WithEvents waitSplitter As DevExpress.XtraEditors.SplitterControl
End Class
