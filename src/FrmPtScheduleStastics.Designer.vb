<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPtScheduleStastics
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPtScheduleStastics))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.optType1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optType = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.optIndex1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optIndex = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmdPrinter = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdStart = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmbWeibgu = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbCenter = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmbOperator = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cmbBase = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.optProcess3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optProcess2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optProcess1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optProcess = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.sprSchedule = New FarPoint.Win.Spread.FpSpread()
        Me.sprSchedule_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.TongGraph1 = New cspControls.TongGraph()
        Me.cmbValue = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSchedule_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.optType1)
        Me.PanelEx3.Controls.Add(Me.optType)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx3.Location = New System.Drawing.Point(493, 49)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(157, 24)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 9
        '
        'optType1
        '
        Me.optType1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optType1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optType1.Location = New System.Drawing.Point(89, 3)
        Me.optType1.Name = "optType1"
        Me.optType1.Size = New System.Drawing.Size(65, 19)
        Me.optType1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optType1.TabIndex = 10
        Me.optType1.Text = "분류별"
        '
        'optType
        '
        Me.optType.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optType.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optType.Checked = True
        Me.optType.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optType.CheckValue = "Y"
        Me.optType.Location = New System.Drawing.Point(3, 3)
        Me.optType.Name = "optType"
        Me.optType.Size = New System.Drawing.Size(80, 19)
        Me.optType.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optType.TabIndex = 9
        Me.optType.Text = "담당자별"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.optIndex1)
        Me.PanelEx2.Controls.Add(Me.optIndex)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx2.Location = New System.Drawing.Point(493, 24)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(157, 24)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 9
        '
        'optIndex1
        '
        Me.optIndex1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optIndex1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optIndex1.Location = New System.Drawing.Point(89, 3)
        Me.optIndex1.Name = "optIndex1"
        Me.optIndex1.Size = New System.Drawing.Size(50, 19)
        Me.optIndex1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optIndex1.TabIndex = 10
        Me.optIndex1.Text = "월별"
        '
        'optIndex
        '
        Me.optIndex.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optIndex.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optIndex.Checked = True
        Me.optIndex.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optIndex.CheckValue = "Y"
        Me.optIndex.Location = New System.Drawing.Point(3, 3)
        Me.optIndex.Name = "optIndex"
        Me.optIndex.Size = New System.Drawing.Size(65, 19)
        Me.optIndex.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optIndex.TabIndex = 9
        Me.optIndex.Text = "일자별"
        '
        'cmdPrinter
        '
        Me.cmdPrinter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrinter.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdPrinter.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrinter.Location = New System.Drawing.Point(1148, 2)
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrinter.Size = New System.Drawing.Size(65, 35)
        Me.cmdPrinter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrinter.Symbol = ChrW(&HF013)
        Me.cmdPrinter.SymbolSize = 15.0!
        Me.cmdPrinter.TabIndex = 154
        Me.cmdPrinter.Text = "설정"
        '
        'cmdExcel
        '
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(1082, 2)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExcel.Size = New System.Drawing.Size(65, 35)
        Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExcel.Symbol = ChrW(&HF022)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 153
        Me.cmdExcel.Text = "엑셀"
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdStart.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdStart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(950, 2)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdStart.Size = New System.Drawing.Size(65, 35)
        Me.cmdStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdStart.Symbol = ChrW(&HF01D)
        Me.cmdStart.SymbolSize = 15.0!
        Me.cmdStart.TabIndex = 152
        Me.cmdStart.Text = "조회"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(1016, 2)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(65, 35)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 150
        Me.cmdPrint.Text = "출력"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1214, 2)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(65, 35)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 151
        Me.cmdExit.Text = "종료"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(5, 71)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(50, 23)
        Me.LabelX1.TabIndex = 5
        Me.LabelX1.Text = "외/입"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbWeibgu
        '
        Me.cmbWeibgu.DisplayMember = "Text"
        Me.cmbWeibgu.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWeibgu.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbWeibgu.FormattingEnabled = True
        Me.cmbWeibgu.ItemHeight = 17
        Me.cmbWeibgu.Location = New System.Drawing.Point(31, 26)
        Me.cmbWeibgu.Name = "cmbWeibgu"
        Me.cmbWeibgu.Size = New System.Drawing.Size(77, 23)
        Me.cmbWeibgu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbWeibgu.TabIndex = 6
        '
        'cmbCenter
        '
        Me.cmbCenter.DisplayMember = "Text"
        Me.cmbCenter.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCenter.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbCenter.FormattingEnabled = True
        Me.cmbCenter.ItemHeight = 17
        Me.cmbCenter.Location = New System.Drawing.Point(156, 26)
        Me.cmbCenter.Name = "cmbCenter"
        Me.cmbCenter.Size = New System.Drawing.Size(109, 23)
        Me.cmbCenter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbCenter.TabIndex = 8
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(117, 26)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(45, 23)
        Me.LabelX2.TabIndex = 7
        Me.LabelX2.Text = "센터"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbOperator
        '
        Me.cmbOperator.DisplayMember = "Text"
        Me.cmbOperator.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbOperator.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbOperator.FormattingEnabled = True
        Me.cmbOperator.ItemHeight = 17
        Me.cmbOperator.Location = New System.Drawing.Point(312, 26)
        Me.cmbOperator.Name = "cmbOperator"
        Me.cmbOperator.Size = New System.Drawing.Size(166, 23)
        Me.cmbOperator.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbOperator.TabIndex = 10
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(271, 26)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(45, 23)
        Me.LabelX3.TabIndex = 9
        Me.LabelX3.Text = "담당"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbBase
        '
        Me.cmbBase.DisplayMember = "Text"
        Me.cmbBase.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBase.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBase.FormattingEnabled = True
        Me.cmbBase.ItemHeight = 17
        Me.cmbBase.Location = New System.Drawing.Point(312, 51)
        Me.cmbBase.Name = "cmbBase"
        Me.cmbBase.Size = New System.Drawing.Size(166, 23)
        Me.cmbBase.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBase.TabIndex = 12
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(271, 51)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(45, 23)
        Me.LabelX4.TabIndex = 11
        Me.LabelX4.Text = "분류"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.optProcess3)
        Me.PanelEx4.Controls.Add(Me.optProcess2)
        Me.PanelEx4.Controls.Add(Me.optProcess1)
        Me.PanelEx4.Controls.Add(Me.optProcess)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx4.Location = New System.Drawing.Point(667, 42)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(254, 29)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 16
        '
        'optProcess3
        '
        Me.optProcess3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess3.Location = New System.Drawing.Point(201, 3)
        Me.optProcess3.Name = "optProcess3"
        Me.optProcess3.Size = New System.Drawing.Size(50, 23)
        Me.optProcess3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optProcess3.TabIndex = 12
        Me.optProcess3.Text = "전체"
        '
        'optProcess2
        '
        Me.optProcess2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess2.Location = New System.Drawing.Point(130, 3)
        Me.optProcess2.Name = "optProcess2"
        Me.optProcess2.Size = New System.Drawing.Size(65, 23)
        Me.optProcess2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optProcess2.TabIndex = 11
        Me.optProcess2.Text = "미치료"
        '
        'optProcess1
        '
        Me.optProcess1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess1.Checked = True
        Me.optProcess1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optProcess1.CheckValue = "Y"
        Me.optProcess1.Location = New System.Drawing.Point(74, 3)
        Me.optProcess1.Name = "optProcess1"
        Me.optProcess1.Size = New System.Drawing.Size(50, 23)
        Me.optProcess1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optProcess1.TabIndex = 10
        Me.optProcess1.Text = "치료"
        '
        'optProcess
        '
        Me.optProcess.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optProcess.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optProcess.Location = New System.Drawing.Point(3, 3)
        Me.optProcess.Name = "optProcess"
        Me.optProcess.Size = New System.Drawing.Size(65, 23)
        Me.optProcess.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optProcess.TabIndex = 9
        Me.optProcess.Text = "미처리"
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(927, 49)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(36, 23)
        Me.LabelX5.TabIndex = 17
        Me.LabelX5.Text = "시작"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dtpSymd
        '
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(963, 49)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemSeparator
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(131, 22)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpSymd.TabIndex = 18
        Me.dtpSymd.Value = New Date(2017, 5, 1, 16, 35, 9, 0)
        '
        'dtpEymd
        '
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(1130, 49)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemSeparator
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(131, 22)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEymd.TabIndex = 19
        Me.dtpEymd.Value = New Date(2017, 5, 1, 16, 35, 9, 0)
        '
        'sprSchedule
        '
        Me.sprSchedule.AccessibleDescription = ""
        Me.sprSchedule.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprSchedule.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSchedule.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSchedule.HorizontalScrollBar.Name = ""
        Me.sprSchedule.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprSchedule.Location = New System.Drawing.Point(5, 158)
        Me.sprSchedule.Name = "sprSchedule"
        Me.sprSchedule.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSchedule_Sheet1})
        Me.sprSchedule.Size = New System.Drawing.Size(1270, 569)
        Me.sprSchedule.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprSchedule.TabIndex = 20
        '
        'sprSchedule_Sheet1
        '
        Me.sprSchedule_Sheet1.Reset()
        Me.sprSchedule_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSchedule_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSchedule_Sheet1.ColumnCount = 35
        Me.sprSchedule_Sheet1.RowCount = 0
        Me.sprSchedule_Sheet1.ActiveColumnIndex = -1
        Me.sprSchedule_Sheet1.ActiveRowIndex = -1
        Me.sprSchedule_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSchedule_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "담당자"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "분류"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "종류"
        Me.sprSchedule_Sheet1.ColumnHeader.Cells.Get(0, 34).Value = "합계"
        Me.sprSchedule_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSchedule_Sheet1.Columns.Get(0).Label = "담당자"
        Me.sprSchedule_Sheet1.Columns.Get(0).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprSchedule_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSchedule_Sheet1.Columns.Get(1).Label = "분류"
        Me.sprSchedule_Sheet1.Columns.Get(1).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(1).Width = 100.0!
        Me.sprSchedule_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSchedule_Sheet1.Columns.Get(2).Label = "종류"
        Me.sprSchedule_Sheet1.Columns.Get(2).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(2).Width = 100.0!
        Me.sprSchedule_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(3).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(3).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(4).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(4).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(5).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(5).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(6).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(6).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(7).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(7).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(8).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(8).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(9).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(9).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(10).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(10).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(11).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(11).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(12).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(12).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(13).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(13).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(14).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(14).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(15).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(15).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(16).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(16).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(17).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(17).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(18).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(18).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(19).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(19).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(20).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(20).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(21).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(21).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(22).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(22).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(23).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(23).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(24).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(24).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(25).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(25).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(26).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(26).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(27).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(27).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(28).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(28).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(29).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(29).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(30).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(30).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(31).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(31).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(32).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(32).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(32).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(32).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(33).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(33).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(33).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(33).Width = 50.0!
        Me.sprSchedule_Sheet1.Columns.Get(34).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSchedule_Sheet1.Columns.Get(34).Label = "합계"
        Me.sprSchedule_Sheet1.Columns.Get(34).Locked = True
        Me.sprSchedule_Sheet1.Columns.Get(34).Tag = "합계"
        Me.sprSchedule_Sheet1.Columns.Get(34).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Columns.Get(34).Width = 70.0!
        Me.sprSchedule_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.DefaultStyle.Locked = False
        Me.sprSchedule_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSchedule_Sheet1.Protect = True
        Me.sprSchedule_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSchedule_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.RowHeader.Visible = False
        Me.sprSchedule_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSchedule_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSchedule_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSchedule_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSchedule_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSchedule_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSchedule_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Location = New System.Drawing.Point(5, 729)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1270, 23)
        Me.Bar.TabIndex = 21
        Me.Bar.Text = "ProgressBarX1"
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(1094, 49)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(35, 22)
        Me.LabelX6.TabIndex = 164
        Me.LabelX6.Text = "종료"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'UserResizeControl1
        '
        Me.UserResizeControl1._Combobox_DropDownWidth = False
        Me.UserResizeControl1._MaxLength_Replace_ToByte = False
        Me.UserResizeControl1._SelectAllOption = False
        Me.UserResizeControl1._Spread_DropDownWidth = False
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(1280, 755)
        Me.UserResizeControl1.TabIndex = 174
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(1280, 755)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'TongGraph1
        '
        Me.TongGraph1.BackColor = System.Drawing.Color.Transparent
        Me.TongGraph1.Location = New System.Drawing.Point(12, 90)
        Me.TongGraph1.Name = "TongGraph1"
        Me.TongGraph1.SharedChkChecked = False
        Me.TongGraph1.SharedCmbGubun = ""
        Me.TongGraph1.SharedCmbGubunVisible = True
        Me.TongGraph1.SharedCmbOptionTxt = ""
        Me.TongGraph1.SharedCmbOptionVisible = True
        Me.TongGraph1.SharedCmbTxt = ""
        Me.TongGraph1.SharedCmkTxt = ""
        Me.TongGraph1.SharedCmkVisible = True
        Me.TongGraph1.SharedTxt = ""
        Me.TongGraph1.Size = New System.Drawing.Size(384, 65)
        Me.TongGraph1.TabIndex = 175
        '
        'cmbValue
        '
        Me.cmbValue.DisplayMember = "Text"
        Me.cmbValue.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbValue.FormattingEnabled = True
        Me.cmbValue.ItemHeight = 15
        Me.cmbValue.Location = New System.Drawing.Point(141, 119)
        Me.cmbValue.Name = "cmbValue"
        Me.cmbValue.Size = New System.Drawing.Size(121, 21)
        Me.cmbValue.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbValue.TabIndex = 186
        '
        'FrmPtScheduleStastics
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 755)
        Me.Controls.Add(Me.cmbValue)
        Me.Controls.Add(Me.TongGraph1)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.cmdPrinter)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.cmdExcel)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.sprSchedule)
        Me.Controls.Add(Me.dtpEymd)
        Me.Controls.Add(Me.dtpSymd)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.PanelEx4)
        Me.Controls.Add(Me.cmbBase)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.cmbOperator)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.cmbCenter)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.cmbWeibgu)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmPtScheduleStastics"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "물리치료스케줄통계"
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSchedule_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents cmdPrinter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents optType1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optType As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents optIndex1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optIndex As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbCenter As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbOperator As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbBase As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents optProcess3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents sprSchedule As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSchedule_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents TongGraph1 As cspControls.TongGraph
    Friend WithEvents cmbValue As DevComponents.DotNetBar.Controls.ComboBoxEx
End Class
