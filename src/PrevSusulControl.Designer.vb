<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrevSusulControl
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
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txtSponge = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.dtiEDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiSDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtNurse = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtdoctor = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtAssistant2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtAssistant1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCNurse = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtSNurse = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtGubun = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtProcedure = New miteNo.Op.Sub.Control.HotTextBox()
        Me.txtOpFinding = New miteNo.Op.Sub.Control.HotTextBox()
        Me.txtPostDiagnosis = New miteNo.Op.Sub.Control.HotTextBox()
        Me.txtPreDiagnosis = New miteNo.Op.Sub.Control.HotTextBox()
        CType(Me.dtiEDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX12
        '
        '
        '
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
        Me.LabelX12.Location = New System.Drawing.Point(6, 36)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(78, 23)
        Me.LabelX12.TabIndex = 241
        Me.LabelX12.Text = "수술실"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtSponge
        '
        '
        '
        '
        Me.txtSponge.Border.Class = "TextBoxBorder"
        Me.txtSponge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSponge.Location = New System.Drawing.Point(86, 37)
        Me.txtSponge.Name = "txtSponge"
        Me.txtSponge.PreventEnterBeep = True
        Me.txtSponge.ReadOnly = True
        Me.txtSponge.Size = New System.Drawing.Size(90, 21)
        Me.txtSponge.TabIndex = 5
        '
        'LabelX1
        '
        '
        '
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
        Me.LabelX1.Location = New System.Drawing.Point(6, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(78, 23)
        Me.LabelX1.TabIndex = 241
        Me.LabelX1.Text = "상태"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtiEDate
        '
        '
        '
        '
        Me.dtiEDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dtiEDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiEDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.dtiEDate.IsPopupCalendarOpen = False
        Me.dtiEDate.Location = New System.Drawing.Point(262, 65)
        '
        '
        '
        Me.dtiEDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiEDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiEDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiEDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEDate.MonthCalendar.TodayButtonVisible = True
        Me.dtiEDate.Name = "dtiEDate"
        Me.dtiEDate.Size = New System.Drawing.Size(175, 21)
        Me.dtiEDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiEDate.TabIndex = 10
        '
        'dtiSDate
        '
        '
        '
        '
        Me.dtiSDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiSDate.CustomFormat = "yyyy-MM-dd (HH:mm)"
        Me.dtiSDate.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiSDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.dtiSDate.IsPopupCalendarOpen = False
        Me.dtiSDate.Location = New System.Drawing.Point(86, 65)
        '
        '
        '
        Me.dtiSDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSDate.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiSDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dtiSDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dtiSDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSDate.MonthCalendar.TodayButtonVisible = True
        Me.dtiSDate.Name = "dtiSDate"
        Me.dtiSDate.Size = New System.Drawing.Size(175, 21)
        Me.dtiSDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiSDate.TabIndex = 9
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX5.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX5.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX5.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX5.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(6, 65)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(78, 21)
        Me.LabelX5.TabIndex = 242
        Me.LabelX5.Text = "수술시간"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtNurse
        '
        '
        '
        '
        Me.txtNurse.Border.Class = "TextBoxBorder"
        Me.txtNurse.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNurse.Location = New System.Drawing.Point(262, 37)
        Me.txtNurse.Name = "txtNurse"
        Me.txtNurse.PreventEnterBeep = True
        Me.txtNurse.ReadOnly = True
        Me.txtNurse.Size = New System.Drawing.Size(90, 21)
        Me.txtNurse.TabIndex = 6
        '
        'LabelX2
        '
        '
        '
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
        Me.LabelX2.Location = New System.Drawing.Point(182, 36)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(78, 23)
        Me.LabelX2.TabIndex = 241
        Me.LabelX2.Text = "간호사"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtdoctor
        '
        '
        '
        '
        Me.txtdoctor.Border.Class = "TextBoxBorder"
        Me.txtdoctor.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtdoctor.Location = New System.Drawing.Point(262, 9)
        Me.txtdoctor.Name = "txtdoctor"
        Me.txtdoctor.PreventEnterBeep = True
        Me.txtdoctor.ReadOnly = True
        Me.txtdoctor.Size = New System.Drawing.Size(90, 21)
        Me.txtdoctor.TabIndex = 2
        '
        'LabelX3
        '
        '
        '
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
        Me.LabelX3.Location = New System.Drawing.Point(182, 8)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(78, 23)
        Me.LabelX3.TabIndex = 241
        Me.LabelX3.Text = "집도의"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtAssistant2
        '
        '
        '
        '
        Me.txtAssistant2.Border.Class = "TextBoxBorder"
        Me.txtAssistant2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAssistant2.Location = New System.Drawing.Point(438, 37)
        Me.txtAssistant2.Name = "txtAssistant2"
        Me.txtAssistant2.PreventEnterBeep = True
        Me.txtAssistant2.ReadOnly = True
        Me.txtAssistant2.Size = New System.Drawing.Size(90, 21)
        Me.txtAssistant2.TabIndex = 7
        '
        'LabelX4
        '
        '
        '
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
        Me.LabelX4.Location = New System.Drawing.Point(358, 36)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(78, 23)
        Me.LabelX4.TabIndex = 241
        Me.LabelX4.Text = "Assistant2"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtAssistant1
        '
        '
        '
        '
        Me.txtAssistant1.Border.Class = "TextBoxBorder"
        Me.txtAssistant1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAssistant1.Location = New System.Drawing.Point(438, 9)
        Me.txtAssistant1.Name = "txtAssistant1"
        Me.txtAssistant1.PreventEnterBeep = True
        Me.txtAssistant1.ReadOnly = True
        Me.txtAssistant1.Size = New System.Drawing.Size(90, 21)
        Me.txtAssistant1.TabIndex = 3
        '
        'txtCNurse
        '
        '
        '
        '
        Me.txtCNurse.Border.Class = "TextBoxBorder"
        Me.txtCNurse.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCNurse.Location = New System.Drawing.Point(616, 36)
        Me.txtCNurse.Name = "txtCNurse"
        Me.txtCNurse.PreventEnterBeep = True
        Me.txtCNurse.ReadOnly = True
        Me.txtCNurse.Size = New System.Drawing.Size(90, 21)
        Me.txtCNurse.TabIndex = 8
        '
        'LabelX7
        '
        '
        '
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
        Me.LabelX7.Location = New System.Drawing.Point(536, 35)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(78, 23)
        Me.LabelX7.TabIndex = 241
        Me.LabelX7.Text = "C.Nurse"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtSNurse
        '
        '
        '
        '
        Me.txtSNurse.Border.Class = "TextBoxBorder"
        Me.txtSNurse.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSNurse.Location = New System.Drawing.Point(616, 8)
        Me.txtSNurse.Name = "txtSNurse"
        Me.txtSNurse.PreventEnterBeep = True
        Me.txtSNurse.ReadOnly = True
        Me.txtSNurse.Size = New System.Drawing.Size(90, 21)
        Me.txtSNurse.TabIndex = 4
        '
        'LabelX8
        '
        '
        '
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
        Me.LabelX8.Location = New System.Drawing.Point(536, 7)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(78, 23)
        Me.LabelX8.TabIndex = 241
        Me.LabelX8.Text = "S.Nurse"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.dtiEDate)
        Me.Panel1.Controls.Add(Me.dtiSDate)
        Me.Panel1.Controls.Add(Me.LabelX5)
        Me.Panel1.Controls.Add(Me.LabelX8)
        Me.Panel1.Controls.Add(Me.LabelX3)
        Me.Panel1.Controls.Add(Me.txtSNurse)
        Me.Panel1.Controls.Add(Me.txtAssistant1)
        Me.Panel1.Controls.Add(Me.txtdoctor)
        Me.Panel1.Controls.Add(Me.LabelX6)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.LabelX7)
        Me.Panel1.Controls.Add(Me.LabelX4)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.txtCNurse)
        Me.Panel1.Controls.Add(Me.txtAssistant2)
        Me.Panel1.Controls.Add(Me.txtNurse)
        Me.Panel1.Controls.Add(Me.LabelX12)
        Me.Panel1.Controls.Add(Me.txtGubun)
        Me.Panel1.Controls.Add(Me.txtSponge)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(777, 95)
        Me.Panel1.TabIndex = 245
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.BackColor = System.Drawing.Color.SteelBlue
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPrint.Location = New System.Drawing.Point(712, 35)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(59, 24)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPrint.SymbolSize = 12.0!
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "출력"
        Me.btnPrint.TextColor = System.Drawing.Color.White
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.SteelBlue
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(712, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(59, 24)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.SymbolSize = 12.0!
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "취소"
        Me.btnCancel.TextColor = System.Drawing.Color.White
        '
        'LabelX6
        '
        '
        '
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
        Me.LabelX6.Location = New System.Drawing.Point(358, 9)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(78, 23)
        Me.LabelX6.TabIndex = 241
        Me.LabelX6.Text = "Assistant1"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtGubun
        '
        '
        '
        '
        Me.txtGubun.Border.Class = "TextBoxBorder"
        Me.txtGubun.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGubun.Location = New System.Drawing.Point(86, 9)
        Me.txtGubun.Name = "txtGubun"
        Me.txtGubun.PreventEnterBeep = True
        Me.txtGubun.ReadOnly = True
        Me.txtGubun.Size = New System.Drawing.Size(90, 21)
        Me.txtGubun.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtProcedure)
        Me.Panel2.Controls.Add(Me.txtOpFinding)
        Me.Panel2.Controls.Add(Me.txtPostDiagnosis)
        Me.Panel2.Controls.Add(Me.txtPreDiagnosis)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 95)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(777, 550)
        Me.Panel2.TabIndex = 246
        '
        'txtProcedure
        '
        Me.txtProcedure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProcedure.HotText = miteNo.Op.Sub.Controller.eHotText.Procedure
        Me.txtProcedure.Location = New System.Drawing.Point(0, 423)
        Me.txtProcedure.Name = "txtProcedure"
        Me.txtProcedure.Size = New System.Drawing.Size(777, 127)
        Me.txtProcedure.TabIndex = 14
        Me.txtProcedure.TextReadOnly = True
        Me.txtProcedure.Title = "Finding Procedure"
        Me.txtProcedure.TitleSize = New System.Drawing.Size(200, 18)
        '
        'txtOpFinding
        '
        Me.txtOpFinding.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtOpFinding.HotText = miteNo.Op.Sub.Controller.eHotText.OPFinding
        Me.txtOpFinding.Location = New System.Drawing.Point(0, 282)
        Me.txtOpFinding.Name = "txtOpFinding"
        Me.txtOpFinding.Size = New System.Drawing.Size(777, 141)
        Me.txtOpFinding.TabIndex = 13
        Me.txtOpFinding.TextReadOnly = True
        Me.txtOpFinding.Title = "Title of Op"
        Me.txtOpFinding.TitleSize = New System.Drawing.Size(129, 18)
        '
        'txtPostDiagnosis
        '
        Me.txtPostDiagnosis.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtPostDiagnosis.HotText = miteNo.Op.Sub.Controller.eHotText.PostDiagnosis
        Me.txtPostDiagnosis.Location = New System.Drawing.Point(0, 141)
        Me.txtPostDiagnosis.Name = "txtPostDiagnosis"
        Me.txtPostDiagnosis.Size = New System.Drawing.Size(777, 141)
        Me.txtPostDiagnosis.TabIndex = 12
        Me.txtPostDiagnosis.TextReadOnly = True
        Me.txtPostDiagnosis.Title = "PostDiagnosis"
        Me.txtPostDiagnosis.TitleSize = New System.Drawing.Size(129, 18)
        '
        'txtPreDiagnosis
        '
        Me.txtPreDiagnosis.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtPreDiagnosis.HotText = miteNo.Op.Sub.Controller.eHotText.PreDiagnosis
        Me.txtPreDiagnosis.Location = New System.Drawing.Point(0, 0)
        Me.txtPreDiagnosis.Name = "txtPreDiagnosis"
        Me.txtPreDiagnosis.Size = New System.Drawing.Size(777, 141)
        Me.txtPreDiagnosis.TabIndex = 11
        Me.txtPreDiagnosis.TextReadOnly = True
        Me.txtPreDiagnosis.Title = "PreDiagnosis"
        Me.txtPreDiagnosis.TitleSize = New System.Drawing.Size(129, 18)
        '
        'PrevSusulControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "PrevSusulControl"
        Me.Size = New System.Drawing.Size(777, 645)
        CType(Me.dtiEDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSponge As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiEDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiSDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtNurse As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtdoctor As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAssistant2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAssistant1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCNurse As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSNurse As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents txtPreDiagnosis As Op.Sub.Control.HotTextBox
    Friend WithEvents txtPostDiagnosis As Op.Sub.Control.HotTextBox
    Friend WithEvents txtOpFinding As Op.Sub.Control.HotTextBox
    Friend WithEvents txtProcedure As Op.Sub.Control.HotTextBox
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtGubun As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
End Class
