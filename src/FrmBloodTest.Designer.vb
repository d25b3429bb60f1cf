<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBloodTest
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBloodTest))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.lblBloodID = New DevComponents.DotNetBar.LabelX()
        Me.lblRow = New DevComponents.DotNetBar.LabelX()
        Me.InDateLabel = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.lblBloodType = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.lblTypeMyung = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.lblUnit = New DevComponents.DotNetBar.LabelX()
        Me.lblDanwi = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.lblABORhTyping = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.lblValidYmd = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.cmbTester = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbOuter = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtAccepter = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdOk = New DevComponents.DotNetBar.ButtonX()
        Me.txtOutYy = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTsYy = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOutMm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTsMm = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOutDd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTsDd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTsHh = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTsMin = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTsSs = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.txtOutSs = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOutMin = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOutHh = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Windows7Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(17, 7)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "혈액번호"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBloodID
        '
        Me.lblBloodID.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblBloodID.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBloodID.BackgroundStyle.BorderBottomWidth = 1
        Me.lblBloodID.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblBloodID.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBloodID.BackgroundStyle.BorderLeftWidth = 1
        Me.lblBloodID.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBloodID.BackgroundStyle.BorderRightWidth = 1
        Me.lblBloodID.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBloodID.BackgroundStyle.BorderTopWidth = 1
        Me.lblBloodID.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBloodID.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBloodID.Location = New System.Drawing.Point(98, 7)
        Me.lblBloodID.Name = "lblBloodID"
        Me.lblBloodID.Size = New System.Drawing.Size(125, 23)
        Me.lblBloodID.TabIndex = 2
        Me.lblBloodID.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblRow
        '
        Me.lblRow.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblRow.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblRow.BackgroundStyle.BorderBottomWidth = 1
        Me.lblRow.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblRow.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblRow.BackgroundStyle.BorderLeftWidth = 1
        Me.lblRow.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblRow.BackgroundStyle.BorderRightWidth = 1
        Me.lblRow.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblRow.BackgroundStyle.BorderTopWidth = 1
        Me.lblRow.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRow.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblRow.Location = New System.Drawing.Point(229, 7)
        Me.lblRow.Name = "lblRow"
        Me.lblRow.Size = New System.Drawing.Size(34, 23)
        Me.lblRow.TabIndex = 3
        Me.lblRow.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'InDateLabel
        '
        Me.InDateLabel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.InDateLabel.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InDateLabel.BackgroundStyle.BorderBottomWidth = 1
        Me.InDateLabel.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.InDateLabel.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InDateLabel.BackgroundStyle.BorderLeftWidth = 1
        Me.InDateLabel.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InDateLabel.BackgroundStyle.BorderRightWidth = 1
        Me.InDateLabel.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.InDateLabel.BackgroundStyle.BorderTopWidth = 1
        Me.InDateLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.InDateLabel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.InDateLabel.Location = New System.Drawing.Point(98, 36)
        Me.InDateLabel.Name = "InDateLabel"
        Me.InDateLabel.Size = New System.Drawing.Size(165, 23)
        Me.InDateLabel.TabIndex = 5
        Me.InDateLabel.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(17, 36)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(75, 23)
        Me.LabelX5.TabIndex = 4
        Me.LabelX5.Text = "입고일자"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblBloodType
        '
        Me.lblBloodType.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblBloodType.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBloodType.BackgroundStyle.BorderBottomWidth = 1
        Me.lblBloodType.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblBloodType.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBloodType.BackgroundStyle.BorderLeftWidth = 1
        Me.lblBloodType.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBloodType.BackgroundStyle.BorderRightWidth = 1
        Me.lblBloodType.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblBloodType.BackgroundStyle.BorderTopWidth = 1
        Me.lblBloodType.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblBloodType.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBloodType.Location = New System.Drawing.Point(98, 65)
        Me.lblBloodType.Name = "lblBloodType"
        Me.lblBloodType.Size = New System.Drawing.Size(49, 23)
        Me.lblBloodType.TabIndex = 7
        Me.lblBloodType.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(17, 65)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(75, 23)
        Me.LabelX7.TabIndex = 6
        Me.LabelX7.Text = "혈액종류"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblTypeMyung
        '
        Me.lblTypeMyung.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblTypeMyung.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTypeMyung.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTypeMyung.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblTypeMyung.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTypeMyung.BackgroundStyle.BorderLeftWidth = 1
        Me.lblTypeMyung.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTypeMyung.BackgroundStyle.BorderRightWidth = 1
        Me.lblTypeMyung.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTypeMyung.BackgroundStyle.BorderTopWidth = 1
        Me.lblTypeMyung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTypeMyung.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTypeMyung.Location = New System.Drawing.Point(153, 65)
        Me.lblTypeMyung.Name = "lblTypeMyung"
        Me.lblTypeMyung.Size = New System.Drawing.Size(169, 23)
        Me.lblTypeMyung.TabIndex = 8
        Me.lblTypeMyung.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX9
        '
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(17, 94)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(75, 23)
        Me.LabelX9.TabIndex = 9
        Me.LabelX9.Text = "용량"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblUnit
        '
        Me.lblUnit.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblUnit.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblUnit.BackgroundStyle.BorderBottomWidth = 1
        Me.lblUnit.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblUnit.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblUnit.BackgroundStyle.BorderLeftWidth = 1
        Me.lblUnit.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblUnit.BackgroundStyle.BorderRightWidth = 1
        Me.lblUnit.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblUnit.BackgroundStyle.BorderTopWidth = 1
        Me.lblUnit.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblUnit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblUnit.Location = New System.Drawing.Point(98, 94)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(35, 23)
        Me.lblUnit.TabIndex = 10
        Me.lblUnit.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblDanwi
        '
        Me.lblDanwi.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblDanwi.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblDanwi.BackgroundStyle.BorderBottomWidth = 1
        Me.lblDanwi.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblDanwi.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblDanwi.BackgroundStyle.BorderLeftWidth = 1
        Me.lblDanwi.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblDanwi.BackgroundStyle.BorderRightWidth = 1
        Me.lblDanwi.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblDanwi.BackgroundStyle.BorderTopWidth = 1
        Me.lblDanwi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDanwi.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblDanwi.Location = New System.Drawing.Point(195, 94)
        Me.lblDanwi.Name = "lblDanwi"
        Me.lblDanwi.Size = New System.Drawing.Size(35, 23)
        Me.lblDanwi.TabIndex = 12
        Me.lblDanwi.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(139, 94)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(50, 23)
        Me.LabelX12.TabIndex = 11
        Me.LabelX12.Text = "단위"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblABORhTyping
        '
        Me.lblABORhTyping.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblABORhTyping.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblABORhTyping.BackgroundStyle.BorderBottomWidth = 1
        Me.lblABORhTyping.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblABORhTyping.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblABORhTyping.BackgroundStyle.BorderLeftWidth = 1
        Me.lblABORhTyping.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblABORhTyping.BackgroundStyle.BorderRightWidth = 1
        Me.lblABORhTyping.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblABORhTyping.BackgroundStyle.BorderTopWidth = 1
        Me.lblABORhTyping.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblABORhTyping.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblABORhTyping.Location = New System.Drawing.Point(98, 123)
        Me.lblABORhTyping.Name = "lblABORhTyping"
        Me.lblABORhTyping.Size = New System.Drawing.Size(35, 23)
        Me.lblABORhTyping.TabIndex = 14
        Me.lblABORhTyping.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(17, 123)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(75, 23)
        Me.LabelX14.TabIndex = 13
        Me.LabelX14.Text = "혈액형"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblValidYmd
        '
        Me.lblValidYmd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblValidYmd.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblValidYmd.BackgroundStyle.BorderBottomWidth = 1
        Me.lblValidYmd.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblValidYmd.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblValidYmd.BackgroundStyle.BorderLeftWidth = 1
        Me.lblValidYmd.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblValidYmd.BackgroundStyle.BorderRightWidth = 1
        Me.lblValidYmd.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblValidYmd.BackgroundStyle.BorderTopWidth = 1
        Me.lblValidYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblValidYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblValidYmd.Location = New System.Drawing.Point(98, 152)
        Me.lblValidYmd.Name = "lblValidYmd"
        Me.lblValidYmd.Size = New System.Drawing.Size(115, 23)
        Me.lblValidYmd.TabIndex = 16
        Me.lblValidYmd.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX16
        '
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX16.Location = New System.Drawing.Point(17, 152)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(75, 23)
        Me.LabelX16.TabIndex = 15
        Me.LabelX16.Text = "유효기간"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX17
        '
        '
        '
        '
        Me.LabelX17.BackgroundStyle.BackColor = System.Drawing.Color.Blue
        Me.LabelX17.BackgroundStyle.BackColor2 = System.Drawing.Color.White
        Me.LabelX17.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX17.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.LabelX17.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX17.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX17.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Location = New System.Drawing.Point(5, 181)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(402, 10)
        Me.LabelX17.TabIndex = 17
        '
        'LabelX18
        '
        '
        '
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(17, 225)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(75, 22)
        Me.LabelX18.TabIndex = 18
        Me.LabelX18.Text = "출고일자"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX19
        '
        '
        '
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX19.Location = New System.Drawing.Point(17, 197)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(75, 22)
        Me.LabelX19.TabIndex = 20
        Me.LabelX19.Text = "검사일자"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX20
        '
        '
        '
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX20.Location = New System.Drawing.Point(17, 253)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(75, 22)
        Me.LabelX20.TabIndex = 23
        Me.LabelX20.Text = "검사자"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX21
        '
        '
        '
        '
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX21.Location = New System.Drawing.Point(17, 283)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(75, 22)
        Me.LabelX21.TabIndex = 24
        Me.LabelX21.Text = "출고자"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX22
        '
        '
        '
        '
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(17, 311)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(75, 22)
        Me.LabelX22.TabIndex = 25
        Me.LabelX22.Text = "수령인"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbTester
        '
        Me.cmbTester.DisplayMember = "Text"
        Me.cmbTester.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTester.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbTester.FormattingEnabled = True
        Me.cmbTester.ItemHeight = 17
        Me.cmbTester.Location = New System.Drawing.Point(98, 253)
        Me.cmbTester.Name = "cmbTester"
        Me.cmbTester.Size = New System.Drawing.Size(143, 23)
        Me.cmbTester.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbTester.TabIndex = 26
        '
        'cmbOuter
        '
        Me.cmbOuter.DisplayMember = "Text"
        Me.cmbOuter.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOuter.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbOuter.FormattingEnabled = True
        Me.cmbOuter.ItemHeight = 17
        Me.cmbOuter.Location = New System.Drawing.Point(98, 282)
        Me.cmbOuter.Name = "cmbOuter"
        Me.cmbOuter.Size = New System.Drawing.Size(143, 23)
        Me.cmbOuter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbOuter.TabIndex = 27
        '
        'txtAccepter
        '
        '
        '
        '
        Me.txtAccepter.Border.Class = "TextBoxBorder"
        Me.txtAccepter.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAccepter.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAccepter.Location = New System.Drawing.Point(98, 311)
        Me.txtAccepter.Name = "txtAccepter"
        Me.txtAccepter.PreventEnterBeep = True
        Me.txtAccepter.Size = New System.Drawing.Size(143, 22)
        Me.txtAccepter.TabIndex = 28
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.cmdCancel.Location = New System.Drawing.Point(348, 48)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(59, 44)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 215
        Me.cmdCancel.Text = "취 소&C"
        '
        'cmdOk
        '
        Me.cmdOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdOk.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdOk.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdOk.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.cmdOk.Location = New System.Drawing.Point(348, 3)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdOk.Size = New System.Drawing.Size(59, 44)
        Me.cmdOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdOk.Symbol = ChrW(&HF0C7)
        Me.cmdOk.SymbolSize = 15.0!
        Me.cmdOk.TabIndex = 214
        Me.cmdOk.Text = "확 인&O"
        '
        'txtOutYy
        '
        '
        '
        '
        Me.txtOutYy.Border.Class = "TextBoxBorder"
        Me.txtOutYy.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOutYy.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutYy.Location = New System.Drawing.Point(98, 225)
        Me.txtOutYy.Name = "txtOutYy"
        Me.txtOutYy.PreventEnterBeep = True
        Me.txtOutYy.Size = New System.Drawing.Size(49, 22)
        Me.txtOutYy.TabIndex = 217
        '
        'txtTsYy
        '
        '
        '
        '
        Me.txtTsYy.Border.Class = "TextBoxBorder"
        Me.txtTsYy.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTsYy.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTsYy.Location = New System.Drawing.Point(98, 197)
        Me.txtTsYy.Name = "txtTsYy"
        Me.txtTsYy.PreventEnterBeep = True
        Me.txtTsYy.Size = New System.Drawing.Size(49, 22)
        Me.txtTsYy.TabIndex = 218
        '
        'txtOutMm
        '
        '
        '
        '
        Me.txtOutMm.Border.Class = "TextBoxBorder"
        Me.txtOutMm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOutMm.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutMm.Location = New System.Drawing.Point(159, 225)
        Me.txtOutMm.Name = "txtOutMm"
        Me.txtOutMm.PreventEnterBeep = True
        Me.txtOutMm.Size = New System.Drawing.Size(35, 22)
        Me.txtOutMm.TabIndex = 219
        '
        'txtTsMm
        '
        '
        '
        '
        Me.txtTsMm.Border.Class = "TextBoxBorder"
        Me.txtTsMm.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTsMm.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTsMm.Location = New System.Drawing.Point(159, 197)
        Me.txtTsMm.Name = "txtTsMm"
        Me.txtTsMm.PreventEnterBeep = True
        Me.txtTsMm.Size = New System.Drawing.Size(35, 22)
        Me.txtTsMm.TabIndex = 220
        '
        'txtOutDd
        '
        '
        '
        '
        Me.txtOutDd.Border.Class = "TextBoxBorder"
        Me.txtOutDd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOutDd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutDd.Location = New System.Drawing.Point(206, 225)
        Me.txtOutDd.Name = "txtOutDd"
        Me.txtOutDd.PreventEnterBeep = True
        Me.txtOutDd.Size = New System.Drawing.Size(35, 22)
        Me.txtOutDd.TabIndex = 221
        '
        'txtTsDd
        '
        '
        '
        '
        Me.txtTsDd.Border.Class = "TextBoxBorder"
        Me.txtTsDd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTsDd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTsDd.Location = New System.Drawing.Point(206, 197)
        Me.txtTsDd.Name = "txtTsDd"
        Me.txtTsDd.PreventEnterBeep = True
        Me.txtTsDd.Size = New System.Drawing.Size(35, 22)
        Me.txtTsDd.TabIndex = 222
        '
        'txtTsHh
        '
        '
        '
        '
        Me.txtTsHh.Border.Class = "TextBoxBorder"
        Me.txtTsHh.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTsHh.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTsHh.Location = New System.Drawing.Point(252, 197)
        Me.txtTsHh.Name = "txtTsHh"
        Me.txtTsHh.PreventEnterBeep = True
        Me.txtTsHh.Size = New System.Drawing.Size(35, 22)
        Me.txtTsHh.TabIndex = 223
        '
        'txtTsMin
        '
        '
        '
        '
        Me.txtTsMin.Border.Class = "TextBoxBorder"
        Me.txtTsMin.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTsMin.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTsMin.Location = New System.Drawing.Point(299, 197)
        Me.txtTsMin.Name = "txtTsMin"
        Me.txtTsMin.PreventEnterBeep = True
        Me.txtTsMin.Size = New System.Drawing.Size(35, 22)
        Me.txtTsMin.TabIndex = 224
        '
        'txtTsSs
        '
        '
        '
        '
        Me.txtTsSs.Border.Class = "TextBoxBorder"
        Me.txtTsSs.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTsSs.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTsSs.Location = New System.Drawing.Point(346, 197)
        Me.txtTsSs.Name = "txtTsSs"
        Me.txtTsSs.PreventEnterBeep = True
        Me.txtTsSs.Size = New System.Drawing.Size(35, 22)
        Me.txtTsSs.TabIndex = 225
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(148, 225)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(10, 22)
        Me.LabelX2.TabIndex = 226
        Me.LabelX2.Text = "―"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(195, 225)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(10, 22)
        Me.LabelX3.TabIndex = 227
        Me.LabelX3.Text = "―"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(195, 197)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(10, 22)
        Me.LabelX4.TabIndex = 229
        Me.LabelX4.Text = "―"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(148, 197)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(10, 22)
        Me.LabelX6.TabIndex = 228
        Me.LabelX6.Text = "―"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(335, 197)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(10, 22)
        Me.LabelX8.TabIndex = 231
        Me.LabelX8.Text = "ː"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX10
        '
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(288, 197)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(10, 22)
        Me.LabelX10.TabIndex = 230
        Me.LabelX10.Text = "ː"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(335, 225)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(10, 22)
        Me.LabelX11.TabIndex = 236
        Me.LabelX11.Text = "ː"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX13
        '
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.Location = New System.Drawing.Point(288, 225)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(10, 22)
        Me.LabelX13.TabIndex = 235
        Me.LabelX13.Text = "ː"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtOutSs
        '
        '
        '
        '
        Me.txtOutSs.Border.Class = "TextBoxBorder"
        Me.txtOutSs.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOutSs.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutSs.Location = New System.Drawing.Point(346, 225)
        Me.txtOutSs.Name = "txtOutSs"
        Me.txtOutSs.PreventEnterBeep = True
        Me.txtOutSs.Size = New System.Drawing.Size(35, 22)
        Me.txtOutSs.TabIndex = 234
        '
        'txtOutMin
        '
        '
        '
        '
        Me.txtOutMin.Border.Class = "TextBoxBorder"
        Me.txtOutMin.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOutMin.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutMin.Location = New System.Drawing.Point(299, 225)
        Me.txtOutMin.Name = "txtOutMin"
        Me.txtOutMin.PreventEnterBeep = True
        Me.txtOutMin.Size = New System.Drawing.Size(35, 22)
        Me.txtOutMin.TabIndex = 233
        '
        'txtOutHh
        '
        '
        '
        '
        Me.txtOutHh.Border.Class = "TextBoxBorder"
        Me.txtOutHh.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOutHh.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtOutHh.Location = New System.Drawing.Point(252, 225)
        Me.txtOutHh.Name = "txtOutHh"
        Me.txtOutHh.PreventEnterBeep = True
        Me.txtOutHh.Size = New System.Drawing.Size(35, 22)
        Me.txtOutHh.TabIndex = 232
        '
        'FrmBloodTest
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(412, 340)
        Me.Controls.Add(Me.LabelX11)
        Me.Controls.Add(Me.LabelX13)
        Me.Controls.Add(Me.txtOutSs)
        Me.Controls.Add(Me.txtOutMin)
        Me.Controls.Add(Me.txtOutHh)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.LabelX10)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txtTsSs)
        Me.Controls.Add(Me.txtTsMin)
        Me.Controls.Add(Me.txtTsHh)
        Me.Controls.Add(Me.txtTsDd)
        Me.Controls.Add(Me.txtOutDd)
        Me.Controls.Add(Me.txtTsMm)
        Me.Controls.Add(Me.txtOutMm)
        Me.Controls.Add(Me.txtTsYy)
        Me.Controls.Add(Me.txtOutYy)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.txtAccepter)
        Me.Controls.Add(Me.cmbOuter)
        Me.Controls.Add(Me.cmbTester)
        Me.Controls.Add(Me.LabelX22)
        Me.Controls.Add(Me.LabelX21)
        Me.Controls.Add(Me.LabelX20)
        Me.Controls.Add(Me.LabelX19)
        Me.Controls.Add(Me.LabelX18)
        Me.Controls.Add(Me.LabelX17)
        Me.Controls.Add(Me.lblValidYmd)
        Me.Controls.Add(Me.LabelX16)
        Me.Controls.Add(Me.lblABORhTyping)
        Me.Controls.Add(Me.LabelX14)
        Me.Controls.Add(Me.lblDanwi)
        Me.Controls.Add(Me.LabelX12)
        Me.Controls.Add(Me.lblUnit)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.lblTypeMyung)
        Me.Controls.Add(Me.lblBloodType)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.InDateLabel)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.lblRow)
        Me.Controls.Add(Me.lblBloodID)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmBloodTest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "혈액검사"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblBloodID As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRow As DevComponents.DotNetBar.LabelX
    Friend WithEvents InDateLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblBloodType As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTypeMyung As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblUnit As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDanwi As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblABORhTyping As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblValidYmd As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbTester As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbOuter As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtAccepter As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTsSs As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTsMin As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTsHh As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTsDd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOutDd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTsMm As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOutMm As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTsYy As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOutYy As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtOutSs As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOutMin As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOutHh As DevComponents.DotNetBar.Controls.TextBoxX
End Class
