Partial Class FrmEMRBangPan
    Inherits DevComponents.DotNetBar.OfficeForm


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRBangPan))
        Me.dtpYmd.MonthCalendar.ClearButtonVisible = True
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.DisplayMonth = New Date(2017, 3, 1, 0, 0, 0, 0)
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Size = New System.Drawing.Size(130, 22)
        Me.dtpYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpYmd.TabIndex = 162
        Me.dtpYmd.Value = New Date(2017, 3, 7, 0, 0, 0, 0)
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(587, 3)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(75, 22)
        Me.LabelX8.TabIndex = 161
        Me.LabelX8.Text = "촬영일자"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(3, 31)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(75, 24)
        Me.LabelX9.TabIndex = 163
        Me.LabelX9.Text = "면허번호"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtMeonheo
        '
        Me.txtMeonheo.Border.Class = "TextBoxBorder"
        Me.txtMeonheo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMeonheo.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtMeonheo.Location = New System.Drawing.Point(84, 32)
        Me.txtMeonheo.Name = "txtMeonheo"
        Me.txtMeonheo.PreventEnterBeep = True
        Me.txtMeonheo.Size = New System.Drawing.Size(100, 25)
        Me.txtMeonheo.TabIndex = 164
        '
        'txtDoctorName
        '
        Me.txtDoctorName.Border.Class = "TextBoxBorder"
        Me.txtDoctorName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDoctorName.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtDoctorName.Location = New System.Drawing.Point(299, 32)
        Me.txtDoctorName.Name = "txtDoctorName"
        Me.txtDoctorName.PreventEnterBeep = True
        Me.txtDoctorName.Size = New System.Drawing.Size(139, 25)
        Me.txtDoctorName.TabIndex = 166
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(218, 31)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(75, 24)
        Me.LabelX10.TabIndex = 165
        Me.LabelX10.Text = "의사성명"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(444, 31)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(28, 24)
        Me.LabelX15.TabIndex = 167
        Me.LabelX15.Text = "인"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX16.Location = New System.Drawing.Point(510, 31)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(125, 24)
        Me.LabelX16.TabIndex = 169
        Me.LabelX16.Text = "위와 같이 소견함."
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX17.Location = New System.Drawing.Point(689, 33)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(75, 22)
        Me.LabelX17.TabIndex = 170
        Me.LabelX17.Text = "발행매수 :"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtCopies
        '
        Me.txtCopies.Border.Class = "TextBoxBorder"
        Me.txtCopies.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCopies.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCopies.Location = New System.Drawing.Point(770, 34)
        Me.txtCopies.Name = "txtCopies"
        Me.txtCopies.PreventEnterBeep = True
        Me.txtCopies.Size = New System.Drawing.Size(28, 22)
        Me.txtCopies.TabIndex = 171
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(951, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(90, 32)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnLOGIN, Me.btnLOGOUT, Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.SubItemsExpandWidth = 15
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 184
        Me.cmdExit.Text = "종료"
        '
        'btnLOGIN
        '
        Me.btnLOGIN.GlobalItem = False
        Me.btnLOGIN.Name = "btnLOGIN"
        Me.btnLOGIN.Text = "로그인"
        '
        'btnLOGOUT
        '
        Me.btnLOGOUT.GlobalItem = False
        Me.btnLOGOUT.Name = "btnLOGOUT"
        Me.btnLOGOUT.Text = "로그아웃"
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
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(860, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(90, 32)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 183
        Me.cmdPrint.Text = "출력"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(769, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(90, 32)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 182
        Me.cmdCancel.Text = "취소"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(678, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSave.Size = New System.Drawing.Size(90, 32)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 186
        Me.cmdSave.Text = "저장"
        '
        'DotNetBarManager1
        '
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlY)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.DotNetBarManager1.BottomDockSite = Me.DockSite4
        Me.DotNetBarManager1.EnableFullSizeDock = False
        Me.DotNetBarManager1.LeftDockSite = Me.DockSite1
        Me.DotNetBarManager1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.DotNetBarManager1.ParentForm = Me
        Me.DotNetBarManager1.RightDockSite = Me.DockSite2
        Me.DotNetBarManager1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DotNetBarManager1.ToolbarBottomDockSite = Me.DockSite8
        Me.DotNetBarManager1.ToolbarLeftDockSite = Me.DockSite5
        Me.DotNetBarManager1.ToolbarRightDockSite = Me.DockSite6
        Me.DotNetBarManager1.ToolbarTopDockSite = Me.DockSite7
        Me.DotNetBarManager1.TopDockSite = Me.DockSite3
        '
        'DockSite4
        '
        Me.DockSite4.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite4.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite4.Location = New System.Drawing.Point(0, 900)
        Me.DockSite4.Name = "DockSite4"
        Me.DockSite4.Size = New System.Drawing.Size(1280, 0)
        Me.DockSite4.TabIndex = 190
        Me.DockSite4.TabStop = False
        '
        'DockSite1
        '
        Me.DockSite1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite1.Controls.Add(Me.Bar1)
        Me.DockSite1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite1.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer(New DevComponents.DotNetBar.DocumentBaseContainer() {New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar1, 232, 900)}, DevComponents.DotNetBar.eOrientation.Horizontal)
        Me.DockSite1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DockSite1.Location = New System.Drawing.Point(0, 0)
        Me.DockSite1.Name = "DockSite1"
        Me.DockSite1.Size = New System.Drawing.Size(235, 900)
        Me.DockSite1.TabIndex = 187
        Me.DockSite1.TabStop = False
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "DotNetBar Bar (Bar1)"
        Me.Bar1.AccessibleName = "DotNetBar Bar"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.Bar1.AutoHide = True
        Me.Bar1.CloseSingleTab = True
        Me.Bar1.Controls.Add(Me.PanelDockContainer1)
        Me.Bar1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Bar1.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.Caption
        Me.Bar1.IsMaximized = False
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem1})
        Me.Bar1.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(232, 900)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 0
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "기타메뉴"
        '
        'PanelDockContainer1
        '
        Me.PanelDockContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelDockContainer1.Controls.Add(Me.ExplorerBar1)
        Me.PanelDockContainer1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelDockContainer1.Location = New System.Drawing.Point(3, 10)
        Me.PanelDockContainer1.Name = "PanelDockContainer1"
        Me.PanelDockContainer1.Size = New System.Drawing.Size(226, 887)
        Me.PanelDockContainer1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer1.Style.GradientAngle = 90
        Me.PanelDockContainer1.TabIndex = 0
        '
        'ExplorerBar1
        '
        Me.ExplorerBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.ExplorerBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ExplorerBar1.BackStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ExplorerBarBackground2
        Me.ExplorerBar1.BackStyle.BackColorGradientAngle = 90
        Me.ExplorerBar1.BackStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ExplorerBarBackground
        Me.ExplorerBar1.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ExplorerBar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExplorerBar1.GroupImages = Nothing
        Me.ExplorerBar1.Groups.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.grpJo, Me.grpDemon, Me.grpForm})
        Me.ExplorerBar1.Images = Nothing
        Me.ExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.ExplorerBar1.Name = "ExplorerBar1"
        Me.ExplorerBar1.Size = New System.Drawing.Size(226, 887)
        Me.ExplorerBar1.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.SystemColors
        Me.ExplorerBar1.TabIndex = 0
        Me.ExplorerBar1.Text = "ExplorerBar1"
        '
        'grpJo
        '
        Me.grpJo.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grpJo.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpJo.BackStyle.BorderBottomWidth = 1
        Me.grpJo.BackStyle.BorderColor = System.Drawing.Color.White
        Me.grpJo.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpJo.BackStyle.BorderLeftWidth = 1
        Me.grpJo.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpJo.BackStyle.BorderRightWidth = 1
        Me.grpJo.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpJo.Cursor = System.Windows.Forms.Cursors.Default
        Me.grpJo.Expanded = True
        Me.grpJo.Name = "grpJo"
        Me.grpJo.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.SystemColors
        Me.grpJo.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMGumsaJo})
        Me.grpJo.Text = "조회"
        Me.grpJo.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.grpJo.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grpJo.TitleHotStyle.CornerDiameter = 3
        Me.grpJo.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpJo.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpJo.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpJo.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grpJo.TitleStyle.BackColor = System.Drawing.Color.White
        Me.grpJo.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grpJo.TitleStyle.CornerDiameter = 3
        Me.grpJo.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpJo.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpJo.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpJo.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'btnMGumsaJo
        '
        Me.btnMGumsaJo.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMGumsaJo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMGumsaJo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnMGumsaJo.HotFontUnderline = True
        Me.btnMGumsaJo.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnMGumsaJo.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnMGumsaJo.Name = "btnMGumsaJo"
        Me.btnMGumsaJo.Text = "미판독조회"
        '
        'grpDemon
        '
        Me.grpDemon.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grpDemon.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDemon.BackStyle.BorderBottomWidth = 1
        Me.grpDemon.BackStyle.BorderColor = System.Drawing.Color.White
        Me.grpDemon.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDemon.BackStyle.BorderLeftWidth = 1
        Me.grpDemon.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpDemon.BackStyle.BorderRightWidth = 1
        Me.grpDemon.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDemon.Cursor = System.Windows.Forms.Cursors.Default
        Me.grpDemon.Expanded = True
        Me.grpDemon.Name = "grpDemon"
        Me.grpDemon.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.SystemColors
        Me.grpDemon.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDemon, Me.btnMessage})
        Me.grpDemon.Text = "쪽지"
        Me.grpDemon.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.grpDemon.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grpDemon.TitleHotStyle.CornerDiameter = 3
        Me.grpDemon.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDemon.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpDemon.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpDemon.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grpDemon.TitleStyle.BackColor = System.Drawing.Color.White
        Me.grpDemon.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grpDemon.TitleStyle.CornerDiameter = 3
        Me.grpDemon.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpDemon.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpDemon.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpDemon.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'btnDemon
        '
        Me.btnDemon.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnDemon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDemon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnDemon.HotFontUnderline = True
        Me.btnDemon.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDemon.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnDemon.Name = "btnDemon"
        Me.btnDemon.Text = "쪽지"
        '
        'btnMessage
        '
        Me.btnMessage.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMessage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMessage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnMessage.HotFontUnderline = True
        Me.btnMessage.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnMessage.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnMessage.Name = "btnMessage"
        Me.btnMessage.Text = "처방추가삭제메세지"
        '
        'grpForm
        '
        Me.grpForm.BackStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grpForm.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpForm.BackStyle.BorderBottomWidth = 1
        Me.grpForm.BackStyle.BorderColor = System.Drawing.Color.White
        Me.grpForm.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpForm.BackStyle.BorderLeftWidth = 1
        Me.grpForm.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpForm.BackStyle.BorderRightWidth = 1
        Me.grpForm.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.grpForm.Expanded = True
        Me.grpForm.Name = "grpForm"
        Me.grpForm.StockStyle = DevComponents.DotNetBar.eExplorerBarStockStyle.SystemColors
        Me.grpForm.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnForm, Me.btnFormList})
        Me.grpForm.Text = "서식"
        Me.grpForm.TitleHotStyle.BackColor = System.Drawing.Color.White
        Me.grpForm.TitleHotStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grpForm.TitleHotStyle.CornerDiameter = 3
        Me.grpForm.TitleHotStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpForm.TitleHotStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpForm.TitleHotStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpForm.TitleHotStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grpForm.TitleStyle.BackColor = System.Drawing.Color.White
        Me.grpForm.TitleStyle.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grpForm.TitleStyle.CornerDiameter = 3
        Me.grpForm.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpForm.TitleStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpForm.TitleStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpForm.TitleStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        '
        'btnForm
        '
        Me.btnForm.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnForm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnForm.HotFontUnderline = True
        Me.btnForm.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnForm.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnForm.Name = "btnForm"
        Me.btnForm.Text = "서식"
        '
        'btnFormList
        '
        Me.btnFormList.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnFormList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFormList.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnFormList.HotFontUnderline = True
        Me.btnFormList.HotForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnFormList.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnFormList.Name = "btnFormList"
        Me.btnFormList.Text = "서식리스트"
        '
        'DockContainerItem1
        '
        Me.DockContainerItem1.Control = Me.PanelDockContainer1
        Me.DockContainerItem1.Name = "DockContainerItem1"
        Me.DockContainerItem1.Text = "기타메뉴"
        '
        'DockSite2
        '
        Me.DockSite2.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite2.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite2.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite2.Location = New System.Drawing.Point(1280, 0)
        Me.DockSite2.Name = "DockSite2"
        Me.DockSite2.Size = New System.Drawing.Size(0, 900)
        Me.DockSite2.TabIndex = 188
        Me.DockSite2.TabStop = False
        '
        'DockSite8
        '
        Me.DockSite8.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite8.Location = New System.Drawing.Point(0, 900)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(1280, 0)
        Me.DockSite8.TabIndex = 194
        Me.DockSite8.TabStop = False
        '
        'DockSite5
        '
        Me.DockSite5.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite5.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite5.Location = New System.Drawing.Point(0, 0)
        Me.DockSite5.Name = "DockSite5"
        Me.DockSite5.Size = New System.Drawing.Size(0, 900)
        Me.DockSite5.TabIndex = 191
        Me.DockSite5.TabStop = False
        '
        'DockSite6
        '
        Me.DockSite6.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite6.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite6.Location = New System.Drawing.Point(1280, 0)
        Me.DockSite6.Name = "DockSite6"
        Me.DockSite6.Size = New System.Drawing.Size(0, 900)
        Me.DockSite6.TabIndex = 192
        Me.DockSite6.TabStop = False
        '
        'DockSite7
        '
        Me.DockSite7.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite7.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite7.Location = New System.Drawing.Point(0, 0)
        Me.DockSite7.Name = "DockSite7"
        Me.DockSite7.Size = New System.Drawing.Size(1280, 0)
        Me.DockSite7.TabIndex = 193
        Me.DockSite7.TabStop = False
        '
        'DockSite3
        '
        Me.DockSite3.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite3.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite3.Location = New System.Drawing.Point(0, 0)
        Me.DockSite3.Name = "DockSite3"
        Me.DockSite3.Size = New System.Drawing.Size(1280, 0)
        Me.DockSite3.TabIndex = 189
        Me.DockSite3.TabStop = False
        '
        'txtHosName
        '
        Me.txtHosName.Border.Class = "TextBoxBorder"
        Me.txtHosName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHosName.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHosName.Location = New System.Drawing.Point(167, 6)
        Me.txtHosName.Name = "txtHosName"
        Me.txtHosName.PreventEnterBeep = True
        Me.txtHosName.Size = New System.Drawing.Size(139, 25)
        Me.txtHosName.TabIndex = 203
        Me.txtHosName.Visible = False
        '
        'txtHosJuso
        '
        Me.txtHosJuso.Border.Class = "TextBoxBorder"
        Me.txtHosJuso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHosJuso.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHosJuso.Location = New System.Drawing.Point(209, 6)
        Me.txtHosJuso.Name = "txtHosJuso"
        Me.txtHosJuso.PreventEnterBeep = True
        Me.txtHosJuso.Size = New System.Drawing.Size(139, 25)
        Me.txtHosJuso.TabIndex = 204
        Me.txtHosJuso.Visible = False
        '
        'txtHosPhone
        '
        Me.txtHosPhone.Border.Class = "TextBoxBorder"
        Me.txtHosPhone.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHosPhone.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHosPhone.Location = New System.Drawing.Point(245, 6)
        Me.txtHosPhone.Name = "txtHosPhone"
        Me.txtHosPhone.PreventEnterBeep = True
        Me.txtHosPhone.Size = New System.Drawing.Size(139, 25)
        Me.txtHosPhone.TabIndex = 205
        Me.txtHosPhone.Visible = False
        '
        'txtHosFax
        '
        Me.txtHosFax.Border.Class = "TextBoxBorder"
        Me.txtHosFax.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHosFax.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHosFax.Location = New System.Drawing.Point(291, 6)
        Me.txtHosFax.Name = "txtHosFax"
        Me.txtHosFax.PreventEnterBeep = True
        Me.txtHosFax.Size = New System.Drawing.Size(139, 25)
        Me.txtHosFax.TabIndex = 206
        Me.txtHosFax.Visible = False
        '
        'mskPTime
        '
        Me.mskPTime.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.mskPTime.Location = New System.Drawing.Point(523, 3)
        Me.mskPTime.Mask = "00:00"
        Me.mskPTime.Name = "mskPTime"
        Me.mskPTime.Size = New System.Drawing.Size(53, 22)
        Me.mskPTime.TabIndex = 216
        Me.mskPTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSo
        '
        Me.txtSo.BackColorRichTextBox = System.Drawing.SystemColors.Control
        Me.txtSo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtSo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSo.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSo.Location = New System.Drawing.Point(0, 452)
        Me.txtSo.Name = "txtSo"
        Me.txtSo.ReadOnly = True
        Me.txtSo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0" &
    "\fnil\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtSo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtSo.Size = New System.Drawing.Size(613, 347)
        Me.txtSo.TabIndex = 227
        '
        'btnViewer
        '
        Me.btnViewer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnViewer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewer.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnViewer.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnViewer.Location = New System.Drawing.Point(581, 3)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnViewer.Size = New System.Drawing.Size(96, 32)
        Me.btnViewer.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnViewer.Symbol = ChrW(&HF0EA)
        Me.btnViewer.SymbolSize = 15.0!
        Me.btnViewer.TabIndex = 234
        Me.btnViewer.Text = "EMR뷰어"
        Me.btnViewer.TextColor = System.Drawing.Color.Green
        '
        'cmdMeditong
        '
        Me.cmdMeditong.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdMeditong.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdMeditong.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdMeditong.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdMeditong.Location = New System.Drawing.Point(490, 3)
        Me.cmdMeditong.Name = "cmdMeditong"
        Me.cmdMeditong.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdMeditong.Size = New System.Drawing.Size(90, 32)
        Me.cmdMeditong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdMeditong.Symbol = "59540"
        Me.cmdMeditong.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.cmdMeditong.SymbolSize = 14.0!
        Me.cmdMeditong.TabIndex = 316
        Me.cmdMeditong.Text = "환자안전" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "사고보고"
        Me.cmdMeditong.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdMeditong)
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Controls.Add(Me.cmdPrint)
        Me.Panel1.Controls.Add(Me.btnViewer)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Controls.Add(Me.cmdSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(235, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1045, 41)
        Me.Panel1.TabIndex = 326
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PatientList1)
        Me.Panel2.Controls.Add(Me.PanelEx3)
        Me.Panel2.Controls.Add(Me.HistorySpread)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(235, 41)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(432, 859)
        Me.Panel2.TabIndex = 327
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.tabTki)
        Me.Panel3.Controls.Add(Me.tabDayjung)
        Me.Panel3.Controls.Add(Me.tabJujung)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 213)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(613, 205)
        Me.Panel3.TabIndex = 328
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtHosName)
        Me.Panel4.Controls.Add(Me.ActionButton)
        Me.Panel4.Controls.Add(Me.cmdInputCMC)
        Me.Panel4.Controls.Add(Me.LabelX1)
        Me.Panel4.Controls.Add(Me.cmbBang)
        Me.Panel4.Controls.Add(Me.txtHosJuso)
        Me.Panel4.Controls.Add(Me.txtHosPhone)
        Me.Panel4.Controls.Add(Me.txtHosFax)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 418)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(613, 34)
        Me.Panel4.TabIndex = 330
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LabelX5)
        Me.Panel5.Controls.Add(Me.dtpChYmd)
        Me.Panel5.Controls.Add(Me.LabelX6)
        Me.Panel5.Controls.Add(Me.dtpPanYmd)
        Me.Panel5.Controls.Add(Me.LabelX7)
        Me.Panel5.Controls.Add(Me.LabelX8)
        Me.Panel5.Controls.Add(Me.dtpYmd)
        Me.Panel5.Controls.Add(Me.mskPTime)
        Me.Panel5.Controls.Add(Me.LabelX9)
        Me.Panel5.Controls.Add(Me.txtMeonheo)
        Me.Panel5.Controls.Add(Me.LabelX10)
        Me.Panel5.Controls.Add(Me.txtCopies)
        Me.Panel5.Controls.Add(Me.txtDoctorName)
        Me.Panel5.Controls.Add(Me.LabelX17)
        Me.Panel5.Controls.Add(Me.LabelX15)
        Me.Panel5.Controls.Add(Me.LabelX16)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(667, 840)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(613, 60)
        Me.Panel5.TabIndex = 331
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.panReport)
        Me.Panel6.Controls.Add(Me.txtSo)
        Me.Panel6.Controls.Add(Me.Panel4)
        Me.Panel6.Controls.Add(Me.Panel3)
        Me.Panel6.Controls.Add(Me.PanelEx1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(667, 41)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(613, 799)
        Me.Panel6.TabIndex = 332
        '
        'FrmEMRBangPan
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 900)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DockSite2)
        Me.Controls.Add(Me.DockSite1)
        Me.Controls.Add(Me.DockSite3)
        Me.Controls.Add(Me.DockSite4)
        Me.Controls.Add(Me.DockSite5)
        Me.Controls.Add(Me.DockSite6)
        Me.Controls.Add(Me.DockSite7)
        Me.Controls.Add(Me.DockSite8)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmEMRBangPan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "방사선판독실"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.RecordSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.dtpTDBDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalendarSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistorySpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHis_처방내역, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprHis_과거력, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabTki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTki.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        CType(Me.tabDayjung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDayjung.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.tabJujung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabJujung.ResumeLayout(False)
        Me.TabControlPanel9.ResumeLayout(False)
        Me.panReport.ResumeLayout(False)
        CType(Me.dtpChYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPanYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockSite1.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar1.ResumeLayout(False)
        Me.PanelDockContainer1.ResumeLayout(False)
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
