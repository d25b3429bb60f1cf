<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLabSample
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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLabSample))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.dtpBYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cmbUnProcess = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmdEqSend = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.dtpYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtSchart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSsuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.검체접수 = New DevComponents.DotNetBar.ButtonItem()
        Me.바코드출력 = New DevComponents.DotNetBar.ButtonItem()
        Me.채혈취소 = New DevComponents.DotNetBar.ButtonItem()
        Me.접수취소1 = New DevComponents.DotNetBar.ButtonItem()
        Me.검체접수취소 = New DevComponents.DotNetBar.ButtonItem()
        Me.접수취소 = New DevComponents.DotNetBar.ButtonItem()
        Me.tmrLR = New System.Windows.Forms.Timer(Me.components)
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.sprInList = New FarPoint.Win.Spread.FpSpread()
        Me.sprInList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sTabLabList = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.sprEqList = New FarPoint.Win.Spread.FpSpread()
        Me.sprEqList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sTabEqList = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.sprEqList1 = New FarPoint.Win.Spread.FpSpread()
        Me.sprEqList1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprBarList = New FarPoint.Win.Spread.FpSpread()
        Me.sprBarList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.dtpBYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.sprInList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprInList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sTabLabList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.sprEqList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprEqList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sTabEqList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprEqList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprEqList1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBarList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBarList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1012, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(73, 31)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 207
        Me.cmdExit.Text = "종료&X"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(0, 0)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(637, 30)
        Me.LabelX1.TabIndex = 208
        Me.LabelX1.Text = "바코드 리스트"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(3, 5)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(75, 22)
        Me.LabelX3.TabIndex = 210
        Me.LabelX3.Text = "현재일자 :"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(0, 6)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 22)
        Me.LabelX4.TabIndex = 211
        Me.LabelX4.Text = "채혈일자 :"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(0, 0)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(448, 30)
        Me.LabelX5.TabIndex = 212
        Me.LabelX5.Text = "검사대기자"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtpBYmd
        '
        '
        '
        '
        Me.dtpBYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpBYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpBYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpBYmd.ButtonDropDown.Visible = True
        Me.dtpBYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpBYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpBYmd.IsPopupCalendarOpen = False
        Me.dtpBYmd.Location = New System.Drawing.Point(81, 6)
        '
        '
        '
        Me.dtpBYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpBYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpBYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpBYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpBYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpBYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpBYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpBYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpBYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpBYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpBYmd.MonthCalendar.DisplayMonth = New Date(2017, 9, 1, 0, 0, 0, 0)
        Me.dtpBYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpBYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpBYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpBYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpBYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpBYmd.Name = "dtpBYmd"
        Me.dtpBYmd.Size = New System.Drawing.Size(127, 22)
        Me.dtpBYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpBYmd.TabIndex = 213
        Me.dtpBYmd.Value = New Date(2017, 9, 27, 16, 18, 58, 0)
        '
        'cmbUnProcess
        '
        Me.cmbUnProcess.DisplayMember = "Text"
        Me.cmbUnProcess.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbUnProcess.FormattingEnabled = True
        Me.cmbUnProcess.ItemHeight = 15
        Me.cmbUnProcess.Location = New System.Drawing.Point(214, 7)
        Me.cmbUnProcess.Name = "cmbUnProcess"
        Me.cmbUnProcess.Size = New System.Drawing.Size(72, 21)
        Me.cmbUnProcess.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbUnProcess.TabIndex = 214
        '
        'cmdEqSend
        '
        Me.cmdEqSend.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEqSend.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdEqSend.Location = New System.Drawing.Point(374, 6)
        Me.cmdEqSend.Name = "cmdEqSend"
        Me.cmdEqSend.Size = New System.Drawing.Size(60, 23)
        Me.cmdEqSend.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdEqSend.TabIndex = 215
        Me.cmdEqSend.Text = "검체접수"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Location = New System.Drawing.Point(313, 6)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(60, 23)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.TabIndex = 216
        Me.cmdCancel.Text = "접수취소"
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
        Me.dtpYmd.Location = New System.Drawing.Point(84, 5)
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
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Size = New System.Drawing.Size(127, 22)
        Me.dtpYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpYmd.TabIndex = 217
        Me.dtpYmd.Value = New Date(2017, 9, 27, 16, 18, 58, 0)
        '
        'txtSchart
        '
        '
        '
        '
        Me.txtSchart.Border.Class = "TextBoxBorder"
        Me.txtSchart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSchart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSchart.Location = New System.Drawing.Point(106, 95)
        Me.txtSchart.Name = "txtSchart"
        Me.txtSchart.PreventEnterBeep = True
        Me.txtSchart.Size = New System.Drawing.Size(61, 22)
        Me.txtSchart.TabIndex = 250
        Me.txtSchart.Visible = False
        '
        'txtSsuname
        '
        '
        '
        '
        Me.txtSsuname.Border.Class = "TextBoxBorder"
        Me.txtSsuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSsuname.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSsuname.Location = New System.Drawing.Point(196, 95)
        Me.txtSsuname.Name = "txtSsuname"
        Me.txtSsuname.PreventEnterBeep = True
        Me.txtSsuname.Size = New System.Drawing.Size(51, 22)
        Me.txtSsuname.TabIndex = 249
        Me.txtSsuname.Visible = False
        '
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.MenuBar.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.검체접수, Me.검체접수취소})
        Me.MenuBar.Location = New System.Drawing.Point(557, 9)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(201, 25)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MenuBar.TabIndex = 251
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        '검체접수
        '
        Me.검체접수.AutoExpandOnClick = True
        Me.검체접수.Name = "검체접수"
        Me.검체접수.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.바코드출력, Me.채혈취소, Me.접수취소1})
        Me.검체접수.Text = "검체접수"
        '
        '바코드출력
        '
        Me.바코드출력.Name = "바코드출력"
        Me.바코드출력.Text = "바코드출력"
        '
        '채혈취소
        '
        Me.채혈취소.Name = "채혈취소"
        Me.채혈취소.Text = "채혈취소"
        '
        '접수취소1
        '
        Me.접수취소1.Name = "접수취소1"
        Me.접수취소1.Text = "검체접수취소"
        '
        '검체접수취소
        '
        Me.검체접수취소.AutoExpandOnClick = True
        Me.검체접수취소.Name = "검체접수취소"
        Me.검체접수취소.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.접수취소})
        Me.검체접수취소.Text = "검체접수취소"
        '
        '접수취소
        '
        Me.접수취소.Name = "접수취소"
        Me.접수취소.Text = "접수취소"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.cmdExit)
        Me.PanelEx3.Controls.Add(Me.MenuBar)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1088, 37)
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.Font = New System.Drawing.Font("돋움", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.Style.MarginLeft = 10
        Me.PanelEx3.TabIndex = 271
        Me.PanelEx3.Text = "검체접수업무"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtSchart)
        Me.Panel1.Controls.Add(Me.txtSsuname)
        Me.Panel1.Controls.Add(Me.sprInList)
        Me.Panel1.Controls.Add(Me.sTabLabList)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.LabelX5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(448, 788)
        Me.Panel1.TabIndex = 272
        '
        'sprInList
        '
        Me.sprInList.AccessibleDescription = "sprInList, Sheet1, Row 0, Column 0"
        Me.sprInList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprInList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprInList.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprInList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprInList.HorizontalScrollBar.Name = ""
        Me.sprInList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprInList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprInList.Location = New System.Drawing.Point(0, 92)
        Me.sprInList.Name = "sprInList"
        Me.sprInList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInList_Sheet1})
        Me.sprInList.Size = New System.Drawing.Size(448, 696)
        Me.sprInList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprInList.TabIndex = 253
        '
        'sprInList_Sheet1
        '
        Me.sprInList_Sheet1.Reset()
        Me.sprInList_Sheet1.SheetName = "Sheet1"
        Me.sprInList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprInList_Sheet1.ColumnCount = 18
        Me.sprInList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprInList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Age"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "생년월일"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "외/입"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "병실"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "진"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "사"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "구분"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "세부"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "Username"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "일자"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "채혈자"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "gdAuto"
        Me.sprInList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        Me.sprInList_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.sprInList_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprInList_Sheet1.Columns.Get(2).Label = "유형"
        Me.sprInList_Sheet1.Columns.Get(2).Width = 30.0!
        Me.sprInList_Sheet1.Columns.Get(3).Label = "수진자"
        Me.sprInList_Sheet1.Columns.Get(3).Width = 50.0!
        Me.sprInList_Sheet1.Columns.Get(4).Label = "성별"
        Me.sprInList_Sheet1.Columns.Get(4).Width = 30.0!
        Me.sprInList_Sheet1.Columns.Get(5).Label = "Age"
        Me.sprInList_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprInList_Sheet1.Columns.Get(6).Label = "생년월일"
        Me.sprInList_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprInList_Sheet1.Columns.Get(7).Label = "외/입"
        Me.sprInList_Sheet1.Columns.Get(7).Width = 45.0!
        Me.sprInList_Sheet1.Columns.Get(8).Label = "병실"
        Me.sprInList_Sheet1.Columns.Get(8).Width = 80.0!
        Me.sprInList_Sheet1.Columns.Get(9).Label = "진"
        Me.sprInList_Sheet1.Columns.Get(9).Width = 25.0!
        Me.sprInList_Sheet1.Columns.Get(10).Label = "사"
        Me.sprInList_Sheet1.Columns.Get(10).Width = 25.0!
        Me.sprInList_Sheet1.Columns.Get(11).Label = "구분"
        Me.sprInList_Sheet1.Columns.Get(11).Width = 40.0!
        Me.sprInList_Sheet1.Columns.Get(12).Label = "세부"
        Me.sprInList_Sheet1.Columns.Get(12).Width = 40.0!
        Me.sprInList_Sheet1.Columns.Get(13).Label = "Username"
        Me.sprInList_Sheet1.Columns.Get(13).Width = 70.0!
        Me.sprInList_Sheet1.Columns.Get(15).Label = "채혈자"
        Me.sprInList_Sheet1.Columns.Get(15).Width = 70.0!
        Me.sprInList_Sheet1.Columns.Get(16).Width = 59.0!
        Me.sprInList_Sheet1.Columns.Get(17).Label = "gdAuto"
        Me.sprInList_Sheet1.Columns.Get(17).Tag = "gdAuto"
        Me.sprInList_Sheet1.Columns.Get(17).Width = 59.0!
        Me.sprInList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.DefaultStyle.Locked = False
        Me.sprInList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprInList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprInList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprInList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprInList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprInList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprInList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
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
        Me.sprInList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprInList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprInList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprInList_Sheet1.Protect = True
        Me.sprInList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprInList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprInList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprInList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprInList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprInList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sTabLabList
        '
        Me.sTabLabList.AutoSelectAttachedControl = False
        '
        '
        '
        Me.sTabLabList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sTabLabList.ContainerControlProcessDialogKey = True
        '
        '
        '
        Me.sTabLabList.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.sTabLabList.ControlBox.MenuBox.Name = ""
        Me.sTabLabList.ControlBox.MenuBox.Visible = False
        Me.sTabLabList.ControlBox.Name = ""
        Me.sTabLabList.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabLabList.ControlBox.MenuBox, Me.sTabLabList.ControlBox.CloseBox})
        Me.sTabLabList.Dock = System.Windows.Forms.DockStyle.Top
        Me.sTabLabList.Location = New System.Drawing.Point(0, 64)
        Me.sTabLabList.Name = "sTabLabList"
        Me.sTabLabList.ReorderTabsEnabled = False
        Me.sTabLabList.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTabLabList.SelectedTabIndex = 0
        Me.sTabLabList.Size = New System.Drawing.Size(448, 28)
        Me.sTabLabList.TabCloseButtonHot = Nothing
        Me.sTabLabList.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabLabList.TabIndex = 252
        Me.sTabLabList.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3})
        Me.sTabLabList.Text = "SuperTabStrip1"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "접수대기"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "검사중"
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "검사완료"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LabelX4)
        Me.Panel2.Controls.Add(Me.cmdEqSend)
        Me.Panel2.Controls.Add(Me.cmbUnProcess)
        Me.Panel2.Controls.Add(Me.cmdCancel)
        Me.Panel2.Controls.Add(Me.dtpBYmd)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 30)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(448, 34)
        Me.Panel2.TabIndex = 251
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(448, 37)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 788)
        Me.Splitter1.TabIndex = 273
        Me.Splitter1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Splitter3)
        Me.Panel3.Controls.Add(Me.Splitter2)
        Me.Panel3.Controls.Add(Me.sprEqList1)
        Me.Panel3.Controls.Add(Me.sprBarList)
        Me.Panel3.Controls.Add(Me.LabelX3)
        Me.Panel3.Controls.Add(Me.dtpYmd)
        Me.Panel3.Controls.Add(Me.LabelX1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(451, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(637, 788)
        Me.Panel3.TabIndex = 274
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.sprEqList)
        Me.Panel4.Controls.Add(Me.sTabEqList)
        Me.Panel4.Controls.Add(Me.LabelX2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 216)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(637, 326)
        Me.Panel4.TabIndex = 225
        '
        'sprEqList
        '
        Me.sprEqList.AccessibleDescription = ""
        Me.sprEqList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprEqList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprEqList.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprEqList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprEqList.HorizontalScrollBar.Name = ""
        Me.sprEqList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprEqList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprEqList.Location = New System.Drawing.Point(0, 58)
        Me.sprEqList.Name = "sprEqList"
        Me.sprEqList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprEqList_Sheet1})
        Me.sprEqList.Size = New System.Drawing.Size(637, 268)
        Me.sprEqList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprEqList.TabIndex = 226
        '
        'sprEqList_Sheet1
        '
        Me.sprEqList_Sheet1.Reset()
        Me.sprEqList_Sheet1.SheetName = "Sheet1"
        Me.sprEqList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprEqList_Sheet1.ColumnCount = 19
        Me.sprEqList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprEqList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "장비명"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "전송일자"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "처방일자"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Sample NO"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수진자명"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "외입"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "검체"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "진"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "사"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "차트번호"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "유"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "구분"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "세부"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "LinkNO"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "Rack"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "Pos"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "gdAuto"
        Me.sprEqList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.Columns.Get(0).Label = "장비명"
        Me.sprEqList_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprEqList_Sheet1.Columns.Get(1).Label = "전송일자"
        Me.sprEqList_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprEqList_Sheet1.Columns.Get(2).Label = "처방일자"
        Me.sprEqList_Sheet1.Columns.Get(2).Width = 75.0!
        Me.sprEqList_Sheet1.Columns.Get(3).Label = "Sample NO"
        Me.sprEqList_Sheet1.Columns.Get(3).Width = 100.0!
        Me.sprEqList_Sheet1.Columns.Get(5).Label = "성"
        Me.sprEqList_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprEqList_Sheet1.Columns.Get(6).Label = "나이"
        Me.sprEqList_Sheet1.Columns.Get(6).Width = 30.0!
        Me.sprEqList_Sheet1.Columns.Get(7).Label = "외입"
        Me.sprEqList_Sheet1.Columns.Get(7).Width = 40.0!
        Me.sprEqList_Sheet1.Columns.Get(9).Label = "진"
        Me.sprEqList_Sheet1.Columns.Get(9).Width = 25.0!
        Me.sprEqList_Sheet1.Columns.Get(10).Label = "사"
        Me.sprEqList_Sheet1.Columns.Get(10).Width = 25.0!
        Me.sprEqList_Sheet1.Columns.Get(11).Label = "차트번호"
        Me.sprEqList_Sheet1.Columns.Get(11).Width = 70.0!
        Me.sprEqList_Sheet1.Columns.Get(12).Label = "유"
        Me.sprEqList_Sheet1.Columns.Get(12).Width = 25.0!
        Me.sprEqList_Sheet1.Columns.Get(13).Label = "구분"
        Me.sprEqList_Sheet1.Columns.Get(13).Width = 40.0!
        Me.sprEqList_Sheet1.Columns.Get(14).Label = "세부"
        Me.sprEqList_Sheet1.Columns.Get(14).Width = 40.0!
        Me.sprEqList_Sheet1.Columns.Get(15).Label = "LinkNO"
        Me.sprEqList_Sheet1.Columns.Get(15).Width = 80.0!
        Me.sprEqList_Sheet1.Columns.Get(16).Label = "Rack"
        Me.sprEqList_Sheet1.Columns.Get(16).Width = 40.0!
        Me.sprEqList_Sheet1.Columns.Get(17).Label = "Pos"
        Me.sprEqList_Sheet1.Columns.Get(17).Width = 40.0!
        Me.sprEqList_Sheet1.Columns.Get(18).Label = "gdAuto"
        Me.sprEqList_Sheet1.Columns.Get(18).Width = 5.0!
        Me.sprEqList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.DefaultStyle.Locked = False
        Me.sprEqList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer9"
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer2
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprEqList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprEqList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprEqList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprEqList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprEqList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprEqList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprEqList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sTabEqList
        '
        Me.sTabEqList.AutoSelectAttachedControl = False
        '
        '
        '
        Me.sTabEqList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sTabEqList.ContainerControlProcessDialogKey = True
        '
        '
        '
        Me.sTabEqList.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.sTabEqList.ControlBox.MenuBox.Name = ""
        Me.sTabEqList.ControlBox.MenuBox.Visible = False
        Me.sTabEqList.ControlBox.Name = ""
        Me.sTabEqList.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabEqList.ControlBox.MenuBox, Me.sTabEqList.ControlBox.CloseBox})
        Me.sTabEqList.Dock = System.Windows.Forms.DockStyle.Top
        Me.sTabEqList.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabEqList.Location = New System.Drawing.Point(0, 30)
        Me.sTabEqList.Name = "sTabEqList"
        Me.sTabEqList.ReorderTabsEnabled = False
        Me.sTabEqList.SelectedTabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabEqList.SelectedTabIndex = 0
        Me.sTabEqList.Size = New System.Drawing.Size(637, 28)
        Me.sTabEqList.TabCloseButtonHot = Nothing
        Me.sTabEqList.TabFont = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabEqList.TabIndex = 225
        Me.sTabEqList.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem4})
        Me.sTabEqList.Text = "SuperTabStrip2"
        '
        'SuperTabItem4
        '
        Me.SuperTabItem4.GlobalItem = False
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Tag = "t00"
        Me.SuperTabItem4.Text = "전체"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(0, 0)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(637, 30)
        Me.LabelX2.TabIndex = 224
        Me.LabelX2.Text = "장비별 대기 현황"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter3.Location = New System.Drawing.Point(0, 542)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(637, 3)
        Me.Splitter3.TabIndex = 224
        Me.Splitter3.TabStop = False
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Location = New System.Drawing.Point(0, 213)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(637, 3)
        Me.Splitter2.TabIndex = 223
        Me.Splitter2.TabStop = False
        '
        'sprEqList1
        '
        Me.sprEqList1.AccessibleDescription = ""
        Me.sprEqList1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.sprEqList1.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprEqList1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprEqList1.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprEqList1.HorizontalScrollBar.Name = ""
        Me.sprEqList1.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprEqList1.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprEqList1.Location = New System.Drawing.Point(0, 545)
        Me.sprEqList1.Name = "sprEqList1"
        Me.sprEqList1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprEqList1_Sheet1})
        Me.sprEqList1.Size = New System.Drawing.Size(637, 243)
        Me.sprEqList1.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprEqList1.TabIndex = 222
        '
        'sprEqList1_Sheet1
        '
        Me.sprEqList1_Sheet1.Reset()
        Me.sprEqList1_Sheet1.SheetName = "Sheet1"
        Me.sprEqList1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprEqList1_Sheet1.ColumnCount = 21
        Me.sprEqList1_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprEqList1_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList1_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprEqList1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprEqList1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList1_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList1_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprEqList1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprEqList1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList1_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "장비명"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Sample NO"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Link NO"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수진자명"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "외입"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "장비"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "검체"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "컴퓨터"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "포트"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "사"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "외/입"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "차트번호"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "유"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "진"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "구분"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "세부"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "전송일자"
        Me.sprEqList1_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "처방일자"
        Me.sprEqList1_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList1_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprEqList1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprEqList1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList1_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.Columns.Get(0).Label = " "
        Me.sprEqList1_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprEqList1_Sheet1.Columns.Get(1).Label = "장비명"
        Me.sprEqList1_Sheet1.Columns.Get(1).Width = 90.0!
        Me.sprEqList1_Sheet1.Columns.Get(2).Label = "Sample NO"
        Me.sprEqList1_Sheet1.Columns.Get(2).Width = 100.0!
        Me.sprEqList1_Sheet1.Columns.Get(5).Label = "성"
        Me.sprEqList1_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprEqList1_Sheet1.Columns.Get(6).Label = "나이"
        Me.sprEqList1_Sheet1.Columns.Get(6).Width = 30.0!
        Me.sprEqList1_Sheet1.Columns.Get(7).Label = "외입"
        Me.sprEqList1_Sheet1.Columns.Get(7).Width = 40.0!
        Me.sprEqList1_Sheet1.Columns.Get(11).Label = "포트"
        Me.sprEqList1_Sheet1.Columns.Get(11).Width = 40.0!
        Me.sprEqList1_Sheet1.Columns.Get(12).Label = "사"
        Me.sprEqList1_Sheet1.Columns.Get(12).Width = 25.0!
        Me.sprEqList1_Sheet1.Columns.Get(13).Label = "외/입"
        Me.sprEqList1_Sheet1.Columns.Get(13).Width = 40.0!
        Me.sprEqList1_Sheet1.Columns.Get(14).Label = "차트번호"
        Me.sprEqList1_Sheet1.Columns.Get(14).Width = 70.0!
        Me.sprEqList1_Sheet1.Columns.Get(15).Label = "유"
        Me.sprEqList1_Sheet1.Columns.Get(15).Width = 25.0!
        Me.sprEqList1_Sheet1.Columns.Get(16).Label = "진"
        Me.sprEqList1_Sheet1.Columns.Get(16).Width = 25.0!
        Me.sprEqList1_Sheet1.Columns.Get(17).Label = "구분"
        Me.sprEqList1_Sheet1.Columns.Get(17).Width = 40.0!
        Me.sprEqList1_Sheet1.Columns.Get(18).Label = "세부"
        Me.sprEqList1_Sheet1.Columns.Get(18).Width = 40.0!
        Me.sprEqList1_Sheet1.Columns.Get(19).Label = "전송일자"
        Me.sprEqList1_Sheet1.Columns.Get(19).Width = 75.0!
        Me.sprEqList1_Sheet1.Columns.Get(20).Label = "처방일자"
        Me.sprEqList1_Sheet1.Columns.Get(20).Width = 75.0!
        Me.sprEqList1_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.DefaultStyle.Locked = False
        Me.sprEqList1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprEqList1_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList1_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprEqList1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprEqList1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList1_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprEqList1_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprEqList1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprEqList1_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprEqList1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer3.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer6"
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer3.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprEqList1_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer3
        Me.sprEqList1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList1_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprEqList1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprEqList1_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList1_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprEqList1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprEqList1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList1_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.RowHeader.Visible = False
        Me.sprEqList1_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprEqList1_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprEqList1_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList1_Sheet1.SheetCornerStyle.Locked = False
        Me.sprEqList1_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprEqList1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList1_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprBarList
        '
        Me.sprBarList.AccessibleDescription = "sprBarList, Sheet1, Row 0, Column 0, "
        Me.sprBarList.Dock = System.Windows.Forms.DockStyle.Top
        Me.sprBarList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprBarList.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprBarList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBarList.HorizontalScrollBar.Name = ""
        Me.sprBarList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.sprBarList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprBarList.Location = New System.Drawing.Point(0, 30)
        Me.sprBarList.Name = "sprBarList"
        Me.sprBarList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBarList_Sheet1})
        Me.sprBarList.Size = New System.Drawing.Size(637, 183)
        Me.sprBarList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprBarList.TabIndex = 218
        '
        'sprBarList_Sheet1
        '
        Me.sprBarList_Sheet1.Reset()
        Me.sprBarList_Sheet1.SheetName = "Sheet1"
        Me.sprBarList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBarList_Sheet1.ColumnCount = 11
        Me.sprBarList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprBarList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBarList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprBarList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBarList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBarList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBarList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprBarList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBarList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBarList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprBarList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Status"
        Me.sprBarList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "SampleNO"
        Me.sprBarList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "검체"
        Me.sprBarList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "검사종류"
        Me.sprBarList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "검사분류"
        Me.sprBarList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "발행일자"
        Me.sprBarList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Key"
        Me.sprBarList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "수진자"
        Me.sprBarList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "성"
        Me.sprBarList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "나이"
        Me.sprBarList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBarList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprBarList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBarList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBarList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprBarList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBarList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprBarList_Sheet1.Columns.Get(0).Locked = True
        Me.sprBarList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBarList_Sheet1.Columns.Get(0).Width = 27.0!
        Me.sprBarList_Sheet1.Columns.Get(1).Label = "Status"
        Me.sprBarList_Sheet1.Columns.Get(1).Locked = True
        Me.sprBarList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBarList_Sheet1.Columns.Get(1).Width = 50.0!
        Me.sprBarList_Sheet1.Columns.Get(2).Label = "SampleNO"
        Me.sprBarList_Sheet1.Columns.Get(2).Locked = True
        Me.sprBarList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBarList_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprBarList_Sheet1.Columns.Get(3).Label = "검체"
        Me.sprBarList_Sheet1.Columns.Get(3).Locked = True
        Me.sprBarList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBarList_Sheet1.Columns.Get(3).Width = 150.0!
        Me.sprBarList_Sheet1.Columns.Get(4).Label = "검사종류"
        Me.sprBarList_Sheet1.Columns.Get(4).Locked = True
        Me.sprBarList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBarList_Sheet1.Columns.Get(4).Width = 140.0!
        Me.sprBarList_Sheet1.Columns.Get(5).Label = "검사분류"
        Me.sprBarList_Sheet1.Columns.Get(5).Locked = True
        Me.sprBarList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBarList_Sheet1.Columns.Get(5).Width = 140.0!
        Me.sprBarList_Sheet1.Columns.Get(6).Label = "발행일자"
        Me.sprBarList_Sheet1.Columns.Get(6).Locked = True
        Me.sprBarList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBarList_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprBarList_Sheet1.Columns.Get(7).Label = "Key"
        Me.sprBarList_Sheet1.Columns.Get(7).Locked = True
        Me.sprBarList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBarList_Sheet1.Columns.Get(7).Width = 5.0!
        Me.sprBarList_Sheet1.Columns.Get(8).Label = "수진자"
        Me.sprBarList_Sheet1.Columns.Get(8).Locked = True
        Me.sprBarList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBarList_Sheet1.Columns.Get(8).Width = 5.0!
        Me.sprBarList_Sheet1.Columns.Get(9).Label = "성"
        Me.sprBarList_Sheet1.Columns.Get(9).Locked = True
        Me.sprBarList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBarList_Sheet1.Columns.Get(9).Width = 5.0!
        Me.sprBarList_Sheet1.Columns.Get(10).Label = "나이"
        Me.sprBarList_Sheet1.Columns.Get(10).Locked = True
        Me.sprBarList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBarList_Sheet1.Columns.Get(10).Width = 5.0!
        Me.sprBarList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.DefaultStyle.Locked = False
        Me.sprBarList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprBarList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBarList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprBarList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBarList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBarList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBarList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprBarList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBarList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprBarList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer4.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer4.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer4.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer11"
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer4.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprBarList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer4
        Me.sprBarList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBarList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprBarList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBarList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBarList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprBarList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBarList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBarList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBarList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBarList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprBarList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBarList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBarList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBarList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FrmLabSample
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1088, 825)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx3)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmLabSample"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "검 체 접 수 업 무"
        CType(Me.dtpBYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprInList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprInList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sTabLabList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.sprEqList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprEqList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sTabEqList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprEqList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprEqList1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBarList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBarList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dtpYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdEqSend As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbUnProcess As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dtpBYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSchart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSsuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MenuBar As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents 검체접수 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 바코드출력 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 채혈취소 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 접수취소1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 검체접수취소 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 접수취소 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents tmrLR As Timer
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As Panel
    Friend WithEvents sprInList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprInList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sTabLabList As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem3 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents sprEqList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprEqList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sTabEqList As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents SuperTabItem4 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Splitter3 As Splitter
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents sprEqList1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprEqList1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprBarList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprBarList_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
