<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form이 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.components = New System.ComponentModel.Container()
        Dim enhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListPrint))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.chkOrderDay = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkSuname = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkTe = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optNon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optOK = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbSaup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblSaup = New DevComponents.DotNetBar.LabelX()
        Me.cmbWeibgu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cmbEBs = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSBs = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.cmdSearch = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdAll = New DevComponents.DotNetBar.ButtonX()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.cmbPRN = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.grpPrn = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.sprCh = New FarPoint.Win.Spread.FpSpread()
        Me.sprCh_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.UserFlyOutPanel1 = New cspControls.UserFlyOutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optSet_ListPrintV = New System.Windows.Forms.RadioButton()
        Me.optSet_ListPrintH = New System.Windows.Forms.RadioButton()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.grpPrn.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.sprCh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCh_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UserFlyOutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2016
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer)))
        '
        'chkOrderDay
        '
        '
        '
        '
        Me.chkOrderDay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOrderDay.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkOrderDay.Location = New System.Drawing.Point(3, 2)
        Me.chkOrderDay.Name = "chkOrderDay"
        Me.chkOrderDay.Size = New System.Drawing.Size(91, 22)
        Me.chkOrderDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkOrderDay.TabIndex = 12
        Me.chkOrderDay.Text = "처방일자별"
        '
        'chkSuname
        '
        '
        '
        '
        Me.chkSuname.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkSuname.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkSuname.Location = New System.Drawing.Point(3, 29)
        Me.chkSuname.Name = "chkSuname"
        Me.chkSuname.Size = New System.Drawing.Size(138, 22)
        Me.chkSuname.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkSuname.TabIndex = 11
        Me.chkSuname.Text = "수진자명으로 정렬"
        '
        'chkTe
        '
        '
        '
        '
        Me.chkTe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTe.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkTe.Location = New System.Drawing.Point(168, 2)
        Me.chkTe.Name = "chkTe"
        Me.chkTe.Size = New System.Drawing.Size(80, 23)
        Me.chkTe.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkTe.TabIndex = 10
        Me.chkTe.Text = "퇴원환자"
        Me.chkTe.TextColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'optAll
        '
        Me.optAll.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.optAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optAll.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAll.Checked = True
        Me.optAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optAll.CheckValue = "Y"
        Me.optAll.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optAll.Location = New System.Drawing.Point(124, 20)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(57, 26)
        Me.optAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optAll.TabIndex = 9
        Me.optAll.Text = "전체"
        '
        'optNon
        '
        Me.optNon.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.optNon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optNon.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optNon.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optNon.Location = New System.Drawing.Point(58, 20)
        Me.optNon.Name = "optNon"
        Me.optNon.Size = New System.Drawing.Size(66, 26)
        Me.optNon.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optNon.TabIndex = 8
        Me.optNon.Text = "미처리"
        '
        'optOK
        '
        Me.optOK.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.optOK.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optOK.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optOK.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optOK.Location = New System.Drawing.Point(6, 20)
        Me.optOK.Name = "optOK"
        Me.optOK.Size = New System.Drawing.Size(56, 26)
        Me.optOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optOK.TabIndex = 7
        Me.optOK.Text = "처리"
        '
        'cmbSaup
        '
        Me.cmbSaup.DisplayMember = "Text"
        Me.cmbSaup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSaup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSaup.FormattingEnabled = True
        Me.cmbSaup.ItemHeight = 17
        Me.cmbSaup.Location = New System.Drawing.Point(70, 6)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Size = New System.Drawing.Size(135, 23)
        Me.cmbSaup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSaup.TabIndex = 8
        '
        'lblSaup
        '
        '
        '
        '
        Me.lblSaup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSaup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSaup.Location = New System.Drawing.Point(3, 6)
        Me.lblSaup.Name = "lblSaup"
        Me.lblSaup.Size = New System.Drawing.Size(66, 26)
        Me.lblSaup.TabIndex = 7
        Me.lblSaup.Text = "사 업 자"
        '
        'cmbWeibgu
        '
        Me.cmbWeibgu.DisplayMember = "Text"
        Me.cmbWeibgu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWeibgu.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbWeibgu.FormattingEnabled = True
        Me.cmbWeibgu.ItemHeight = 17
        Me.cmbWeibgu.Location = New System.Drawing.Point(70, 33)
        Me.cmbWeibgu.Name = "cmbWeibgu"
        Me.cmbWeibgu.Size = New System.Drawing.Size(135, 23)
        Me.cmbWeibgu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbWeibgu.TabIndex = 10
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(3, 33)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(66, 26)
        Me.LabelX3.TabIndex = 9
        Me.LabelX3.Text = "외래/입원"
        '
        'cmbEBs
        '
        Me.cmbEBs.DisplayMember = "Text"
        Me.cmbEBs.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEBs.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbEBs.FormattingEnabled = True
        Me.cmbEBs.ItemHeight = 17
        Me.cmbEBs.Location = New System.Drawing.Point(68, 29)
        Me.cmbEBs.Name = "cmbEBs"
        Me.cmbEBs.Size = New System.Drawing.Size(113, 23)
        Me.cmbEBs.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbEBs.TabIndex = 14
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(3, 29)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 26)
        Me.LabelX4.TabIndex = 13
        Me.LabelX4.Text = "종료병실"
        '
        'cmbSBs
        '
        Me.cmbSBs.DisplayMember = "Text"
        Me.cmbSBs.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSBs.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSBs.FormattingEnabled = True
        Me.cmbSBs.ItemHeight = 17
        Me.cmbSBs.Location = New System.Drawing.Point(68, 2)
        Me.cmbSBs.Name = "cmbSBs"
        Me.cmbSBs.Size = New System.Drawing.Size(113, 23)
        Me.cmbSBs.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSBs.TabIndex = 12
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(3, 2)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(75, 26)
        Me.LabelX5.TabIndex = 11
        Me.LabelX5.Text = "시작병실"
        '
        'dtpEymd
        '
        '
        '
        '
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(67, 29)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 2, 1, 0, 0, 0, 0)
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(145, 22)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtpEymd.TabIndex = 14
        Me.dtpEymd.Value = New Date(2017, 2, 9, 20, 43, 18, 0)
        '
        'dtpSymd
        '
        '
        '
        '
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(67, 2)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 2, 1, 0, 0, 0, 0)
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(145, 22)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtpSymd.TabIndex = 13
        Me.dtpSymd.Value = New Date(2017, 2, 9, 20, 43, 18, 0)
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(3, 29)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(62, 25)
        Me.LabelX6.TabIndex = 13
        Me.LabelX6.Text = "종료일자"
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(3, 2)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(62, 25)
        Me.LabelX7.TabIndex = 11
        Me.LabelX7.Text = "시작일자"
        '
        'cmdSearch
        '
        Me.cmdSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSearch.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(824, 3)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSearch.Size = New System.Drawing.Size(87, 31)
        Me.cmdSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdSearch.Symbol = ChrW(&HF01D)
        Me.cmdSearch.SymbolSize = 15.0!
        Me.cmdSearch.TabIndex = 13
        Me.cmdSearch.Text = "시작&S"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(914, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(87, 31)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 14
        Me.cmdPrint.Text = "리스트&P"
        '
        'cmdAll
        '
        Me.cmdAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAll.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdAll.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdAll.Location = New System.Drawing.Point(1004, 3)
        Me.cmdAll.Name = "cmdAll"
        Me.cmdAll.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdAll.Size = New System.Drawing.Size(87, 31)
        Me.cmdAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdAll.Symbol = ChrW(&HF02F)
        Me.cmdAll.SymbolSize = 15.0!
        Me.cmdAll.TabIndex = 15
        Me.cmdAll.Text = "일괄" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "출력&N"
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetting.Location = New System.Drawing.Point(1094, 3)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSetting.Size = New System.Drawing.Size(87, 31)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSetting.Symbol = ChrW(&HF013)
        Me.btnSetting.SymbolSize = 15.0!
        Me.btnSetting.TabIndex = 16
        Me.btnSetting.Text = "설정&Q"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1184, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(87, 31)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 17
        Me.cmdExit.Text = "종료&X"
        '
        'Bar
        '
        '
        '
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 877)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1274, 23)
        Me.Bar.TabIndex = 22
        Me.Bar.Text = "ProgressBarX1"
        '
        'cmbPRN
        '
        Me.cmbPRN.DisplayMember = "Text"
        Me.cmbPRN.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPRN.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbPRN.FormattingEnabled = True
        Me.cmbPRN.ItemHeight = 17
        Me.cmbPRN.Location = New System.Drawing.Point(18, 20)
        Me.cmbPRN.Name = "cmbPRN"
        Me.cmbPRN.Size = New System.Drawing.Size(157, 23)
        Me.cmbPRN.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbPRN.TabIndex = 7
        Me.cmbPRN.Visible = False
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.cmdSearch)
        Me.PanelEx3.Controls.Add(Me.cmdPrint)
        Me.PanelEx3.Controls.Add(Me.cmdAll)
        Me.PanelEx3.Controls.Add(Me.btnSetting)
        Me.PanelEx3.Controls.Add(Me.cmdExit)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1274, 37)
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.MarginLeft = 10
        Me.PanelEx3.TabIndex = 259
        Me.PanelEx3.Text = "지원실리스트"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.grpPrn)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.lblSaup)
        Me.Panel1.Controls.Add(Me.cmbSaup)
        Me.Panel1.Controls.Add(Me.LabelX3)
        Me.Panel1.Controls.Add(Me.cmbWeibgu)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1274, 62)
        Me.Panel1.TabIndex = 260
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.chkTe)
        Me.Panel4.Controls.Add(Me.chkOrderDay)
        Me.Panel4.Controls.Add(Me.chkSuname)
        Me.Panel4.Location = New System.Drawing.Point(1013, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(258, 56)
        Me.Panel4.TabIndex = 261
        '
        'grpPrn
        '
        Me.grpPrn.Controls.Add(Me.cmbPRN)
        Me.grpPrn.Location = New System.Drawing.Point(826, 3)
        Me.grpPrn.Name = "grpPrn"
        Me.grpPrn.Size = New System.Drawing.Size(181, 56)
        Me.grpPrn.TabIndex = 16
        Me.grpPrn.TabStop = False
        Me.grpPrn.Text = "PRN출력"
        Me.grpPrn.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optNon)
        Me.GroupBox1.Controls.Add(Me.optOK)
        Me.GroupBox1.Controls.Add(Me.optAll)
        Me.GroupBox1.Location = New System.Drawing.Point(631, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(181, 56)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "처리 구분"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.dtpEymd)
        Me.Panel3.Controls.Add(Me.dtpSymd)
        Me.Panel3.Controls.Add(Me.LabelX7)
        Me.Panel3.Controls.Add(Me.LabelX6)
        Me.Panel3.Location = New System.Drawing.Point(408, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(217, 56)
        Me.Panel3.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmbSBs)
        Me.Panel2.Controls.Add(Me.cmbEBs)
        Me.Panel2.Controls.Add(Me.LabelX5)
        Me.Panel2.Controls.Add(Me.LabelX4)
        Me.Panel2.Location = New System.Drawing.Point(211, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(187, 56)
        Me.Panel2.TabIndex = 11
        '
        'sprCh
        '
        Me.sprCh.AccessibleDescription = "sprCh, Sheet1, Row 0, Column 0, "
        Me.sprCh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprCh.FocusRenderer = enhancedFocusIndicatorRenderer1
        Me.sprCh.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCh.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCh.HorizontalScrollBar.Name = ""
        Me.sprCh.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprCh.Location = New System.Drawing.Point(0, 99)
        Me.sprCh.Name = "sprCh"
        Me.sprCh.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCh_Sheet1})
        Me.sprCh.Size = New System.Drawing.Size(1274, 778)
        Me.sprCh.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprCh.TabIndex = 261
        '
        'sprCh_Sheet1
        '
        Me.sprCh_Sheet1.Reset()
        Me.sprCh_Sheet1.SheetName = "Sheet1"
        Me.sprCh_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCh_Sheet1.ColumnCount = 13
        Me.sprCh_Sheet1.RowCount = 1
        Me.sprCh_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCh_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCh_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCh_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCh_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCh_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCh_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCh_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCh_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCh_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "병동"
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성"
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Xray NO"
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "코드"
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "명칭"
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "전달사항"
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 10).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "일투"
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 11).Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "총투"
        Me.sprCh_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "Ymd"
        Me.sprCh_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCh_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCh_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCh_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCh_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(0).Label = "일자"
        Me.sprCh_Sheet1.Columns.Get(0).Locked = True
        Me.sprCh_Sheet1.Columns.Get(0).Tag = "일자"
        Me.sprCh_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprCh_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(1).Label = "병동"
        Me.sprCh_Sheet1.Columns.Get(1).Locked = True
        Me.sprCh_Sheet1.Columns.Get(1).Tag = "병동"
        Me.sprCh_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(1).Width = 50.0!
        Me.sprCh_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(2).Label = "차트번호"
        Me.sprCh_Sheet1.Columns.Get(2).Locked = True
        Me.sprCh_Sheet1.Columns.Get(2).Tag = "차트번호"
        Me.sprCh_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprCh_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCh_Sheet1.Columns.Get(3).Label = "수진자명"
        Me.sprCh_Sheet1.Columns.Get(3).Locked = True
        Me.sprCh_Sheet1.Columns.Get(3).Tag = "수진자명"
        Me.sprCh_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprCh_Sheet1.Columns.Get(4).CellType = TextCellType1
        Me.sprCh_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(4).Label = "성"
        Me.sprCh_Sheet1.Columns.Get(4).Locked = True
        Me.sprCh_Sheet1.Columns.Get(4).Tag = "성"
        Me.sprCh_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(4).Width = 20.0!
        Me.sprCh_Sheet1.Columns.Get(5).CellType = TextCellType2
        Me.sprCh_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(5).Label = "나이"
        Me.sprCh_Sheet1.Columns.Get(5).Locked = True
        Me.sprCh_Sheet1.Columns.Get(5).Tag = "나이"
        Me.sprCh_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(5).Width = 32.0!
        Me.sprCh_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCh_Sheet1.Columns.Get(6).Label = "Xray NO"
        Me.sprCh_Sheet1.Columns.Get(6).Locked = True
        Me.sprCh_Sheet1.Columns.Get(6).Tag = "Xray NO"
        Me.sprCh_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(6).Width = 125.0!
        Me.sprCh_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCh_Sheet1.Columns.Get(7).Label = "코드"
        Me.sprCh_Sheet1.Columns.Get(7).Locked = True
        Me.sprCh_Sheet1.Columns.Get(7).Tag = "코드"
        Me.sprCh_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(7).Width = 80.0!
        Me.sprCh_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCh_Sheet1.Columns.Get(8).Label = "명칭"
        Me.sprCh_Sheet1.Columns.Get(8).Locked = True
        Me.sprCh_Sheet1.Columns.Get(8).Tag = "명칭"
        Me.sprCh_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(8).Width = 400.0!
        Me.sprCh_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprCh_Sheet1.Columns.Get(9).Label = "전달사항"
        Me.sprCh_Sheet1.Columns.Get(9).Locked = True
        Me.sprCh_Sheet1.Columns.Get(9).Tag = "전달사항"
        Me.sprCh_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(9).Width = 170.0!
        Me.sprCh_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(10).Label = "일투"
        Me.sprCh_Sheet1.Columns.Get(10).Locked = True
        Me.sprCh_Sheet1.Columns.Get(10).Tag = "일투"
        Me.sprCh_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(10).Width = 33.0!
        Me.sprCh_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(11).Label = "총투"
        Me.sprCh_Sheet1.Columns.Get(11).Locked = True
        Me.sprCh_Sheet1.Columns.Get(11).Tag = "총투"
        Me.sprCh_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.Columns.Get(11).Width = 33.0!
        Me.sprCh_Sheet1.Columns.Get(12).Label = "Ymd"
        Me.sprCh_Sheet1.Columns.Get(12).Locked = True
        Me.sprCh_Sheet1.Columns.Get(12).Tag = "Ymd"
        Me.sprCh_Sheet1.Columns.Get(12).Width = 0!
        Me.sprCh_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCh_Sheet1.DefaultStyle.Locked = False
        Me.sprCh_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCh_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCh_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCh_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprCh_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprCh_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCh_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprCh_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprCh_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCh_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCh_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer7"
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprCh_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprCh_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCh_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprCh_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCh_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCh_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCh_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprCh_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCh_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCh_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCh_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCh_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCh_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCh_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCh_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'UserFlyOutPanel1
        '
        Me.UserFlyOutPanel1.BackColor = System.Drawing.Color.White
        Me.UserFlyOutPanel1.Controls.Add(Me.GroupBox2)
        Me.UserFlyOutPanel1.Location = New System.Drawing.Point(874, 151)
        Me.UserFlyOutPanel1.Name = "UserFlyOutPanel1"
        Me.UserFlyOutPanel1.Size = New System.Drawing.Size(123, 56)
        Me.UserFlyOutPanel1.TabIndex = 265
        Me.UserFlyOutPanel1.TargetControl = Me.btnSetting
        Me.UserFlyOutPanel1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optSet_ListPrintV)
        Me.GroupBox2.Controls.Add(Me.optSet_ListPrintH)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(117, 49)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "리스트 출력 설정"
        '
        'optSet_ListPrintV
        '
        Me.optSet_ListPrintV.AutoSize = True
        Me.optSet_ListPrintV.Location = New System.Drawing.Point(62, 24)
        Me.optSet_ListPrintV.Name = "optSet_ListPrintV"
        Me.optSet_ListPrintV.Size = New System.Drawing.Size(47, 16)
        Me.optSet_ListPrintV.TabIndex = 1
        Me.optSet_ListPrintV.Text = "세로"
        Me.optSet_ListPrintV.UseVisualStyleBackColor = True
        '
        'optSet_ListPrintH
        '
        Me.optSet_ListPrintH.AutoSize = True
        Me.optSet_ListPrintH.Checked = True
        Me.optSet_ListPrintH.Location = New System.Drawing.Point(9, 24)
        Me.optSet_ListPrintH.Name = "optSet_ListPrintH"
        Me.optSet_ListPrintH.Size = New System.Drawing.Size(47, 16)
        Me.optSet_ListPrintH.TabIndex = 0
        Me.optSet_ListPrintH.TabStop = True
        Me.optSet_ListPrintH.Text = "가로"
        Me.optSet_ListPrintH.UseVisualStyleBackColor = True
        '
        'FrmListPrint
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1274, 900)
        Me.Controls.Add(Me.UserFlyOutPanel1)
        Me.Controls.Add(Me.sprCh)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.Bar)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmListPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "지원실리스트"
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.grpPrn.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.sprCh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCh_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UserFlyOutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbEBs As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSBs As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSaup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblSaup As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkOrderDay As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkSuname As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkTe As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optAll As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optNon As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optOK As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents cmbPRN As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents grpPrn As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents sprCh As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCh_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents UserFlyOutPanel1 As cspControls.UserFlyOutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optSet_ListPrintV As System.Windows.Forms.RadioButton
    Friend WithEvents optSet_ListPrintH As System.Windows.Forms.RadioButton
End Class
