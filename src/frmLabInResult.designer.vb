Partial Class frmLabInResult
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLabInResult))
        Me.pnlTop = New DevComponents.DotNetBar.PanelEx()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnAllSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExcel = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtPosition = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPosition = New DevComponents.DotNetBar.LabelX()
        Me.txtRack = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblRack = New DevComponents.DotNetBar.LabelX()
        Me.txtLinkNO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.sprEqList = New FarPoint.Win.Spread.FpSpread()
        Me.sprEqList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.stabResult = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSort = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.optWe = New System.Windows.Forms.RadioButton()
        Me.optWeibALL = New System.Windows.Forms.RadioButton()
        Me.optIb = New System.Windows.Forms.RadioButton()
        Me.cmbTerm = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.dtiYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtSampleNO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJinchal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtJinchalMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBirth = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.cmbTester = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtKwamok = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtKwamokMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txtTestYmd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtByungsil = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtYuhyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtChamgo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.sprInResult = New FarPoint.Win.Spread.FpSpread()
        Me.sprInResult_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlTop.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.sprEqList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprEqList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stabResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.sprInResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprInResult_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTop.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.pnlTop.Controls.Add(Me.btnCancel)
        Me.pnlTop.Controls.Add(Me.cmdExit)
        Me.pnlTop.Controls.Add(Me.btnSave)
        Me.pnlTop.Controls.Add(Me.btnAllSave)
        Me.pnlTop.Controls.Add(Me.cmdPrint)
        Me.pnlTop.Controls.Add(Me.cmdExcel)
        Me.pnlTop.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1088, 38)
        '
        '
        '
        Me.pnlTop.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlTop.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlTop.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlTop.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTop.Style.Font = New System.Drawing.Font("돋움", 14.0!, System.Drawing.FontStyle.Bold)
        Me.pnlTop.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlTop.Style.GradientAngle = 90
        Me.pnlTop.Style.MarginLeft = 10
        Me.pnlTop.TabIndex = 88
        Me.pnlTop.Text = "검사종류결과입력"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.btnCancel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(798, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnCancel.Size = New System.Drawing.Size(68, 31)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnCancel.Symbol = ChrW(&HF01E)
        Me.btnCancel.SymbolSize = 15.0!
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "취소"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1011, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(68, 31)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.SubItemsExpandWidth = 15
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 8
        Me.cmdExit.Text = "종료"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.btnSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSave.Location = New System.Drawing.Point(727, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSave.Size = New System.Drawing.Size(68, 31)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 15.0!
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "일부" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "완료"
        '
        'btnAllSave
        '
        Me.btnAllSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAllSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.btnAllSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnAllSave.Location = New System.Drawing.Point(656, 3)
        Me.btnAllSave.Name = "btnAllSave"
        Me.btnAllSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnAllSave.Size = New System.Drawing.Size(68, 31)
        Me.btnAllSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnAllSave.Symbol = ChrW(&HF0C7)
        Me.btnAllSave.SymbolColor = System.Drawing.Color.Blue
        Me.btnAllSave.SymbolSize = 15.0!
        Me.btnAllSave.TabIndex = 6
        Me.btnAllSave.Text = "완료"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(869, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdPrint.Size = New System.Drawing.Size(68, 31)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdPrint.Symbol = ChrW(&HF02F)
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 9
        Me.cmdPrint.Text = "출력"
        '
        'cmdExcel
        '
        Me.cmdExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2010WithBackground
        Me.cmdExcel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(940, 3)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExcel.Size = New System.Drawing.Size(68, 31)
        Me.cmdExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExcel.Symbol = ChrW(&HF022)
        Me.cmdExcel.SymbolSize = 15.0!
        Me.cmdExcel.TabIndex = 10
        Me.cmdExcel.Text = "엑셀"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.sprList)
        Me.Panel1.Controls.Add(Me.Splitter2)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.stabResult)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(408, 785)
        Me.Panel1.TabIndex = 92
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0, "
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprList.Location = New System.Drawing.Point(0, 92)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(408, 437)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 5
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 19
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Age"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "생년월일"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "외/입"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "진"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "사"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "구분"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "세부"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "Username"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "채혈자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "ErChk"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "gdAuto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "BarNO"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprList_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprList_Sheet1.Columns.Get(2).Label = "유형"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(3).Label = "수진자"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 50.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprList_Sheet1.Columns.Get(4).Label = "성별"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprList_Sheet1.Columns.Get(5).Label = "Age"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprList_Sheet1.Columns.Get(6).Label = "생년월일"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprList_Sheet1.Columns.Get(7).Label = "외/입"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 45.0!
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprList_Sheet1.Columns.Get(8).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprList_Sheet1.Columns.Get(9).Label = "진"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Width = 25.0!
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprList_Sheet1.Columns.Get(10).Label = "사"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 25.0!
        Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprList_Sheet1.Columns.Get(11).Label = "구분"
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprList_Sheet1.Columns.Get(12).Label = "세부"
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(13).Label = "Username"
        Me.sprList_Sheet1.Columns.Get(13).Locked = True
        Me.sprList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(13).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprList_Sheet1.Columns.Get(14).Label = "일자"
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        Me.sprList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(15).Label = "채혈자"
        Me.sprList_Sheet1.Columns.Get(15).Locked = True
        Me.sprList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(15).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(16).Label = "ErChk"
        Me.sprList_Sheet1.Columns.Get(16).Locked = True
        Me.sprList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(17).Label = "gdAuto"
        Me.sprList_Sheet1.Columns.Get(17).Locked = True
        Me.sprList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(17).Width = 48.0!
        Me.sprList_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(18).Label = "BarNO"
        Me.sprList_Sheet1.Columns.Get(18).Locked = True
        Me.sprList_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter2.Location = New System.Drawing.Point(0, 529)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(408, 3)
        Me.Splitter2.TabIndex = 4
        Me.Splitter2.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtPosition)
        Me.Panel5.Controls.Add(Me.lblPosition)
        Me.Panel5.Controls.Add(Me.txtRack)
        Me.Panel5.Controls.Add(Me.lblRack)
        Me.Panel5.Controls.Add(Me.txtLinkNO)
        Me.Panel5.Controls.Add(Me.LabelX1)
        Me.Panel5.Controls.Add(Me.sprEqList)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 532)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(408, 253)
        Me.Panel5.TabIndex = 3
        '
        'txtPosition
        '
        Me.txtPosition.Border.Class = "TextBoxBorder"
        Me.txtPosition.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPosition.Location = New System.Drawing.Point(349, 5)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.PreventEnterBeep = True
        Me.txtPosition.Size = New System.Drawing.Size(49, 21)
        Me.txtPosition.TabIndex = 9
        '
        'lblPosition
        '
        '
        '
        '
        Me.lblPosition.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPosition.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblPosition.ForeColor = System.Drawing.Color.Blue
        Me.lblPosition.Location = New System.Drawing.Point(284, 5)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(60, 21)
        Me.lblPosition.TabIndex = 8
        Me.lblPosition.Text = "Position"
        Me.lblPosition.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtRack
        '
        Me.txtRack.Border.Class = "TextBoxBorder"
        Me.txtRack.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtRack.Location = New System.Drawing.Point(229, 5)
        Me.txtRack.Name = "txtRack"
        Me.txtRack.PreventEnterBeep = True
        Me.txtRack.Size = New System.Drawing.Size(49, 21)
        Me.txtRack.TabIndex = 7
        '
        'lblRack
        '
        '
        '
        '
        Me.lblRack.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRack.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblRack.ForeColor = System.Drawing.Color.Blue
        Me.lblRack.Location = New System.Drawing.Point(169, 5)
        Me.lblRack.Name = "lblRack"
        Me.lblRack.Size = New System.Drawing.Size(54, 21)
        Me.lblRack.TabIndex = 6
        Me.lblRack.Text = "Rack"
        Me.lblRack.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtLinkNO
        '
        Me.txtLinkNO.Border.Class = "TextBoxBorder"
        Me.txtLinkNO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLinkNO.Location = New System.Drawing.Point(72, 5)
        Me.txtLinkNO.Name = "txtLinkNO"
        Me.txtLinkNO.PreventEnterBeep = True
        Me.txtLinkNO.Size = New System.Drawing.Size(91, 21)
        Me.txtLinkNO.TabIndex = 5
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Blue
        Me.LabelX1.Location = New System.Drawing.Point(5, 5)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(61, 21)
        Me.LabelX1.TabIndex = 4
        Me.LabelX1.Text = "전송번호"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'sprEqList
        '
        Me.sprEqList.AccessibleDescription = "sprEqList, Sheet1, Row 0, Column 0, "
        Me.sprEqList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.sprEqList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprEqList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprEqList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprEqList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprEqList.Location = New System.Drawing.Point(0, 32)
        Me.sprEqList.Name = "sprEqList"
        Me.sprEqList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprEqList_Sheet1})
        Me.sprEqList.Size = New System.Drawing.Size(408, 221)
        Me.sprEqList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprEqList.TabIndex = 3
        Me.sprEqList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprEqList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprEqList.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprEqList_Sheet1.Reset()
        Me.sprEqList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprEqList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprEqList_Sheet1.ColumnCount = 20
        Me.sprEqList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprEqList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "장비명"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Sample NO"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Link NO"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수진자명"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "장비"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "검체"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "컴퓨터"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "포트"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "사"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "외/입"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "차트번호"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "유"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "진"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "구분"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "세부"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "전송일자"
        Me.sprEqList_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "처방일자"
        Me.sprEqList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprEqList_Sheet1.Columns.Get(0).Label = " "
        Me.sprEqList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprEqList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprEqList_Sheet1.Columns.Get(1).Label = "장비명"
        Me.sprEqList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(1).Width = 2.0!
        Me.sprEqList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(2).Label = "Sample NO"
        Me.sprEqList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(2).Width = 100.0!
        Me.sprEqList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(3).Label = "Link NO"
        Me.sprEqList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprEqList_Sheet1.Columns.Get(4).Label = "수진자명"
        Me.sprEqList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(5).Label = "성"
        Me.sprEqList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprEqList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(6).Label = "나이"
        Me.sprEqList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(6).Width = 30.0!
        Me.sprEqList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprEqList_Sheet1.Columns.Get(7).Label = "장비"
        Me.sprEqList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(7).Width = 2.0!
        Me.sprEqList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprEqList_Sheet1.Columns.Get(8).Label = "검체"
        Me.sprEqList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprEqList_Sheet1.Columns.Get(9).Label = "컴퓨터"
        Me.sprEqList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(10).Label = "포트"
        Me.sprEqList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(10).Width = 40.0!
        Me.sprEqList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(11).Label = "사"
        Me.sprEqList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(11).Width = 25.0!
        Me.sprEqList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(12).Label = "외/입"
        Me.sprEqList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(12).Width = 40.0!
        Me.sprEqList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(13).Label = "차트번호"
        Me.sprEqList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(13).Width = 70.0!
        Me.sprEqList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(14).Label = "유"
        Me.sprEqList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(14).Width = 25.0!
        Me.sprEqList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(15).Label = "진"
        Me.sprEqList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(15).Width = 25.0!
        Me.sprEqList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(16).Label = "구분"
        Me.sprEqList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(16).Width = 40.0!
        Me.sprEqList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(17).Label = "세부"
        Me.sprEqList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(17).Width = 40.0!
        Me.sprEqList_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(18).Label = "전송일자"
        Me.sprEqList_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(18).Width = 75.0!
        Me.sprEqList_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprEqList_Sheet1.Columns.Get(19).Label = "처방일자"
        Me.sprEqList_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprEqList_Sheet1.Columns.Get(19).Width = 75.0!
        Me.sprEqList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.DefaultStyle.Locked = False
        Me.sprEqList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprEqList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprEqList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprEqList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprEqList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprEqList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprEqList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprEqList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'stabResult
        '
        Me.stabResult.AutoSelectAttachedControl = False
        '
        '
        '
        Me.stabResult.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.stabResult.ContainerControlProcessDialogKey = True
        '
        '
        '
        Me.stabResult.ControlBox.CloseBox.Name = ""
        Me.stabResult.ControlBox.MenuBox.Name = ""
        Me.stabResult.ControlBox.MenuBox.Visible = False
        Me.stabResult.ControlBox.Name = ""
        Me.stabResult.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stabResult.ControlBox.MenuBox, Me.stabResult.ControlBox.CloseBox})
        Me.stabResult.Dock = System.Windows.Forms.DockStyle.Top
        Me.stabResult.Location = New System.Drawing.Point(0, 64)
        Me.stabResult.Name = "stabResult"
        Me.stabResult.ReorderTabsEnabled = False
        Me.stabResult.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.stabResult.SelectedTabIndex = 0
        Me.stabResult.Size = New System.Drawing.Size(408, 28)
        Me.stabResult.TabCloseButtonHot = Nothing
        Me.stabResult.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.stabResult.TabIndex = 1
        Me.stabResult.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.stabResult.Text = "SuperTabStrip1"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "결과대기"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "결과완료"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LabelX3)
        Me.Panel2.Controls.Add(Me.LabelX2)
        Me.Panel2.Controls.Add(Me.cmbSort)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.cmbTerm)
        Me.Panel2.Controls.Add(Me.LabelX4)
        Me.Panel2.Controls.Add(Me.dtiYmd)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(408, 64)
        Me.Panel2.TabIndex = 0
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX3.Location = New System.Drawing.Point(225, 33)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(61, 21)
        Me.LabelX3.TabIndex = 14
        Me.LabelX3.Text = "이전검색"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX2.Location = New System.Drawing.Point(12, 33)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(61, 21)
        Me.LabelX2.TabIndex = 13
        Me.LabelX2.Text = "정렬"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbSort
        '
        Me.cmbSort.DisplayMember = "Text"
        Me.cmbSort.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSort.FormattingEnabled = True
        Me.cmbSort.ItemHeight = 16
        Me.cmbSort.Location = New System.Drawing.Point(79, 33)
        Me.cmbSort.Name = "cmbSort"
        Me.cmbSort.Size = New System.Drawing.Size(105, 22)
        Me.cmbSort.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSort.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.optWe)
        Me.Panel3.Controls.Add(Me.optWeibALL)
        Me.Panel3.Controls.Add(Me.optIb)
        Me.Panel3.Location = New System.Drawing.Point(244, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(154, 21)
        Me.Panel3.TabIndex = 1
        '
        'optWe
        '
        Me.optWe.AutoSize = True
        Me.optWe.Location = New System.Drawing.Point(103, 1)
        Me.optWe.Name = "optWe"
        Me.optWe.Size = New System.Drawing.Size(47, 16)
        Me.optWe.TabIndex = 2
        Me.optWe.Text = "외래"
        Me.optWe.UseVisualStyleBackColor = True
        '
        'optWeibALL
        '
        Me.optWeibALL.AutoSize = True
        Me.optWeibALL.Checked = True
        Me.optWeibALL.Location = New System.Drawing.Point(3, 1)
        Me.optWeibALL.Name = "optWeibALL"
        Me.optWeibALL.Size = New System.Drawing.Size(47, 16)
        Me.optWeibALL.TabIndex = 0
        Me.optWeibALL.TabStop = True
        Me.optWeibALL.Text = "전체"
        Me.optWeibALL.UseVisualStyleBackColor = True
        '
        'optIb
        '
        Me.optIb.AutoSize = True
        Me.optIb.Location = New System.Drawing.Point(53, 1)
        Me.optIb.Name = "optIb"
        Me.optIb.Size = New System.Drawing.Size(47, 16)
        Me.optIb.TabIndex = 1
        Me.optIb.Text = "입원"
        Me.optIb.UseVisualStyleBackColor = True
        '
        'cmbTerm
        '
        Me.cmbTerm.DisplayMember = "Text"
        Me.cmbTerm.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTerm.FormattingEnabled = True
        Me.cmbTerm.ItemHeight = 16
        Me.cmbTerm.Location = New System.Drawing.Point(292, 33)
        Me.cmbTerm.Name = "cmbTerm"
        Me.cmbTerm.Size = New System.Drawing.Size(106, 22)
        Me.cmbTerm.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbTerm.TabIndex = 12
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX4.ForeColor = System.Drawing.Color.Blue
        Me.LabelX4.Location = New System.Drawing.Point(12, 6)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(61, 21)
        Me.LabelX4.TabIndex = 5
        Me.LabelX4.Text = "접수일자"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtiYmd
        '
        '
        '
        '
        Me.dtiYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiYmd.ButtonDropDown.Visible = True
        Me.dtiYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiYmd.IsPopupCalendarOpen = False
        Me.dtiYmd.Location = New System.Drawing.Point(79, 6)
        '
        '
        '
        Me.dtiYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.DisplayMonth = New Date(2018, 5, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtiYmd.Name = "dtiYmd"
        Me.dtiYmd.Size = New System.Drawing.Size(138, 21)
        Me.dtiYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiYmd.TabIndex = 9
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Splitter1.Location = New System.Drawing.Point(408, 38)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 785)
        Me.Splitter1.TabIndex = 93
        Me.Splitter1.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtSampleNO)
        Me.Panel6.Controls.Add(Me.txtJinchal)
        Me.Panel6.Controls.Add(Me.txtJinchalMyung)
        Me.Panel6.Controls.Add(Me.txtBirth)
        Me.Panel6.Controls.Add(Me.LabelX15)
        Me.Panel6.Controls.Add(Me.LabelX14)
        Me.Panel6.Controls.Add(Me.LabelX13)
        Me.Panel6.Controls.Add(Me.txtSex)
        Me.Panel6.Controls.Add(Me.txtSuname)
        Me.Panel6.Controls.Add(Me.txtNai)
        Me.Panel6.Controls.Add(Me.LabelX12)
        Me.Panel6.Controls.Add(Me.LabelX11)
        Me.Panel6.Controls.Add(Me.cmbTester)
        Me.Panel6.Controls.Add(Me.txtKwamok)
        Me.Panel6.Controls.Add(Me.txtKwamokMyung)
        Me.Panel6.Controls.Add(Me.LabelX10)
        Me.Panel6.Controls.Add(Me.LabelX9)
        Me.Panel6.Controls.Add(Me.LabelX8)
        Me.Panel6.Controls.Add(Me.txtTestYmd)
        Me.Panel6.Controls.Add(Me.txtByungsil)
        Me.Panel6.Controls.Add(Me.txtYuhyung)
        Me.Panel6.Controls.Add(Me.txtChart)
        Me.Panel6.Controls.Add(Me.LabelX7)
        Me.Panel6.Controls.Add(Me.LabelX6)
        Me.Panel6.Controls.Add(Me.LabelX5)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(411, 38)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(677, 92)
        Me.Panel6.TabIndex = 97
        '
        'txtSampleNO
        '
        Me.txtSampleNO.Border.Class = "TextBoxBorder"
        Me.txtSampleNO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSampleNO.Location = New System.Drawing.Point(562, 60)
        Me.txtSampleNO.Name = "txtSampleNO"
        Me.txtSampleNO.PreventEnterBeep = True
        Me.txtSampleNO.Size = New System.Drawing.Size(106, 21)
        Me.txtSampleNO.TabIndex = 32
        '
        'txtJinchal
        '
        Me.txtJinchal.Border.Class = "TextBoxBorder"
        Me.txtJinchal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJinchal.Location = New System.Drawing.Point(643, 33)
        Me.txtJinchal.Name = "txtJinchal"
        Me.txtJinchal.PreventEnterBeep = True
        Me.txtJinchal.Size = New System.Drawing.Size(25, 21)
        Me.txtJinchal.TabIndex = 31
        '
        'txtJinchalMyung
        '
        Me.txtJinchalMyung.Border.Class = "TextBoxBorder"
        Me.txtJinchalMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJinchalMyung.Location = New System.Drawing.Point(562, 33)
        Me.txtJinchalMyung.Name = "txtJinchalMyung"
        Me.txtJinchalMyung.PreventEnterBeep = True
        Me.txtJinchalMyung.Size = New System.Drawing.Size(79, 21)
        Me.txtJinchalMyung.TabIndex = 30
        '
        'txtBirth
        '
        Me.txtBirth.Border.Class = "TextBoxBorder"
        Me.txtBirth.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBirth.Location = New System.Drawing.Point(562, 6)
        Me.txtBirth.Name = "txtBirth"
        Me.txtBirth.PreventEnterBeep = True
        Me.txtBirth.Size = New System.Drawing.Size(106, 21)
        Me.txtBirth.TabIndex = 29
        '
        'LabelX15
        '
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelX15.Location = New System.Drawing.Point(481, 60)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(75, 21)
        Me.LabelX15.TabIndex = 28
        Me.LabelX15.Text = "Sample NO"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelX14.Location = New System.Drawing.Point(481, 33)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(75, 21)
        Me.LabelX14.TabIndex = 27
        Me.LabelX14.Text = "진료실"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX13
        '
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelX13.Location = New System.Drawing.Point(481, 6)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(75, 21)
        Me.LabelX13.TabIndex = 26
        Me.LabelX13.Text = "생년월일"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSex
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Location = New System.Drawing.Point(389, 6)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.Size = New System.Drawing.Size(25, 21)
        Me.txtSex.TabIndex = 23
        '
        'txtSuname
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Location = New System.Drawing.Point(284, 6)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.Size = New System.Drawing.Size(85, 21)
        Me.txtSuname.TabIndex = 18
        '
        'txtNai
        '
        Me.txtNai.Border.Class = "TextBoxBorder"
        Me.txtNai.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNai.Location = New System.Drawing.Point(450, 6)
        Me.txtNai.Name = "txtNai"
        Me.txtNai.PreventEnterBeep = True
        Me.txtNai.Size = New System.Drawing.Size(25, 21)
        Me.txtNai.TabIndex = 25
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelX12.Location = New System.Drawing.Point(409, 6)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(40, 21)
        Me.LabelX12.TabIndex = 24
        Me.LabelX12.Text = "나이"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelX11.Location = New System.Drawing.Point(363, 6)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(24, 21)
        Me.LabelX11.TabIndex = 22
        Me.LabelX11.Text = "성"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbTester
        '
        Me.cmbTester.DisplayMember = "Text"
        Me.cmbTester.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTester.FormattingEnabled = True
        Me.cmbTester.ItemHeight = 16
        Me.cmbTester.Location = New System.Drawing.Point(284, 60)
        Me.cmbTester.Name = "cmbTester"
        Me.cmbTester.Size = New System.Drawing.Size(191, 22)
        Me.cmbTester.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbTester.TabIndex = 21
        '
        'txtKwamok
        '
        Me.txtKwamok.Border.Class = "TextBoxBorder"
        Me.txtKwamok.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKwamok.Location = New System.Drawing.Point(450, 33)
        Me.txtKwamok.Name = "txtKwamok"
        Me.txtKwamok.PreventEnterBeep = True
        Me.txtKwamok.Size = New System.Drawing.Size(25, 21)
        Me.txtKwamok.TabIndex = 20
        '
        'txtKwamokMyung
        '
        Me.txtKwamokMyung.Border.Class = "TextBoxBorder"
        Me.txtKwamokMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKwamokMyung.Location = New System.Drawing.Point(284, 33)
        Me.txtKwamokMyung.Name = "txtKwamokMyung"
        Me.txtKwamokMyung.PreventEnterBeep = True
        Me.txtKwamokMyung.Size = New System.Drawing.Size(163, 21)
        Me.txtKwamokMyung.TabIndex = 19
        '
        'LabelX10
        '
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX10.ForeColor = System.Drawing.Color.Blue
        Me.LabelX10.Location = New System.Drawing.Point(217, 60)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(61, 21)
        Me.LabelX10.TabIndex = 17
        Me.LabelX10.Text = "검사담당"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX9
        '
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelX9.Location = New System.Drawing.Point(217, 33)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(61, 21)
        Me.LabelX9.TabIndex = 16
        Me.LabelX9.Text = "과목"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelX8.Location = New System.Drawing.Point(217, 6)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(61, 21)
        Me.LabelX8.TabIndex = 15
        Me.LabelX8.Text = "수진자"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtTestYmd
        '
        Me.txtTestYmd.Border.Class = "TextBoxBorder"
        Me.txtTestYmd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTestYmd.Location = New System.Drawing.Point(73, 60)
        Me.txtTestYmd.Name = "txtTestYmd"
        Me.txtTestYmd.PreventEnterBeep = True
        Me.txtTestYmd.Size = New System.Drawing.Size(79, 21)
        Me.txtTestYmd.TabIndex = 14
        '
        'txtByungsil
        '
        Me.txtByungsil.Border.Class = "TextBoxBorder"
        Me.txtByungsil.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtByungsil.Location = New System.Drawing.Point(73, 33)
        Me.txtByungsil.Name = "txtByungsil"
        Me.txtByungsil.PreventEnterBeep = True
        Me.txtByungsil.Size = New System.Drawing.Size(138, 21)
        Me.txtByungsil.TabIndex = 13
        '
        'txtYuhyung
        '
        Me.txtYuhyung.Border.Class = "TextBoxBorder"
        Me.txtYuhyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYuhyung.Location = New System.Drawing.Point(155, 6)
        Me.txtYuhyung.Name = "txtYuhyung"
        Me.txtYuhyung.PreventEnterBeep = True
        Me.txtYuhyung.Size = New System.Drawing.Size(56, 21)
        Me.txtYuhyung.TabIndex = 11
        '
        'txtChart
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Location = New System.Drawing.Point(73, 6)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(79, 21)
        Me.txtChart.TabIndex = 10
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelX7.Location = New System.Drawing.Point(6, 60)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(61, 21)
        Me.LabelX7.TabIndex = 8
        Me.LabelX7.Text = "검사일자"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelX6.Location = New System.Drawing.Point(6, 33)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(61, 21)
        Me.LabelX6.TabIndex = 7
        Me.LabelX6.Text = "병실"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LabelX5.Location = New System.Drawing.Point(6, 6)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(61, 21)
        Me.LabelX5.TabIndex = 6
        Me.LabelX5.Text = "차트번호"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtChamgo)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(411, 750)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(677, 73)
        Me.GroupBox1.TabIndex = 98
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "참고사항"
        '
        'txtChamgo
        '
        Me.txtChamgo.Border.Class = "TextBoxBorder"
        Me.txtChamgo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChamgo.Location = New System.Drawing.Point(17, 17)
        Me.txtChamgo.Multiline = True
        Me.txtChamgo.Name = "txtChamgo"
        Me.txtChamgo.PreventEnterBeep = True
        Me.txtChamgo.Size = New System.Drawing.Size(648, 48)
        Me.txtChamgo.TabIndex = 0
        '
        'sprInResult
        '
        Me.sprInResult.AccessibleDescription = "sprInResult, Sheet1, Row 0, Column 0"
        Me.sprInResult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprInResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprInResult.EditModeReplace = True
        Me.sprInResult.Location = New System.Drawing.Point(411, 130)
        Me.sprInResult.Name = "sprInResult"
        Me.sprInResult.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInResult_Sheet1})
        Me.sprInResult.Size = New System.Drawing.Size(677, 620)
        Me.sprInResult.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprInResult.TabIndex = 99
        '
        'sprInResult_Sheet1
        '
        Me.sprInResult_Sheet1.Reset()
        Me.sprInResult_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprInResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprInResult_Sheet1.ColumnCount = 30
        Me.sprInResult_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprInResult_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInResult_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprInResult_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprInResult_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInResult_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInResult_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprInResult_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprInResult_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInResult_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "검사명칭"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "결과"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "단위"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "참고치"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "검체"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "검사코드"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "장비"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "Link"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "분류"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "남저"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "남고"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "여저"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "여고"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "소아저"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "소아고"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "시작일자"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "완료일자"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "장비컴퓨터"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "abNormal"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "UserName"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "코드"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "검사자"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "검체번호"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "처리일시"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "처리자"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "gdAuto"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "계산항목"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "사구체여과율계산"
        Me.sprInResult_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "eGFR 종류"
        Me.sprInResult_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInResult_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprInResult_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprInResult_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInResult_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprInResult_Sheet1.Columns.Get(0).Label = "C"
        Me.sprInResult_Sheet1.Columns.Get(0).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprInResult_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(0).Width = 23.0!
        Me.sprInResult_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(1).Label = "검사명칭"
        Me.sprInResult_Sheet1.Columns.Get(1).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(1).Tag = "검사명칭"
        Me.sprInResult_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(1).Width = 140.0!
        Me.sprInResult_Sheet1.Columns.Get(2).BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.sprInResult_Sheet1.Columns.Get(2).CellType = TextCellType9
        Me.sprInResult_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(2).Label = "결과"
        Me.sprInResult_Sheet1.Columns.Get(2).Locked = False
        Me.sprInResult_Sheet1.Columns.Get(2).Tag = "결과"
        Me.sprInResult_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(2).Width = 250.0!
        Me.sprInResult_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(3).Label = "단위"
        Me.sprInResult_Sheet1.Columns.Get(3).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(3).Tag = "단위"
        Me.sprInResult_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprInResult_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(4).Label = "참고치"
        Me.sprInResult_Sheet1.Columns.Get(4).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(4).Tag = "참고치"
        Me.sprInResult_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(4).Width = 120.0!
        Me.sprInResult_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(5).Label = "검체"
        Me.sprInResult_Sheet1.Columns.Get(5).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(5).Tag = "검체"
        Me.sprInResult_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(5).Width = 80.0!
        Me.sprInResult_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(6).Label = "검사코드"
        Me.sprInResult_Sheet1.Columns.Get(6).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(6).Tag = "검사코드"
        Me.sprInResult_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprInResult_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprInResult_Sheet1.Columns.Get(7).Label = "장비"
        Me.sprInResult_Sheet1.Columns.Get(7).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(7).Tag = "장비"
        Me.sprInResult_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(7).Width = 50.0!
        Me.sprInResult_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprInResult_Sheet1.Columns.Get(8).Label = "Link"
        Me.sprInResult_Sheet1.Columns.Get(8).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(8).Tag = "Link"
        Me.sprInResult_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(8).Width = 50.0!
        Me.sprInResult_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(9).Label = "분류"
        Me.sprInResult_Sheet1.Columns.Get(9).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(9).Tag = "분류"
        Me.sprInResult_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(10).Label = "남저"
        Me.sprInResult_Sheet1.Columns.Get(10).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(10).Tag = "남저"
        Me.sprInResult_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(11).Label = "남고"
        Me.sprInResult_Sheet1.Columns.Get(11).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(11).Tag = "남고"
        Me.sprInResult_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(12).Label = "여저"
        Me.sprInResult_Sheet1.Columns.Get(12).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(12).Tag = "여저"
        Me.sprInResult_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(13).Label = "여고"
        Me.sprInResult_Sheet1.Columns.Get(13).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(13).Tag = "여고"
        Me.sprInResult_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(14).Label = "소아저"
        Me.sprInResult_Sheet1.Columns.Get(14).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(14).Tag = "소아저"
        Me.sprInResult_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(15).Label = "소아고"
        Me.sprInResult_Sheet1.Columns.Get(15).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(15).Tag = "소아고"
        Me.sprInResult_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprInResult_Sheet1.Columns.Get(16).Label = "시작일자"
        Me.sprInResult_Sheet1.Columns.Get(16).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(16).Tag = "시작일자"
        Me.sprInResult_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(16).Width = 70.0!
        Me.sprInResult_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprInResult_Sheet1.Columns.Get(17).Label = "완료일자"
        Me.sprInResult_Sheet1.Columns.Get(17).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(17).Tag = "완료일자"
        Me.sprInResult_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(17).Width = 70.0!
        Me.sprInResult_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(18).Label = "장비컴퓨터"
        Me.sprInResult_Sheet1.Columns.Get(18).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(18).Tag = "장비컴퓨터"
        Me.sprInResult_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(18).Width = 80.0!
        Me.sprInResult_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprInResult_Sheet1.Columns.Get(19).Label = "abNormal"
        Me.sprInResult_Sheet1.Columns.Get(19).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(19).Tag = "abNormal"
        Me.sprInResult_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(20).Label = "UserName"
        Me.sprInResult_Sheet1.Columns.Get(20).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(20).Tag = "UserName"
        Me.sprInResult_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(20).Width = 67.0!
        Me.sprInResult_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(21).Label = "코드"
        Me.sprInResult_Sheet1.Columns.Get(21).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(21).Tag = "코드"
        Me.sprInResult_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(22).Label = "검사자"
        Me.sprInResult_Sheet1.Columns.Get(22).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(22).Tag = "검사자"
        Me.sprInResult_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(23).Label = "검체번호"
        Me.sprInResult_Sheet1.Columns.Get(23).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(23).Tag = "검체번호"
        Me.sprInResult_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(23).Width = 90.0!
        Me.sprInResult_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(24).Label = "처리일시"
        Me.sprInResult_Sheet1.Columns.Get(24).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(24).Tag = "처리일시"
        Me.sprInResult_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(25).Label = "처리자"
        Me.sprInResult_Sheet1.Columns.Get(25).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(25).Tag = "처리자"
        Me.sprInResult_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInResult_Sheet1.Columns.Get(26).Label = "gdAuto"
        Me.sprInResult_Sheet1.Columns.Get(26).Locked = True
        Me.sprInResult_Sheet1.Columns.Get(26).Tag = "gdAuto"
        Me.sprInResult_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(27).CellType = CheckBoxCellType3
        Me.sprInResult_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprInResult_Sheet1.Columns.Get(27).Label = "계산항목"
        Me.sprInResult_Sheet1.Columns.Get(27).Tag = "계산항목"
        Me.sprInResult_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(28).CellType = CheckBoxCellType4
        Me.sprInResult_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Center]
        Me.sprInResult_Sheet1.Columns.Get(28).Label = "사구체여과율계산"
        Me.sprInResult_Sheet1.Columns.Get(28).Tag = "사구체여과율계산"
        Me.sprInResult_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInResult_Sheet1.Columns.Get(29).Label = "eGFR 종류"
        Me.sprInResult_Sheet1.Columns.Get(29).Tag = "eGFR 종류"
        Me.sprInResult_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.DefaultStyle.Locked = False
        Me.sprInResult_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprInResult_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInResult_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprInResult_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprInResult_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInResult_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInResult_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprInResult_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprInResult_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInResult_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.Protect = True
        Me.sprInResult_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprInResult_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInResult_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprInResult_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprInResult_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInResult_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInResult_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInResult_Sheet1.SheetCornerStyle.Locked = False
        Me.sprInResult_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprInResult_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInResult_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmLabInResult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1088, 823)
        Me.Controls.Add(Me.sprInResult)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlTop)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLabInResult"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "검사종류결과입력"
        Me.pnlTop.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.sprEqList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprEqList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stabResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.sprInResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprInResult_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
