Partial Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DrugListForm))
        '
        'pnlYakGubun
        '
        '
        '
        '
        Me.pnlYakGubun.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlYakGubun.Style.GradientAngle = 90
        Me.pnlYakGubun.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnlYakGubun.Style.MarginLeft = 5
        Me.pnlYakGubun.Style.MarginTop = 5
        Me.pnlYakGubun.TabIndex = 441
        '
        'btnBatch
        '
        Me.btnBatch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBatch.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnBatch.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBatch.FocusCuesEnabled = False
        Me.btnBatch.Image = CType(resources.GetObject("btnBatch.Image"), System.Drawing.Image)
        Me.btnBatch.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.btnBatch.Location = New System.Drawing.Point(408, 0)
        Me.btnBatch.Name = "btnBatch"
        Me.btnBatch.Size = New System.Drawing.Size(65, 34)
        Me.btnBatch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBatch.TabIndex = 2
        Me.btnBatch.Text = "일괄처리"
        '
        'chkOrderdayGroup
        '
        Me.chkOrderdayGroup.Location = New System.Drawing.Point(261, 3)
        Me.chkOrderdayGroup.Name = "chkOrderdayGroup"
        Me.chkOrderdayGroup.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkOrderdayGroup.Properties.Appearance.Options.UseBackColor = True
        Me.chkOrderdayGroup.Properties.AutoWidth = True
        Me.chkOrderdayGroup.Properties.Caption = "Order" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "그룹"
        Me.chkOrderdayGroup.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.chkOrderdayGroup.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkOrderdayGroup.Size = New System.Drawing.Size(53, 28)
        Me.chkOrderdayGroup.TabIndex = 460
        '
        'chkInj
        '
        Me.chkInj.AutoSize = True
        '
        '
        '
        Me.chkInj.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkInj.CheckValueIndeterminate = ""
        Me.chkInj.Location = New System.Drawing.Point(210, 9)
        Me.chkInj.Name = "chkInj"
        Me.chkInj.Size = New System.Drawing.Size(51, 18)
        Me.chkInj.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkInj.TabIndex = 193
        Me.chkInj.Text = "주사"
        Me.chkInj.ThreeState = True
        '
        'optHyang
        '
        Me.optHyang.AutoSize = True
        Me.optHyang.Location = New System.Drawing.Point(114, 9)
        Me.optHyang.Name = "optHyang"
        Me.optHyang.Size = New System.Drawing.Size(47, 16)
        Me.optHyang.TabIndex = 192
        Me.optHyang.Text = "향정"
        Me.optHyang.UseVisualStyleBackColor = True
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Checked = True
        Me.optAll.Location = New System.Drawing.Point(6, 9)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(47, 16)
        Me.optAll.TabIndex = 189
        Me.optAll.TabStop = True
        Me.optAll.Text = "전체"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'optNormal
        '
        Me.optNormal.AutoSize = True
        Me.optNormal.Location = New System.Drawing.Point(54, 9)
        Me.optNormal.Name = "optNormal"
        Me.optNormal.Size = New System.Drawing.Size(59, 16)
        Me.optNormal.TabIndex = 190
        Me.optNormal.Text = "일반약"
        Me.optNormal.UseVisualStyleBackColor = True
        '
        'optMa
        '
        Me.optMa.AutoSize = True
        Me.optMa.Location = New System.Drawing.Point(162, 9)
        Me.optMa.Name = "optMa"
        Me.optMa.Size = New System.Drawing.Size(47, 16)
        Me.optMa.TabIndex = 191
        Me.optMa.Text = "마약"
        Me.optMa.UseVisualStyleBackColor = True
        '
        'PanelEx10
        '
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx10.Controls.Add(Me.StackPanel5)
        Me.PanelEx10.Controls.Add(Me.btnAll)
        Me.PanelEx10.Controls.Add(Me.btnListload)
        Me.PanelEx10.Controls.Add(Me.btnIb)
        Me.PanelEx10.Controls.Add(Me.btnWe)
        Me.PanelEx10.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx10.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(473, 27)
        '
        '
        '
        Me.PanelEx10.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx10.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx10.Style.MarginLeft = 5
        Me.PanelEx10.Style.MarginTop = 5
        Me.PanelEx10.TabIndex = 435
        '
        'StackPanel5
        '
        Me.StackPanel5.Controls.Add(Me.cmbBD)
        Me.StackPanel5.Controls.Add(Me.cmbJin)
        Me.StackPanel5.Controls.Add(Me.cmbJGubun)
        Me.StackPanel5.Location = New System.Drawing.Point(147, 0)
        Me.StackPanel5.Name = "StackPanel5"
        Me.StackPanel5.Size = New System.Drawing.Size(306, 26)
        Me.StackPanel5.TabIndex = 460
        '
        'chkCmb_Ward
        '
        Me.chkCmb_Ward.EditValue = " "
        Me.chkCmb_Ward.Location = New System.Drawing.Point(404, 7)
        Me.chkCmb_Ward.MenuManager = Me.BarManager1
        Me.chkCmb_Ward.Name = "chkCmb_Ward"
        Me.chkCmb_Ward.Properties.AutoHeight = False
        Me.chkCmb_Ward.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.chkCmb_Ward.Size = New System.Drawing.Size(50, 22)
        Me.chkCmb_Ward.TabIndex = 454
        Me.chkCmb_Ward.Visible = False
        '
        'chkCmb_Jinchal
        '
        Me.chkCmb_Jinchal.Location = New System.Drawing.Point(404, 35)
        Me.chkCmb_Jinchal.MenuManager = Me.BarManager1
        Me.chkCmb_Jinchal.Name = "chkCmb_Jinchal"
        Me.chkCmb_Jinchal.Properties.AutoHeight = False
        Me.chkCmb_Jinchal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.chkCmb_Jinchal.Size = New System.Drawing.Size(50, 22)
        Me.chkCmb_Jinchal.TabIndex = 453
        Me.chkCmb_Jinchal.Visible = False
        '
        'cmbJGubun
        '
        Me.cmbJGubun.DisplayMember = "Text"
        Me.cmbJGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJGubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJGubun.FormattingEnabled = True
        Me.cmbJGubun.ItemHeight = 16
        Me.cmbJGubun.Location = New System.Drawing.Point(209, 2)
        Me.cmbJGubun.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.cmbJGubun.Name = "cmbJGubun"
        Me.cmbJGubun.Size = New System.Drawing.Size(89, 22)
        Me.cmbJGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJGubun.TabIndex = 340
        '
        'btnAll
        '
        Me.btnAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAll.AutoCheckOnClick = True
        Me.btnAll.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnAll.FocusCuesEnabled = False
        Me.btnAll.Location = New System.Drawing.Point(77, 3)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(35, 23)
        Me.btnAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAll.TabIndex = 341
        Me.btnAll.Text = "전체"
        '
        'btnListload
        '
        Me.btnListload.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnListload.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnListload.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnListload.Location = New System.Drawing.Point(113, 4)
        Me.btnListload.Name = "btnListload"
        Me.btnListload.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnListload.Size = New System.Drawing.Size(22, 22)
        Me.btnListload.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnListload.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF021)
        Me.btnListload.SymbolSize = 13.0!
        Me.btnListload.TabIndex = 340
        '
        'btnIb
        '
        Me.btnIb.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIb.AutoCheckOnClick = True
        Me.btnIb.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnIb.FocusCuesEnabled = False
        Me.btnIb.Location = New System.Drawing.Point(40, 3)
        Me.btnIb.Name = "btnIb"
        Me.btnIb.Size = New System.Drawing.Size(35, 23)
        Me.btnIb.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnIb.TabIndex = 1
        Me.btnIb.Text = "입원"
        '
        'btnWe
        '
        Me.btnWe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnWe.AutoCheckOnClick = True
        Me.btnWe.Checked = True
        Me.btnWe.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnWe.FocusCuesEnabled = False
        Me.btnWe.Location = New System.Drawing.Point(3, 3)
        Me.btnWe.Name = "btnWe"
        Me.btnWe.Size = New System.Drawing.Size(35, 23)
        Me.btnWe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnWe.TabIndex = 0
        Me.btnWe.Text = "외래"
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter3.Location = New System.Drawing.Point(2, 218)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(475, 3)
        Me.Splitter3.TabIndex = 474
        Me.Splitter3.TabStop = False
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.chkCmb_Jinchal)
        Me.PanelEx3.Controls.Add(Me.chkCmb_Ward)
        Me.PanelEx3.Controls.Add(Me.UserCalendar1)
        Me.PanelEx3.Controls.Add(Me.chkIndate)
        Me.PanelEx3.Controls.Add(Me.cmbYaksa)
        Me.PanelEx3.Controls.Add(Me.chkJVM)
        Me.PanelEx3.Controls.Add(Me.cmbBeep)
        Me.PanelEx3.Controls.Add(Me.cmbGubun)
        Me.PanelEx3.Controls.Add(Me.DateInput)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(2, 2)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(475, 216)
        '
        '
        '
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 469
        '
        'cmbJin
        '
        Me.cmbJin.DisplayMember = "Text"
        Me.cmbJin.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJin.FormattingEnabled = True
        Me.cmbJin.ItemHeight = 16
        Me.cmbJin.Items.AddRange(New Object() {Me.ComboItem17, Me.ComboItem18, Me.ComboItem19, Me.ComboItem20})
        Me.cmbJin.Location = New System.Drawing.Point(98, 2)
        Me.cmbJin.Margin = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.cmbJin.Name = "cmbJin"
        Me.cmbJin.Size = New System.Drawing.Size(107, 22)
        Me.cmbJin.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJin.TabIndex = 339
        '
        'ComboItem17
        '
        Me.ComboItem17.Text = "1 매"
        '
        'ComboItem18
        '
        Me.ComboItem18.Text = "2 매"
        '
        'ComboItem19
        '
        Me.ComboItem19.Text = "3 매"
        '
        'ComboItem20
        '
        Me.ComboItem20.Text = "4 매"
        '
        'cmbBD
        '
        Me.cmbBD.DisplayMember = "Text"
        Me.cmbBD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBD.FormattingEnabled = True
        Me.cmbBD.ItemHeight = 16
        Me.cmbBD.Location = New System.Drawing.Point(0, 2)
        Me.cmbBD.Margin = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.cmbBD.Name = "cmbBD"
        Me.cmbBD.Size = New System.Drawing.Size(97, 22)
        Me.cmbBD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBD.TabIndex = 336
        '
        'UserCalendar1
        '
        Me.UserCalendar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UserCalendar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserCalendar1.EndDate = New Date(CType(0, Long))
        Me.UserCalendar1.Location = New System.Drawing.Point(11, 69)
        Me.UserCalendar1.Name = "UserCalendar1"
        Me.UserCalendar1.Size = New System.Drawing.Size(456, 143)
        Me.UserCalendar1.StartDate = New Date(CType(0, Long))
        Me.UserCalendar1.TabIndex = 459
        '
        'chkJVM
        '
        Me.chkJVM.AutoSize = True
        '
        '
        '
        Me.chkJVM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkJVM.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkJVM.Location = New System.Drawing.Point(198, 2)
        Me.chkJVM.Name = "chkJVM"
        Me.chkJVM.Size = New System.Drawing.Size(99, 19)
        Me.chkJVM.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkJVM.TabIndex = 328
        Me.chkJVM.Text = "조제기 전송"
        Me.chkJVM.TextColor = System.Drawing.Color.MediumBlue
        '
        'cmbBeep
        '
        Me.cmbBeep.DisplayMember = "Text"
        Me.cmbBeep.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBeep.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBeep.FormattingEnabled = True
        Me.cmbBeep.ItemHeight = 17
        Me.cmbBeep.Location = New System.Drawing.Point(68, 9)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Size = New System.Drawing.Size(124, 23)
        Me.cmbBeep.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBeep.TabIndex = 2
        Me.cmbBeep.Text = "해당없음"
        '
        'cmbGubun
        '
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 17
        Me.cmbGubun.Location = New System.Drawing.Point(11, 9)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(51, 23)
        Me.cmbGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbGubun.TabIndex = 3
        Me.cmbGubun.Text = "약국"
        '
        'DateInput
        '
        '
        '
        '
        Me.DateInput.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.DateInput.ButtonCustom.Text = "T"
        Me.DateInput.ButtonCustom.Visible = True
        '
        '
        '
        Me.DateInput.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DateInput.ButtonDropDown.Visible = True
        Me.DateInput.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DateInput.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.DateInput.IsPopupCalendarOpen = False
        Me.DateInput.Location = New System.Drawing.Point(11, 41)
        '
        '
        '
        Me.DateInput.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.DateInput.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DateInput.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemSeparator
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateInput.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.DateInput.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateInput.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateInput.MonthCalendar.TodayButtonVisible = True
        Me.DateInput.Name = "dtiYmd"
        Me.DateInput.Size = New System.Drawing.Size(181, 22)
        Me.DateInput.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DateInput.TabIndex = 3
        Me.DateInput.Value = New Date(2017, 1, 2, 0, 0, 0, 0)
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter2.Enabled = False
        Me.Splitter2.Location = New System.Drawing.Point(0, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(1385, 1)
        Me.Splitter2.TabIndex = 473
        Me.Splitter2.TabStop = False
        '
        'ctmsList
        '
        Me.ctmsList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.복약지도출력, Me.복약지도출력원내, Me.복약지도출력당일, Me.복약지도출력퇴원약})
        Me.ctmsList.Name = "ctmsList"
        Me.ctmsList.Size = New System.Drawing.Size(191, 92)
        '
        '복약지도출력
        '
        Me.복약지도출력.Name = "복약지도출력"
        Me.복약지도출력.Size = New System.Drawing.Size(190, 22)
        Me.복약지도출력.Text = "복약지도출력(전체)"
        '
        '복약지도출력원내
        '
        Me.복약지도출력원내.Name = "복약지도출력원내"
        Me.복약지도출력원내.Size = New System.Drawing.Size(190, 22)
        Me.복약지도출력원내.Text = "복약지도출력(원내)"
        '
        '복약지도출력당일
        '
        Me.복약지도출력당일.Name = "복약지도출력당일"
        Me.복약지도출력당일.Size = New System.Drawing.Size(190, 22)
        Me.복약지도출력당일.Text = "복약지도출력(당일)"
        '
        '복약지도출력퇴원약
        '
        Me.복약지도출력퇴원약.Name = "복약지도출력퇴원약"
        Me.복약지도출력퇴원약.Size = New System.Drawing.Size(190, 22)
        Me.복약지도출력퇴원약.Text = "복약지도출력(퇴원약)"
        '
        'EmrFormContextMenuStrip1
        '
        Me.EmrFormContextMenuStrip1.ButtonVisible_EditAndEnrollment = False
        Me.EmrFormContextMenuStrip1.Name = "EmrFormContextMenuStrip1"
        Me.EmrFormContextMenuStrip1.PointerComponent = Nothing
        Me.EmrFormContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1426, 35)
        Me.PanelControl1.TabIndex = 464
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.btnExit)
        Me.StackPanel1.Controls.Add(Me.btnPrtset)
        Me.StackPanel1.Controls.Add(Me.btnCancel)
        Me.StackPanel1.Controls.Add(Me.btnPrint)
        Me.StackPanel1.Controls.Add(Me.btnSave)
        Me.StackPanel1.Controls.Add(Me.btnNext)
        Me.StackPanel1.Controls.Add(Me.btnHiraDur)
        Me.StackPanel1.Controls.Add(Me.btnViewer)
        Me.StackPanel1.Controls.Add(Me.cmdMeditong)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(496, 2)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(928, 31)
        Me.StackPanel1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.DropDownControl = Me.popExit
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(857, 2)
        Me.btnExit.MenuManager = Me.BarManager1
        Me.btnExit.Name = "btnExit"
        Me.btnExit.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnExit.Size = New System.Drawing.Size(68, 27)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "종료"
        '
        'popExit
        '
        Me.popExit.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbtn화면저장), New DevExpress.XtraBars.LinkPersistInfo(Me.bbtn화면초기화)})
        Me.popExit.Manager = Me.BarManager1
        Me.popExit.Name = "popExit"
        '
        'btnCancel
        '
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(729, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnCancel.Size = New System.Drawing.Size(58, 27)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "취소"
        '
        'btnPrint
        '
        Me.btnPrint.DropDownControl = Me.popPrint
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(655, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnPrint.Size = New System.Drawing.Size(68, 27)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "출력"
        '
        'popPrint
        '
        Me.popPrint.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn지원실출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn처방바코드), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn바코드출력), New DevExpress.XtraBars.LinkPersistInfo(Me.bBtn약봉투만출력)})
        Me.popPrint.Manager = Me.BarManager1
        Me.popPrint.Name = "popPrint"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(591, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnSave.Size = New System.Drawing.Size(58, 27)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "저장"
        '
        'btnNext
        '
        Me.btnNext.ImageOptions.Image = CType(resources.GetObject("btnNext.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(527, 2)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnNext.Size = New System.Drawing.Size(58, 27)
        Me.btnNext.TabIndex = 5
        Me.btnNext.Text = "Next"
        '
        'btnHiraDur
        '
        Me.btnHiraDur.Appearance.ForeColor = System.Drawing.Color.Green
        Me.btnHiraDur.Appearance.Options.UseForeColor = True
        Me.btnHiraDur.ImageOptions.Image = CType(resources.GetObject("btnHiraDur.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHiraDur.Location = New System.Drawing.Point(409, 2)
        Me.btnHiraDur.Name = "btnHiraDur"
        Me.btnHiraDur.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnHiraDur.Size = New System.Drawing.Size(112, 27)
        Me.btnHiraDur.TabIndex = 6
        Me.btnHiraDur.Text = "DUR조제점검"
        '
        'btnViewer
        '
        Me.btnViewer.Appearance.ForeColor = System.Drawing.Color.Green
        Me.btnViewer.Appearance.Options.UseForeColor = True
        Me.btnViewer.ImageOptions.Image = CType(resources.GetObject("btnViewer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnViewer.Location = New System.Drawing.Point(316, 2)
        Me.btnViewer.Name = "btnViewer"
        Me.btnViewer.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnViewer.Size = New System.Drawing.Size(87, 27)
        Me.btnViewer.TabIndex = 7
        Me.btnViewer.Text = "EMR뷰어"
        '
        'cmdMeditong
        '
        Me.cmdMeditong.ImageOptions.Image = CType(resources.GetObject("cmdMeditong.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdMeditong.Location = New System.Drawing.Point(167, 2)
        Me.cmdMeditong.Name = "cmdMeditong"
        Me.cmdMeditong.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdMeditong.Size = New System.Drawing.Size(143, 27)
        Me.cmdMeditong.TabIndex = 8
        Me.cmdMeditong.Text = "환자안전 사고보고"
        Me.cmdMeditong.Visible = False
        '
        'StackPanel2
        '
        Me.StackPanel2.Controls.Add(Me.btnForm)
        Me.StackPanel2.Controls.Add(Me.btnOk)
        Me.StackPanel2.Controls.Add(Me.btnNot)
        Me.StackPanel2.Controls.Add(Me.btnGae)
        Me.StackPanel2.Controls.Add(Me.btnJoje)
        Me.StackPanel2.Controls.Add(Me.btnMsg)
        Me.StackPanel2.Controls.Add(Me.btnOrder)
        Me.StackPanel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel2.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.TopDown
        Me.StackPanel2.Location = New System.Drawing.Point(0, 35)
        Me.StackPanel2.Name = "StackPanel2"
        Me.StackPanel2.Size = New System.Drawing.Size(40, 820)
        Me.StackPanel2.TabIndex = 469
        '
        'btnForm
        '
        Me.btnForm.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnForm.Appearance.Options.UseBackColor = True
        Me.btnForm.Appearance.Options.UseFont = True
        Me.btnForm.Location = New System.Drawing.Point(2, 1)
        Me.btnForm.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.btnForm.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnForm.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.btnForm.Name = "btnForm"
        Me.btnForm.Size = New System.Drawing.Size(36, 50)
        Me.btnForm.TabIndex = 0
        Me.btnForm.Text = "서" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "식"
        '
        'btnOk
        '
        Me.btnOk.Appearance.Options.UseFont = True
        Me.btnOk.Location = New System.Drawing.Point(2, 53)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(36, 70)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "투" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "약" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "조" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "회"
        '
        'btnNot
        '
        Me.btnNot.Appearance.Options.UseFont = True
        Me.btnNot.Location = New System.Drawing.Point(2, 125)
        Me.btnNot.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.btnNot.Name = "btnNot"
        Me.btnNot.Size = New System.Drawing.Size(36, 70)
        Me.btnNot.TabIndex = 2
        Me.btnNot.Text = "미" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "투" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "약" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "조" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "회"
        '
        'btnGae
        '
        Me.btnGae.Appearance.Options.UseFont = True
        Me.btnGae.Location = New System.Drawing.Point(2, 197)
        Me.btnGae.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.btnGae.Name = "btnGae"
        Me.btnGae.Size = New System.Drawing.Size(36, 50)
        Me.btnGae.TabIndex = 3
        Me.btnGae.Text = "집" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "계"
        '
        'btnJoje
        '
        Me.btnJoje.Appearance.Options.UseFont = True
        Me.btnJoje.Location = New System.Drawing.Point(2, 249)
        Me.btnJoje.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.btnJoje.Name = "btnJoje"
        Me.btnJoje.Size = New System.Drawing.Size(36, 70)
        Me.btnJoje.TabIndex = 4
        Me.btnJoje.Text = "조" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "제" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "기" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "록"
        '
        'btnMsg
        '
        Me.btnMsg.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnMsg.Appearance.Options.UseBackColor = True
        Me.btnMsg.Appearance.Options.UseFont = True
        Me.btnMsg.Location = New System.Drawing.Point(2, 321)
        Me.btnMsg.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.btnMsg.Name = "btnMsg"
        Me.btnMsg.Size = New System.Drawing.Size(36, 50)
        Me.btnMsg.TabIndex = 5
        Me.btnMsg.Text = "쪽" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        '
        'btnOrder
        '
        Me.btnOrder.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnOrder.Appearance.Options.UseBackColor = True
        Me.btnOrder.Appearance.Options.UseFont = True
        Me.btnOrder.Location = New System.Drawing.Point(2, 373)
        Me.btnOrder.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Size = New System.Drawing.Size(36, 120)
        Me.btnOrder.TabIndex = 6
        Me.btnOrder.Text = "추" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "가" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "처" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "방" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "메" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "세" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        '
        'Splitter1
        '
        Me.Splitter1.Enabled = False
        Me.Splitter1.Location = New System.Drawing.Point(40, 35)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1, 820)
        Me.Splitter1.TabIndex = 474
        Me.Splitter1.TabStop = False
        '
        'Splitter7
        '
        Me.Splitter7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter7.Enabled = False
        Me.Splitter7.Location = New System.Drawing.Point(41, 801)
        Me.Splitter7.Name = "Splitter7"
        Me.Splitter7.Size = New System.Drawing.Size(1385, 1)
        Me.Splitter7.TabIndex = 479
        Me.Splitter7.TabStop = False
        '
        'DrugListForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1426, 855)
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.Splitter7)
        Me.Controls.Add(Me.PanelEx12)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.StackPanel2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.IconOptions.Icon = CType(resources.GetObject("FrmEMRYakGuk.IconOptions.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.MaximumSize = New System.Drawing.Size(2506, 1506)
        Me.Name = "FrmEMRYakGuk"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "약국"
        Me.PanelEx12.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.pnlPrintOption.ResumeLayout(False)
        Me.pnlPrintOption.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.dteEndDateSetting.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEndDateSetting.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.StackPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel4.ResumeLayout(False)
        Me.StackPanel4.PerformLayout()
        CType(Me.seDayTerm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dtiJoje, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsOrder.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        CType(Me.navFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.navFrame.ResumeLayout(False)
        Me.navPgMain.ResumeLayout(False)
        Me.pnlOrder.ResumeLayout(False)
        CType(Me.sprOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOrder_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelEx9.ResumeLayout(False)
        Me.PanelEx9.PerformLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.sprSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMemo.ResumeLayout(False)
        Me.navPgBatch.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.StackPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel3.ResumeLayout(False)
        Me.PanelEx8.ResumeLayout(False)
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_대기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_완료, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sTabOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlYakGubun.ResumeLayout(False)
        Me.pnlYakGubun.PerformLayout()
        CType(Me.chkOrderdayGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx10.ResumeLayout(False)
        CType(Me.StackPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel5.ResumeLayout(False)
        CType(Me.chkCmb_Ward.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCmb_Jinchal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        CType(Me.DateInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsList.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.popExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
