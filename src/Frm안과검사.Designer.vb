<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm안과검사
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm안과검사))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtChart = New cspControls.txtChartH()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExit = New cspControls.ButtonXP()
        Me.btnSetting = New cspControls.ButtonXP()
        Me.btnCancel = New cspControls.ButtonXP()
        Me.btn검사저장 = New DevComponents.DotNetBar.ButtonX()
        Me.btn임시저장 = New DevComponents.DotNetBar.ButtonX()
        Me.btnScreenShot = New DevComponents.DotNetBar.ButtonX()
        Me.btnEMRForm = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.btnForum = New DevComponents.DotNetBar.ButtonX()
        Me.btnWorkList = New DevComponents.DotNetBar.ButtonX()
        Me.dtiYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtBirthday = New cspControls.LabeldTextBox()
        Me.txtSex = New cspControls.LabeldTextBox()
        Me.txtAge = New cspControls.LabeldTextBox()
        Me.txtSuname = New cspControls.LabeldTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.User안과검사1 = New cspControls.안과검사.User안과검사()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.pnlKichoGumsa = New System.Windows.Forms.Panel()
        Me.btnSave_기초검사 = New cspControls.ButtonXP()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.pnlList = New System.Windows.Forms.Panel()
        Me.cclStatus = New cspControls.ComboCheckList()
        Me.cmbBeep = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.UserOptometryList1 = New cspControls.userOptometryList()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.tab과거력 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.FrmHistorys1 = New ComPublic.frmHistorys()
        Me.tabi과거력 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.UProHis = New cspControls.userProgressNoteOnlyHistory()
        Me.tabiUProHis = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabpnlUProgress = New DevComponents.DotNetBar.TabControlPanel()
        Me.UProgress = New cspControls.userProgressNote()
        Me.tabiUProgress = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.u경과기록 = New cspControls.userProgressNoteOnlyHistory()
        Me.tabi경과기록 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtDayJung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtJujung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtWjMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtTki = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.ctmsTabSetting = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi탭기본설정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UserInputWithTab1 = New cspControls.UserInputWithTab()
        Me.EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip()
        Me.User설정2 = New miteNo.User설정()
        Me.User기초검사1 = New miteNo.User기초검사()
        Me.ToolStripDropDownControl1 = New cspControls.ToolStripDropDownControl(Me.components)
        Me.btnForum로그인 = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlKichoGumsa.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlList.SuspendLayout()
        CType(Me.cmbBeep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tab과거력, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab과거력.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.tabpnlUProgress.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.ctmsTabSetting.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Controls.Add(Me.txtChart)
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx1.Controls.Add(Me.dtiYmd)
        Me.PanelEx1.Controls.Add(Me.LabelX5)
        Me.PanelEx1.Controls.Add(Me.txtBirthday)
        Me.PanelEx1.Controls.Add(Me.txtSex)
        Me.PanelEx1.Controls.Add(Me.txtAge)
        Me.PanelEx1.Controls.Add(Me.txtSuname)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1904, 34)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(176, 9)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(60, 18)
        Me.LabelX1.TabIndex = 23
        Me.LabelX1.Text = "차트번호:"
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.ButtonCustom.Symbol = Global.Microsoft.VisualBasic.ChrW(61453)
        Me.txtChart.ButtonCustom2.Symbol = Global.Microsoft.VisualBasic.ChrW(61442)
        Me.txtChart.ButtonCustom2.Visible = True
        Me.txtChart.DisabledBackColor = System.Drawing.Color.White
        Me.txtChart.Location = New System.Drawing.Point(237, 7)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.ShowSuname = False
        Me.txtChart.Size = New System.Drawing.Size(94, 21)
        Me.txtChart.TabIndex = 22
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnExit)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSetting)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCancel)
        Me.FlowLayoutPanel1.Controls.Add(Me.btn검사저장)
        Me.FlowLayoutPanel1.Controls.Add(Me.btn임시저장)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnScreenShot)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnEMRForm)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnViewer)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnForum)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnWorkList)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(1033, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(871, 34)
        Me.FlowLayoutPanel1.TabIndex = 11
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnExit.Location = New System.Drawing.Point(817, 3)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnExit.Size = New System.Drawing.Size(51, 28)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "종료"
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnSetting.Location = New System.Drawing.Point(745, 3)
        Me.btnSetting.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSetting.Size = New System.Drawing.Size(70, 28)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSetting.Symbol = Global.Microsoft.VisualBasic.ChrW(61459)
        Me.btnSetting.SymbolSize = 12.0!
        Me.btnSetting.TabIndex = 7
        Me.btnSetting.Text = "설정"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnCancel.Location = New System.Drawing.Point(673, 3)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnCancel.Size = New System.Drawing.Size(70, 28)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.Symbol = Global.Microsoft.VisualBasic.ChrW(61453)
        Me.btnCancel.SymbolSize = 12.0!
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "취소"
        '
        'btn검사저장
        '
        Me.btn검사저장.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn검사저장.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn검사저장.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btn검사저장.Location = New System.Drawing.Point(599, 3)
        Me.btn검사저장.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btn검사저장.Name = "btn검사저장"
        Me.btn검사저장.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn검사저장.Size = New System.Drawing.Size(72, 28)
        Me.btn검사저장.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn검사저장.TabIndex = 9
        Me.btn검사저장.Text = "저장(&S)"
        '
        'btn임시저장
        '
        Me.btn임시저장.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn임시저장.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn임시저장.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btn임시저장.Location = New System.Drawing.Point(525, 3)
        Me.btn임시저장.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btn임시저장.Name = "btn임시저장"
        Me.btn임시저장.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn임시저장.Size = New System.Drawing.Size(72, 28)
        Me.btn임시저장.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn임시저장.TabIndex = 10
        Me.btn임시저장.Text = "임시저장(&A)"
        '
        'btnScreenShot
        '
        Me.btnScreenShot.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnScreenShot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScreenShot.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnScreenShot.Location = New System.Drawing.Point(425, 3)
        Me.btnScreenShot.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnScreenShot.Name = "btnScreenShot"
        Me.btnScreenShot.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnScreenShot.Size = New System.Drawing.Size(98, 28)
        Me.btnScreenShot.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnScreenShot.TabIndex = 459
        Me.btnScreenShot.Text = "스크린샷(<u>Alt+Z</u>)"
        '
        'btnEMRForm
        '
        Me.btnEMRForm.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEMRForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEMRForm.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnEMRForm.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnEMRForm.Location = New System.Drawing.Point(347, 3)
        Me.btnEMRForm.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnEMRForm.Name = "btnEMRForm"
        Me.btnEMRForm.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnEMRForm.Size = New System.Drawing.Size(76, 28)
        Me.btnEMRForm.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnEMRForm.Symbol = Global.Microsoft.VisualBasic.ChrW(61462)
        Me.btnEMRForm.SymbolColor = System.Drawing.Color.Green
        Me.btnEMRForm.SymbolSize = 15.0!
        Me.btnEMRForm.TabIndex = 463
        Me.btnEMRForm.Text = "서식"
        Me.btnEMRForm.TextColor = System.Drawing.Color.Green
        '
        'btnViewer
        '
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(228, 3)
        Me.btnViewer.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnViewer.Size = New System.Drawing.Size(117, 28)
        Me.btnViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnViewer.Symbol = Global.Microsoft.VisualBasic.ChrW(61674)
        Me.btnViewer.SymbolColor = System.Drawing.Color.Green
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 460
        Me.btnViewer.Text = "EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        '
        'btnForum
        '
        Me.btnForum.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnForum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnForum.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnForum.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnForum.Location = New System.Drawing.Point(133, 3)
        Me.btnForum.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnForum.Name = "btnForum"
        Me.btnForum.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnForum.Size = New System.Drawing.Size(93, 28)
        Me.btnForum.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnForum.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnForum로그인})
        Me.btnForum.Symbol = Global.Microsoft.VisualBasic.ChrW(61550)
        Me.btnForum.SymbolColor = System.Drawing.Color.Green
        Me.btnForum.SymbolSize = 15.0!
        Me.btnForum.TabIndex = 461
        Me.btnForum.Text = "Forum"
        Me.btnForum.TextColor = System.Drawing.Color.Green
        '
        'btnWorkList
        '
        Me.btnWorkList.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnWorkList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWorkList.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnWorkList.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnWorkList.Location = New System.Drawing.Point(43, 3)
        Me.btnWorkList.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnWorkList.Name = "btnWorkList"
        Me.btnWorkList.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnWorkList.Size = New System.Drawing.Size(88, 28)
        Me.btnWorkList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnWorkList.Symbol = Global.Microsoft.VisualBasic.ChrW(61446)
        Me.btnWorkList.SymbolColor = System.Drawing.Color.OrangeRed
        Me.btnWorkList.SymbolSize = 15.0!
        Me.btnWorkList.TabIndex = 462
        Me.btnWorkList.Text = "WorkList"
        '
        'dtiYmd
        '
        Me.dtiYmd.AllowEmptyState = False
        '
        '
        '
        Me.dtiYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiYmd.ButtonDropDown.Visible = True
        Me.dtiYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.dtiYmd.IsPopupCalendarOpen = False
        Me.dtiYmd.Location = New System.Drawing.Point(53, 7)
        '
        '
        '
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
        Me.dtiYmd.MonthCalendar.DisplayMonth = New Date(2022, 1, 1, 0, 0, 0, 0)
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtiYmd.Name = "dtiYmd"
        Me.dtiYmd.Size = New System.Drawing.Size(117, 21)
        Me.dtiYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiYmd.TabIndex = 6
        Me.dtiYmd.Value = New Date(2022, 1, 20, 17, 8, 19, 439)
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(12, 9)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(35, 18)
        Me.LabelX5.TabIndex = 5
        Me.LabelX5.Text = "일자:"
        '
        'txtBirthday
        '
        Me.txtBirthday.LabelBackColor = System.Drawing.Color.Transparent
        Me.txtBirthday.LabelFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBirthday.LabelForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBirthday.LabelText = "생년월일:"
        Me.txtBirthday.LabelWidth = 60
        Me.txtBirthday.Location = New System.Drawing.Point(575, 7)
        Me.txtBirthday.MaximumSize = New System.Drawing.Size(999, 21)
        Me.txtBirthday.MinimumSize = New System.Drawing.Size(20, 21)
        Me.txtBirthday.Name = "txtBirthday"
        Me.txtBirthday.ReadOnly = False
        Me.txtBirthday.Size = New System.Drawing.Size(133, 21)
        Me.txtBirthday.TabIndex = 4
        Me.txtBirthday.TextBackColor = System.Drawing.SystemColors.Window
        Me.txtBirthday.TextFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtBirthday.TextForeColor = System.Drawing.SystemColors.WindowText
        '
        'txtSex
        '
        Me.txtSex.LabelBackColor = System.Drawing.Color.Transparent
        Me.txtSex.LabelFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSex.LabelForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSex.LabelText = "성:"
        Me.txtSex.LabelWidth = 25
        Me.txtSex.Location = New System.Drawing.Point(451, 7)
        Me.txtSex.MaximumSize = New System.Drawing.Size(999, 21)
        Me.txtSex.MinimumSize = New System.Drawing.Size(20, 21)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.ReadOnly = False
        Me.txtSex.Size = New System.Drawing.Size(45, 21)
        Me.txtSex.TabIndex = 3
        Me.txtSex.TextBackColor = System.Drawing.SystemColors.Window
        Me.txtSex.TextFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSex.TextForeColor = System.Drawing.SystemColors.WindowText
        '
        'txtAge
        '
        Me.txtAge.LabelBackColor = System.Drawing.Color.Transparent
        Me.txtAge.LabelFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAge.LabelForeColor = System.Drawing.SystemColors.ControlText
        Me.txtAge.LabelText = "나이:"
        Me.txtAge.LabelWidth = 35
        Me.txtAge.Location = New System.Drawing.Point(502, 7)
        Me.txtAge.MaximumSize = New System.Drawing.Size(999, 21)
        Me.txtAge.MinimumSize = New System.Drawing.Size(20, 21)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.ReadOnly = False
        Me.txtAge.Size = New System.Drawing.Size(67, 21)
        Me.txtAge.TabIndex = 2
        Me.txtAge.TextBackColor = System.Drawing.SystemColors.Window
        Me.txtAge.TextFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAge.TextForeColor = System.Drawing.SystemColors.WindowText
        '
        'txtSuname
        '
        Me.txtSuname.LabelBackColor = System.Drawing.Color.Transparent
        Me.txtSuname.LabelFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSuname.LabelForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSuname.LabelText = "이름:"
        Me.txtSuname.LabelWidth = 35
        Me.txtSuname.Location = New System.Drawing.Point(337, 7)
        Me.txtSuname.MaximumSize = New System.Drawing.Size(999, 21)
        Me.txtSuname.MinimumSize = New System.Drawing.Size(20, 21)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.ReadOnly = False
        Me.txtSuname.Size = New System.Drawing.Size(108, 21)
        Me.txtSuname.TabIndex = 1
        Me.txtSuname.TextBackColor = System.Drawing.SystemColors.Window
        Me.txtSuname.TextFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSuname.TextForeColor = System.Drawing.SystemColors.WindowText
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.User안과검사1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(460, 677)
        Me.Panel1.TabIndex = 10
        '
        'User안과검사1
        '
        Me.User안과검사1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User안과검사1.Jinchal = Nothing
        Me.User안과검사1.Location = New System.Drawing.Point(0, 0)
        Me.User안과검사1.Name = "User안과검사1"
        Me.User안과검사1.Size = New System.Drawing.Size(460, 677)
        Me.User안과검사1.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 711)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1904, 3)
        Me.Splitter1.TabIndex = 11
        Me.Splitter1.TabStop = False
        '
        'Splitter2
        '
        Me.Splitter2.Location = New System.Drawing.Point(460, 34)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 677)
        Me.Splitter2.TabIndex = 13
        Me.Splitter2.TabStop = False
        '
        'pnlKichoGumsa
        '
        Me.pnlKichoGumsa.BackColor = System.Drawing.Color.White
        Me.pnlKichoGumsa.Controls.Add(Me.btnSave_기초검사)
        Me.pnlKichoGumsa.Controls.Add(Me.User기초검사1)
        Me.pnlKichoGumsa.Controls.Add(Me.LabelX4)
        Me.pnlKichoGumsa.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlKichoGumsa.Location = New System.Drawing.Point(0, 526)
        Me.pnlKichoGumsa.Name = "pnlKichoGumsa"
        Me.pnlKichoGumsa.Size = New System.Drawing.Size(1212, 151)
        Me.pnlKichoGumsa.TabIndex = 17
        Me.pnlKichoGumsa.Text = "접수실 기초검사"
        '
        'btnSave_기초검사
        '
        Me.btnSave_기초검사.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave_기초검사.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave_기초검사.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnSave_기초검사.Location = New System.Drawing.Point(1140, 1)
        Me.btnSave_기초검사.Name = "btnSave_기초검사"
        Me.btnSave_기초검사.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSave_기초검사.Size = New System.Drawing.Size(70, 20)
        Me.btnSave_기초검사.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave_기초검사.TabIndex = 4
        Me.btnSave_기초검사.Text = "저장"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX4.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Teal
        Me.LabelX4.Location = New System.Drawing.Point(0, 0)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(1212, 22)
        Me.LabelX4.TabIndex = 2
        Me.LabelX4.Text = "▣ 기초검사"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Splitter5)
        Me.Panel2.Controls.Add(Me.pnlList)
        Me.Panel2.Controls.Add(Me.tab과거력)
        Me.Panel2.Controls.Add(Me.Splitter3)
        Me.Panel2.Controls.Add(Me.pnlKichoGumsa)
        Me.Panel2.Controls.Add(Me.Splitter4)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(463, 34)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1441, 677)
        Me.Panel2.TabIndex = 19
        '
        'Splitter5
        '
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter5.Location = New System.Drawing.Point(561, 0)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(3, 523)
        Me.Splitter5.TabIndex = 6
        Me.Splitter5.TabStop = False
        '
        'pnlList
        '
        Me.pnlList.Controls.Add(Me.cclStatus)
        Me.pnlList.Controls.Add(Me.cmbBeep)
        Me.pnlList.Controls.Add(Me.User설정2)
        Me.pnlList.Controls.Add(Me.UserOptometryList1)
        Me.pnlList.Controls.Add(Me.LabelX3)
        Me.pnlList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlList.Location = New System.Drawing.Point(0, 0)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Size = New System.Drawing.Size(564, 523)
        Me.pnlList.TabIndex = 4
        '
        'cclStatus
        '
        Me.cclStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.cclStatus.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.cclStatus.BackgroundStyle.Class = "TextBoxBorder"
        Me.cclStatus.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cclStatus.ButtonDropDown.Visible = True
        Me.cclStatus.Location = New System.Drawing.Point(349, 1)
        Me.cclStatus.Name = "cclStatus"
        Me.cclStatus.ReadOnly = True
        Me.cclStatus.Set_AutoText = cspControls.ComboCheckList.Set_AutoTextValues.Value2
        Me.cclStatus.Set_DropDownHeight = 120
        Me.cclStatus.Set_TextSeparator = "/"
        Me.cclStatus.Size = New System.Drawing.Size(90, 20)
        Me.cclStatus.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cclStatus.TabIndex = 489
        Me.cclStatus.Text = ""
        '
        'cmbBeep
        '
        Me.cmbBeep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbBeep.Location = New System.Drawing.Point(441, 1)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Properties.AutoHeight = False
        Me.cmbBeep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBeep.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.cmbBeep.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbBeep.Size = New System.Drawing.Size(120, 20)
        Me.cmbBeep.TabIndex = 488
        '
        'UserOptometryList1
        '
        Me.UserOptometryList1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.UserOptometryList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserOptometryList1.Location = New System.Drawing.Point(0, 22)
        Me.UserOptometryList1.Name = "UserOptometryList1"
        Me.UserOptometryList1.Size = New System.Drawing.Size(564, 501)
        Me.UserOptometryList1.TabIndex = 3
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX3.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Teal
        Me.LabelX3.Location = New System.Drawing.Point(0, 0)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(564, 22)
        Me.LabelX3.TabIndex = 1
        Me.LabelX3.Text = "▣ 환자리스트"
        '
        'tab과거력
        '
        Me.tab과거력.BackColor = System.Drawing.Color.White
        Me.tab과거력.CanReorderTabs = False
        Me.tab과거력.Controls.Add(Me.TabControlPanel1)
        Me.tab과거력.Controls.Add(Me.TabControlPanel3)
        Me.tab과거력.Controls.Add(Me.tabpnlUProgress)
        Me.tab과거력.Controls.Add(Me.TabControlPanel2)
        Me.tab과거력.Dock = System.Windows.Forms.DockStyle.Right
        Me.tab과거력.Location = New System.Drawing.Point(564, 0)
        Me.tab과거력.Name = "tab과거력"
        Me.tab과거력.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tab과거력.SelectedTabIndex = 0
        Me.tab과거력.Size = New System.Drawing.Size(648, 523)
        Me.tab과거력.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007
        Me.tab과거력.TabIndex = 5
        Me.tab과거력.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tab과거력.Tabs.Add(Me.tabi과거력)
        Me.tab과거력.Tabs.Add(Me.tabi경과기록)
        Me.tab과거력.Tabs.Add(Me.tabiUProgress)
        Me.tab과거력.Tabs.Add(Me.tabiUProHis)
        Me.tab과거력.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.FrmHistorys1)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(648, 497)
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.tabi과거력
        '
        'FrmHistorys1
        '
        Me.FrmHistorys1.BackColor = System.Drawing.Color.White
        Me.FrmHistorys1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmHistorys1.Location = New System.Drawing.Point(1, 1)
        Me.FrmHistorys1.Name = "FrmHistorys1"
        Me.FrmHistorys1.Size = New System.Drawing.Size(646, 495)
        Me.FrmHistorys1.TabIndex = 2
        '
        'tabi과거력
        '
        Me.tabi과거력.AttachedControl = Me.TabControlPanel1
        Me.tabi과거력.Name = "tabi과거력"
        Me.tabi과거력.Text = "과거력"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.UProHis)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(648, 497)
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 19
        Me.TabControlPanel3.TabItem = Me.tabiUProHis
        '
        'UProHis
        '
        Me.UProHis.Column1Width = 155
        Me.UProHis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UProHis.Kind_ProgressNote = cspControls.userProgressNote.Kind.ViewOnly
        Me.UProHis.Location = New System.Drawing.Point(1, 1)
        Me.UProHis.Name = "UProHis"
        Me.UProHis.Size = New System.Drawing.Size(646, 495)
        Me.UProHis.TabIndex = 0
        '
        'tabiUProHis
        '
        Me.tabiUProHis.AttachedControl = Me.TabControlPanel3
        Me.tabiUProHis.Name = "tabiUProHis"
        Me.tabiUProHis.Text = "검안실 경과기록"
        '
        'tabpnlUProgress
        '
        Me.tabpnlUProgress.Controls.Add(Me.UProgress)
        Me.tabpnlUProgress.DisabledBackColor = System.Drawing.Color.Empty
        Me.tabpnlUProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabpnlUProgress.Location = New System.Drawing.Point(0, 26)
        Me.tabpnlUProgress.Name = "tabpnlUProgress"
        Me.tabpnlUProgress.Padding = New System.Windows.Forms.Padding(1)
        Me.tabpnlUProgress.Size = New System.Drawing.Size(648, 497)
        Me.tabpnlUProgress.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.tabpnlUProgress.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.tabpnlUProgress.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.tabpnlUProgress.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.tabpnlUProgress.Style.GradientAngle = 90
        Me.tabpnlUProgress.TabIndex = 9
        Me.tabpnlUProgress.TabItem = Me.tabiUProgress
        '
        'UProgress
        '
        Me.UProgress.BackColor = System.Drawing.Color.White
        Me.UProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UProgress.HotkeyOfJinchalVislble = True
        Me.UProgress.InputBoxWidth = 290
        Me.UProgress.Kind_ProgressNote = cspControls.userProgressNote.Kind.ViewOnly
        Me.UProgress.Location = New System.Drawing.Point(1, 1)
        Me.UProgress.Name = "UProgress"
        Me.UProgress.Size = New System.Drawing.Size(646, 495)
        Me.UProgress.TabIndex = 0
        '
        'tabiUProgress
        '
        Me.tabiUProgress.AttachedControl = Me.tabpnlUProgress
        Me.tabiUProgress.Name = "tabiUProgress"
        Me.tabiUProgress.Text = "검안실 경과기록"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.u경과기록)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(648, 497)
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.tabi경과기록
        '
        'u경과기록
        '
        Me.u경과기록.Column1Width = 155
        Me.u경과기록.Dock = System.Windows.Forms.DockStyle.Fill
        Me.u경과기록.Kind_ProgressNote = cspControls.userProgressNote.Kind.NurseRecode
        Me.u경과기록.Location = New System.Drawing.Point(1, 1)
        Me.u경과기록.Name = "u경과기록"
        Me.u경과기록.Size = New System.Drawing.Size(646, 495)
        Me.u경과기록.TabIndex = 0
        '
        'tabi경과기록
        '
        Me.tabi경과기록.AttachedControl = Me.TabControlPanel2
        Me.tabi경과기록.Name = "tabi경과기록"
        Me.tabi경과기록.Text = "경과기록"
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter3.Location = New System.Drawing.Point(0, 523)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(1212, 3)
        Me.Splitter3.TabIndex = 19
        Me.Splitter3.TabStop = False
        '
        'Splitter4
        '
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter4.Location = New System.Drawing.Point(1212, 0)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(3, 677)
        Me.Splitter4.TabIndex = 5
        Me.Splitter4.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupPanel4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupPanel2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupPanel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupPanel1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1215, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.06266!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.06266!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.06266!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.81203!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(226, 677)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'GroupPanel4
        '
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.txtDayJung)
        Me.GroupPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel4.Location = New System.Drawing.Point(1, 508)
        Me.GroupPanel4.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(224, 168)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 10
        Me.GroupPanel4.Text = "당일증상"
        '
        'txtDayJung
        '
        Me.txtDayJung.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtDayJung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtDayJung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDayJung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDayJung.Location = New System.Drawing.Point(0, 0)
        Me.txtDayJung.Name = "txtDayJung"
        Me.txtDayJung.ReadOnly = True
        Me.txtDayJung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" &
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtDayJung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtDayJung.Size = New System.Drawing.Size(218, 144)
        Me.txtDayJung.TabIndex = 409
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.txtJujung)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel2.Location = New System.Drawing.Point(1, 339)
        Me.GroupPanel2.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(224, 167)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel2.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 9
        Me.GroupPanel2.Text = "주요증상"
        '
        'txtJujung
        '
        Me.txtJujung.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtJujung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtJujung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJujung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtJujung.Location = New System.Drawing.Point(0, 0)
        Me.txtJujung.Name = "txtJujung"
        Me.txtJujung.ReadOnly = True
        Me.txtJujung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" &
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtJujung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtJujung.Size = New System.Drawing.Size(218, 143)
        Me.txtJujung.TabIndex = 409
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.txtWjMemo)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel3.Location = New System.Drawing.Point(1, 1)
        Me.GroupPanel3.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(224, 167)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 7
        Me.GroupPanel3.Text = "환자메모"
        '
        'txtWjMemo
        '
        Me.txtWjMemo.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtWjMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtWjMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWjMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWjMemo.Location = New System.Drawing.Point(0, 0)
        Me.txtWjMemo.Name = "txtWjMemo"
        Me.txtWjMemo.ReadOnly = True
        Me.txtWjMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" &
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtWjMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtWjMemo.Size = New System.Drawing.Size(218, 143)
        Me.txtWjMemo.TabIndex = 409
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txtTki)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupPanel1.Location = New System.Drawing.Point(1, 170)
        Me.GroupPanel1.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(224, 167)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 8
        Me.GroupPanel1.Text = "특이사항"
        '
        'txtTki
        '
        Me.txtTki.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtTki.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtTki.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTki.Location = New System.Drawing.Point(0, 0)
        Me.txtTki.Name = "txtTki"
        Me.txtTki.ReadOnly = True
        Me.txtTki.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" &
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtTki.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtTki.Size = New System.Drawing.Size(218, 143)
        Me.txtTki.TabIndex = 409
        '
        'ctmsTabSetting
        '
        Me.ctmsTabSetting.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi탭기본설정})
        Me.ctmsTabSetting.Name = "ctmsTabSetting"
        Me.ctmsTabSetting.Size = New System.Drawing.Size(143, 26)
        '
        'tsmi탭기본설정
        '
        Me.tsmi탭기본설정.Name = "tsmi탭기본설정"
        Me.tsmi탭기본설정.Size = New System.Drawing.Size(142, 22)
        Me.tsmi탭기본설정.Text = "탭 기본 설정"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UserInputWithTab1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 714)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1904, 327)
        Me.Panel3.TabIndex = 23
        '
        'UserInputWithTab1
        '
        Me.UserInputWithTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserInputWithTab1.Location = New System.Drawing.Point(0, 0)
        Me.UserInputWithTab1.Name = "UserInputWithTab1"
        Me.UserInputWithTab1.SelectedTabIndex = 0
        Me.UserInputWithTab1.Size = New System.Drawing.Size(1904, 327)
        Me.UserInputWithTab1.TabIndex = 9
        '
        'EmrFormContextMenuStrip1
        '
        Me.EmrFormContextMenuStrip1.Name = "EmrFormContextMenuStrip1"
        Me.EmrFormContextMenuStrip1.PointerComponent = Nothing
        Me.EmrFormContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'User설정2
        '
        Me.User설정2.BackColor = System.Drawing.Color.White
        Me.User설정2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.User설정2.Location = New System.Drawing.Point(236, 64)
        Me.User설정2.Name = "User설정2"
        Me.User설정2.Size = New System.Drawing.Size(251, 456)
        Me.User설정2.TabIndex = 4
        Me.User설정2.Visible = False
        '
        'User기초검사1
        '
        Me.User기초검사1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User기초검사1.Location = New System.Drawing.Point(0, 22)
        Me.User기초검사1.Name = "User기초검사1"
        Me.User기초검사1.Size = New System.Drawing.Size(1212, 129)
        Me.User기초검사1.TabIndex = 3
        '
        'ToolStripDropDownControl1
        '
        Me.ToolStripDropDownControl1.Content = Me.User설정2
        Me.ToolStripDropDownControl1.TargetControl = Me.btnSetting
        '
        'btnForum로그인
        '
        Me.btnForum로그인.GlobalItem = False
        Me.btnForum로그인.Name = "btnForum로그인"
        Me.btnForum로그인.Text = "로그인설정"
        '
        'Frm안과검사
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1904, 1041)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Panel3)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "Frm안과검사"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "안과검사"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnlKichoGumsa.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlList.ResumeLayout(False)
        CType(Me.cmbBeep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tab과거력, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab과거력.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.tabpnlUProgress.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.ctmsTabSetting.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnExit As cspControls.ButtonXP
    Friend WithEvents UserInputWithTab1 As cspControls.UserInputWithTab
    Friend WithEvents txtBirthday As cspControls.LabeldTextBox
    Friend WithEvents txtSex As cspControls.LabeldTextBox
    Friend WithEvents txtAge As cspControls.LabeldTextBox
    Friend WithEvents txtSuname As cspControls.LabeldTextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents pnlKichoGumsa As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents pnlList As Panel
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents UserOptometryList1 As cspControls.userOptometryList
    Friend WithEvents FrmHistorys1 As ComPublic.frmHistorys
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents User기초검사1 As miteNo.User기초검사
    Friend WithEvents btnSave_기초검사 As cspControls.ButtonXP
    Friend WithEvents btnSetting As cspControls.ButtonXP
    Friend WithEvents btnCancel As cspControls.ButtonXP
    Friend WithEvents ToolStripDropDownControl1 As cspControls.ToolStripDropDownControl
    Friend WithEvents User설정2 As miteNo.User설정
    Friend WithEvents Splitter5 As Splitter
    Friend WithEvents tab과거력 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi과거력 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents u경과기록 As cspControls.userProgressNoteOnlyHistory
    Friend WithEvents tabi경과기록 As DevComponents.DotNetBar.TabItem
    Friend WithEvents Splitter4 As Splitter
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btn검사저장 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn임시저장 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents btnScreenShot As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnForum As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtChart As cspControls.txtChartH
    Friend WithEvents tabpnlUProgress As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabiUProgress As DevComponents.DotNetBar.TabItem
    Friend WithEvents UProgress As cspControls.userProgressNote
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents UProHis As cspControls.userProgressNoteOnlyHistory
    Friend WithEvents tabiUProHis As DevComponents.DotNetBar.TabItem
    Friend WithEvents ctmsTabSetting As ContextMenuStrip
    Friend WithEvents tsmi탭기본설정 As ToolStripMenuItem
    Friend WithEvents Splitter3 As Splitter
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtDayJung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents txtJujung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents txtWjMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents txtTki As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents User안과검사1 As cspControls.안과검사.User안과검사
    Friend WithEvents btnWorkList As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnEMRForm As DevComponents.DotNetBar.ButtonX
    Friend WithEvents EmrFormContextMenuStrip1 As cspControls.EMRFormContextMenuStrip
    Public WithEvents cmbBeep As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cclStatus As cspControls.ComboCheckList
    Friend WithEvents btnForum로그인 As DevComponents.DotNetBar.ButtonItem
End Class
