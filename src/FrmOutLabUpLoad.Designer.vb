Partial Class FrmOutLabUpLoad
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOutLabUpLoad))
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer2 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Me.lblSaup = New DevComponents.DotNetBar.LabelX()
        Me.cmbSaup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.optEnding2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optEnding1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optEnding = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSutakKiho = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.dtpYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.위탁전송메뉴 = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuCheck = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuCheckCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuSendCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuBizMenu = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuBiz = New DevComponents.DotNetBar.ButtonItem()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.lblInfo = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.progPnl = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.cmdBizment = New DevComponents.DotNetBar.ButtonX()
        Me.btnBiz = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdUpload = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSetup = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSearch = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSutakSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.sTabOutLab = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.UserFlyOutPanel1 = New cspControls.UserFlyOutPanel()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.pnlOutlabSendBirth = New DevExpress.Utils.Layout.StackPanel()
        Me.chkBirthday = New DevExpress.XtraEditors.CheckEdit()
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel()
        Me.chkSearchDrawBlood = New DevExpress.XtraEditors.CheckEdit()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.iiPrintRowsHeight = New DevComponents.Editors.IntegerInput()
        Me.sprSCL = New FarPoint.Win.Spread.FpSpread()
        Me.sprSCL_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprOutLab = New FarPoint.Win.Spread.FpSpread()
        Me.sprOutLab_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.WebOutLab = New System.Windows.Forms.WebBrowser()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.chkIsBlood = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.sTabOutLab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTabOutLab.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.UserFlyOutPanel1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.pnlOutlabSendBirth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOutlabSendBirth.SuspendLayout()
        CType(Me.chkBirthday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        CType(Me.chkSearchDrawBlood.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.iiPrintRowsHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSCL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSCL_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOutLab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOutLab_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.chkIsBlood.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSaup
        '
        '
        '
        '
        Me.lblSaup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSaup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSaup.Location = New System.Drawing.Point(217, 6)
        Me.lblSaup.Name = "lblSaup"
        Me.lblSaup.Size = New System.Drawing.Size(60, 23)
        Me.lblSaup.TabIndex = 213
        Me.lblSaup.Text = "사업자"
        Me.lblSaup.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbSaup
        '
        Me.cmbSaup.DisplayMember = "Text"
        Me.cmbSaup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSaup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSaup.FormattingEnabled = True
        Me.cmbSaup.ItemHeight = 17
        Me.cmbSaup.Location = New System.Drawing.Point(283, 6)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Size = New System.Drawing.Size(90, 23)
        Me.cmbSaup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSaup.TabIndex = 214
        '
        'dtpEymd
        '
        '
        '
        '
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(1178, 7)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 9, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(123, 22)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtpEymd.TabIndex = 230
        Me.dtpEymd.Value = New Date(2017, 9, 29, 10, 18, 3, 0)
        '
        'dtpSymd
        '
        '
        '
        '
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(988, 7)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 9, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(123, 22)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtpSymd.TabIndex = 229
        Me.dtpSymd.Value = New Date(2017, 9, 29, 10, 18, 3, 0)
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(1108, 7)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(70, 23)
        Me.LabelX6.TabIndex = 228
        Me.LabelX6.Text = "종료일자"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(918, 7)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(70, 23)
        Me.LabelX5.TabIndex = 227
        Me.LabelX5.Text = "시작일자"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'optEnding2
        '
        '
        '
        '
        Me.optEnding2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optEnding2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEnding2.Location = New System.Drawing.Point(125, 2)
        Me.optEnding2.Name = "optEnding2"
        Me.optEnding2.Size = New System.Drawing.Size(50, 18)
        Me.optEnding2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optEnding2.TabIndex = 2
        Me.optEnding2.Text = "전체"
        '
        'optEnding1
        '
        '
        '
        '
        Me.optEnding1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optEnding1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEnding1.Location = New System.Drawing.Point(69, 2)
        Me.optEnding1.Name = "optEnding1"
        Me.optEnding1.Size = New System.Drawing.Size(50, 18)
        Me.optEnding1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optEnding1.TabIndex = 1
        Me.optEnding1.Text = "처리"
        '
        'optEnding
        '
        '
        '
        '
        Me.optEnding.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optEnding.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEnding.Checked = True
        Me.optEnding.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optEnding.CheckValue = "Y"
        Me.optEnding.Location = New System.Drawing.Point(3, 2)
        Me.optEnding.Name = "optEnding"
        Me.optEnding.Size = New System.Drawing.Size(60, 18)
        Me.optEnding.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optEnding.TabIndex = 0
        Me.optEnding.Text = "미처리"
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(677, 6)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(70, 24)
        Me.LabelX4.TabIndex = 222
        Me.LabelX4.Text = "처리구분"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbSutakKiho
        '
        Me.cmbSutakKiho.DisplayMember = "Text"
        Me.cmbSutakKiho.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSutakKiho.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSutakKiho.FormattingEnabled = True
        Me.cmbSutakKiho.ItemHeight = 17
        Me.cmbSutakKiho.Location = New System.Drawing.Point(494, 6)
        Me.cmbSutakKiho.Name = "cmbSutakKiho"
        Me.cmbSutakKiho.Size = New System.Drawing.Size(152, 23)
        Me.cmbSutakKiho.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSutakKiho.TabIndex = 219
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(379, 7)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(120, 23)
        Me.LabelX3.TabIndex = 221
        Me.LabelX3.Text = "위탁검사의뢰기관"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtpYmd
        '
        '
        '
        '
        Me.dtpYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpYmd.ButtonDropDown.Visible = True
        Me.dtpYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpYmd.IsPopupCalendarOpen = False
        Me.dtpYmd.Location = New System.Drawing.Point(88, 6)
        '
        '
        '
        Me.dtpYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.DisplayMonth = New Date(2017, 9, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Size = New System.Drawing.Size(123, 22)
        Me.dtpYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtpYmd.TabIndex = 220
        Me.dtpYmd.Value = New Date(2017, 9, 29, 10, 18, 3, 0)
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(12, 7)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(70, 22)
        Me.LabelX2.TabIndex = 219
        Me.LabelX2.Text = "전송일자"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.MenuBar.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.위탁전송메뉴, Me.mnuBizMenu})
        Me.MenuBar.Location = New System.Drawing.Point(443, 31)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(224, 26)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.MenuBar.TabIndex = 2
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        '위탁전송메뉴
        '
        Me.위탁전송메뉴.AutoExpandOnClick = True
        Me.위탁전송메뉴.Name = "위탁전송메뉴"
        Me.위탁전송메뉴.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuCheck, Me.mnuCheckCancel, Me.mnuSendCancel})
        Me.위탁전송메뉴.Text = "위탁전송메뉴"
        '
        'mnuCheck
        '
        Me.mnuCheck.Name = "mnuCheck"
        Me.mnuCheck.Text = "선택"
        '
        'mnuCheckCancel
        '
        Me.mnuCheckCancel.Name = "mnuCheckCancel"
        Me.mnuCheckCancel.Text = "선택취소"
        '
        'mnuSendCancel
        '
        Me.mnuSendCancel.BeginGroup = True
        Me.mnuSendCancel.Name = "mnuSendCancel"
        Me.mnuSendCancel.Text = "전송취소"
        '
        'mnuBizMenu
        '
        Me.mnuBizMenu.AutoExpandOnClick = True
        Me.mnuBizMenu.Name = "mnuBizMenu"
        Me.mnuBizMenu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuBiz})
        Me.mnuBizMenu.Text = "비즈먼트메뉴"
        '
        'mnuBiz
        '
        Me.mnuBiz.Name = "mnuBiz"
        Me.mnuBiz.Text = "검사코드매핑"
        '
        'Bar
        '
        '
        '
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Location = New System.Drawing.Point(5, 827)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1270, 23)
        Me.Bar.TabIndex = 220
        Me.Bar.Text = "ProgressBarX1"
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblInfo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblInfo.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.lblInfo.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderLeftWidth = 1
        Me.lblInfo.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderRightWidth = 1
        Me.lblInfo.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblInfo.BackgroundStyle.BorderTopWidth = 1
        Me.lblInfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInfo.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(5, 795)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(1270, 30)
        Me.lblInfo.TabIndex = 221
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.chkIsBlood)
        Me.PanelEx3.Controls.Add(Me.progPnl)
        Me.PanelEx3.Controls.Add(Me.btnSetting)
        Me.PanelEx3.Controls.Add(Me.cmdBizment)
        Me.PanelEx3.Controls.Add(Me.cmdUpload)
        Me.PanelEx3.Controls.Add(Me.cmdPrint)
        Me.PanelEx3.Controls.Add(Me.cmdSetup)
        Me.PanelEx3.Controls.Add(Me.cmdExit)
        Me.PanelEx3.Controls.Add(Me.cmdSearch)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1300, 37)
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.MarginLeft = 10
        Me.PanelEx3.TabIndex = 239
        Me.PanelEx3.Text = "위탁검사 전송"
        '
        'progPnl
        '
        Me.progPnl.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.progPnl.Appearance.Options.UseBackColor = True
        Me.progPnl.Location = New System.Drawing.Point(777, 8)
        Me.progPnl.Name = "progPnl"
        Me.progPnl.Size = New System.Drawing.Size(26, 23)
        Me.progPnl.TabIndex = 214
        Me.progPnl.Text = "ProgressPanel1"
        Me.progPnl.Visible = False
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetting.Location = New System.Drawing.Point(1166, 3)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSetting.Size = New System.Drawing.Size(65, 31)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSetting.Symbol = ChrW(&HF013)
        Me.btnSetting.SymbolSize = 15.0!
        Me.btnSetting.TabIndex = 213
        Me.btnSetting.Text = "설정"
        '
        'cmdBizment
        '
        Me.cmdBizment.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdBizment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBizment.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdBizment.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdBizment.Location = New System.Drawing.Point(809, 3)
        Me.cmdBizment.Name = "cmdBizment"
        Me.cmdBizment.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdBizment.Size = New System.Drawing.Size(111, 31)
        Me.cmdBizment.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdBizment.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnBiz})
        Me.cmdBizment.SubItemsExpandWidth = 20
        Me.cmdBizment.Symbol = ChrW(&HF005)
        Me.cmdBizment.SymbolSize = 15.0!
        Me.cmdBizment.TabIndex = 212
        Me.cmdBizment.Text = "비즈먼트"
        '
        'btnBiz
        '
        Me.btnBiz.GlobalItem = False
        Me.btnBiz.Name = "btnBiz"
        Me.btnBiz.Text = "검사코드매핑"
        '
        'cmdUpload
        '
        Me.cmdUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdUpload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdUpload.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdUpload.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdUpload.Location = New System.Drawing.Point(987, 3)
        Me.cmdUpload.Name = "cmdUpload"
        Me.cmdUpload.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdUpload.Size = New System.Drawing.Size(65, 31)
        Me.cmdUpload.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdUpload.Symbol = ChrW(&HF0A9)
        Me.cmdUpload.SymbolSize = 15.0!
        Me.cmdUpload.TabIndex = 207
        Me.cmdUpload.Text = "전송"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1053, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8, 0, 8, 0)
        Me.cmdPrint.Size = New System.Drawing.Size(65, 31)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 208
        Me.cmdPrint.Text = "출력"
        '
        'cmdSetup
        '
        Me.cmdSetup.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSetup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSetup.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSetup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSetup.Location = New System.Drawing.Point(1117, 3)
        Me.cmdSetup.Name = "cmdSetup"
        Me.cmdSetup.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(0, 8, 0, 8)
        Me.cmdSetup.Size = New System.Drawing.Size(48, 31)
        Me.cmdSetup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdSetup.SymbolSize = 15.0!
        Me.cmdSetup.TabIndex = 209
        Me.cmdSetup.Text = "프린터"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1232, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(65, 31)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 210
        Me.cmdExit.Text = "종료"
        '
        'cmdSearch
        '
        Me.cmdSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSearch.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(921, 3)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSearch.Size = New System.Drawing.Size(65, 31)
        Me.cmdSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdSearch.Symbol = ChrW(&HF05A)
        Me.cmdSearch.SymbolSize = 15.0!
        Me.cmdSearch.TabIndex = 211
        Me.cmdSearch.Text = "조회"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSutakSetting)
        Me.Panel1.Controls.Add(Me.cmbSutakKiho)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.dtpSymd)
        Me.Panel1.Controls.Add(Me.dtpEymd)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.dtpYmd)
        Me.Panel1.Controls.Add(Me.LabelX6)
        Me.Panel1.Controls.Add(Me.LabelX3)
        Me.Panel1.Controls.Add(Me.LabelX5)
        Me.Panel1.Controls.Add(Me.cmbSaup)
        Me.Panel1.Controls.Add(Me.LabelX4)
        Me.Panel1.Controls.Add(Me.lblSaup)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1300, 35)
        Me.Panel1.TabIndex = 240
        '
        'btnSutakSetting
        '
        Me.btnSutakSetting.ImageOptions.Image = CType(resources.GetObject("btnSutakSetting.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSutakSetting.Location = New System.Drawing.Point(647, 6)
        Me.btnSutakSetting.Name = "btnSutakSetting"
        Me.btnSutakSetting.Size = New System.Drawing.Size(24, 23)
        Me.btnSutakSetting.TabIndex = 242
        Me.btnSutakSetting.Text = "SimpleButton1"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.optEnding2)
        Me.Panel2.Controls.Add(Me.optEnding)
        Me.Panel2.Controls.Add(Me.optEnding1)
        Me.Panel2.Location = New System.Drawing.Point(742, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(176, 24)
        Me.Panel2.TabIndex = 241
        '
        'sTabOutLab
        '
        '
        '
        '
        '
        '
        '
        Me.sTabOutLab.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.sTabOutLab.ControlBox.MenuBox.Name = ""
        Me.sTabOutLab.ControlBox.MenuBox.Visible = False
        Me.sTabOutLab.ControlBox.Name = ""
        Me.sTabOutLab.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabOutLab.ControlBox.MenuBox, Me.sTabOutLab.ControlBox.CloseBox})
        Me.sTabOutLab.Controls.Add(Me.SuperTabControlPanel1)
        Me.sTabOutLab.Controls.Add(Me.SuperTabControlPanel2)
        Me.sTabOutLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTabOutLab.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabOutLab.Location = New System.Drawing.Point(0, 72)
        Me.sTabOutLab.Name = "sTabOutLab"
        Me.sTabOutLab.ReorderTabsEnabled = False
        Me.sTabOutLab.SelectedTabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabOutLab.SelectedTabIndex = 0
        Me.sTabOutLab.Size = New System.Drawing.Size(1300, 777)
        Me.sTabOutLab.TabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabOutLab.TabIndex = 241
        Me.sTabOutLab.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.sTabOutLab.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.UserFlyOutPanel1)
        Me.SuperTabControlPanel1.Controls.Add(Me.MenuBar)
        Me.SuperTabControlPanel1.Controls.Add(Me.sprSCL)
        Me.SuperTabControlPanel1.Controls.Add(Me.sprOutLab)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(1300, 749)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'UserFlyOutPanel1
        '
        Me.UserFlyOutPanel1.BackColor = System.Drawing.Color.White
        Me.UserFlyOutPanel1.Controls.Add(Me.GroupControl1)
        Me.UserFlyOutPanel1.Location = New System.Drawing.Point(1025, 49)
        Me.UserFlyOutPanel1.Name = "UserFlyOutPanel1"
        Me.UserFlyOutPanel1.Size = New System.Drawing.Size(210, 195)
        Me.UserFlyOutPanel1.TabIndex = 3
        Me.UserFlyOutPanel1.TargetControl = Me.btnSetting
        Me.UserFlyOutPanel1.Visible = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.pnlOutlabSendBirth)
        Me.GroupControl1.Controls.Add(Me.StackPanel2)
        Me.GroupControl1.Controls.Add(Me.StackPanel1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(210, 195)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "컴퓨터별설정"
        '
        'pnlOutlabSendBirth
        '
        Me.pnlOutlabSendBirth.Controls.Add(Me.chkBirthday)
        Me.pnlOutlabSendBirth.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOutlabSendBirth.Location = New System.Drawing.Point(2, 79)
        Me.pnlOutlabSendBirth.Name = "pnlOutlabSendBirth"
        Me.pnlOutlabSendBirth.Size = New System.Drawing.Size(206, 29)
        Me.pnlOutlabSendBirth.TabIndex = 247
        '
        'chkBirthday
        '
        Me.chkBirthday.Location = New System.Drawing.Point(3, 5)
        Me.chkBirthday.Name = "chkBirthday"
        Me.chkBirthday.Properties.Appearance.Options.UseFont = True
        Me.chkBirthday.Properties.Caption = "생년월일 추가"
        Me.chkBirthday.Size = New System.Drawing.Size(135, 19)
        Me.chkBirthday.TabIndex = 0
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.chkSearchDrawBlood)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel2.Location = New System.Drawing.Point(2, 50)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(206, 29)
        Me.StackPanel2.TabIndex = 246
        '
        'chkSearchDrawBlood
        '
        Me.chkSearchDrawBlood.Location = New System.Drawing.Point(3, 5)
        Me.chkSearchDrawBlood.Name = "chkSearchDrawBlood"
        Me.chkSearchDrawBlood.Properties.Appearance.Options.UseFont = True
        Me.chkSearchDrawBlood.Properties.Caption = "채혈된 항목만 조회"
        Me.chkSearchDrawBlood.Size = New System.Drawing.Size(139, 19)
        Me.chkSearchDrawBlood.TabIndex = 0
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.Label1)
        Me.StackPanel1.Controls.Add(Me.iiPrintRowsHeight)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel1.Location = New System.Drawing.Point(2, 21)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(206, 29)
        Me.StackPanel1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "출력시 높이 설정"
        '
        'iiPrintRowsHeight
        '
        '
        '
        '
        Me.iiPrintRowsHeight.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iiPrintRowsHeight.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iiPrintRowsHeight.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iiPrintRowsHeight.Location = New System.Drawing.Point(108, 4)
        Me.iiPrintRowsHeight.MaxValue = 100
        Me.iiPrintRowsHeight.MinValue = 20
        Me.iiPrintRowsHeight.Name = "iiPrintRowsHeight"
        Me.iiPrintRowsHeight.ShowUpDown = True
        Me.iiPrintRowsHeight.Size = New System.Drawing.Size(49, 21)
        Me.iiPrintRowsHeight.TabIndex = 0
        Me.iiPrintRowsHeight.Value = 20
        '
        'sprSCL
        '
        Me.sprSCL.AccessibleDescription = "sprSCL, Sheet1, Row 0, Column 0, "
        Me.sprSCL.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprSCL.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSCL.HorizontalScrollBar.Name = ""
        Me.sprSCL.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprSCL.Location = New System.Drawing.Point(126, 107)
        Me.sprSCL.Name = "sprSCL"
        Me.sprSCL.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSCL_Sheet1})
        Me.sprSCL.Size = New System.Drawing.Size(882, 253)
        Me.sprSCL.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprSCL.TabIndex = 1
        Me.sprSCL.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSCL.VerticalScrollBar.Name = ""
        Me.sprSCL.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprSCL.Visible = False
        '
        'sprSCL_Sheet1
        '
        Me.sprSCL_Sheet1.Reset()
        Me.sprSCL_Sheet1.SheetName = "Sheet1"
        Me.sprSCL_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSCL_Sheet1.ColumnCount = 11
        Me.sprSCL_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSCL_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSCL_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSCL_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSCL_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSCL_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSCL_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSCL_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSCL_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSCL_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprSCL_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "순번"
        Me.sprSCL_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "등록번호"
        Me.sprSCL_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성명"
        Me.sprSCL_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprSCL_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성"
        Me.sprSCL_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "검사코드"
        Me.sprSCL_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "검사명"
        Me.sprSCL_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "검체번호"
        Me.sprSCL_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "주민번호"
        Me.sprSCL_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "의사명"
        Me.sprSCL_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSCL_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSCL_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSCL_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSCL_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.sprSCL_Sheet1.Columns.Get(0).Tag = "처방일자"
        Me.sprSCL_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprSCL_Sheet1.Columns.Get(1).Label = "순번"
        Me.sprSCL_Sheet1.Columns.Get(1).Tag = "순번"
        Me.sprSCL_Sheet1.Columns.Get(2).Label = "등록번호"
        Me.sprSCL_Sheet1.Columns.Get(2).Tag = "등록번호"
        Me.sprSCL_Sheet1.Columns.Get(3).Label = "성명"
        Me.sprSCL_Sheet1.Columns.Get(3).Tag = "성명"
        Me.sprSCL_Sheet1.Columns.Get(4).Label = "나이"
        Me.sprSCL_Sheet1.Columns.Get(4).Tag = "나이"
        Me.sprSCL_Sheet1.Columns.Get(4).Width = 40.0!
        Me.sprSCL_Sheet1.Columns.Get(5).Label = "성"
        Me.sprSCL_Sheet1.Columns.Get(5).Tag = "성"
        Me.sprSCL_Sheet1.Columns.Get(5).Width = 30.0!
        Me.sprSCL_Sheet1.Columns.Get(6).Label = "검사코드"
        Me.sprSCL_Sheet1.Columns.Get(6).Tag = "검사코드"
        Me.sprSCL_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprSCL_Sheet1.Columns.Get(7).Label = "검사명"
        Me.sprSCL_Sheet1.Columns.Get(7).Tag = "검사명"
        Me.sprSCL_Sheet1.Columns.Get(7).Width = 200.0!
        Me.sprSCL_Sheet1.Columns.Get(8).Label = "검체번호"
        Me.sprSCL_Sheet1.Columns.Get(8).Tag = "검체번호"
        Me.sprSCL_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprSCL_Sheet1.Columns.Get(9).Label = "주민번호"
        Me.sprSCL_Sheet1.Columns.Get(9).Tag = "주민번호"
        Me.sprSCL_Sheet1.Columns.Get(10).CellType = TextCellType1
        Me.sprSCL_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSCL_Sheet1.Columns.Get(10).Label = "의사명"
        Me.sprSCL_Sheet1.Columns.Get(10).Tag = "의사명"
        Me.sprSCL_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSCL_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.DefaultStyle.Locked = False
        Me.sprSCL_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSCL_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSCL_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSCL_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSCL_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSCL_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(228, 236, 247)
        Me.sprSCL_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprSCL_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSCL_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSCL_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprSCL_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprSCL_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSCL_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.Protect = True
        Me.sprSCL_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSCL_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSCL_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSCL_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSCL_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSCL_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSCL_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSCL_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSCL_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSCL_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSCL_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSCL_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprOutLab
        '
        Me.sprOutLab.AccessibleDescription = "sprOutLab, Sheet1, Row 0, Column 0"
        Me.sprOutLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprOutLab.FocusRenderer = EnhancedFocusIndicatorRenderer2
        Me.sprOutLab.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprOutLab.HorizontalScrollBar.Name = ""
        Me.sprOutLab.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprOutLab.Location = New System.Drawing.Point(0, 0)
        Me.sprOutLab.Name = "sprOutLab"
        Me.sprOutLab.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOutLab_Sheet1})
        Me.sprOutLab.Size = New System.Drawing.Size(1300, 749)
        Me.sprOutLab.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprOutLab.TabIndex = 0
        Me.sprOutLab.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprOutLab.VerticalScrollBar.Name = ""
        Me.sprOutLab.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer4
        '
        'sprOutLab_Sheet1
        '
        Me.sprOutLab_Sheet1.Reset()
        Me.sprOutLab_Sheet1.SheetName = "Sheet1"
        Me.sprOutLab_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprOutLab_Sheet1.ColumnCount = 32
        Me.sprOutLab_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprOutLab_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOutLab_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOutLab_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "완"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "S"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수진자명"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "주민번호"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "병실"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "진료과목"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "검체번호"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "검사코드"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "검사명칭"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "서브코드"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "서브명칭"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "검체"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "검체명칭"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "접수일자"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "진료일자"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "채혈일자"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "Auto"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "검사번호"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "사업"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "요양기호"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "진료실"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "의사명"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "병원이름"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "gdAuto"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "외/입"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "laAuto"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 30).Value = "전화번호"
        Me.sprOutLab_Sheet1.ColumnHeader.Cells.Get(0, 31).Value = "생년월일"
        Me.sprOutLab_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOutLab_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.sprOutLab_Sheet1.Columns.Get(0).Tag = "처방일자"
        Me.sprOutLab_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(0).Width = 70.0!
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictureRight
        Me.sprOutLab_Sheet1.Columns.Get(1).CellType = CheckBoxCellType1
        Me.sprOutLab_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(1).Label = "완"
        Me.sprOutLab_Sheet1.Columns.Get(1).Tag = "완"
        Me.sprOutLab_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(1).Width = 25.0!
        CheckBoxCellType2.Picture.False = CType(resources.GetObject("resource.False1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.True = CType(resources.GetObject("resource.True1"), System.Drawing.Image)
        CheckBoxCellType2.TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictureRight
        Me.sprOutLab_Sheet1.Columns.Get(2).CellType = CheckBoxCellType2
        Me.sprOutLab_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(2).Label = "S"
        Me.sprOutLab_Sheet1.Columns.Get(2).Tag = "S"
        Me.sprOutLab_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(2).Width = 25.0!
        Me.sprOutLab_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(3).Label = "차트번호"
        Me.sprOutLab_Sheet1.Columns.Get(3).Tag = "차트번호"
        Me.sprOutLab_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(4).Label = "수진자명"
        Me.sprOutLab_Sheet1.Columns.Get(4).Tag = "수진자명"
        Me.sprOutLab_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(5).Label = "성"
        Me.sprOutLab_Sheet1.Columns.Get(5).Tag = "성"
        Me.sprOutLab_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprOutLab_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(6).Label = "나이"
        Me.sprOutLab_Sheet1.Columns.Get(6).Tag = "나이"
        Me.sprOutLab_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(6).Width = 30.0!
        Me.sprOutLab_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(7).Label = "주민번호"
        Me.sprOutLab_Sheet1.Columns.Get(7).Tag = "주민번호"
        Me.sprOutLab_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(7).Width = 69.0!
        Me.sprOutLab_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(8).Label = "병실"
        Me.sprOutLab_Sheet1.Columns.Get(8).Tag = "병실"
        Me.sprOutLab_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(8).Width = 80.0!
        Me.sprOutLab_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(9).Label = "진료과목"
        Me.sprOutLab_Sheet1.Columns.Get(9).Tag = "진료과목"
        Me.sprOutLab_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(9).Width = 90.0!
        Me.sprOutLab_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(10).Label = "검체번호"
        Me.sprOutLab_Sheet1.Columns.Get(10).Tag = "검체번호"
        Me.sprOutLab_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprOutLab_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(11).Label = "검사코드"
        Me.sprOutLab_Sheet1.Columns.Get(11).Tag = "검사코드"
        Me.sprOutLab_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(12).Label = "검사명칭"
        Me.sprOutLab_Sheet1.Columns.Get(12).Tag = "검사명칭"
        Me.sprOutLab_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(12).Width = 180.0!
        Me.sprOutLab_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(13).Label = "서브코드"
        Me.sprOutLab_Sheet1.Columns.Get(13).Tag = "서브코드"
        Me.sprOutLab_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(14).Label = "서브명칭"
        Me.sprOutLab_Sheet1.Columns.Get(14).Tag = "서브명칭"
        Me.sprOutLab_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(14).Width = 100.0!
        Me.sprOutLab_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(15).Label = "검체"
        Me.sprOutLab_Sheet1.Columns.Get(15).Tag = "검체"
        Me.sprOutLab_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(15).Width = 80.0!
        Me.sprOutLab_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(16).Label = "검체명칭"
        Me.sprOutLab_Sheet1.Columns.Get(16).Tag = "검체명칭"
        Me.sprOutLab_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(16).Visible = False
        Me.sprOutLab_Sheet1.Columns.Get(16).Width = 90.0!
        Me.sprOutLab_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(17).Label = "접수일자"
        Me.sprOutLab_Sheet1.Columns.Get(17).Tag = "접수일자"
        Me.sprOutLab_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(17).Width = 80.0!
        Me.sprOutLab_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(18).Label = "진료일자"
        Me.sprOutLab_Sheet1.Columns.Get(18).Tag = "진료일자"
        Me.sprOutLab_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(18).Width = 80.0!
        Me.sprOutLab_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(19).Label = "채혈일자"
        Me.sprOutLab_Sheet1.Columns.Get(19).Tag = "채혈일자"
        Me.sprOutLab_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(19).Width = 70.0!
        Me.sprOutLab_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(20).Label = "Auto"
        Me.sprOutLab_Sheet1.Columns.Get(20).Tag = "Auto"
        Me.sprOutLab_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(21).Label = "검사번호"
        Me.sprOutLab_Sheet1.Columns.Get(21).Tag = "검사번호"
        Me.sprOutLab_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(21).Width = 100.0!
        Me.sprOutLab_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(22).Label = "사업"
        Me.sprOutLab_Sheet1.Columns.Get(22).Tag = "사업"
        Me.sprOutLab_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(22).Width = 35.0!
        Me.sprOutLab_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(23).Label = "요양기호"
        Me.sprOutLab_Sheet1.Columns.Get(23).Tag = "요양기호"
        Me.sprOutLab_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(24).Label = "진료실"
        Me.sprOutLab_Sheet1.Columns.Get(24).Tag = "진료실"
        Me.sprOutLab_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(24).Width = 48.0!
        Me.sprOutLab_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(25).Label = "의사명"
        Me.sprOutLab_Sheet1.Columns.Get(25).Tag = "의사명"
        Me.sprOutLab_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprOutLab_Sheet1.Columns.Get(26).Label = "병원이름"
        Me.sprOutLab_Sheet1.Columns.Get(26).Tag = "병원이름"
        Me.sprOutLab_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(26).Width = 120.0!
        Me.sprOutLab_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(27).Label = "gdAuto"
        Me.sprOutLab_Sheet1.Columns.Get(27).Tag = "gdAuto"
        Me.sprOutLab_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(27).Width = 50.0!
        Me.sprOutLab_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(28).Label = "외/입"
        Me.sprOutLab_Sheet1.Columns.Get(28).Tag = "외/입"
        Me.sprOutLab_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(28).Width = 40.0!
        Me.sprOutLab_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(29).Label = "laAuto"
        Me.sprOutLab_Sheet1.Columns.Get(29).Tag = "laAuto"
        Me.sprOutLab_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(29).Width = 50.0!
        Me.sprOutLab_Sheet1.Columns.Get(30).CellType = TextCellType2
        Me.sprOutLab_Sheet1.Columns.Get(30).Label = "전화번호"
        Me.sprOutLab_Sheet1.Columns.Get(30).Tag = "전화번호"
        Me.sprOutLab_Sheet1.Columns.Get(30).Width = 84.0!
        Me.sprOutLab_Sheet1.Columns.Get(31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.Columns.Get(31).Label = "생년월일"
        Me.sprOutLab_Sheet1.Columns.Get(31).Locked = True
        Me.sprOutLab_Sheet1.Columns.Get(31).Tag = "생년월일"
        Me.sprOutLab_Sheet1.Columns.Get(31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.DefaultStyle.Locked = False
        Me.sprOutLab_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOutLab_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(228, 236, 247)
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = Nothing
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = Nothing
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprOutLab_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprOutLab_Sheet1.Protect = True
        Me.sprOutLab_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprOutLab_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOutLab_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprOutLab_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprOutLab_Sheet1.SheetCornerStyle.Locked = False
        Me.sprOutLab_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprOutLab_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprOutLab_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprOutLab_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "리스트"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.WebOutLab)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(1300, 749)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'WebOutLab
        '
        Me.WebOutLab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebOutLab.Location = New System.Drawing.Point(0, 0)
        Me.WebOutLab.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebOutLab.Name = "WebOutLab"
        Me.WebOutLab.ScriptErrorsSuppressed = True
        Me.WebOutLab.Size = New System.Drawing.Size(1300, 749)
        Me.WebOutLab.TabIndex = 0
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "전송화면"
        '
        'chkIsBlood
        '
        Me.chkIsBlood.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkIsBlood.Location = New System.Drawing.Point(647, 10)
        Me.chkIsBlood.Name = "chkIsBlood"
        Me.chkIsBlood.Properties.Caption = "채혈완료환자조회"
        Me.chkIsBlood.Size = New System.Drawing.Size(121, 19)
        Me.chkIsBlood.TabIndex = 215
        '
        'FrmOutLabUpLoad
        '
        Me.ClientSize = New System.Drawing.Size(1300, 849)
        Me.Controls.Add(Me.sTabOutLab)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.Bar)
        Me.DoubleBuffered = True
        Me.IconOptions.Icon = CType(resources.GetObject("FrmOutLabUpLoad.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2506, 1506)
        Me.Name = "FrmOutLabUpLoad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "위탁검사 전송"
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.sTabOutLab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTabOutLab.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.UserFlyOutPanel1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.pnlOutlabSendBirth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOutlabSendBirth.ResumeLayout(False)
        CType(Me.chkBirthday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        CType(Me.chkSearchDrawBlood.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.iiPrintRowsHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSCL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSCL_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOutLab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOutLab_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.chkIsBlood.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
