<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEMRCapdeviceSet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRCapdeviceSet))
        Me.PnlSet1 = New System.Windows.Forms.Panel()
        Me.CmbEtc = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.BtnSave = New DevComponents.DotNetBar.ButtonX()
        Me.BtnExit = New DevComponents.DotNetBar.ButtonX()
        Me.CmbComname = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.CmbDevices = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.CmbType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.TrBarSpeeds = New System.Windows.Forms.TrackBar()
        Me.CmbSources = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.CmbComport = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.NUDSpeeds = New System.Windows.Forms.NumericUpDown()
        Me.CmbColors = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.CmbSizes = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.TrBarBrightness = New System.Windows.Forms.TrackBar()
        Me.TrBarContrast = New System.Windows.Forms.TrackBar()
        Me.TrBarSaturation = New System.Windows.Forms.TrackBar()
        Me.TrBarHue = New System.Windows.Forms.TrackBar()
        Me.NUDBrightness = New System.Windows.Forms.NumericUpDown()
        Me.NUDContrast = New System.Windows.Forms.NumericUpDown()
        Me.NUDSaturation = New System.Windows.Forms.NumericUpDown()
        Me.NUDHue = New System.Windows.Forms.NumericUpDown()
        Me.PnlSet2 = New System.Windows.Forms.Panel()
        Me.PnlSet1.SuspendLayout()
        CType(Me.TrBarSpeeds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDSpeeds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrBarBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrBarContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrBarSaturation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrBarHue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDSaturation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDHue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSet2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlSet1
        '
        Me.PnlSet1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PnlSet1.Controls.Add(Me.CmbEtc)
        Me.PnlSet1.Controls.Add(Me.LabelX13)
        Me.PnlSet1.Controls.Add(Me.BtnSave)
        Me.PnlSet1.Controls.Add(Me.BtnExit)
        Me.PnlSet1.Controls.Add(Me.CmbComname)
        Me.PnlSet1.Controls.Add(Me.LabelX12)
        Me.PnlSet1.Controls.Add(Me.CmbDevices)
        Me.PnlSet1.Controls.Add(Me.LabelX11)
        Me.PnlSet1.Controls.Add(Me.CmbType)
        Me.PnlSet1.Controls.Add(Me.LabelX10)
        Me.PnlSet1.Controls.Add(Me.TrBarSpeeds)
        Me.PnlSet1.Controls.Add(Me.CmbSources)
        Me.PnlSet1.Controls.Add(Me.CmbComport)
        Me.PnlSet1.Controls.Add(Me.LabelX3)
        Me.PnlSet1.Controls.Add(Me.LabelX2)
        Me.PnlSet1.Controls.Add(Me.LabelX1)
        Me.PnlSet1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSet1.Location = New System.Drawing.Point(0, 0)
        Me.PnlSet1.Name = "PnlSet1"
        Me.PnlSet1.Size = New System.Drawing.Size(384, 315)
        Me.PnlSet1.TabIndex = 1
        '
        'CmbEtc
        '
        Me.CmbEtc.DisplayMember = "Text"
        Me.CmbEtc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbEtc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEtc.FormattingEnabled = True
        Me.CmbEtc.ItemHeight = 16
        Me.CmbEtc.Location = New System.Drawing.Point(78, 77)
        Me.CmbEtc.Name = "CmbEtc"
        Me.CmbEtc.Size = New System.Drawing.Size(200, 22)
        Me.CmbEtc.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.CmbEtc.TabIndex = 311
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(12, 78)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(60, 21)
        Me.LabelX13.TabIndex = 310
        Me.LabelX13.Text = "캡쳐종류"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.BtnSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(292, 23)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnSave.Size = New System.Drawing.Size(80, 32)
        Me.BtnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.BtnSave.Symbol = ChrW(&HF0C7)
        Me.BtnSave.SymbolSize = 15.0!
        Me.BtnSave.TabIndex = 309
        Me.BtnSave.Text = "저장"
        '
        'BtnExit
        '
        Me.BtnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.BtnExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(292, 61)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnExit.Size = New System.Drawing.Size(80, 32)
        Me.BtnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.BtnExit.SubItemsExpandWidth = 15
        Me.BtnExit.Symbol = ChrW(&HF011)
        Me.BtnExit.SymbolColor = System.Drawing.Color.Red
        Me.BtnExit.SymbolSize = 15.0!
        Me.BtnExit.TabIndex = 306
        Me.BtnExit.Text = "종료"
        '
        'CmbComname
        '
        Me.CmbComname.DisplayMember = "Text"
        Me.CmbComname.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbComname.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbComname.FormattingEnabled = True
        Me.CmbComname.ItemHeight = 16
        Me.CmbComname.Location = New System.Drawing.Point(78, 23)
        Me.CmbComname.Name = "CmbComname"
        Me.CmbComname.Size = New System.Drawing.Size(200, 22)
        Me.CmbComname.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.CmbComname.TabIndex = 16
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(12, 23)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(60, 21)
        Me.LabelX12.TabIndex = 15
        Me.LabelX12.Text = "컴퓨터"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'CmbDevices
        '
        Me.CmbDevices.DisplayMember = "Text"
        Me.CmbDevices.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbDevices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDevices.FormattingEnabled = True
        Me.CmbDevices.ItemHeight = 16
        Me.CmbDevices.Location = New System.Drawing.Point(78, 50)
        Me.CmbDevices.Name = "CmbDevices"
        Me.CmbDevices.Size = New System.Drawing.Size(200, 22)
        Me.CmbDevices.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.CmbDevices.TabIndex = 14
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Location = New System.Drawing.Point(12, 50)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(60, 21)
        Me.LabelX11.TabIndex = 13
        Me.LabelX11.Text = "캡쳐장치"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'CmbType
        '
        Me.CmbType.DisplayMember = "Text"
        Me.CmbType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.ItemHeight = 16
        Me.CmbType.Location = New System.Drawing.Point(78, 105)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Size = New System.Drawing.Size(200, 22)
        Me.CmbType.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.CmbType.TabIndex = 12
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(3, 105)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(69, 21)
        Me.LabelX10.TabIndex = 11
        Me.LabelX10.Text = "캡쳐이미지"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TrBarSpeeds
        '
        Me.TrBarSpeeds.Location = New System.Drawing.Point(78, 186)
        Me.TrBarSpeeds.Minimum = 1
        Me.TrBarSpeeds.Name = "TrBarSpeeds"
        Me.TrBarSpeeds.Size = New System.Drawing.Size(200, 45)
        Me.TrBarSpeeds.TabIndex = 10
        Me.TrBarSpeeds.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrBarSpeeds.Value = 1
        '
        'CmbSources
        '
        Me.CmbSources.DisplayMember = "Text"
        Me.CmbSources.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbSources.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSources.FormattingEnabled = True
        Me.CmbSources.ItemHeight = 16
        Me.CmbSources.Location = New System.Drawing.Point(78, 159)
        Me.CmbSources.Name = "CmbSources"
        Me.CmbSources.Size = New System.Drawing.Size(200, 22)
        Me.CmbSources.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.CmbSources.TabIndex = 9
        '
        'CmbComport
        '
        Me.CmbComport.DisplayMember = "Text"
        Me.CmbComport.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbComport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbComport.FormattingEnabled = True
        Me.CmbComport.ItemHeight = 16
        Me.CmbComport.Location = New System.Drawing.Point(78, 132)
        Me.CmbComport.Name = "CmbComport"
        Me.CmbComport.Size = New System.Drawing.Size(200, 22)
        Me.CmbComport.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.CmbComport.TabIndex = 6
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(12, 159)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(60, 21)
        Me.LabelX3.TabIndex = 3
        Me.LabelX3.Text = "캡쳐소스"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(12, 197)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(60, 21)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "풋스위치"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(12, 132)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(60, 21)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "포트번호"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'NUDSpeeds
        '
        Me.NUDSpeeds.Location = New System.Drawing.Point(301, 59)
        Me.NUDSpeeds.Name = "NUDSpeeds"
        Me.NUDSpeeds.Size = New System.Drawing.Size(57, 21)
        Me.NUDSpeeds.TabIndex = 15
        Me.NUDSpeeds.Visible = False
        '
        'CmbColors
        '
        Me.CmbColors.DisplayMember = "Text"
        Me.CmbColors.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbColors.FormattingEnabled = True
        Me.CmbColors.ItemHeight = 15
        Me.CmbColors.Location = New System.Drawing.Point(459, 86)
        Me.CmbColors.Name = "CmbColors"
        Me.CmbColors.Size = New System.Drawing.Size(105, 21)
        Me.CmbColors.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.CmbColors.TabIndex = 8
        Me.CmbColors.Visible = False
        '
        'CmbSizes
        '
        Me.CmbSizes.DisplayMember = "Text"
        Me.CmbSizes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbSizes.FormattingEnabled = True
        Me.CmbSizes.ItemHeight = 15
        Me.CmbSizes.Location = New System.Drawing.Point(459, 59)
        Me.CmbSizes.Name = "CmbSizes"
        Me.CmbSizes.Size = New System.Drawing.Size(105, 21)
        Me.CmbSizes.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.CmbSizes.TabIndex = 7
        Me.CmbSizes.Visible = False
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(393, 59)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(60, 21)
        Me.LabelX5.TabIndex = 5
        Me.LabelX5.Text = "화면크기"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX5.Visible = False
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(393, 86)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(60, 21)
        Me.LabelX4.TabIndex = 4
        Me.LabelX4.Text = "색상구성"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX4.Visible = False
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(12, 111)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(72, 21)
        Me.LabelX9.TabIndex = 6
        Me.LabelX9.Text = "Brightness"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX9.Visible = False
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(21, 262)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(60, 21)
        Me.LabelX8.TabIndex = 7
        Me.LabelX8.Text = "Hue"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX8.Visible = False
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(21, 212)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(63, 21)
        Me.LabelX7.TabIndex = 8
        Me.LabelX7.Text = "Saturation"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX7.Visible = False
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(21, 161)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(60, 21)
        Me.LabelX6.TabIndex = 9
        Me.LabelX6.Text = "Contrast"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX6.Visible = False
        '
        'TrBarBrightness
        '
        Me.TrBarBrightness.Location = New System.Drawing.Point(87, 99)
        Me.TrBarBrightness.Maximum = 126
        Me.TrBarBrightness.Name = "TrBarBrightness"
        Me.TrBarBrightness.Size = New System.Drawing.Size(200, 45)
        Me.TrBarBrightness.TabIndex = 11
        Me.TrBarBrightness.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrBarBrightness.Visible = False
        '
        'TrBarContrast
        '
        Me.TrBarContrast.Location = New System.Drawing.Point(87, 150)
        Me.TrBarContrast.Maximum = 32
        Me.TrBarContrast.Minimum = 1
        Me.TrBarContrast.Name = "TrBarContrast"
        Me.TrBarContrast.Size = New System.Drawing.Size(200, 45)
        Me.TrBarContrast.TabIndex = 12
        Me.TrBarContrast.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrBarContrast.Value = 1
        Me.TrBarContrast.Visible = False
        '
        'TrBarSaturation
        '
        Me.TrBarSaturation.Location = New System.Drawing.Point(87, 201)
        Me.TrBarSaturation.Maximum = 19
        Me.TrBarSaturation.Name = "TrBarSaturation"
        Me.TrBarSaturation.Size = New System.Drawing.Size(200, 45)
        Me.TrBarSaturation.TabIndex = 13
        Me.TrBarSaturation.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrBarSaturation.Visible = False
        '
        'TrBarHue
        '
        Me.TrBarHue.Location = New System.Drawing.Point(87, 252)
        Me.TrBarHue.Maximum = 45
        Me.TrBarHue.Minimum = -45
        Me.TrBarHue.Name = "TrBarHue"
        Me.TrBarHue.Size = New System.Drawing.Size(200, 45)
        Me.TrBarHue.TabIndex = 14
        Me.TrBarHue.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.TrBarHue.Value = -45
        Me.TrBarHue.Visible = False
        '
        'NUDBrightness
        '
        Me.NUDBrightness.Location = New System.Drawing.Point(301, 111)
        Me.NUDBrightness.Name = "NUDBrightness"
        Me.NUDBrightness.Size = New System.Drawing.Size(57, 21)
        Me.NUDBrightness.TabIndex = 16
        Me.NUDBrightness.Visible = False
        '
        'NUDContrast
        '
        Me.NUDContrast.Location = New System.Drawing.Point(301, 161)
        Me.NUDContrast.Name = "NUDContrast"
        Me.NUDContrast.Size = New System.Drawing.Size(57, 21)
        Me.NUDContrast.TabIndex = 17
        Me.NUDContrast.Visible = False
        '
        'NUDSaturation
        '
        Me.NUDSaturation.Location = New System.Drawing.Point(301, 212)
        Me.NUDSaturation.Name = "NUDSaturation"
        Me.NUDSaturation.Size = New System.Drawing.Size(57, 21)
        Me.NUDSaturation.TabIndex = 18
        Me.NUDSaturation.Visible = False
        '
        'NUDHue
        '
        Me.NUDHue.Location = New System.Drawing.Point(301, 262)
        Me.NUDHue.Name = "NUDHue"
        Me.NUDHue.Size = New System.Drawing.Size(57, 21)
        Me.NUDHue.TabIndex = 19
        Me.NUDHue.Visible = False
        '
        'PnlSet2
        '
        Me.PnlSet2.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.PnlSet2.Controls.Add(Me.NUDHue)
        Me.PnlSet2.Controls.Add(Me.NUDSaturation)
        Me.PnlSet2.Controls.Add(Me.NUDContrast)
        Me.PnlSet2.Controls.Add(Me.NUDBrightness)
        Me.PnlSet2.Controls.Add(Me.NUDSpeeds)
        Me.PnlSet2.Controls.Add(Me.TrBarHue)
        Me.PnlSet2.Controls.Add(Me.TrBarSaturation)
        Me.PnlSet2.Controls.Add(Me.TrBarContrast)
        Me.PnlSet2.Controls.Add(Me.TrBarBrightness)
        Me.PnlSet2.Controls.Add(Me.LabelX6)
        Me.PnlSet2.Controls.Add(Me.LabelX7)
        Me.PnlSet2.Controls.Add(Me.LabelX8)
        Me.PnlSet2.Controls.Add(Me.CmbColors)
        Me.PnlSet2.Controls.Add(Me.LabelX9)
        Me.PnlSet2.Controls.Add(Me.CmbSizes)
        Me.PnlSet2.Controls.Add(Me.LabelX5)
        Me.PnlSet2.Controls.Add(Me.LabelX4)
        Me.PnlSet2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlSet2.Location = New System.Drawing.Point(0, 305)
        Me.PnlSet2.Name = "PnlSet2"
        Me.PnlSet2.Size = New System.Drawing.Size(384, 10)
        Me.PnlSet2.TabIndex = 2
        Me.PnlSet2.Visible = False
        '
        'FrmEMRCapdeviceSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(384, 315)
        Me.Controls.Add(Me.PnlSet2)
        Me.Controls.Add(Me.PnlSet1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmEMRCapdeviceSet"
        Me.Text = "장치설정"
        Me.PnlSet1.ResumeLayout(False)
        Me.PnlSet1.PerformLayout()
        CType(Me.TrBarSpeeds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDSpeeds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrBarBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrBarContrast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrBarSaturation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrBarHue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDContrast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDSaturation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDHue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSet2.ResumeLayout(False)
        Me.PnlSet2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlSet1 As Panel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TrBarSpeeds As TrackBar
    Friend WithEvents CmbSources As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CmbColors As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CmbSizes As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CmbComport As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents NUDSpeeds As NumericUpDown
    Friend WithEvents CmbComname As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmbDevices As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmbType As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents BtnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TrBarBrightness As TrackBar
    Friend WithEvents TrBarContrast As TrackBar
    Friend WithEvents TrBarSaturation As TrackBar
    Friend WithEvents TrBarHue As TrackBar
    Friend WithEvents NUDBrightness As NumericUpDown
    Friend WithEvents NUDContrast As NumericUpDown
    Friend WithEvents NUDSaturation As NumericUpDown
    Friend WithEvents NUDHue As NumericUpDown
    Friend WithEvents PnlSet2 As Panel
    Friend WithEvents CmbEtc As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
End Class
