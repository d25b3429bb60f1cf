<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChartData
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChartData))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.lbl = New System.Windows.Forms.Label()
        Me.tabSearch = New DevComponents.DotNetBar.TabControl()
        Me.pnlProgress = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnlNs = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.lblChart = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1.SuspendLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.lblChart)
        Me.PanelEx1.Controls.Add(Me.dtiEymd)
        Me.PanelEx1.Controls.Add(Me.dtiSymd)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Controls.Add(Me.btnExit)
        Me.PanelEx1.Controls.Add(Me.btnSearch)
        Me.PanelEx1.Controls.Add(Me.lbl)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(884, 31)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 17
        '
        'dtiEymd
        '
        Me.dtiEymd.AllowEmptyState = False
        Me.dtiEymd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEymd.ButtonDropDown.Visible = True
        Me.dtiEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        '
        '
        '
        Me.dtiEymd.IsPopupCalendarOpen = False
        Me.dtiEymd.Location = New System.Drawing.Point(608, 5)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2017, 7, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(111, 21)
        Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dtiEymd.TabIndex = 5
        '
        'dtiSymd
        '
        Me.dtiSymd.AllowEmptyState = False
        Me.dtiSymd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dtiSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtiSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiSymd.ButtonDropDown.Visible = True
        Me.dtiSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        '
        '
        '
        Me.dtiSymd.IsPopupCalendarOpen = False
        Me.dtiSymd.Location = New System.Drawing.Point(429, 5)
        '
        '
        '
        Me.dtiSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.DisplayMonth = New Date(2017, 7, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Size = New System.Drawing.Size(111, 21)
        Me.dtiSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dtiSymd.TabIndex = 4
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(549, 5)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(56, 21)
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "종료일자"
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(370, 5)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(56, 21)
        Me.LabelX1.TabIndex = 2
        Me.LabelX1.Text = "시작일자"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnExit.Location = New System.Drawing.Point(803, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "종료"
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(725, 4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "조회"
        '
        'lbl
        '
        Me.lbl.AutoSize = True
        Me.lbl.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl.Location = New System.Drawing.Point(12, 9)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(27, 13)
        Me.lbl.TabIndex = 6
        Me.lbl.Text = "     "
        '
        'tabSearch
        '
        Me.tabSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.tabSearch.CanReorderTabs = True
        Me.tabSearch.Controls.Add(Me.pnlProgress)
        Me.tabSearch.Controls.Add(Me.pnlNs)
        Me.tabSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabSearch.Location = New System.Drawing.Point(0, 31)
        Me.tabSearch.Name = "tabSearch"
        Me.tabSearch.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabSearch.SelectedTabIndex = 0
        Me.tabSearch.Size = New System.Drawing.Size(884, 780)
        Me.tabSearch.TabIndex = 18
        Me.tabSearch.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabSearch.Tabs.Add(Me.TabItem3)
        Me.tabSearch.Tabs.Add(Me.TabItem2)
        Me.tabSearch.Text = "TabControl1"
        '
        'pnlProgress
        '
        Me.pnlProgress.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProgress.Location = New System.Drawing.Point(0, 26)
        Me.pnlProgress.Name = "pnlProgress"
        Me.pnlProgress.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlProgress.Size = New System.Drawing.Size(884, 754)
        '
        '
        '
        Me.pnlProgress.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.pnlProgress.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnlProgress.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlProgress.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.pnlProgress.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnlProgress.Style.GradientAngle = 90
        Me.pnlProgress.TabIndex = 9
        Me.pnlProgress.TabItem = Me.TabItem3
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.pnlProgress
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "경과기록"
        '
        'pnlNs
        '
        Me.pnlNs.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlNs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNs.Location = New System.Drawing.Point(0, 26)
        Me.pnlNs.Name = "pnlNs"
        Me.pnlNs.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlNs.Size = New System.Drawing.Size(884, 754)
        '
        '
        '
        Me.pnlNs.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.pnlNs.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.pnlNs.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlNs.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.pnlNs.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.pnlNs.Style.GradientAngle = 90
        Me.pnlNs.TabIndex = 5
        Me.pnlNs.TabItem = Me.TabItem2
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.pnlNs
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "간호기록지"
        '
        'lblChart
        '
        Me.lblChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblChart.AutoSize = True
        Me.lblChart.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblChart.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblChart.Location = New System.Drawing.Point(12, 7)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(53, 16)
        Me.lblChart.TabIndex = 7
        Me.lblChart.Text = "lblChart"
        '
        'frmChartData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 811)
        Me.Controls.Add(Me.tabSearch)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmChartData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "환자 진료정보"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSearch.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents dtiEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lbl As Label
    Friend WithEvents tabSearch As DevComponents.DotNetBar.TabControl
    Friend WithEvents pnlNs As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents pnlProgress As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents lblChart As DevComponents.DotNetBar.LabelX
End Class
