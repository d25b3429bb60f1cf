Namespace Op.Sub.Control
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpInfo
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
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
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSurgeon = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbAnesthetist = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbAnestheMethod = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtCirc = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtScrub = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAsst2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAsst1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDrains = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSponge = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rbBiosy0 = New System.Windows.Forms.RadioButton()
        Me.rbBiosy1 = New System.Windows.Forms.RadioButton()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.dtiEndDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiStartDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiArrive = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiAnestheEndDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiAnestheDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiHealingDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.btnAddSign = New cspControls.ButtonXP()
        Me.txtSignName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSignDate = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.picSign = New System.Windows.Forms.PictureBox()
        Me.Panel6.SuspendLayout()
        CType(Me.dtiEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiArrive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiAnestheEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiAnestheDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiHealingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX1.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX1.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX1.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX1.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX1.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX1.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX1.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX1.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX1.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(78, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Surgeon"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX4.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX4.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX4.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX4.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX4.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX4.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX4.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX4.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX4.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(3, 153)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(78, 23)
        Me.LabelX4.TabIndex = 3
        Me.LabelX4.Text = "Anesthetist"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX5.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX5.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX5.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX5.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX5.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX5.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX5.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX5.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX5.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(3, 178)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(111, 23)
        Me.LabelX5.TabIndex = 4
        Me.LabelX5.Text = "Anesthe. Method"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbSurgeon
        '
        Me.cmbSurgeon.DisplayMember = "Text"
        Me.cmbSurgeon.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSurgeon.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSurgeon.FormattingEnabled = True
        Me.cmbSurgeon.ItemHeight = 17
        Me.cmbSurgeon.Location = New System.Drawing.Point(82, 3)
        Me.cmbSurgeon.Name = "cmbSurgeon"
        Me.cmbSurgeon.Size = New System.Drawing.Size(214, 23)
        Me.cmbSurgeon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSurgeon.TabIndex = 5
        '
        'cmbAnesthetist
        '
        Me.cmbAnesthetist.DisplayMember = "Text"
        Me.cmbAnesthetist.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAnesthetist.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbAnesthetist.FormattingEnabled = True
        Me.cmbAnesthetist.ItemHeight = 17
        Me.cmbAnesthetist.Location = New System.Drawing.Point(83, 153)
        Me.cmbAnesthetist.Name = "cmbAnesthetist"
        Me.cmbAnesthetist.Size = New System.Drawing.Size(213, 23)
        Me.cmbAnesthetist.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbAnesthetist.TabIndex = 8
        '
        'cmbAnestheMethod
        '
        Me.cmbAnestheMethod.DisplayMember = "Text"
        Me.cmbAnestheMethod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAnestheMethod.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbAnestheMethod.FormattingEnabled = True
        Me.cmbAnestheMethod.ItemHeight = 17
        Me.cmbAnestheMethod.Location = New System.Drawing.Point(116, 178)
        Me.cmbAnestheMethod.Name = "cmbAnestheMethod"
        Me.cmbAnestheMethod.Size = New System.Drawing.Size(180, 23)
        Me.cmbAnestheMethod.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbAnestheMethod.TabIndex = 9
        '
        'txtCirc
        '
        '
        '
        '
        Me.txtCirc.Border.Class = "TextBoxBorder"
        Me.txtCirc.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCirc.Location = New System.Drawing.Point(190, 54)
        Me.txtCirc.Name = "txtCirc"
        Me.txtCirc.PreventEnterBeep = True
        Me.txtCirc.Size = New System.Drawing.Size(106, 21)
        Me.txtCirc.TabIndex = 224
        '
        'txtScrub
        '
        '
        '
        '
        Me.txtScrub.Border.Class = "TextBoxBorder"
        Me.txtScrub.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtScrub.Location = New System.Drawing.Point(83, 54)
        Me.txtScrub.Name = "txtScrub"
        Me.txtScrub.PreventEnterBeep = True
        Me.txtScrub.Size = New System.Drawing.Size(106, 21)
        Me.txtScrub.TabIndex = 223
        '
        'txtAsst2
        '
        '
        '
        '
        Me.txtAsst2.Border.Class = "TextBoxBorder"
        Me.txtAsst2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAsst2.Location = New System.Drawing.Point(190, 29)
        Me.txtAsst2.Name = "txtAsst2"
        Me.txtAsst2.PreventEnterBeep = True
        Me.txtAsst2.Size = New System.Drawing.Size(106, 21)
        Me.txtAsst2.TabIndex = 222
        '
        'txtAsst1
        '
        '
        '
        '
        Me.txtAsst1.Border.Class = "TextBoxBorder"
        Me.txtAsst1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAsst1.Location = New System.Drawing.Point(83, 29)
        Me.txtAsst1.Name = "txtAsst1"
        Me.txtAsst1.PreventEnterBeep = True
        Me.txtAsst1.Size = New System.Drawing.Size(106, 21)
        Me.txtAsst1.TabIndex = 221
        '
        'txtDrains
        '
        '
        '
        '
        Me.txtDrains.Border.Class = "TextBoxBorder"
        Me.txtDrains.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDrains.Location = New System.Drawing.Point(83, 79)
        Me.txtDrains.Name = "txtDrains"
        Me.txtDrains.PreventEnterBeep = True
        Me.txtDrains.Size = New System.Drawing.Size(213, 21)
        Me.txtDrains.TabIndex = 220
        '
        'txtSponge
        '
        '
        '
        '
        Me.txtSponge.Border.Class = "TextBoxBorder"
        Me.txtSponge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSponge.Location = New System.Drawing.Point(102, 104)
        Me.txtSponge.Name = "txtSponge"
        Me.txtSponge.PreventEnterBeep = True
        Me.txtSponge.Size = New System.Drawing.Size(194, 21)
        Me.txtSponge.TabIndex = 218
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rbBiosy0)
        Me.Panel6.Controls.Add(Me.rbBiosy1)
        Me.Panel6.Location = New System.Drawing.Point(83, 128)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(87, 23)
        Me.Panel6.TabIndex = 216
        '
        'rbBiosy0
        '
        Me.rbBiosy0.AutoSize = True
        Me.rbBiosy0.Checked = True
        Me.rbBiosy0.Location = New System.Drawing.Point(46, 4)
        Me.rbBiosy0.Name = "rbBiosy0"
        Me.rbBiosy0.Size = New System.Drawing.Size(35, 16)
        Me.rbBiosy0.TabIndex = 166
        Me.rbBiosy0.TabStop = True
        Me.rbBiosy0.Text = "무"
        Me.rbBiosy0.UseVisualStyleBackColor = True
        '
        'rbBiosy1
        '
        Me.rbBiosy1.AutoSize = True
        Me.rbBiosy1.Location = New System.Drawing.Point(5, 4)
        Me.rbBiosy1.Name = "rbBiosy1"
        Me.rbBiosy1.Size = New System.Drawing.Size(35, 16)
        Me.rbBiosy1.TabIndex = 167
        Me.rbBiosy1.Text = "유"
        Me.rbBiosy1.UseVisualStyleBackColor = True
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX2.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX2.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX2.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX2.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX2.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(3, 203)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(78, 23)
        Me.LabelX2.TabIndex = 225
        Me.LabelX2.Text = "수술실 도착"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX3.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX3.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX3.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX3.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX3.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX3.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX3.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX3.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX3.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(3, 228)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(78, 46)
        Me.LabelX3.TabIndex = 226
        Me.LabelX3.Text = "수술시간"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX6.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX6.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX6.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX6.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX6.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX6.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX6.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX6.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX6.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(3, 276)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(78, 46)
        Me.LabelX6.TabIndex = 227
        Me.LabelX6.Text = "마취시간"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX7.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX7.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX7.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX7.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX7.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX7.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX7.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX7.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX7.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(3, 324)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(78, 23)
        Me.LabelX7.TabIndex = 228
        Me.LabelX7.Text = "회복실 입실"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtiEndDate
        '
        '
        '
        '
        Me.dtiEndDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEndDate.ButtonClear.Visible = True
        Me.dtiEndDate.ButtonCustom.Symbol = "T"
        Me.dtiEndDate.ButtonCustom.Visible = True
        Me.dtiEndDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEndDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dtiEndDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiEndDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiEndDate.IsPopupCalendarOpen = False
        Me.dtiEndDate.Location = New System.Drawing.Point(83, 252)
        '
        '
        '
        Me.dtiEndDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEndDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEndDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiEndDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEndDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEndDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEndDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEndDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiEndDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiEndDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEndDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiEndDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEndDate.MonthCalendar.TodayButtonVisible = True
        Me.dtiEndDate.Name = "dtiEndDate"
        Me.dtiEndDate.Size = New System.Drawing.Size(224, 21)
        Me.dtiEndDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiEndDate.TabIndex = 230
        '
        'dtiStartDate
        '
        '
        '
        '
        Me.dtiStartDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiStartDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiStartDate.ButtonClear.Visible = True
        Me.dtiStartDate.ButtonCustom.Symbol = "T"
        Me.dtiStartDate.ButtonCustom.Visible = True
        Me.dtiStartDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiStartDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dtiStartDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiStartDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiStartDate.IsPopupCalendarOpen = False
        Me.dtiStartDate.Location = New System.Drawing.Point(83, 228)
        '
        '
        '
        Me.dtiStartDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiStartDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiStartDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiStartDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiStartDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiStartDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiStartDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiStartDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiStartDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiStartDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiStartDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiStartDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiStartDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiStartDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiStartDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiStartDate.MonthCalendar.TodayButtonVisible = True
        Me.dtiStartDate.Name = "dtiStartDate"
        Me.dtiStartDate.Size = New System.Drawing.Size(224, 21)
        Me.dtiStartDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiStartDate.TabIndex = 229
        '
        'dtiArrive
        '
        '
        '
        '
        Me.dtiArrive.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiArrive.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiArrive.ButtonClear.Visible = True
        Me.dtiArrive.ButtonCustom.Symbol = "T"
        Me.dtiArrive.ButtonCustom.Visible = True
        Me.dtiArrive.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiArrive.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dtiArrive.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiArrive.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiArrive.IsPopupCalendarOpen = False
        Me.dtiArrive.Location = New System.Drawing.Point(83, 204)
        '
        '
        '
        Me.dtiArrive.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiArrive.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiArrive.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiArrive.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiArrive.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiArrive.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiArrive.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiArrive.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiArrive.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiArrive.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiArrive.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiArrive.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiArrive.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiArrive.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiArrive.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiArrive.MonthCalendar.TodayButtonVisible = True
        Me.dtiArrive.Name = "dtiArrive"
        Me.dtiArrive.Size = New System.Drawing.Size(224, 21)
        Me.dtiArrive.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiArrive.TabIndex = 231
        '
        'dtiAnestheEndDate
        '
        '
        '
        '
        Me.dtiAnestheEndDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiAnestheEndDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiAnestheEndDate.ButtonClear.Visible = True
        Me.dtiAnestheEndDate.ButtonCustom.Symbol = "T"
        Me.dtiAnestheEndDate.ButtonCustom.Visible = True
        Me.dtiAnestheEndDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiAnestheEndDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dtiAnestheEndDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiAnestheEndDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiAnestheEndDate.IsPopupCalendarOpen = False
        Me.dtiAnestheEndDate.Location = New System.Drawing.Point(83, 300)
        '
        '
        '
        Me.dtiAnestheEndDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiAnestheEndDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiAnestheEndDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiAnestheEndDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiAnestheEndDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiAnestheEndDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiAnestheEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiAnestheEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiAnestheEndDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiAnestheEndDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiAnestheEndDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiAnestheEndDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiAnestheEndDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiAnestheEndDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiAnestheEndDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiAnestheEndDate.MonthCalendar.TodayButtonVisible = True
        Me.dtiAnestheEndDate.Name = "dtiAnestheEndDate"
        Me.dtiAnestheEndDate.Size = New System.Drawing.Size(224, 21)
        Me.dtiAnestheEndDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiAnestheEndDate.TabIndex = 233
        '
        'dtiAnestheDate
        '
        '
        '
        '
        Me.dtiAnestheDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiAnestheDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiAnestheDate.ButtonClear.Visible = True
        Me.dtiAnestheDate.ButtonCustom.Symbol = "T"
        Me.dtiAnestheDate.ButtonCustom.Visible = True
        Me.dtiAnestheDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiAnestheDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dtiAnestheDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiAnestheDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiAnestheDate.IsPopupCalendarOpen = False
        Me.dtiAnestheDate.Location = New System.Drawing.Point(83, 276)
        '
        '
        '
        Me.dtiAnestheDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiAnestheDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiAnestheDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiAnestheDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiAnestheDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiAnestheDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiAnestheDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiAnestheDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiAnestheDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiAnestheDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiAnestheDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiAnestheDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiAnestheDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiAnestheDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiAnestheDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiAnestheDate.MonthCalendar.TodayButtonVisible = True
        Me.dtiAnestheDate.Name = "dtiAnestheDate"
        Me.dtiAnestheDate.Size = New System.Drawing.Size(224, 21)
        Me.dtiAnestheDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiAnestheDate.TabIndex = 232
        '
        'dtiHealingDate
        '
        '
        '
        '
        Me.dtiHealingDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiHealingDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiHealingDate.ButtonClear.Visible = True
        Me.dtiHealingDate.ButtonCustom.Symbol = "T"
        Me.dtiHealingDate.ButtonCustom.Visible = True
        Me.dtiHealingDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiHealingDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dtiHealingDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiHealingDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiHealingDate.IsPopupCalendarOpen = False
        Me.dtiHealingDate.Location = New System.Drawing.Point(83, 325)
        '
        '
        '
        Me.dtiHealingDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiHealingDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiHealingDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiHealingDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiHealingDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiHealingDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiHealingDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiHealingDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiHealingDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiHealingDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiHealingDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiHealingDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiHealingDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiHealingDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiHealingDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiHealingDate.MonthCalendar.TodayButtonVisible = True
        Me.dtiHealingDate.Name = "dtiHealingDate"
        Me.dtiHealingDate.Size = New System.Drawing.Size(224, 21)
        Me.dtiHealingDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiHealingDate.TabIndex = 234
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX8.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX8.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX8.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX8.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX8.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX8.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX8.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX8.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX8.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(3, 128)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(78, 23)
        Me.LabelX8.TabIndex = 235
        Me.LabelX8.Text = "Biosy"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX9.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX9.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX9.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX9.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX9.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX9.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX9.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX9.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX9.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(3, 29)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(78, 23)
        Me.LabelX9.TabIndex = 236
        Me.LabelX9.Text = "Assistant"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX10.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX10.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX10.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX10.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX10.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX10.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX10.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX10.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX10.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(3, 54)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(78, 23)
        Me.LabelX10.TabIndex = 237
        Me.LabelX10.Text = "Scrub/Circ"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX11.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX11.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX11.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX11.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX11.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX11.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX11.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX11.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX11.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Location = New System.Drawing.Point(3, 79)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(78, 23)
        Me.LabelX11.TabIndex = 238
        Me.LabelX11.Text = "Drains"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX12.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX12.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX12.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX12.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX12.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX12.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX12.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX12.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX12.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(3, 104)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(97, 23)
        Me.LabelX12.TabIndex = 239
        Me.LabelX12.Text = "Spongecount"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX13.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX13.BackgroundStyle.BorderColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground2
        Me.LabelX13.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX13.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX13.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX13.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX13.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX13.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.LabelX13.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(3, 349)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(78, 44)
        Me.LabelX13.TabIndex = 240
        Me.LabelX13.Text = "서명"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnAddSign
        '
        Me.btnAddSign.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAddSign.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnAddSign.Location = New System.Drawing.Point(244, 349)
        Me.btnAddSign.Name = "btnAddSign"
        Me.btnAddSign.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnAddSign.Size = New System.Drawing.Size(63, 44)
        Me.btnAddSign.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAddSign.TabIndex = 241
        Me.btnAddSign.Text = "서명하기"
        '
        'txtSignName
        '
        '
        '
        '
        Me.txtSignName.Border.Class = "TextBoxBorder"
        Me.txtSignName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSignName.Location = New System.Drawing.Point(83, 349)
        Me.txtSignName.Name = "txtSignName"
        Me.txtSignName.PreventEnterBeep = True
        Me.txtSignName.ReadOnly = True
        Me.txtSignName.Size = New System.Drawing.Size(90, 21)
        Me.txtSignName.TabIndex = 242
        '
        'txtSignDate
        '
        '
        '
        '
        Me.txtSignDate.Border.Class = "TextBoxBorder"
        Me.txtSignDate.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSignDate.Location = New System.Drawing.Point(83, 372)
        Me.txtSignDate.Name = "txtSignDate"
        Me.txtSignDate.PreventEnterBeep = True
        Me.txtSignDate.ReadOnly = True
        Me.txtSignDate.Size = New System.Drawing.Size(90, 21)
        Me.txtSignDate.TabIndex = 243
        '
        'picSign
        '
        Me.picSign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSign.Location = New System.Drawing.Point(176, 349)
        Me.picSign.Name = "picSign"
        Me.picSign.Size = New System.Drawing.Size(62, 44)
        Me.picSign.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picSign.TabIndex = 244
        Me.picSign.TabStop = False
        '
        'OpInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.picSign)
        Me.Controls.Add(Me.txtSignDate)
        Me.Controls.Add(Me.txtSignName)
        Me.Controls.Add(Me.btnAddSign)
        Me.Controls.Add(Me.LabelX13)
        Me.Controls.Add(Me.LabelX12)
        Me.Controls.Add(Me.LabelX11)
        Me.Controls.Add(Me.LabelX10)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.dtiHealingDate)
        Me.Controls.Add(Me.dtiAnestheEndDate)
        Me.Controls.Add(Me.dtiAnestheDate)
        Me.Controls.Add(Me.dtiArrive)
        Me.Controls.Add(Me.dtiEndDate)
        Me.Controls.Add(Me.dtiStartDate)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txtCirc)
        Me.Controls.Add(Me.txtScrub)
        Me.Controls.Add(Me.txtAsst2)
        Me.Controls.Add(Me.txtAsst1)
        Me.Controls.Add(Me.txtDrains)
        Me.Controls.Add(Me.txtSponge)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.cmbAnestheMethod)
        Me.Controls.Add(Me.cmbAnesthetist)
        Me.Controls.Add(Me.cmbSurgeon)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.LabelX1)
        Me.Name = "OpInfo"
        Me.Size = New System.Drawing.Size(310, 413)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.dtiEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiArrive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiAnestheEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiAnestheDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiHealingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSurgeon As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbAnesthetist As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbAnestheMethod As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtCirc As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtScrub As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAsst2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAsst1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtDrains As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSponge As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents rbBiosy0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbBiosy1 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiEndDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiStartDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiArrive As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiAnestheEndDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiAnestheDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiHealingDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnAddSign As cspControls.ButtonXP
    Friend WithEvents txtSignName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSignDate As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents picSign As PictureBox
End Class
End Namespace
