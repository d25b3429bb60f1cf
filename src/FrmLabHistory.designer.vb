<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLabHistory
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
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim GcTextBoxCellType1 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim GcTextBoxCellType2 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLabHistory))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmdWjSeek = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.lblChart = New DevComponents.DotNetBar.LabelX()
        Me.lblSuname = New DevComponents.DotNetBar.LabelX()
        Me.lblSex = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.lblNai = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.lblJumin = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.cmdStart = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrinter = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.optList1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optList = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbLabKind = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.chkUnFolder = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbLabs = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.sprHistory = New FarPoint.Win.Spread.FpSpread()
        Me.sprHistory_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprHistory_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprHistory_Sheet3 = New FarPoint.Win.Spread.SheetView()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.cmbLabKind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.sprHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHistory_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHistory_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHistory_Sheet3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(11, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(65, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "차트번호"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdWjSeek
        '
        Me.cmdWjSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdWjSeek.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdWjSeek.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdWjSeek.Location = New System.Drawing.Point(174, 6)
        Me.cmdWjSeek.Name = "cmdWjSeek"
        Me.cmdWjSeek.Size = New System.Drawing.Size(53, 23)
        Me.cmdWjSeek.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdWjSeek.TabIndex = 2
        Me.cmdWjSeek.Text = "조회"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(243, 6)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(55, 23)
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "수진자"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblChart
        '
        Me.lblChart.BackColor = System.Drawing.Color.White
        Me.lblChart.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderBottomWidth = 1
        Me.lblChart.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblChart.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderLeftWidth = 1
        Me.lblChart.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderRightWidth = 1
        Me.lblChart.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderTopWidth = 1
        Me.lblChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblChart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblChart.Location = New System.Drawing.Point(82, 6)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(86, 23)
        Me.lblChart.TabIndex = 4
        Me.lblChart.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblSuname
        '
        Me.lblSuname.BackColor = System.Drawing.Color.White
        Me.lblSuname.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderBottomWidth = 1
        Me.lblSuname.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblSuname.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderLeftWidth = 1
        Me.lblSuname.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderRightWidth = 1
        Me.lblSuname.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderTopWidth = 1
        Me.lblSuname.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSuname.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSuname.Location = New System.Drawing.Point(304, 6)
        Me.lblSuname.Name = "lblSuname"
        Me.lblSuname.Size = New System.Drawing.Size(86, 23)
        Me.lblSuname.TabIndex = 5
        Me.lblSuname.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblSex
        '
        Me.lblSex.BackColor = System.Drawing.Color.White
        Me.lblSex.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSex.BackgroundStyle.BorderBottomWidth = 1
        Me.lblSex.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblSex.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSex.BackgroundStyle.BorderLeftWidth = 1
        Me.lblSex.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSex.BackgroundStyle.BorderRightWidth = 1
        Me.lblSex.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSex.BackgroundStyle.BorderTopWidth = 1
        Me.lblSex.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSex.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSex.Location = New System.Drawing.Point(459, 6)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(35, 23)
        Me.lblSex.TabIndex = 7
        Me.lblSex.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(408, 6)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(45, 23)
        Me.LabelX6.TabIndex = 6
        Me.LabelX6.Text = "성별"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblNai
        '
        Me.lblNai.BackColor = System.Drawing.Color.White
        Me.lblNai.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNai.BackgroundStyle.BorderBottomWidth = 1
        Me.lblNai.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblNai.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNai.BackgroundStyle.BorderLeftWidth = 1
        Me.lblNai.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNai.BackgroundStyle.BorderRightWidth = 1
        Me.lblNai.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNai.BackgroundStyle.BorderTopWidth = 1
        Me.lblNai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNai.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblNai.Location = New System.Drawing.Point(551, 6)
        Me.lblNai.Name = "lblNai"
        Me.lblNai.Size = New System.Drawing.Size(35, 23)
        Me.lblNai.TabIndex = 9
        Me.lblNai.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(500, 6)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(45, 23)
        Me.LabelX8.TabIndex = 8
        Me.LabelX8.Text = "나이"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblJumin
        '
        Me.lblJumin.BackColor = System.Drawing.Color.White
        Me.lblJumin.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJumin.BackgroundStyle.BorderBottomWidth = 1
        Me.lblJumin.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblJumin.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJumin.BackgroundStyle.BorderLeftWidth = 1
        Me.lblJumin.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJumin.BackgroundStyle.BorderRightWidth = 1
        Me.lblJumin.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJumin.BackgroundStyle.BorderTopWidth = 1
        Me.lblJumin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJumin.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblJumin.Location = New System.Drawing.Point(671, 6)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(121, 23)
        Me.lblJumin.TabIndex = 11
        Me.lblJumin.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(600, 6)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(65, 23)
        Me.LabelX10.TabIndex = 10
        Me.LabelX10.Text = "생년월일"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStart.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdStart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(920, 3)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdStart.Size = New System.Drawing.Size(65, 31)
        Me.cmdStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdStart.Symbol = ChrW(&HF01D)
        Me.cmdStart.SymbolSize = 15.0!
        Me.cmdStart.TabIndex = 133
        Me.cmdStart.Text = "시작"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1118, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(65, 31)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 132
        Me.cmdExit.Text = "종료"
        '
        'cmdPrinter
        '
        Me.cmdPrinter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrinter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrinter.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdPrinter.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrinter.Location = New System.Drawing.Point(1052, 3)
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrinter.Size = New System.Drawing.Size(65, 31)
        Me.cmdPrinter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrinter.Symbol = ChrW(&HF013)
        Me.cmdPrinter.SymbolSize = 15.0!
        Me.cmdPrinter.TabIndex = 131
        Me.cmdPrinter.Text = "설정"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(986, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(65, 31)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 130
        Me.cmdPrint.Text = "출력"
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(11, 35)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(65, 23)
        Me.LabelX11.TabIndex = 134
        Me.LabelX11.Text = "시작일자"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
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
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(82, 35)
        '
        '
        '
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
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 10, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(145, 22)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpSymd.TabIndex = 135
        Me.dtpSymd.Value = New Date(2017, 10, 24, 11, 43, 24, 0)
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
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(304, 36)
        '
        '
        '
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
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 10, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(145, 22)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEymd.TabIndex = 137
        Me.dtpEymd.Value = New Date(2017, 10, 24, 11, 43, 24, 0)
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(233, 36)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(65, 23)
        Me.LabelX12.TabIndex = 136
        Me.LabelX12.Text = "종료일자"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.optList1)
        Me.PanelEx1.Controls.Add(Me.optList)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(459, 36)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(142, 22)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.Transparent
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.Transparent
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 138
        '
        'optList1
        '
        Me.optList1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optList1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optList1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optList1.Location = New System.Drawing.Point(74, 1)
        Me.optList1.Name = "optList1"
        Me.optList1.Size = New System.Drawing.Size(61, 19)
        Me.optList1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optList1.TabIndex = 143
        Me.optList1.Text = "일자별"
        '
        'optList
        '
        Me.optList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optList.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optList.Checked = True
        Me.optList.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optList.CheckValue = "Y"
        Me.optList.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optList.Location = New System.Drawing.Point(6, 1)
        Me.optList.Name = "optList"
        Me.optList.Size = New System.Drawing.Size(65, 19)
        Me.optList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optList.TabIndex = 142
        Me.optList.Text = "리스트"
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(600, 37)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(65, 23)
        Me.LabelX13.TabIndex = 142
        Me.LabelX13.Text = "검사종류"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX13.Visible = False
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(857, 36)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(65, 23)
        Me.LabelX14.TabIndex = 144
        Me.LabelX14.Text = "검사코드"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX14.Visible = False
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.chkUnFolder)
        Me.PanelEx3.Controls.Add(Me.cmdStart)
        Me.PanelEx3.Controls.Add(Me.cmdPrint)
        Me.PanelEx3.Controls.Add(Me.cmdPrinter)
        Me.PanelEx3.Controls.Add(Me.cmdExit)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1186, 37)
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.MarginLeft = 10
        Me.PanelEx3.TabIndex = 255
        Me.PanelEx3.Text = "검사별 결과조회"
        '
        'cmbLabKind
        '
        Me.cmbLabKind.EditValue = ""
        Me.cmbLabKind.Location = New System.Drawing.Point(924, 36)
        Me.cmbLabKind.Name = "cmbLabKind"
        Me.cmbLabKind.Properties.AllowMultiSelect = True
        Me.cmbLabKind.Properties.AutoHeight = False
        Me.cmbLabKind.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLabKind.Properties.DropDownRows = 1
        Me.cmbLabKind.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.cmbLabKind.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbLabKind.Properties.SelectAllItemCaption = "00  전체"
        Me.cmbLabKind.Size = New System.Drawing.Size(184, 22)
        superToolTip1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        toolTipItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[False]
        toolTipItem1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        toolTipItem1.Appearance.BackColor2 = System.Drawing.Color.White
        toolTipItem1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        toolTipItem1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        toolTipItem1.Appearance.FontStyleDelta = System.Drawing.FontStyle.Italic
        toolTipItem1.Appearance.ForeColor = System.Drawing.Color.Black
        toolTipItem1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        toolTipItem1.Appearance.Options.UseBackColor = True
        toolTipItem1.Appearance.Options.UseBorderColor = True
        toolTipItem1.Appearance.Options.UseFont = True
        toolTipItem1.Appearance.Options.UseForeColor = True
        toolTipItem1.Text = vbCrLf
        superToolTip1.Items.Add(toolTipItem1)
        Me.cmbLabKind.SuperTip = superToolTip1
        Me.cmbLabKind.TabIndex = 479
        Me.cmbLabKind.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.Cursor
        Me.cmbLabKind.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Warning
        Me.cmbLabKind.Visible = False
        '
        'chkUnFolder
        '
        Me.chkUnFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUnFolder.AutoSize = True
        Me.chkUnFolder.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUnFolder.Location = New System.Drawing.Point(826, 10)
        Me.chkUnFolder.Name = "chkUnFolder"
        Me.chkUnFolder.Size = New System.Drawing.Size(88, 18)
        Me.chkUnFolder.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkUnFolder.TabIndex = 141
        Me.chkUnFolder.Text = "자세히보기"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmbLabKind)
        Me.Panel1.Controls.Add(Me.cmbLabs)
        Me.Panel1.Controls.Add(Me.PanelEx1)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.cmdWjSeek)
        Me.Panel1.Controls.Add(Me.lblChart)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.LabelX14)
        Me.Panel1.Controls.Add(Me.lblSuname)
        Me.Panel1.Controls.Add(Me.LabelX6)
        Me.Panel1.Controls.Add(Me.LabelX13)
        Me.Panel1.Controls.Add(Me.lblSex)
        Me.Panel1.Controls.Add(Me.LabelX8)
        Me.Panel1.Controls.Add(Me.lblNai)
        Me.Panel1.Controls.Add(Me.LabelX10)
        Me.Panel1.Controls.Add(Me.lblJumin)
        Me.Panel1.Controls.Add(Me.dtpEymd)
        Me.Panel1.Controls.Add(Me.LabelX11)
        Me.Panel1.Controls.Add(Me.LabelX12)
        Me.Panel1.Controls.Add(Me.dtpSymd)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1186, 67)
        Me.Panel1.TabIndex = 256
        '
        'cmbLabs
        '
        Me.cmbLabs.DisplayMember = "Myung"
        Me.cmbLabs.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLabs.DropDownColumns = "Code,Myung"
        Me.cmbLabs.DropDownColumnsHeaders = "코드" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "명칭"
        Me.cmbLabs.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbLabs.FormattingEnabled = True
        Me.cmbLabs.ItemHeight = 16
        Me.cmbLabs.Location = New System.Drawing.Point(671, 37)
        Me.cmbLabs.Name = "cmbLabs"
        Me.cmbLabs.PopupCloseButtonVisible = False
        Me.cmbLabs.Size = New System.Drawing.Size(180, 22)
        Me.cmbLabs.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbLabs.TabIndex = 142
        Me.cmbLabs.ValueMember = "Code"
        Me.cmbLabs.Visible = False
        '
        'sprHistory
        '
        Me.sprHistory.AccessibleDescription = "sprHistory, 리스트, Row 0, Column 0"
        Me.sprHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprHistory.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprHistory.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprHistory.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprHistory.HorizontalScrollBar.Name = ""
        Me.sprHistory.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprHistory.Location = New System.Drawing.Point(0, 104)
        Me.sprHistory.Name = "sprHistory"
        Me.sprHistory.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprHistory_Sheet1, Me.sprHistory_Sheet2, Me.sprHistory_Sheet3})
        Me.sprHistory.Size = New System.Drawing.Size(1186, 622)
        Me.sprHistory.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprHistory.TabIndex = 257
        Me.sprHistory.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.sprHistory.TabStripInsertTab = False
        '
        'sprHistory_Sheet1
        '
        Me.sprHistory_Sheet1.Reset()
        Me.sprHistory_Sheet1.SheetName = "리스트"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHistory_Sheet1.ColumnCount = 12
        Me.sprHistory_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHistory_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "검사일자"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "명칭"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "검사명칭"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "검체"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "결과치"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "단위"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "참고치"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "참고사항"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "위탁"
        Me.sprHistory_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "검사담당"
        Me.sprHistory_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.sprHistory_Sheet1.Columns.Get(0).Tag = "처방일자"
        Me.sprHistory_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprHistory_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(1).Label = "검사일자"
        Me.sprHistory_Sheet1.Columns.Get(1).Tag = "검사일자"
        Me.sprHistory_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprHistory_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(2).Label = "코드"
        Me.sprHistory_Sheet1.Columns.Get(2).Tag = "코드"
        Me.sprHistory_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(2).Width = 65.0!
        Me.sprHistory_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(3).Label = "명칭"
        Me.sprHistory_Sheet1.Columns.Get(3).Tag = "명칭"
        Me.sprHistory_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(3).Width = 150.0!
        Me.sprHistory_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(4).Label = "검사명칭"
        Me.sprHistory_Sheet1.Columns.Get(4).Tag = "검사명칭"
        Me.sprHistory_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(4).Width = 120.0!
        Me.sprHistory_Sheet1.Columns.Get(5).Label = "검체"
        Me.sprHistory_Sheet1.Columns.Get(5).Tag = "검체"
        Me.sprHistory_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(5).Width = 90.0!
        Me.sprHistory_Sheet1.Columns.Get(6).BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(253, Byte), Integer))
        GcTextBoxCellType1.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType1.ClearCollection = True
        GcTextBoxCellType1.Multiline = True
        GcTextBoxCellType1.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprHistory_Sheet1.Columns.Get(6).CellType = GcTextBoxCellType1
        Me.sprHistory_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet1.Columns.Get(6).Label = "결과치"
        Me.sprHistory_Sheet1.Columns.Get(6).Tag = "결과치"
        Me.sprHistory_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(6).Width = 260.0!
        Me.sprHistory_Sheet1.Columns.Get(7).Label = "단위"
        Me.sprHistory_Sheet1.Columns.Get(7).Tag = "단위"
        Me.sprHistory_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(7).Width = 65.0!
        Me.sprHistory_Sheet1.Columns.Get(8).Label = "참고치"
        Me.sprHistory_Sheet1.Columns.Get(8).Tag = "참고치"
        Me.sprHistory_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(8).Width = 100.0!
        Me.sprHistory_Sheet1.Columns.Get(9).Label = "참고사항"
        Me.sprHistory_Sheet1.Columns.Get(9).Tag = "참고사항"
        Me.sprHistory_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(9).Width = 130.0!
        Me.sprHistory_Sheet1.Columns.Get(10).Label = "위탁"
        Me.sprHistory_Sheet1.Columns.Get(10).Tag = "위탁"
        Me.sprHistory_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(10).Width = 40.0!
        Me.sprHistory_Sheet1.Columns.Get(11).Label = "검사담당"
        Me.sprHistory_Sheet1.Columns.Get(11).Tag = "검사담당"
        Me.sprHistory_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.Columns.Get(11).Width = 80.0!
        Me.sprHistory_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprHistory_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprHistory_Sheet1.Protect = True
        Me.sprHistory_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprHistory_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprHistory_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprHistory_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet1.SheetCornerStyle.Locked = False
        Me.sprHistory_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHistory_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprHistory_Sheet2
        '
        Me.sprHistory_Sheet2.Reset()
        Me.sprHistory_Sheet2.SheetName = "일자별"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprHistory_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHistory_Sheet2.ColumnCount = 22
        Me.sprHistory_Sheet2.ActiveColumnIndex = 7
        Me.sprHistory_Sheet2.ActiveRowIndex = 17
        Me.sprHistory_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHistory_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHistory_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprHistory_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHistory_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHistory_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "검사명칭"
        Me.sprHistory_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "참고치"
        Me.sprHistory_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprHistory_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.Columns.Get(0).Label = "검사명칭"
        Me.sprHistory_Sheet2.Columns.Get(0).Width = 150.0!
        Me.sprHistory_Sheet2.Columns.Get(1).Label = "참고치"
        Me.sprHistory_Sheet2.Columns.Get(1).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(2).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(3).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(4).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(5).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(6).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(7).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(8).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(9).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(10).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(11).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(12).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(13).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(14).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(15).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(16).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(17).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(18).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(19).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(20).Width = 80.0!
        Me.sprHistory_Sheet2.Columns.Get(21).Width = 80.0!
        Me.sprHistory_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.DefaultStyle.Locked = False
        Me.sprHistory_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprHistory_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprHistory_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprHistory_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprHistory_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprHistory_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprHistory_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = Nothing
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = Nothing
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprHistory_Sheet2.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprHistory_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprHistory_Sheet2.Protect = True
        Me.sprHistory_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprHistory_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprHistory_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet2.SheetCornerStyle.Locked = False
        Me.sprHistory_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHistory_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprHistory_Sheet3
        '
        Me.sprHistory_Sheet3.Reset()
        Me.sprHistory_Sheet3.SheetName = "리스트프린트"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprHistory_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprHistory_Sheet3.ColumnCount = 12
        Me.sprHistory_Sheet3.ActiveRowIndex = 26
        Me.sprHistory_Sheet3.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprHistory_Sheet3.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet3.ColumnFooter.DefaultStyle.Locked = False
        Me.sprHistory_Sheet3.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprHistory_Sheet3.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet3.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet3.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprHistory_Sheet3.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHistory_Sheet3.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet3.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprHistory_Sheet3.ColumnHeader.Cells.Get(0, 1).Value = "검사일자"
        Me.sprHistory_Sheet3.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.sprHistory_Sheet3.ColumnHeader.Cells.Get(0, 3).Value = "명칭"
        Me.sprHistory_Sheet3.ColumnHeader.Cells.Get(0, 4).Value = "검사명칭"
        Me.sprHistory_Sheet3.ColumnHeader.Cells.Get(0, 5).Value = "검체"
        Me.sprHistory_Sheet3.ColumnHeader.Cells.Get(0, 6).Value = "결과치"
        Me.sprHistory_Sheet3.ColumnHeader.Cells.Get(0, 7).Value = "단위"
        Me.sprHistory_Sheet3.ColumnHeader.Cells.Get(0, 8).Value = "참고치"
        Me.sprHistory_Sheet3.ColumnHeader.Cells.Get(0, 9).Value = "참고사항"
        Me.sprHistory_Sheet3.ColumnHeader.Cells.Get(0, 10).Value = "위탁"
        Me.sprHistory_Sheet3.ColumnHeader.Cells.Get(0, 11).Value = "검사담당"
        Me.sprHistory_Sheet3.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet3.ColumnHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet3.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprHistory_Sheet3.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet3.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(0).Label = "처방일자"
        Me.sprHistory_Sheet3.Columns.Get(0).Tag = "처방일자"
        Me.sprHistory_Sheet3.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(0).Width = 75.0!
        Me.sprHistory_Sheet3.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(1).Label = "검사일자"
        Me.sprHistory_Sheet3.Columns.Get(1).Tag = "검사일자"
        Me.sprHistory_Sheet3.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(1).Width = 75.0!
        Me.sprHistory_Sheet3.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(2).Label = "코드"
        Me.sprHistory_Sheet3.Columns.Get(2).Tag = "코드"
        Me.sprHistory_Sheet3.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(2).Width = 65.0!
        Me.sprHistory_Sheet3.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet3.Columns.Get(3).Label = "명칭"
        Me.sprHistory_Sheet3.Columns.Get(3).Tag = "명칭"
        Me.sprHistory_Sheet3.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(3).Width = 150.0!
        Me.sprHistory_Sheet3.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet3.Columns.Get(4).Label = "검사명칭"
        Me.sprHistory_Sheet3.Columns.Get(4).Tag = "검사명칭"
        Me.sprHistory_Sheet3.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(4).Width = 120.0!
        Me.sprHistory_Sheet3.Columns.Get(5).Label = "검체"
        Me.sprHistory_Sheet3.Columns.Get(5).Tag = "검체"
        Me.sprHistory_Sheet3.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(5).Width = 90.0!
        Me.sprHistory_Sheet3.Columns.Get(6).BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(253, Byte), Integer))
        GcTextBoxCellType2.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType2.ClearCollection = True
        GcTextBoxCellType2.Multiline = True
        GcTextBoxCellType2.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprHistory_Sheet3.Columns.Get(6).CellType = GcTextBoxCellType2
        Me.sprHistory_Sheet3.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprHistory_Sheet3.Columns.Get(6).Label = "결과치"
        Me.sprHistory_Sheet3.Columns.Get(6).Tag = "결과치"
        Me.sprHistory_Sheet3.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(6).Width = 260.0!
        Me.sprHistory_Sheet3.Columns.Get(7).Label = "단위"
        Me.sprHistory_Sheet3.Columns.Get(7).Tag = "단위"
        Me.sprHistory_Sheet3.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(7).Width = 65.0!
        Me.sprHistory_Sheet3.Columns.Get(8).Label = "참고치"
        Me.sprHistory_Sheet3.Columns.Get(8).Tag = "참고치"
        Me.sprHistory_Sheet3.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(8).Width = 100.0!
        Me.sprHistory_Sheet3.Columns.Get(9).Label = "참고사항"
        Me.sprHistory_Sheet3.Columns.Get(9).Tag = "참고사항"
        Me.sprHistory_Sheet3.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(9).Width = 130.0!
        Me.sprHistory_Sheet3.Columns.Get(10).Label = "위탁"
        Me.sprHistory_Sheet3.Columns.Get(10).Tag = "위탁"
        Me.sprHistory_Sheet3.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(10).Width = 40.0!
        Me.sprHistory_Sheet3.Columns.Get(11).Label = "검사담당"
        Me.sprHistory_Sheet3.Columns.Get(11).Tag = "검사담당"
        Me.sprHistory_Sheet3.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.Columns.Get(11).Width = 80.0!
        Me.sprHistory_Sheet3.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.DefaultStyle.Locked = False
        Me.sprHistory_Sheet3.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprHistory_Sheet3.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet3.FilterBar.DefaultStyle.Locked = False
        Me.sprHistory_Sheet3.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprHistory_Sheet3.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet3.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprHistory_Sheet3.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprHistory_Sheet3.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprHistory_Sheet3.FilterBarHeaderStyle.Locked = False
        Me.sprHistory_Sheet3.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Font = Nothing
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer3.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Name = Nothing
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer3.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprHistory_Sheet3.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer3
        Me.sprHistory_Sheet3.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprHistory_Sheet3.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprHistory_Sheet3.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprHistory_Sheet3.Protect = True
        Me.sprHistory_Sheet3.RowHeader.Columns.Default.Resizable = False
        Me.sprHistory_Sheet3.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet3.RowHeader.DefaultStyle.Locked = False
        Me.sprHistory_Sheet3.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprHistory_Sheet3.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet3.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprHistory_Sheet3.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprHistory_Sheet3.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprHistory_Sheet3.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprHistory_Sheet3.SheetCornerStyle.Locked = False
        Me.sprHistory_Sheet3.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprHistory_Sheet3.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprHistory_Sheet3.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprHistory_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FrmLabHistory
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1186, 726)
        Me.Controls.Add(Me.sprHistory)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx3)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmLabHistory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "검사별 결과조회"
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        CType(Me.cmbLabKind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHistory_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHistory_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHistory_Sheet3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdWjSeek As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblChart As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSuname As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSex As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblNai As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblJumin As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrinter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents optList1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optList As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As Panel
    Friend WithEvents sprHistory As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprHistory_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprHistory_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprHistory_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkUnFolder As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cmbLabs As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbLabKind As DevExpress.XtraEditors.CheckedComboBoxEdit
End Class
