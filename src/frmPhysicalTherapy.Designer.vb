<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhysicalTherapy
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
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ImageCellType3 As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType()
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhysicalTherapy))
        Me.pnlTitle = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.chkExcel = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.btnExit = New DevExpress.XtraEditors.DropDownButton()
        Me.popExit = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bBtn화면저장 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn화면초기화 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bBtn세로출력 = New DevExpress.XtraBars.BarButtonItem()
        Me.bBtn경과기록입력 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancel = New DevExpress.XtraEditors.DropDownButton()
        Me.btnExcel = New DevExpress.XtraEditors.DropDownButton()
        Me.btnPrint = New DevExpress.XtraEditors.DropDownButton()
        Me.popPrint = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnStart = New DevExpress.XtraEditors.DropDownButton()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.pnlGain = New System.Windows.Forms.Panel()
        Me.cmdSearch = New DevComponents.DotNetBar.ButtonX()
        Me.txtName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cmbOper = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.optGain = New System.Windows.Forms.RadioButton()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.cmbJob = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.optWeIbAll = New System.Windows.Forms.RadioButton()
        Me.optWe = New System.Windows.Forms.RadioButton()
        Me.optIb = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optAll2 = New System.Windows.Forms.RadioButton()
        Me.optNon = New System.Windows.Forms.RadioButton()
        Me.optOk = New System.Windows.Forms.RadioButton()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.BarSub = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.Spread = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.popSpread = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.pnlTitle.SuspendLayout()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.popExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.pnlGain.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Spread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTitle
        '
        Me.pnlTitle.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTitle.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlTitle.Controls.Add(Me.LabelX5)
        Me.pnlTitle.Controls.Add(Me.chkExcel)
        Me.pnlTitle.Controls.Add(Me.dtpSymd)
        Me.pnlTitle.Controls.Add(Me.LabelX1)
        Me.pnlTitle.Controls.Add(Me.dtpEymd)
        Me.pnlTitle.Controls.Add(Me.StackPanel1)
        Me.pnlTitle.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitle.Font = New System.Drawing.Font("돋움", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitle.Name = "pnlTitle"
        Me.pnlTitle.Size = New System.Drawing.Size(1250, 39)
        Me.pnlTitle.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlTitle.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlTitle.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlTitle.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTitle.Style.Font = New System.Drawing.Font("돋움", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlTitle.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlTitle.Style.GradientAngle = 90
        Me.pnlTitle.TabIndex = 306
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(3, 12)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(40, 22)
        Me.LabelX5.TabIndex = 46
        Me.LabelX5.Text = "기간"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'chkExcel
        '
        '
        '
        '
        Me.chkExcel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkExcel.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkExcel.Location = New System.Drawing.Point(595, 11)
        Me.chkExcel.Name = "chkExcel"
        Me.chkExcel.Size = New System.Drawing.Size(100, 16)
        Me.chkExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkExcel.TabIndex = 6
        Me.chkExcel.Text = "중복표시"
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
        Me.dtpSymd.Location = New System.Drawing.Point(46, 11)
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
        Me.dtpSymd.MonthCalendar.DaySize = New System.Drawing.Size(27, 18)
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 2, 1, 0, 0, 0, 0)
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(125, 22)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dtpSymd.TabIndex = 35
        Me.dtpSymd.Value = New Date(2017, 2, 21, 17, 56, 49, 0)
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX1.Location = New System.Drawing.Point(170, 11)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(17, 22)
        Me.LabelX1.TabIndex = 37
        Me.LabelX1.Text = "~"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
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
        Me.dtpEymd.Location = New System.Drawing.Point(189, 11)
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
        Me.dtpEymd.MonthCalendar.DaySize = New System.Drawing.Size(27, 18)
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 2, 1, 0, 0, 0, 0)
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(125, 22)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dtpEymd.TabIndex = 36
        Me.dtpEymd.Value = New Date(2017, 2, 21, 17, 56, 49, 0)
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.btnExit)
        Me.StackPanel1.Controls.Add(Me.btnCancel)
        Me.StackPanel1.Controls.Add(Me.btnExcel)
        Me.StackPanel1.Controls.Add(Me.btnPrint)
        Me.StackPanel1.Controls.Add(Me.btnStart)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(811, 0)
        Me.StackPanel1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.StackPanel1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(439, 39)
        Me.StackPanel1.TabIndex = 338
        '
        'btnExit
        '
        Me.btnExit.DropDownControl = Me.popExit
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(363, 3)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 33)
        Me.btnExit.TabIndex = 337
        Me.btnExit.Text = "종료&X"
        '
        'popExit
        '
        Me.popExit.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn화면저장), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn화면초기화)})
        Me.popExit.Manager = Me.BarManager1
        Me.popExit.Name = "popExit"
        '
        'bBtn화면저장
        '
        Me.bBtn화면저장.Caption = "화면저장"
        Me.bBtn화면저장.Id = 1
        Me.bBtn화면저장.Name = "bBtn화면저장"
        '
        'bBtn화면초기화
        '
        Me.bBtn화면초기화.Caption = "화면초기화"
        Me.bBtn화면초기화.Id = 2
        Me.bBtn화면초기화.Name = "bBtn화면초기화"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bBtn세로출력, Me.bBtn화면저장, Me.bBtn화면초기화, Me.bBtn경과기록입력})
        Me.BarManager1.MaxItemId = 4
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1250, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 763)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1250, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 763)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1250, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 763)
        '
        'bBtn세로출력
        '
        Me.bBtn세로출력.Caption = "세로출력"
        Me.bBtn세로출력.Id = 0
        Me.bBtn세로출력.Name = "bBtn세로출력"
        '
        'bBtn경과기록입력
        '
        Me.bBtn경과기록입력.Caption = "물리치료 경과기록 입력"
        Me.bBtn경과기록입력.Id = 3
        Me.bBtn경과기록입력.Name = "bBtn경과기록입력"
        '
        'btnCancel
        '
        Me.btnCancel.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(286, 3)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 33)
        Me.btnCancel.TabIndex = 338
        Me.btnCancel.Text = "취소&C"
        '
        'btnExcel
        '
        Me.btnExcel.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnExcel.ImageOptions.Image = CType(resources.GetObject("btnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcel.Location = New System.Drawing.Point(209, 3)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(75, 33)
        Me.btnExcel.TabIndex = 339
        Me.btnExcel.Text = "엑셀&E"
        '
        'btnPrint
        '
        Me.btnPrint.DropDownControl = Me.popPrint
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(132, 3)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 33)
        Me.btnPrint.TabIndex = 340
        Me.btnPrint.Text = "출력&P"
        '
        'popPrint
        '
        Me.popPrint.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn세로출력)})
        Me.popPrint.Manager = Me.BarManager1
        Me.popPrint.Name = "popPrint"
        '
        'btnStart
        '
        Me.btnStart.DropDownArrowStyle = DevExpress.XtraEditors.DropDownArrowStyle.Show
        Me.btnStart.ImageOptions.Image = CType(resources.GetObject("btnStart.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStart.Location = New System.Drawing.Point(55, 3)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 33)
        Me.btnStart.TabIndex = 341
        Me.btnStart.Text = "시작&S"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.pnlGain)
        Me.PanelEx1.Controls.Add(Me.LabelX6)
        Me.PanelEx1.Controls.Add(Me.cmbOper)
        Me.PanelEx1.Controls.Add(Me.Panel3)
        Me.PanelEx1.Controls.Add(Me.cmbJob)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.Panel2)
        Me.PanelEx1.Controls.Add(Me.Panel1)
        Me.PanelEx1.Controls.Add(Me.LabelX3)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 39)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1250, 35)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 310
        '
        'pnlGain
        '
        Me.pnlGain.Controls.Add(Me.cmdSearch)
        Me.pnlGain.Controls.Add(Me.txtName)
        Me.pnlGain.Controls.Add(Me.txtChart)
        Me.pnlGain.Location = New System.Drawing.Point(1090, 5)
        Me.pnlGain.Name = "pnlGain"
        Me.pnlGain.Size = New System.Drawing.Size(158, 23)
        Me.pnlGain.TabIndex = 45
        '
        'cmdSearch
        '
        Me.cmdSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdSearch.Location = New System.Drawing.Point(119, 1)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(37, 21)
        Me.cmdSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdSearch.TabIndex = 2
        Me.cmdSearch.Text = "조회"
        '
        'txtName
        '
        '
        '
        '
        Me.txtName.Border.Class = "TextBoxBorder"
        Me.txtName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName.Location = New System.Drawing.Point(59, 1)
        Me.txtName.Name = "txtName"
        Me.txtName.PreventEnterBeep = True
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(59, 21)
        Me.txtName.TabIndex = 1
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Location = New System.Drawing.Point(1, 1)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(57, 21)
        Me.txtChart.TabIndex = 0
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(589, 5)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(43, 22)
        Me.LabelX6.TabIndex = 40
        Me.LabelX6.Text = "처리자"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbOper
        '
        Me.cmbOper.DisplayMember = "Text"
        Me.cmbOper.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOper.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.cmbOper.FormattingEnabled = True
        Me.cmbOper.ItemHeight = 16
        Me.cmbOper.Location = New System.Drawing.Point(634, 5)
        Me.cmbOper.Name = "cmbOper"
        Me.cmbOper.Size = New System.Drawing.Size(121, 22)
        Me.cmbOper.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbOper.TabIndex = 7
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.optGain)
        Me.Panel3.Controls.Add(Me.optAll)
        Me.Panel3.Location = New System.Drawing.Point(975, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(113, 22)
        Me.Panel3.TabIndex = 44
        '
        'optGain
        '
        Me.optGain.AutoSize = True
        Me.optGain.Location = New System.Drawing.Point(51, 2)
        Me.optGain.Name = "optGain"
        Me.optGain.Size = New System.Drawing.Size(59, 16)
        Me.optGain.TabIndex = 4
        Me.optGain.Text = "개인별"
        Me.optGain.UseVisualStyleBackColor = True
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Checked = True
        Me.optAll.Location = New System.Drawing.Point(3, 2)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(47, 16)
        Me.optAll.TabIndex = 3
        Me.optAll.TabStop = True
        Me.optAll.Text = "전체"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'cmbJob
        '
        Me.cmbJob.DisplayMember = "Text"
        Me.cmbJob.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJob.FormattingEnabled = True
        Me.cmbJob.ItemHeight = 15
        Me.cmbJob.Location = New System.Drawing.Point(798, 6)
        Me.cmbJob.Name = "cmbJob"
        Me.cmbJob.Size = New System.Drawing.Size(170, 21)
        Me.cmbJob.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbJob.TabIndex = 43
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(761, 6)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(36, 22)
        Me.LabelX4.TabIndex = 42
        Me.LabelX4.Text = "구분"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.optWeIbAll)
        Me.Panel2.Controls.Add(Me.optWe)
        Me.Panel2.Controls.Add(Me.optIb)
        Me.Panel2.Location = New System.Drawing.Point(194, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(162, 22)
        Me.Panel2.TabIndex = 41
        '
        'optWeIbAll
        '
        Me.optWeIbAll.AutoSize = True
        Me.optWeIbAll.Checked = True
        Me.optWeIbAll.Location = New System.Drawing.Point(109, 1)
        Me.optWeIbAll.Name = "optWeIbAll"
        Me.optWeIbAll.Size = New System.Drawing.Size(47, 16)
        Me.optWeIbAll.TabIndex = 2
        Me.optWeIbAll.TabStop = True
        Me.optWeIbAll.Text = "전체"
        Me.optWeIbAll.UseVisualStyleBackColor = True
        '
        'optWe
        '
        Me.optWe.AutoSize = True
        Me.optWe.Location = New System.Drawing.Point(56, 1)
        Me.optWe.Name = "optWe"
        Me.optWe.Size = New System.Drawing.Size(47, 16)
        Me.optWe.TabIndex = 1
        Me.optWe.Text = "외래"
        Me.optWe.UseVisualStyleBackColor = True
        '
        'optIb
        '
        Me.optIb.AutoSize = True
        Me.optIb.Location = New System.Drawing.Point(3, 1)
        Me.optIb.Name = "optIb"
        Me.optIb.Size = New System.Drawing.Size(47, 16)
        Me.optIb.TabIndex = 0
        Me.optIb.Text = "입원"
        Me.optIb.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.optAll2)
        Me.Panel1.Controls.Add(Me.optNon)
        Me.Panel1.Controls.Add(Me.optOk)
        Me.Panel1.Location = New System.Drawing.Point(422, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(161, 22)
        Me.Panel1.TabIndex = 40
        '
        'optAll2
        '
        Me.optAll2.AutoSize = True
        Me.optAll2.Checked = True
        Me.optAll2.Location = New System.Drawing.Point(110, 1)
        Me.optAll2.Name = "optAll2"
        Me.optAll2.Size = New System.Drawing.Size(47, 16)
        Me.optAll2.TabIndex = 2
        Me.optAll2.TabStop = True
        Me.optAll2.Text = "전체"
        Me.optAll2.UseVisualStyleBackColor = True
        '
        'optNon
        '
        Me.optNon.AutoSize = True
        Me.optNon.Location = New System.Drawing.Point(50, 1)
        Me.optNon.Name = "optNon"
        Me.optNon.Size = New System.Drawing.Size(59, 16)
        Me.optNon.TabIndex = 1
        Me.optNon.Text = "미처리"
        Me.optNon.UseVisualStyleBackColor = True
        '
        'optOk
        '
        Me.optOk.AutoSize = True
        Me.optOk.Location = New System.Drawing.Point(3, 1)
        Me.optOk.Name = "optOk"
        Me.optOk.Size = New System.Drawing.Size(47, 16)
        Me.optOk.TabIndex = 0
        Me.optOk.Text = "처리"
        Me.optOk.UseVisualStyleBackColor = True
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(149, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(43, 22)
        Me.LabelX3.TabIndex = 39
        Me.LabelX3.Text = "외/입"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(360, 6)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(63, 22)
        Me.LabelX2.TabIndex = 38
        Me.LabelX2.Text = "처리여부"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Bar
        '
        '
        '
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 746)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1250, 17)
        Me.Bar.TabIndex = 321
        Me.Bar.TextVisible = True
        Me.Bar.Visible = False
        '
        'BarSub
        '
        '
        '
        '
        Me.BarSub.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.BarSub.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarSub.Location = New System.Drawing.Point(0, 729)
        Me.BarSub.Name = "BarSub"
        Me.BarSub.Size = New System.Drawing.Size(1250, 17)
        Me.BarSub.TabIndex = 329
        Me.BarSub.TextVisible = True
        Me.BarSub.Visible = False
        '
        'Spread
        '
        Me.Spread.AccessibleDescription = "Spread, Sheet1, Row 0, Column 0"
        Me.Spread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.Spread.Location = New System.Drawing.Point(0, 74)
        Me.Spread.Name = "Spread"
        Me.Spread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Sheet1})
        Me.Spread.Size = New System.Drawing.Size(1250, 655)
        Me.Spread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.Spread.TabIndex = 330
        '
        'spr_Sheet1
        '
        Me.spr_Sheet1.Reset()
        Me.spr_Sheet1.SheetName = "Sheet1"
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Sheet1.ColumnCount = 19
        Me.spr_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "날짜"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "환자명"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "외/입"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "진료실"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "작업구분"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "시행"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "코드"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "TREATMENT 항목"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "G"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "횟수"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "단가"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "치료기간"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "처리자"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "Sign"
        Me.spr_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "User"
        Me.spr_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.Columns.Get(0).CellType = TextCellType14
        Me.spr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(0).Label = "날짜"
        Me.spr_Sheet1.Columns.Get(0).Locked = True
        Me.spr_Sheet1.Columns.Get(0).Tag = "날짜"
        Me.spr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(0).Width = 79.0!
        Me.spr_Sheet1.Columns.Get(1).CellType = TextCellType15
        Me.spr_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.spr_Sheet1.Columns.Get(1).Locked = True
        Me.spr_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.spr_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(1).Width = 78.0!
        Me.spr_Sheet1.Columns.Get(2).CellType = TextCellType16
        Me.spr_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(2).Label = "환자명"
        Me.spr_Sheet1.Columns.Get(2).Locked = True
        Me.spr_Sheet1.Columns.Get(2).Tag = "환자명"
        Me.spr_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(2).Width = 65.0!
        Me.spr_Sheet1.Columns.Get(3).CellType = TextCellType17
        Me.spr_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(3).Label = "성"
        Me.spr_Sheet1.Columns.Get(3).Locked = True
        Me.spr_Sheet1.Columns.Get(3).Tag = "성"
        Me.spr_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(3).Width = 23.0!
        Me.spr_Sheet1.Columns.Get(4).CellType = TextCellType18
        Me.spr_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(4).Label = "나이"
        Me.spr_Sheet1.Columns.Get(4).Locked = True
        Me.spr_Sheet1.Columns.Get(4).Tag = "나이"
        Me.spr_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(4).Width = 40.0!
        Me.spr_Sheet1.Columns.Get(5).CellType = TextCellType19
        Me.spr_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(5).Label = "외/입"
        Me.spr_Sheet1.Columns.Get(5).Locked = True
        Me.spr_Sheet1.Columns.Get(5).Tag = "외/입"
        Me.spr_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(5).Width = 39.0!
        Me.spr_Sheet1.Columns.Get(6).CellType = TextCellType20
        Me.spr_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(6).Label = "진료실"
        Me.spr_Sheet1.Columns.Get(6).Locked = True
        Me.spr_Sheet1.Columns.Get(6).Tag = "진료실"
        Me.spr_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(6).Width = 90.0!
        Me.spr_Sheet1.Columns.Get(7).CellType = TextCellType21
        Me.spr_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(7).Label = "병실"
        Me.spr_Sheet1.Columns.Get(7).Locked = True
        Me.spr_Sheet1.Columns.Get(7).Tag = "병실"
        Me.spr_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(7).Width = 78.0!
        Me.spr_Sheet1.Columns.Get(8).CellType = TextCellType22
        Me.spr_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(8).Label = "작업구분"
        Me.spr_Sheet1.Columns.Get(8).Locked = True
        Me.spr_Sheet1.Columns.Get(8).Tag = "작업구분"
        Me.spr_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(8).Width = 91.0!
        Me.spr_Sheet1.Columns.Get(9).CellType = TextCellType23
        Me.spr_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(9).Label = "시행"
        Me.spr_Sheet1.Columns.Get(9).Locked = True
        Me.spr_Sheet1.Columns.Get(9).Tag = "시행"
        Me.spr_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(9).Width = 40.0!
        Me.spr_Sheet1.Columns.Get(10).CellType = TextCellType24
        Me.spr_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(10).Label = "코드"
        Me.spr_Sheet1.Columns.Get(10).Locked = True
        Me.spr_Sheet1.Columns.Get(10).Tag = "코드"
        Me.spr_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(10).Width = 70.0!
        Me.spr_Sheet1.Columns.Get(11).CellType = TextCellType25
        Me.spr_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(11).Label = "TREATMENT 항목"
        Me.spr_Sheet1.Columns.Get(11).Locked = True
        Me.spr_Sheet1.Columns.Get(11).Tag = "항목"
        Me.spr_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(11).Width = 240.0!
        Me.spr_Sheet1.Columns.Get(12).CellType = TextCellType26
        Me.spr_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(12).Label = "G"
        Me.spr_Sheet1.Columns.Get(12).Locked = True
        Me.spr_Sheet1.Columns.Get(12).Tag = "G"
        Me.spr_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(12).Width = 19.0!
        Me.spr_Sheet1.Columns.Get(13).CellType = TextCellType27
        Me.spr_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Sheet1.Columns.Get(13).Label = "횟수"
        Me.spr_Sheet1.Columns.Get(13).Locked = True
        Me.spr_Sheet1.Columns.Get(13).Tag = "횟수"
        Me.spr_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(13).Width = 32.0!
        Me.spr_Sheet1.Columns.Get(14).CellType = TextCellType28
        Me.spr_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Sheet1.Columns.Get(14).Label = "단가"
        Me.spr_Sheet1.Columns.Get(14).Locked = True
        Me.spr_Sheet1.Columns.Get(14).Tag = "단가"
        Me.spr_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(14).Width = 65.0!
        Me.spr_Sheet1.Columns.Get(15).CellType = TextCellType29
        Me.spr_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(15).Label = "치료기간"
        Me.spr_Sheet1.Columns.Get(15).Locked = True
        Me.spr_Sheet1.Columns.Get(15).Tag = "치료기간"
        Me.spr_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(15).Width = 90.0!
        Me.spr_Sheet1.Columns.Get(16).CellType = TextCellType30
        Me.spr_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(16).Label = "처리자"
        Me.spr_Sheet1.Columns.Get(16).Locked = True
        Me.spr_Sheet1.Columns.Get(16).Tag = "처리자"
        Me.spr_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(16).Width = 70.0!
        ImageCellType3.Style = FarPoint.Win.RenderStyle.Normal
        ImageCellType3.TransparencyColor = System.Drawing.Color.Empty
        ImageCellType3.TransparencyTolerance = 0
        Me.spr_Sheet1.Columns.Get(17).CellType = ImageCellType3
        Me.spr_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(17).Label = "Sign"
        Me.spr_Sheet1.Columns.Get(17).Locked = True
        Me.spr_Sheet1.Columns.Get(17).Tag = "Sign"
        Me.spr_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(17).Width = 35.0!
        Me.spr_Sheet1.Columns.Get(18).CellType = TextCellType31
        Me.spr_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Sheet1.Columns.Get(18).Label = "User"
        Me.spr_Sheet1.Columns.Get(18).Locked = True
        Me.spr_Sheet1.Columns.Get(18).Tag = "User"
        Me.spr_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Sheet1.Columns.Get(18).Width = 35.0!
        Me.spr_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.DefaultStyle.Locked = False
        Me.spr_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.spr_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.spr_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.Protect = True
        Me.spr_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.spr_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.spr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'popSpread
        '
        Me.popSpread.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn경과기록입력)})
        Me.popSpread.Manager = Me.BarManager1
        Me.popSpread.Name = "popSpread"
        '
        'frmPhysicalTherapy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1250, 763)
        Me.Controls.Add(Me.Spread)
        Me.Controls.Add(Me.BarSub)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.pnlTitle)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmPhysicalTherapy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "물리치료대장"
        Me.pnlTitle.ResumeLayout(False)
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.popExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.pnlGain.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Spread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popSpread, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlTitle As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlGain As System.Windows.Forms.Panel
    Friend WithEvents txtName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents optGain As System.Windows.Forms.RadioButton
    Friend WithEvents optAll As System.Windows.Forms.RadioButton
    Friend WithEvents cmbJob As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents optWeIbAll As System.Windows.Forms.RadioButton
    Friend WithEvents optWe As System.Windows.Forms.RadioButton
    Friend WithEvents optIb As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optAll2 As System.Windows.Forms.RadioButton
    Friend WithEvents optNon As System.Windows.Forms.RadioButton
    Friend WithEvents optOk As System.Windows.Forms.RadioButton
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents cmdSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents BarSub As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents Spread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkExcel As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbOper As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnExit As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnCancel As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents btnExcel As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents btnStart As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents popExit As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtn화면저장 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBtn화면초기화 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bBtn세로출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bBtn경과기록입력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popSpread As DevExpress.XtraBars.PopupMenu
End Class
