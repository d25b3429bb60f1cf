Partial Class FrmLabReceipt
    Inherits DevComponents.DotNetBar.OfficeForm


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim EnhancedColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim EnhancedColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer1 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin1 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim EnhancedColumnHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim EnhancedColumnHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer()
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer2 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer()
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType2 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarEnhanced")
        Dim FilterBarCellType2 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedInterfaceRenderer1 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer()
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim StatusBarSkin1 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer5 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedRowHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLabReceipt))
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.sprCal = New FarPoint.Win.Spread.FpSpread()
        Me.sprCal_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.dtpTDBDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.optIB = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optWe = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbBlooder = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmdBarcode = New DevComponents.DotNetBar.ButtonX()
        Me.btnQC = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdBlCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdEqSend = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.LabRefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.cmbBeep = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.txtSchart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSsuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.채혈선택 = New DevComponents.DotNetBar.ButtonItem()
        Me.전체선택 = New DevComponents.DotNetBar.ButtonItem()
        Me.전체선택취소 = New DevComponents.DotNetBar.ButtonItem()
        Me.채혈취소업무 = New DevComponents.DotNetBar.ButtonItem()
        Me.채혈취소 = New DevComponents.DotNetBar.ButtonItem()
        Me.바코드재출력 = New DevComponents.DotNetBar.ButtonItem()
        Me.바코드재출력검체번호변경 = New DevComponents.DotNetBar.ButtonItem()
        Me.txtBarcode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.butChange = New DevComponents.DotNetBar.ButtonX()
        Me.btn미검사조회 = New DevComponents.DotNetBar.ButtonX()
        Me.btn기록조회 = New DevComponents.DotNetBar.ButtonX()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.lbBarCode = New DevExpress.XtraEditors.LabelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ProgressIndicator = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.sprLabReceipt = New FarPoint.Win.Spread.FpSpread()
        Me.sprLabReceipt_채혈대기 = New FarPoint.Win.Spread.SheetView()
        Me.sprLabReceipt_채혈완료 = New FarPoint.Win.Spread.SheetView()
        Me.sTabLabList = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.sprPState = New FarPoint.Win.Spread.FpSpread()
        Me.sprPState_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmbWard = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.pnlSetting = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkSetting_부서별채혈설정 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.sprInList = New FarPoint.Win.Spread.FpSpread()
        Me.sprInList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.lbTitle = New DevComponents.DotNetBar.LabelX()
        Me.chkTime = New DevExpress.XtraEditors.CheckEdit()
        Me.YmdPicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtH = New DevExpress.XtraEditors.TextEdit()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txtM = New DevExpress.XtraEditors.TextEdit()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.txtS = New DevExpress.XtraEditors.TextEdit()
        Me.FlySetting = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.ctms대기 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi바코드출력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi바코드재출력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi일괄채혈완료 = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTDBDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.sprLabReceipt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprLabReceipt_채혈대기, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprLabReceipt_채혈완료, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sTabLabList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.pnlSetting.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.sprInList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprInList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.chkTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YmdPicker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctms대기.SuspendLayout()
        Me.SuspendLayout()
        'LabelX1
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Blue
        Me.LabelX1.Location = New System.Drawing.Point(247, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(70, 23)
        Me.LabelX1.TabIndex = 7
        Me.LabelX1.Text = "처방일자 :"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX2
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Blue
        Me.LabelX2.Location = New System.Drawing.Point(247, 35)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(70, 23)
        Me.LabelX2.TabIndex = 8
        Me.LabelX2.Text = "외래/입원 :"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        'LabelX3
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Blue
        Me.LabelX3.Location = New System.Drawing.Point(247, 64)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(70, 23)
        Me.LabelX3.TabIndex = 9
        Me.LabelX3.Text = "채혈담당 :"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        'sprCal
        Me.sprCal.AccessibleDescription = "sprCal, Sheet1, Row 0, Column 0, "
        Me.sprCal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprCal.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprCal.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCal.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCal.HorizontalScrollBar.Name = ""
        Me.sprCal.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprCal.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprCal.Location = New System.Drawing.Point(0, 0)
        Me.sprCal.Name = "sprCal"
        Me.sprCal.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCal_Sheet1})
        Me.sprCal.Size = New System.Drawing.Size(240, 130)
        Me.sprCal.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprCal.TabIndex = 10
        Me.sprCal.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        'sprCal_Sheet1
        Me.sprCal_Sheet1.Reset()
        Me.sprCal_Sheet1.SheetName = "Sheet1"
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCal_Sheet1.ColumnCount = 14
        Me.sprCal_Sheet1.RowCount = 6
        Me.sprCal_Sheet1.RowHeader.ColumnCount = 0
        Me.sprCal_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCal_Sheet1.Cells.Get(0, 1).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 3).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 5).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 7).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 9).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 11).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 0).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 2).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 4).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 6).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 8).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 10).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 11).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(1, 12).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 13).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 0).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 2).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 4).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 6).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 8).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 10).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 11).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(2, 12).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 13).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 0).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 2).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 4).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 6).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 8).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 10).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 11).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(3, 12).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 13).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 0).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 2).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 4).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 6).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 8).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 10).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 11).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(4, 12).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 13).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 0).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 2).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 4).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 6).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 8).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 10).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 11).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 12).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(5, 13).Border = ComplexBorder2
        Me.sprCal_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "일"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "일"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 2).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "월"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "월"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 4).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "화"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "화"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 6).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "수"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "수"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 8).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "목"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "목"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "금"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "금"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "토"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 13).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 13).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "토"
        Me.sprCal_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.Columns.Get(0).Border = ComplexBorder4
        Me.sprCal_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.sprCal_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(0).Label = "일"
        Me.sprCal_Sheet1.Columns.Get(0).Locked = True
        Me.sprCal_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(0).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(1).Border = ComplexBorder4
        Me.sprCal_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(1).Label = "일"
        Me.sprCal_Sheet1.Columns.Get(1).Locked = True
        Me.sprCal_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(1).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(2).Label = "월"
        Me.sprCal_Sheet1.Columns.Get(2).Locked = True
        Me.sprCal_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(2).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(3).Label = "월"
        Me.sprCal_Sheet1.Columns.Get(3).Locked = True
        Me.sprCal_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(3).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(4).Label = "화"
        Me.sprCal_Sheet1.Columns.Get(4).Locked = True
        Me.sprCal_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(4).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(5).Label = "화"
        Me.sprCal_Sheet1.Columns.Get(5).Locked = True
        Me.sprCal_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(5).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(6).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(6).Label = "수"
        Me.sprCal_Sheet1.Columns.Get(6).Locked = True
        Me.sprCal_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(6).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(7).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(7).Label = "수"
        Me.sprCal_Sheet1.Columns.Get(7).Locked = True
        Me.sprCal_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(7).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(8).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(8).Label = "목"
        Me.sprCal_Sheet1.Columns.Get(8).Locked = True
        Me.sprCal_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(8).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(9).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(9).Label = "목"
        Me.sprCal_Sheet1.Columns.Get(9).Locked = True
        Me.sprCal_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(9).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(10).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(10).Label = "금"
        Me.sprCal_Sheet1.Columns.Get(10).Locked = True
        Me.sprCal_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(10).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(11).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(11).Label = "금"
        Me.sprCal_Sheet1.Columns.Get(11).Locked = True
        Me.sprCal_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(11).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(12).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(12).Label = "토"
        Me.sprCal_Sheet1.Columns.Get(12).Locked = True
        Me.sprCal_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(12).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(13).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(13).Label = "토"
        Me.sprCal_Sheet1.Columns.Get(13).Locked = True
        Me.sprCal_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(13).Width = 17.0!
        Me.sprCal_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprCal_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprCal_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCal_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCal_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprCal_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat)
        Me.sprCal_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCal_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.Rows.Get(0).Height = 18.0!
        Me.sprCal_Sheet1.Rows.Get(1).Height = 18.0!
        Me.sprCal_Sheet1.Rows.Get(2).Height = 18.0!
        Me.sprCal_Sheet1.Rows.Get(3).Height = 18.0!
        Me.sprCal_Sheet1.Rows.Get(4).Height = 18.0!
        Me.sprCal_Sheet1.Rows.Get(5).Height = 18.0!
        Me.sprCal_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat)
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'dtpTDBDate
        Me.dtpTDBDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpTDBDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpTDBDate.ButtonDropDown.Visible = True
        Me.dtpTDBDate.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpTDBDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpTDBDate.IsPopupCalendarOpen = False
        Me.dtpTDBDate.Location = New System.Drawing.Point(341, 6)
        Me.dtpTDBDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpTDBDate.MonthCalendar.ClearButtonVisible = True
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpTDBDate.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.TodayButtonVisible = True
        Me.dtpTDBDate.Name = "dtpTDBDate"
        Me.dtpTDBDate.ShowUpDown = True
        Me.dtpTDBDate.Size = New System.Drawing.Size(162, 22)
        Me.dtpTDBDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpTDBDate.TabIndex = 11
        Me.dtpTDBDate.Value = New Date(2017, 1, 19, 19, 15, 59, 0)
        'optIB
        Me.optIB.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optIB.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optIB.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optIB.Location = New System.Drawing.Point(341, 35)
        Me.optIB.Name = "optIB"
        Me.optIB.Size = New System.Drawing.Size(50, 16)
        Me.optIB.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optIB.TabIndex = 12
        Me.optIB.Text = "입원"
        'optWe
        Me.optWe.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optWe.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optWe.Checked = True
        Me.optWe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optWe.CheckValue = "Y"
        Me.optWe.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optWe.Location = New System.Drawing.Point(397, 35)
        Me.optWe.Name = "optWe"
        Me.optWe.Size = New System.Drawing.Size(50, 16)
        Me.optWe.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optWe.TabIndex = 13
        Me.optWe.Text = "외래"
        'optAll
        Me.optAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optAll.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optAll.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.optAll.Location = New System.Drawing.Point(453, 35)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(50, 16)
        Me.optAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optAll.TabIndex = 14
        Me.optAll.Text = "전체"
        'cmbBlooder
        Me.cmbBlooder.DisplayMember = "Text"
        Me.cmbBlooder.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBlooder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBlooder.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBlooder.FormattingEnabled = True
        Me.cmbBlooder.ItemHeight = 16
        Me.cmbBlooder.Location = New System.Drawing.Point(341, 64)
        Me.cmbBlooder.Name = "cmbBlooder"
        Me.cmbBlooder.Size = New System.Drawing.Size(162, 22)
        Me.cmbBlooder.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBlooder.TabIndex = 15
        'cmdBarcode
        Me.cmdBarcode.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdBarcode.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdBarcode.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdBarcode.Location = New System.Drawing.Point(245, 95)
        Me.cmdBarcode.Name = "cmdBarcode"
        Me.cmdBarcode.Size = New System.Drawing.Size(80, 35)
        Me.cmdBarcode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdBarcode.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnQC})
        Me.cmdBarcode.SubItemsExpandWidth = 25
        Me.cmdBarcode.TabIndex = 16
        Me.cmdBarcode.Text = "바코드" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "재출력"
        'btnQC
        Me.btnQC.GlobalItem = False
        Me.btnQC.Name = "btnQC"
        Me.btnQC.Text = "QC바코드 출력"
        'cmdBlCancel
        Me.cmdBlCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdBlCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdBlCancel.Enabled = False
        Me.cmdBlCancel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdBlCancel.Location = New System.Drawing.Point(326, 95)
        Me.cmdBlCancel.Name = "cmdBlCancel"
        Me.cmdBlCancel.Size = New System.Drawing.Size(65, 35)
        Me.cmdBlCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdBlCancel.TabIndex = 17
        Me.cmdBlCancel.Text = "채혈취소"
        'cmdEqSend
        Me.cmdEqSend.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEqSend.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdEqSend.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdEqSend.Location = New System.Drawing.Point(392, 95)
        Me.cmdEqSend.Name = "cmdEqSend"
        Me.cmdEqSend.Size = New System.Drawing.Size(65, 35)
        Me.cmdEqSend.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdEqSend.TabIndex = 18
        Me.cmdEqSend.Text = "채혈" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "완료"
        'cmdPrint
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(458, 95)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(45, 35)
        Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdPrint.TabIndex = 19
        Me.cmdPrint.Text = "출력"
        'cmbBeep
        Me.cmbBeep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbBeep.DisplayMember = "Text"
        Me.cmbBeep.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBeep.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.cmbBeep.FormattingEnabled = True
        Me.cmbBeep.ItemHeight = 18
        Me.cmbBeep.Location = New System.Drawing.Point(679, 5)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Size = New System.Drawing.Size(121, 24)
        Me.cmbBeep.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBeep.TabIndex = 26
        'cmdExit
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1095, 2)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.cmdExit.Size = New System.Drawing.Size(75, 31)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.cmdExit.SubItemsExpandWidth = 15
        Me.cmdExit.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 211
        Me.cmdExit.Text = "종료"
        'btn화면저장
        Me.btn화면저장.GlobalItem = False
        Me.btn화면저장.Name = "btn화면저장"
        Me.btn화면저장.Text = "화면저장"
        'btn화면초기화
        Me.btn화면초기화.GlobalItem = False
        Me.btn화면초기화.Name = "btn화면초기화"
        Me.btn화면초기화.Text = "화면초기화"
        'txtSchart
        Me.txtSchart.Border.Class = "TextBoxBorder"
        Me.txtSchart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSchart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSchart.Location = New System.Drawing.Point(56, 207)
        Me.txtSchart.Name = "txtSchart"
        Me.txtSchart.PreventEnterBeep = True
        Me.txtSchart.Size = New System.Drawing.Size(71, 22)
        Me.txtSchart.TabIndex = 248
        Me.txtSchart.Visible = False
        'txtSsuname
        Me.txtSsuname.Border.Class = "TextBoxBorder"
        Me.txtSsuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSsuname.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSsuname.Location = New System.Drawing.Point(166, 207)
        Me.txtSsuname.Name = "txtSsuname"
        Me.txtSsuname.PreventEnterBeep = True
        Me.txtSsuname.Size = New System.Drawing.Size(61, 22)
        Me.txtSsuname.TabIndex = 247
        Me.txtSsuname.Visible = False
        'MenuBar
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.MenuBar.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.채혈선택, Me.채혈취소업무})
        Me.MenuBar.Location = New System.Drawing.Point(102, 3)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(408, 26)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MenuBar.TabIndex = 249
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '채혈선택
        Me.채혈선택.AutoExpandOnClick = True
        Me.채혈선택.Name = "채혈선택"
        Me.채혈선택.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.전체선택, Me.전체선택취소})
        Me.채혈선택.Text = "채혈선택"
        '전체선택
        Me.전체선택.Name = "전체선택"
        Me.전체선택.Text = "전체선택"
        '전체선택취소
        Me.전체선택취소.Name = "전체선택취소"
        Me.전체선택취소.Text = "전체선택취소"
        '채혈취소업무
        Me.채혈취소업무.AutoExpandOnClick = True
        Me.채혈취소업무.Name = "채혈취소업무"
        Me.채혈취소업무.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.채혈취소, Me.바코드재출력, Me.바코드재출력검체번호변경})
        Me.채혈취소업무.Text = "채혈취소업무"
        '채혈취소
        Me.채혈취소.Name = "채혈취소"
        Me.채혈취소.Text = "채혈취소"
        '바코드재출력
        Me.바코드재출력.Name = "바코드재출력"
        Me.바코드재출력.Text = "바코드재출력"
        '바코드재출력검체번호변경
        Me.바코드재출력검체번호변경.Name = "바코드재출력검체번호변경"
        Me.바코드재출력검체번호변경.Text = "바코드재출력(검체번호변경)"
        'txtBarcode
        Me.txtBarcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBarcode.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtBarcode.Border.Class = "TextBoxBorder"
        Me.txtBarcode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBarcode.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.txtBarcode.Location = New System.Drawing.Point(564, 6)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.PreventEnterBeep = True
        Me.txtBarcode.Size = New System.Drawing.Size(110, 23)
        Me.txtBarcode.TabIndex = 0
        Me.txtBarcode.Visible = False
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.txtBarcode)
        Me.PanelEx1.Controls.Add(Me.butChange)
        Me.PanelEx1.Controls.Add(Me.btn미검사조회)
        Me.PanelEx1.Controls.Add(Me.btn기록조회)
        Me.PanelEx1.Controls.Add(Me.btnSetting)
        Me.PanelEx1.Controls.Add(Me.cmbBeep)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.MenuBar)
        Me.PanelEx1.Controls.Add(Me.lbBarCode)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1173, 35)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 10
        Me.PanelEx1.TabIndex = 250
        Me.PanelEx1.Text = "채혈업무"
        'butChange
        Me.butChange.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.butChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butChange.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.butChange.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.butChange.Location = New System.Drawing.Point(806, 2)
        Me.butChange.Name = "butChange"
        Me.butChange.Size = New System.Drawing.Size(86, 31)
        Me.butChange.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.butChange.TabIndex = 254
        Me.butChange.Text = "채혈시간변경"
        'btn미검사조회
        Me.btn미검사조회.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn미검사조회.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn미검사조회.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn미검사조회.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn미검사조회.Location = New System.Drawing.Point(961, 2)
        Me.btn미검사조회.Name = "btn미검사조회"
        Me.btn미검사조회.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn미검사조회.Size = New System.Drawing.Size(65, 31)
        Me.btn미검사조회.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn미검사조회.SubItemsExpandWidth = 15
        Me.btn미검사조회.SymbolSize = 15.0!
        Me.btn미검사조회.TabIndex = 253
        Me.btn미검사조회.Text = "미검사" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "조회"
        'btn기록조회
        Me.btn기록조회.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn기록조회.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn기록조회.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn기록조회.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn기록조회.Location = New System.Drawing.Point(894, 2)
        Me.btn기록조회.Name = "btn기록조회"
        Me.btn기록조회.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn기록조회.Size = New System.Drawing.Size(65, 31)
        Me.btn기록조회.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn기록조회.SubItemsExpandWidth = 15
        Me.btn기록조회.SymbolSize = 15.0!
        Me.btn기록조회.TabIndex = 252
        Me.btn기록조회.Text = "기록조회"
        'btnSetting
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetting.Location = New System.Drawing.Point(1028, 2)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSetting.Size = New System.Drawing.Size(65, 31)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSetting.SubItemsExpandWidth = 15
        Me.btnSetting.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF013)
        Me.btnSetting.SymbolSize = 15.0!
        Me.btnSetting.TabIndex = 251
        Me.btnSetting.Text = "설정"
        'lbBarCode
        Me.lbBarCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbBarCode.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbBarCode.Appearance.Options.UseBackColor = True
        Me.lbBarCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbBarCode.ImageOptions.SvgImage = My.Resources.Resources.shopping_barcode1
        Me.lbBarCode.Location = New System.Drawing.Point(530, 1)
        Me.lbBarCode.Name = "lbBarCode"
        Me.lbBarCode.Size = New System.Drawing.Size(32, 32)
        Me.lbBarCode.TabIndex = 33
        Me.lbBarCode.Visible = False
        'Panel1
        Me.Panel1.Controls.Add(Me.ProgressIndicator)
        Me.Panel1.Controls.Add(Me.txtSchart)
        Me.Panel1.Controls.Add(Me.txtSsuname)
        Me.Panel1.Controls.Add(Me.sprLabReceipt)
        Me.Panel1.Controls.Add(Me.sTabLabList)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(507, 823)
        Me.Panel1.TabIndex = 254
        'ProgressIndicator
        Me.ProgressIndicator.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressIndicator.Location = New System.Drawing.Point(376, 208)
        Me.ProgressIndicator.Name = "bar"
        Me.ProgressIndicator.Size = New System.Drawing.Size(128, 35)
        Me.ProgressIndicator.TabIndex = 255
        Me.ProgressIndicator.TextVisible = True
        Me.ProgressIndicator.Visible = False
        'sprLabReceipt
        Me.sprLabReceipt.AccessibleDescription = "sprLabReceipt, 채혈대기, Row 0, Column 0"
        Me.sprLabReceipt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprLabReceipt.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Me.sprLabReceipt.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprLabReceipt.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprLabReceipt.HorizontalScrollBar.Name = ""
        Me.sprLabReceipt.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprLabReceipt.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprLabReceipt.Location = New System.Drawing.Point(0, 206)
        Me.sprLabReceipt.Name = "sprLabReceipt"
        NamedStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.Font = Nothing
        EnhancedColumnHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer1.Name = Nothing
        EnhancedColumnHeaderRenderer1.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle1.Renderer = EnhancedColumnHeaderRenderer1
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        FilterBarCellType1.FormatString = ""
        NamedStyle2.CellType = FilterBarCellType1
        NamedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.Renderer = FilterBarCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.Font = Nothing
        EnhancedColumnHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer2.Name = Nothing
        EnhancedColumnHeaderRenderer2.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle3.Renderer = EnhancedColumnHeaderRenderer2
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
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
        NamedStyle4.Renderer = EnhancedRowHeaderRenderer1
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle5.Renderer = EnhancedCornerRenderer1
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle6.BackColor = System.Drawing.SystemColors.Window
        NamedStyle6.CellType = GeneralCellType1
        NamedStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle6.Renderer = GeneralCellType1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprLabReceipt_채혈대기, Me.sprLabReceipt_채혈완료})
        Me.sprLabReceipt.Size = New System.Drawing.Size(507, 617)
        NamedStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer3.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer3.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer3.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer3.Font = Nothing
        EnhancedColumnHeaderRenderer3.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer3.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer3.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer3.Name = Nothing
        EnhancedColumnHeaderRenderer3.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer3.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle7.Renderer = EnhancedColumnHeaderRenderer3
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle7.VisualStyles = FarPoint.Win.VisualStyles.Off
        SpreadSkin1.ColumnFooterDefaultStyle = NamedStyle7
        NamedStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedColumnHeaderRenderer4.BackColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer4.BackColor2 = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer4.DarkColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer4.Font = Nothing
        EnhancedColumnHeaderRenderer4.ForeColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer4.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedColumnHeaderRenderer4.LightColor = System.Drawing.Color.Empty
        EnhancedColumnHeaderRenderer4.Name = Nothing
        EnhancedColumnHeaderRenderer4.TextRotationAngle = 0R
        EnhancedColumnHeaderRenderer4.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle8.Renderer = EnhancedColumnHeaderRenderer4
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle8.VisualStyles = FarPoint.Win.VisualStyles.Off
        SpreadSkin1.ColumnHeaderDefaultStyle = NamedStyle8
        NamedStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle9.Renderer = EnhancedCornerRenderer2
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle9.VisualStyles = FarPoint.Win.VisualStyles.Off
        SpreadSkin1.CornerDefaultStyle = NamedStyle9
        NamedStyle10.BackColor = System.Drawing.SystemColors.Window
        NamedStyle10.CellType = GeneralCellType2
        NamedStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle10.Renderer = GeneralCellType2
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle10.VisualStyles = FarPoint.Win.VisualStyles.Off
        SpreadSkin1.DefaultStyle = NamedStyle10
        NamedStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        FilterBarCellType2.FormatString = ""
        NamedStyle11.CellType = FilterBarCellType2
        NamedStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle11.Renderer = FilterBarCellType2
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle11.VisualStyles = FarPoint.Win.VisualStyles.Off
        SpreadSkin1.FilterBarDefaultStyle = NamedStyle11
        NamedStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Font = Nothing
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer2.Name = Nothing
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle12.Renderer = EnhancedRowHeaderRenderer2
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle12.VisualStyles = FarPoint.Win.VisualStyles.Off
        SpreadSkin1.FilterBarHeaderDefaultStyle = NamedStyle12
        SpreadSkin1.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        EnhancedInterfaceRenderer1.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        SpreadSkin1.InterfaceRenderer = EnhancedInterfaceRenderer1
        SpreadSkin1.Name = "CustomSkin1"
        NamedStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Font = Nothing
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer3.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer3.Name = Nothing
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer3.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        NamedStyle13.Renderer = EnhancedRowHeaderRenderer3
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle13.VisualStyles = FarPoint.Win.VisualStyles.Off
        SpreadSkin1.RowHeaderDefaultStyle = NamedStyle13
        SpreadSkin1.ScrollBarRenderer = EnhancedScrollBarRenderer3
        SpreadSkin1.SelectionRenderer = New FarPoint.Win.Spread.DefaultSelectionRenderer()
        StatusBarSkin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        StatusBarSkin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        StatusBarSkin1.ForeColor = System.Drawing.Color.Black
        StatusBarSkin1.Name = "Office2007"
        StatusBarSkin1.ZoomButtonHoverColor = System.Drawing.Color.Gray
        StatusBarSkin1.ZoomSliderColor = System.Drawing.Color.Black
        StatusBarSkin1.ZoomSliderHoverColor = System.Drawing.Color.Gray
        StatusBarSkin1.ZoomSliderTrackColor = System.Drawing.Color.Black
        SpreadSkin1.StatusBarSkin = StatusBarSkin1
        Me.sprLabReceipt.Skin = SpreadSkin1
        Me.sprLabReceipt.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6})
        Me.sprLabReceipt.TabIndex = 251
        Me.sprLabReceipt.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.sprLabReceipt.TabStripInsertTab = False
        Me.sprLabReceipt.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.AsNeeded
        Me.sprLabReceipt.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprLabReceipt.VerticalScrollBar.Name = ""
        Me.sprLabReceipt.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer4
        'sprLabReceipt_채혈대기
        Me.sprLabReceipt_채혈대기.Reset()
        Me.sprLabReceipt_채혈대기.SheetName = "채혈대기"
        Me.sprLabReceipt_채혈대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprLabReceipt_채혈대기.ColumnCount = 22
        Me.sprLabReceipt_채혈대기.RowCount = 10
        Me.sprLabReceipt_채혈대기.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprLabReceipt_채혈대기.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprLabReceipt_채혈대기.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprLabReceipt_채혈대기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt_채혈대기.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprLabReceipt_채혈대기.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprLabReceipt_채혈대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt_채혈대기.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 1).Value = "처방일자"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 4).Value = "수진자명"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 5).Value = "성별"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 7).Value = "생년월일"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 8).Value = "병실"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 9).Value = "외/입"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 10).Value = "진"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 11).Value = "사"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 12).Value = "시간"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 13).Value = "참고사항"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 14).Value = "정액"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 15).Value = "구분"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 16).Value = "세부"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 17).Value = "Username"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 18).Value = "일자"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 19).Value = "ER"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 20).Value = "Auto"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Cells.Get(0, 21).Value = "jrAuto"
        Me.sprLabReceipt_채혈대기.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprLabReceipt_채혈대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprLabReceipt_채혈대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt_채혈대기.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprLabReceipt_채혈대기.Columns.Get(0).Label = "C"
        Me.sprLabReceipt_채혈대기.Columns.Get(0).Tag = "C"
        Me.sprLabReceipt_채혈대기.Columns.Get(0).Width = 20.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(1).Label = "처방일자"
        Me.sprLabReceipt_채혈대기.Columns.Get(1).Tag = "처방일자"
        Me.sprLabReceipt_채혈대기.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(1).Visible = False
        Me.sprLabReceipt_채혈대기.Columns.Get(1).Width = 0.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(2).Label = "차트번호"
        Me.sprLabReceipt_채혈대기.Columns.Get(2).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(2).Tag = "차트번호"
        Me.sprLabReceipt_채혈대기.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(2).Width = 70.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(3).Label = "유형"
        Me.sprLabReceipt_채혈대기.Columns.Get(3).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(3).Tag = "유형"
        Me.sprLabReceipt_채혈대기.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(3).Width = 40.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLabReceipt_채혈대기.Columns.Get(4).Label = "수진자명"
        Me.sprLabReceipt_채혈대기.Columns.Get(4).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(4).Tag = "수진자명"
        Me.sprLabReceipt_채혈대기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(5).Label = "성별"
        Me.sprLabReceipt_채혈대기.Columns.Get(5).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(5).Tag = "성별"
        Me.sprLabReceipt_채혈대기.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(5).Width = 30.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(6).Label = "나이"
        Me.sprLabReceipt_채혈대기.Columns.Get(6).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(6).Tag = "나이"
        Me.sprLabReceipt_채혈대기.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(6).Width = 40.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(7).Label = "생년월일"
        Me.sprLabReceipt_채혈대기.Columns.Get(7).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(7).Tag = "생년월일"
        Me.sprLabReceipt_채혈대기.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(7).Width = 80.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(8).Label = "병실"
        Me.sprLabReceipt_채혈대기.Columns.Get(8).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(8).Tag = "병실"
        Me.sprLabReceipt_채혈대기.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(8).Width = 90.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(9).Label = "외/입"
        Me.sprLabReceipt_채혈대기.Columns.Get(9).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(9).Tag = "외/입"
        Me.sprLabReceipt_채혈대기.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(9).Width = 45.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(10).Label = "진"
        Me.sprLabReceipt_채혈대기.Columns.Get(10).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(10).Tag = "진"
        Me.sprLabReceipt_채혈대기.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(10).Width = 30.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(11).Label = "사"
        Me.sprLabReceipt_채혈대기.Columns.Get(11).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(11).Tag = "사"
        Me.sprLabReceipt_채혈대기.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(11).Width = 30.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(12).Label = "시간"
        Me.sprLabReceipt_채혈대기.Columns.Get(12).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(12).Tag = "시간"
        Me.sprLabReceipt_채혈대기.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLabReceipt_채혈대기.Columns.Get(13).Label = "참고사항"
        Me.sprLabReceipt_채혈대기.Columns.Get(13).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(13).Tag = "참고사항"
        Me.sprLabReceipt_채혈대기.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(13).Width = 200.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(14).Label = "정액"
        Me.sprLabReceipt_채혈대기.Columns.Get(14).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(14).Tag = "정액"
        Me.sprLabReceipt_채혈대기.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(14).Width = 40.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(15).Label = "구분"
        Me.sprLabReceipt_채혈대기.Columns.Get(15).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(15).Tag = "구분"
        Me.sprLabReceipt_채혈대기.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(15).Width = 40.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(16).Label = "세부"
        Me.sprLabReceipt_채혈대기.Columns.Get(16).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(16).Tag = "세부"
        Me.sprLabReceipt_채혈대기.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(16).Width = 40.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLabReceipt_채혈대기.Columns.Get(17).Label = "Username"
        Me.sprLabReceipt_채혈대기.Columns.Get(17).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(17).Tag = "Username"
        Me.sprLabReceipt_채혈대기.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(17).Width = 70.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(18).Label = "일자"
        Me.sprLabReceipt_채혈대기.Columns.Get(18).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(18).Tag = "일자"
        Me.sprLabReceipt_채혈대기.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(18).Width = 70.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(19).Label = "ER"
        Me.sprLabReceipt_채혈대기.Columns.Get(19).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(19).Tag = "ER"
        Me.sprLabReceipt_채혈대기.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(19).Width = 23.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(20).Label = "Auto"
        Me.sprLabReceipt_채혈대기.Columns.Get(20).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(20).Tag = "Auto"
        Me.sprLabReceipt_채혈대기.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(20).Width = 32.0!
        Me.sprLabReceipt_채혈대기.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(21).Label = "jrAuto"
        Me.sprLabReceipt_채혈대기.Columns.Get(21).Locked = True
        Me.sprLabReceipt_채혈대기.Columns.Get(21).Tag = "jrAuto"
        Me.sprLabReceipt_채혈대기.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.Columns.Get(21).Width = 39.0!
        Me.sprLabReceipt_채혈대기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.DefaultStyle.Locked = False
        Me.sprLabReceipt_채혈대기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprLabReceipt_채혈대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈대기.FilterBar.DefaultStyle.Locked = False
        Me.sprLabReceipt_채혈대기.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprLabReceipt_채혈대기.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt_채혈대기.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprLabReceipt_채혈대기.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprLabReceipt_채혈대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈대기.FilterBarHeaderStyle.Locked = False
        Me.sprLabReceipt_채혈대기.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.Font = Nothing
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer4.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer4.Name = Nothing
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer4.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprLabReceipt_채혈대기.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer4
        Me.sprLabReceipt_채혈대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈대기.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprLabReceipt_채혈대기.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprLabReceipt_채혈대기.Protect = True
        Me.sprLabReceipt_채혈대기.RowHeader.Columns.Default.Resizable = False
        Me.sprLabReceipt_채혈대기.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.RowHeader.Columns.Get(0).Width = 35.0!
        Me.sprLabReceipt_채혈대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈대기.RowHeader.DefaultStyle.Locked = False
        Me.sprLabReceipt_채혈대기.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprLabReceipt_채혈대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt_채혈대기.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈대기.SheetCornerStyle.Locked = False
        Me.sprLabReceipt_채혈대기.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprLabReceipt_채혈대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt_채혈대기.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'sprLabReceipt_채혈완료
        Me.sprLabReceipt_채혈완료.Reset()
        Me.sprLabReceipt_채혈완료.SheetName = "채혈완료"
        Me.sprLabReceipt_채혈완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprLabReceipt_채혈완료.ColumnCount = 18
        Me.sprLabReceipt_채혈완료.ActiveColumnIndex = 1
        Me.sprLabReceipt_채혈완료.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprLabReceipt_채혈완료.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈완료.ColumnFooter.DefaultStyle.Locked = False
        Me.sprLabReceipt_채혈완료.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprLabReceipt_채혈완료.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt_채혈완료.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈완료.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprLabReceipt_채혈완료.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprLabReceipt_채혈완료.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt_채혈완료.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 6).Value = "생년월일"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 7).Value = "외/입"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 8).Value = "병동"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 9).Value = "진"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 10).Value = "사"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 11).Value = "구분"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 12).Value = "세부"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 13).Value = "Username"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 14).Value = "일자"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 15).Value = "채혈자"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 16).Value = "Q"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Cells.Get(0, 17).Value = "gdAuto"
        Me.sprLabReceipt_채혈완료.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈완료.ColumnHeader.DefaultStyle.Locked = False
        Me.sprLabReceipt_채혈완료.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprLabReceipt_채혈완료.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt_채혈완료.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.Columns.Get(0).Label = "처방일자"
        Me.sprLabReceipt_채혈완료.Columns.Get(0).Width = 0.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(1).Label = "차트번호"
        Me.sprLabReceipt_채혈완료.Columns.Get(1).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(1).Tag = "차트번호"
        Me.sprLabReceipt_채혈완료.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(1).Width = 70.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(2).Label = "유형"
        Me.sprLabReceipt_채혈완료.Columns.Get(2).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(2).Tag = "유형"
        Me.sprLabReceipt_채혈완료.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(2).Width = 30.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLabReceipt_채혈완료.Columns.Get(3).Label = "수진자명"
        Me.sprLabReceipt_채혈완료.Columns.Get(3).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(3).Tag = "수진자명"
        Me.sprLabReceipt_채혈완료.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(4).Label = "성별"
        Me.sprLabReceipt_채혈완료.Columns.Get(4).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(4).Tag = "성별"
        Me.sprLabReceipt_채혈완료.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(4).Width = 30.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(5).Label = "나이"
        Me.sprLabReceipt_채혈완료.Columns.Get(5).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(5).Tag = "나이"
        Me.sprLabReceipt_채혈완료.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(5).Width = 40.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(6).Label = "생년월일"
        Me.sprLabReceipt_채혈완료.Columns.Get(6).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(6).Tag = "생년월일"
        Me.sprLabReceipt_채혈완료.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(6).Width = 80.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(7).Label = "외/입"
        Me.sprLabReceipt_채혈완료.Columns.Get(7).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(7).Tag = "외/입"
        Me.sprLabReceipt_채혈완료.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(7).Width = 45.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLabReceipt_채혈완료.Columns.Get(8).Label = "병동"
        Me.sprLabReceipt_채혈완료.Columns.Get(8).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(8).Tag = "병동"
        Me.sprLabReceipt_채혈완료.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(8).Width = 90.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(9).Label = "진"
        Me.sprLabReceipt_채혈완료.Columns.Get(9).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(9).Tag = "진"
        Me.sprLabReceipt_채혈완료.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(9).Width = 30.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(10).Label = "사"
        Me.sprLabReceipt_채혈완료.Columns.Get(10).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(10).Tag = "사"
        Me.sprLabReceipt_채혈완료.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(10).Width = 30.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(11).Label = "구분"
        Me.sprLabReceipt_채혈완료.Columns.Get(11).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(11).Tag = "구분"
        Me.sprLabReceipt_채혈완료.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(11).Width = 40.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(12).Label = "세부"
        Me.sprLabReceipt_채혈완료.Columns.Get(12).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(12).Tag = "세부"
        Me.sprLabReceipt_채혈완료.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(12).Width = 40.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLabReceipt_채혈완료.Columns.Get(13).Label = "Username"
        Me.sprLabReceipt_채혈완료.Columns.Get(13).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(13).Tag = "Username"
        Me.sprLabReceipt_채혈완료.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(13).Width = 70.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(14).Label = "일자"
        Me.sprLabReceipt_채혈완료.Columns.Get(14).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(14).Tag = "일자"
        Me.sprLabReceipt_채혈완료.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLabReceipt_채혈완료.Columns.Get(15).Label = "채혈자"
        Me.sprLabReceipt_채혈완료.Columns.Get(15).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(15).Tag = "채혈자"
        Me.sprLabReceipt_채혈완료.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(15).Width = 70.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLabReceipt_채혈완료.Columns.Get(16).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(16).Tag = "Q"
        Me.sprLabReceipt_채혈완료.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(16).Width = 20.0!
        Me.sprLabReceipt_채혈완료.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLabReceipt_채혈완료.Columns.Get(17).Label = "gdAuto"
        Me.sprLabReceipt_채혈완료.Columns.Get(17).Locked = True
        Me.sprLabReceipt_채혈완료.Columns.Get(17).Tag = "gdAuto"
        Me.sprLabReceipt_채혈완료.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.Columns.Get(17).Width = 13.0!
        Me.sprLabReceipt_채혈완료.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.DefaultStyle.Locked = False
        Me.sprLabReceipt_채혈완료.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprLabReceipt_채혈완료.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈완료.FilterBar.DefaultStyle.Locked = False
        Me.sprLabReceipt_채혈완료.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprLabReceipt_채혈완료.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt_채혈완료.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprLabReceipt_채혈완료.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprLabReceipt_채혈완료.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLabReceipt_채혈완료.FilterBarHeaderStyle.Locked = False
        Me.sprLabReceipt_채혈완료.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer5.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.Font = Nothing
        EnhancedRowHeaderRenderer5.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer5.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer5.Name = Nothing
        EnhancedRowHeaderRenderer5.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer5.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprLabReceipt_채혈완료.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer5
        Me.sprLabReceipt_채혈완료.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLabReceipt_채혈완료.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprLabReceipt_채혈완료.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprLabReceipt_채혈완료.Protect = True
        Me.sprLabReceipt_채혈완료.RowHeader.Columns.Default.Resizable = False
        Me.sprLabReceipt_채혈완료.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈완료.RowHeader.DefaultStyle.Locked = False
        Me.sprLabReceipt_채혈완료.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprLabReceipt_채혈완료.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt_채혈완료.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLabReceipt_채혈완료.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLabReceipt_채혈완료.SheetCornerStyle.Locked = False
        Me.sprLabReceipt_채혈완료.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprLabReceipt_채혈완료.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLabReceipt_채혈완료.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprLabReceipt_채혈완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'sTabLabList
        Me.sTabLabList.AutoSelectAttachedControl = False
        Me.sTabLabList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sTabLabList.ContainerControlProcessDialogKey = True
        Me.sTabLabList.ControlBox.CloseBox.Name = ""
        Me.sTabLabList.ControlBox.MenuBox.Name = ""
        Me.sTabLabList.ControlBox.MenuBox.Visible = False
        Me.sTabLabList.ControlBox.Name = ""
        Me.sTabLabList.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabLabList.ControlBox.MenuBox, Me.sTabLabList.ControlBox.CloseBox})
        Me.sTabLabList.Dock = System.Windows.Forms.DockStyle.Top
        Me.sTabLabList.Location = New System.Drawing.Point(0, 180)
        Me.sTabLabList.Name = "sTabLabList"
        Me.sTabLabList.ReorderTabsEnabled = False
        Me.sTabLabList.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTabLabList.SelectedTabIndex = 0
        Me.sTabLabList.Size = New System.Drawing.Size(507, 26)
        Me.sTabLabList.TabCloseButtonHot = Nothing
        Me.sTabLabList.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabLabList.TabIndex = 250
        Me.sTabLabList.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.sTabLabList.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.sTabLabList.Text = "SuperTabStrip1"
        'SuperTabItem1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "채혈대기"
        'SuperTabItem2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "채혈완료"
        'Panel2
        Me.Panel2.Controls.Add(Me.sprPState)
        Me.Panel2.Controls.Add(Me.cmbWard)
        Me.Panel2.Controls.Add(Me.LabelX1)
        Me.Panel2.Controls.Add(Me.LabelX2)
        Me.Panel2.Controls.Add(Me.sprCal)
        Me.Panel2.Controls.Add(Me.LabelX3)
        Me.Panel2.Controls.Add(Me.dtpTDBDate)
        Me.Panel2.Controls.Add(Me.optAll)
        Me.Panel2.Controls.Add(Me.optWe)
        Me.Panel2.Controls.Add(Me.optIB)
        Me.Panel2.Controls.Add(Me.cmbBlooder)
        Me.Panel2.Controls.Add(Me.cmdBarcode)
        Me.Panel2.Controls.Add(Me.cmdEqSend)
        Me.Panel2.Controls.Add(Me.cmdBlCancel)
        Me.Panel2.Controls.Add(Me.cmdPrint)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(507, 180)
        Me.Panel2.TabIndex = 249
        'sprPState
        Me.sprPState.AccessibleDescription = "sprPState, Sheet1, Row 0, Column 0, 환자정보:"
        Me.sprPState.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sprPState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprPState.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprPState.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Location = New System.Drawing.Point(3, 133)
        Me.sprPState.Name = "sprPState"
        Me.sprPState.RetainSelectionBlock = False
        Me.sprPState.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPState_Sheet1})
        Me.sprPState.Size = New System.Drawing.Size(500, 42)
        Me.sprPState.TabIndex = 252
        Me.sprPState.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        'sprPState_Sheet1
        Me.sprPState_Sheet1.Reset()
        Me.sprPState_Sheet1.SheetName = "Sheet1"
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPState_Sheet1.ColumnCount = 12
        Me.sprPState_Sheet1.ColumnHeader.RowCount = 0
        Me.sprPState_Sheet1.RowCount = 2
        Me.sprPState_Sheet1.RowHeader.ColumnCount = 0
        Me.sprPState_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprPState_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(0, 0).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 0).Value = "환자정보:"
        Me.sprPState_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(0, 1).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 2).ColumnSpan = 10
        Me.sprPState_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPState_Sheet1.Cells.Get(0, 2).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 2).Tag = "환자정보"
        Me.sprPState_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(0, 3).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 4).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 5).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 6).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 7).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 8).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 9).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 10).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 11).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 0).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 0).Value = "낙상:"
        Me.sprPState_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 1).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 1).Tag = "낙상"
        Me.sprPState_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 2).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 2).Value = "욕창:"
        Me.sprPState_Sheet1.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 3).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 3).Tag = "욕창"
        Me.sprPState_Sheet1.Cells.Get(1, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 4).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 4).Value = "통증:"
        Me.sprPState_Sheet1.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 5).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 5).Tag = "통증"
        Me.sprPState_Sheet1.Cells.Get(1, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 6).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 6).Value = "MMSE:"
        Me.sprPState_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 7).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 7).Tag = "MMSE"
        Me.sprPState_Sheet1.Cells.Get(1, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 8).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 8).Value = "GDS:"
        Me.sprPState_Sheet1.Cells.Get(1, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 9).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 9).Tag = "GDS"
        Me.sprPState_Sheet1.Cells.Get(1, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 10).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 10).Value = "CDR:"
        Me.sprPState_Sheet1.Cells.Get(1, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 11).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 11).Tag = "CDR"
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(0).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(1).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(2).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(4).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(6).Width = 48.0!
        Me.sprPState_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(7).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(8).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(9).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(10).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(11).Width = 25.0!
        Me.sprPState_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprPState_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPState_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'cmbWard
        Me.cmbWard.DisplayMember = "Text"
        Me.cmbWard.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWard.FormattingEnabled = True
        Me.cmbWard.ItemHeight = 16
        Me.cmbWard.Location = New System.Drawing.Point(397, 35)
        Me.cmbWard.Name = "cmbWard"
        Me.cmbWard.Size = New System.Drawing.Size(106, 22)
        Me.cmbWard.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbWard.TabIndex = 20
        Me.cmbWard.Visible = False
        'Splitter1
        Me.Splitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Splitter1.Location = New System.Drawing.Point(507, 35)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 823)
        Me.Splitter1.TabIndex = 255
        Me.Splitter1.TabStop = False
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.pnlSetting)
        Me.PanelEx2.Controls.Add(Me.sprInList)
        Me.PanelEx2.Controls.Add(Me.StackPanel1)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(510, 35)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(663, 823)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 256
        'pnlSetting
        Me.pnlSetting.Controls.Add(Me.GroupBox1)
        Me.pnlSetting.Location = New System.Drawing.Point(351, 146)
        Me.pnlSetting.Name = "pnlSetting"
        Me.pnlSetting.Size = New System.Drawing.Size(169, 71)
        Me.pnlSetting.TabIndex = 31
        Me.pnlSetting.Visible = False
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.chkSetting_부서별채혈설정)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(163, 57)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "전체설정"
        'chkSetting_부서별채혈설정
        Me.chkSetting_부서별채혈설정.AutoSize = True
        Me.chkSetting_부서별채혈설정.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkSetting_부서별채혈설정.Location = New System.Drawing.Point(10, 22)
        Me.chkSetting_부서별채혈설정.Name = "chkSetting_부서별채혈설정"
        Me.chkSetting_부서별채혈설정.Size = New System.Drawing.Size(118, 18)
        Me.chkSetting_부서별채혈설정.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkSetting_부서별채혈설정.TabIndex = 0
        Me.chkSetting_부서별채혈설정.Text = "부서별 채혈설정"
        'sprInList
        Me.sprInList.AccessibleDescription = "sprInList, Sheet1, Row 0, Column 0, "
        Me.sprInList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprInList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprInList.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprInList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprInList.HorizontalScrollBar.Name = ""
        Me.sprInList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer5
        Me.sprInList.Location = New System.Drawing.Point(0, 39)
        Me.sprInList.Name = "sprInList"
        Me.sprInList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInList_Sheet1})
        Me.sprInList.Size = New System.Drawing.Size(663, 784)
        Me.sprInList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprInList.TabIndex = 30
        'sprInList_Sheet1
        Me.sprInList_Sheet1.Reset()
        Me.sprInList_Sheet1.SheetName = "Sheet1"
        Me.sprInList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprInList_Sheet1.ColumnCount = 8
        Me.sprInList_Sheet1.RowCount = 0
        Me.sprInList_Sheet1.ActiveColumnIndex = -1
        Me.sprInList_Sheet1.ActiveRowIndex = -1
        Me.sprInList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprInList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "SampleNO"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "코드명칭"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "참고사항"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "위탁"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Username"
        Me.sprInList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "chAuto"
        Me.sprInList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInList_Sheet1.Columns.Get(0).Label = " "
        Me.sprInList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInList_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprInList_Sheet1.Columns.Get(1).Label = "SampleNO"
        Me.sprInList_Sheet1.Columns.Get(1).Tag = "SampleNo"
        Me.sprInList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInList_Sheet1.Columns.Get(1).Width = 100.0!
        Me.sprInList_Sheet1.Columns.Get(2).Label = "코드"
        Me.sprInList_Sheet1.Columns.Get(2).Tag = "코드"
        Me.sprInList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInList_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprInList_Sheet1.Columns.Get(3).Label = "코드명칭"
        Me.sprInList_Sheet1.Columns.Get(3).Tag = "코드명칭"
        Me.sprInList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInList_Sheet1.Columns.Get(3).Width = 150.0!
        Me.sprInList_Sheet1.Columns.Get(4).Label = "참고사항"
        Me.sprInList_Sheet1.Columns.Get(4).Tag = "참고사항"
        Me.sprInList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInList_Sheet1.Columns.Get(4).Width = 150.0!
        Me.sprInList_Sheet1.Columns.Get(5).Label = "위탁"
        Me.sprInList_Sheet1.Columns.Get(5).Tag = "위탁"
        Me.sprInList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInList_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprInList_Sheet1.Columns.Get(6).Label = "Username"
        Me.sprInList_Sheet1.Columns.Get(6).Tag = "Username"
        Me.sprInList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInList_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprInList_Sheet1.Columns.Get(7).Label = "chAuto"
        Me.sprInList_Sheet1.Columns.Get(7).Tag = "chAuto"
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
        Me.sprInList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprInList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprInList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprInList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer6.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer6.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer6.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer6.Font = Nothing
        EnhancedRowHeaderRenderer6.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer6.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer6.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer6.Name = Nothing
        EnhancedRowHeaderRenderer6.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer6.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprInList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer6
        Me.sprInList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprInList_Sheet1.Protect = True
        Me.sprInList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprInList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprInList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprInList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprInList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprInList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'StackPanel1
        Me.StackPanel1.Controls.Add(Me.lbTitle)
        Me.StackPanel1.Controls.Add(Me.chkTime)
        Me.StackPanel1.Controls.Add(Me.YmdPicker)
        Me.StackPanel1.Controls.Add(Me.txtH)
        Me.StackPanel1.Controls.Add(Me.LabelX12)
        Me.StackPanel1.Controls.Add(Me.txtM)
        Me.StackPanel1.Controls.Add(Me.LabelX15)
        Me.StackPanel1.Controls.Add(Me.txtS)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel1.Location = New System.Drawing.Point(0, 0)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(663, 39)
        Me.StackPanel1.TabIndex = 0
        'lbTitle
        Me.lbTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbTitle.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbTitle.ForeColor = System.Drawing.Color.Green
        Me.lbTitle.Location = New System.Drawing.Point(3, 8)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(105, 23)
        Me.lbTitle.TabIndex = 28
        Me.lbTitle.Text = "검 사 내 용"
        Me.lbTitle.TextAlignment = System.Drawing.StringAlignment.Center
        'chkTime
        Me.chkTime.Location = New System.Drawing.Point(114, 10)
        Me.chkTime.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.chkTime.Name = "chkTime"
        Me.chkTime.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkTime.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.chkTime.Properties.Appearance.Options.UseFont = True
        Me.chkTime.Properties.Appearance.Options.UseForeColor = True
        Me.chkTime.Properties.Caption = "채혈일시"
        Me.chkTime.Size = New System.Drawing.Size(77, 19)
        Me.chkTime.TabIndex = 45
        'YmdPicker
        Me.YmdPicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.YmdPicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.YmdPicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.YmdPicker.ButtonDropDown.Visible = True
        Me.YmdPicker.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.YmdPicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.YmdPicker.IsPopupCalendarOpen = False
        Me.YmdPicker.Location = New System.Drawing.Point(194, 8)
        Me.YmdPicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.YmdPicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.YmdPicker.MonthCalendar.ClearButtonVisible = True
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.YmdPicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.YmdPicker.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.YmdPicker.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.YmdPicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.YmdPicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.YmdPicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.YmdPicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.YmdPicker.MonthCalendar.TodayButtonVisible = True
        Me.YmdPicker.Name = "dtpYmd"
        Me.YmdPicker.Size = New System.Drawing.Size(138, 22)
        Me.YmdPicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.YmdPicker.TabIndex = 27
        Me.YmdPicker.Value = New Date(2017, 1, 19, 19, 15, 59, 0)
        'txtH
        Me.txtH.Location = New System.Drawing.Point(335, 8)
        Me.txtH.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.txtH.Name = "txtH"
        Me.txtH.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtH.Properties.Appearance.Options.UseFont = True
        Me.txtH.Properties.AutoHeight = False
        Me.txtH.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtH.Properties.MaskSettings.Set("mask", "00")
        Me.txtH.Properties.MaskSettings.Set("valueAfterDelete", Nothing)
        Me.txtH.Properties.MaskSettings.Set("hideInsignificantZeros", True)
        Me.txtH.Properties.MaxLength = 2
        Me.txtH.Properties.UseMaskAsDisplayFormat = True
        Me.txtH.Size = New System.Drawing.Size(25, 22)
        Me.txtH.TabIndex = 42
        'LabelX12
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.Location = New System.Drawing.Point(360, 8)
        Me.LabelX12.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(10, 23)
        Me.LabelX12.TabIndex = 37
        Me.LabelX12.Text = ":"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        'txtM
        Me.txtM.Location = New System.Drawing.Point(373, 8)
        Me.txtM.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.txtM.Name = "txtM"
        Me.txtM.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtM.Properties.Appearance.Options.UseFont = True
        Me.txtM.Properties.AutoHeight = False
        Me.txtM.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtM.Properties.MaskSettings.Set("mask", "00")
        Me.txtM.Properties.MaskSettings.Set("hideInsignificantZeros", True)
        Me.txtM.Properties.MaskSettings.Set("valueAfterDelete", Nothing)
        Me.txtM.Properties.MaxLength = 2
        Me.txtM.Properties.UseMaskAsDisplayFormat = True
        Me.txtM.Size = New System.Drawing.Size(25, 22)
        Me.txtM.TabIndex = 43
        'LabelX15
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(398, 8)
        Me.LabelX15.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(10, 23)
        Me.LabelX15.TabIndex = 38
        Me.LabelX15.Text = ":"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Center
        'txtS
        Me.txtS.Location = New System.Drawing.Point(408, 8)
        Me.txtS.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.txtS.Name = "txtS"
        Me.txtS.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtS.Properties.Appearance.Options.UseFont = True
        Me.txtS.Properties.AutoHeight = False
        Me.txtS.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtS.Properties.MaskSettings.Set("mask", "00")
        Me.txtS.Properties.MaskSettings.Set("valueAfterDelete", Nothing)
        Me.txtS.Properties.MaskSettings.Set("hideInsignificantZeros", True)
        Me.txtS.Properties.MaxLength = 2
        Me.txtS.Properties.UseMaskAsDisplayFormat = True
        Me.txtS.Size = New System.Drawing.Size(25, 22)
        Me.txtS.TabIndex = 44
        'FlySetting
        Me.FlySetting.Content = Me.pnlSetting
        Me.FlySetting.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.MouseOver
        Me.FlySetting.DropShadow = False
        Me.FlySetting.Parent = Me
        Me.FlySetting.PointerSide = DevComponents.DotNetBar.Controls.ePointerSide.Top
        Me.FlySetting.TargetControl = Me.btnSetting
        'ctms대기
        Me.ctms대기.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi바코드출력, Me.tsmi바코드재출력, Me.tsmi일괄채혈완료})
        Me.ctms대기.Name = "ctms대기"
        Me.ctms대기.Size = New System.Drawing.Size(147, 70)
        'tsmi바코드출력
        Me.tsmi바코드출력.Name = "tsmi바코드출력"
        Me.tsmi바코드출력.Size = New System.Drawing.Size(146, 22)
        Me.tsmi바코드출력.Text = "바코드출력"
        'tsmi바코드재출력
        Me.tsmi바코드재출력.Name = "tsmi바코드재출력"
        Me.tsmi바코드재출력.Size = New System.Drawing.Size(146, 22)
        Me.tsmi바코드재출력.Text = "바코드재출력"
        'tsmi일괄채혈완료
        Me.tsmi일괄채혈완료.Name = "tsmi일괄채혈완료"
        Me.tsmi일괄채혈완료.Size = New System.Drawing.Size(146, 22)
        Me.tsmi일괄채혈완료.Text = "일괄채혈완료"
        'FrmLabReceipt
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1173, 858)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmLabReceipt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "채혈업무"
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTDBDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.sprLabReceipt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprLabReceipt_채혈대기, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprLabReceipt_채혈완료, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sTabLabList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.pnlSetting.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.sprInList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprInList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.chkTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YmdPicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctms대기.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
