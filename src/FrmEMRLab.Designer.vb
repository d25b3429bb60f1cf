Partial Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.sprPState = New FarPoint.Win.Spread.FpSpread()
        Me.sprPState_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.lblNai = New DevComponents.DotNetBar.LabelX()
        Me.lblSex = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.lblByungsil = New DevComponents.DotNetBar.LabelX()
        Me.lblJinmyung = New DevComponents.DotNetBar.LabelX()
        Me.lblJinchal = New DevComponents.DotNetBar.LabelX()
        Me.lblSuname = New DevComponents.DotNetBar.LabelX()
        Me.lblYuhyung = New DevComponents.DotNetBar.LabelX()
        Me.lblChart = New DevComponents.DotNetBar.LabelX()
        Me.cmbTester = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.lblJumin = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.txtChamgo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.lblSaupMyung = New DevComponents.DotNetBar.LabelX()
        Me.lblSaupKiho = New DevComponents.DotNetBar.LabelX()
        Me.lblchkchk = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.sprCal = New FarPoint.Win.Spread.FpSpread()
        Me.sprCal_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.cmbBeep = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbSort = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtpTDBDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.SlidePanel2 = New DevComponents.DotNetBar.Controls.SlidePanel()
        Me.iPnlEMRForm = New DevComponents.DotNetBar.ItemPanel()
        Me.btnForm = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFormList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFormScan = New DevComponents.DotNetBar.ButtonItem()
        Me.SlidePanel1 = New DevComponents.DotNetBar.Controls.SlidePanel()
        Me.iPnlGumsa = New DevComponents.DotNetBar.ItemPanel()
        Me.btnGumsaKicho = New DevComponents.DotNetBar.ButtonItem()
        Me.btnGumsaCode = New DevComponents.DotNetBar.ButtonItem()
        Me.btnEquipMent = New DevComponents.DotNetBar.ButtonItem()
        Me.btnGumsaJo = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMGumsaJo = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSutakSend = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSutakReceive = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDemon = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMessage = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWorkList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLabCount = New DevComponents.DotNetBar.ButtonItem()
        Me.btnBlood = New DevComponents.DotNetBar.ButtonItem()
        Me.grpForm = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        Me.ExplorerBarGroupItem1 = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        Me.ExplorerBarGroupItem2 = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        Me.tmrLab = New System.Windows.Forms.Timer(Me.components)
        Me.sTabMenu = New DevComponents.DotNetBar.SuperTabStrip()
        Me.stiKicho = New DevComponents.DotNetBar.SuperTabItem()
        Me.stiSutak = New DevComponents.DotNetBar.SuperTabItem()
        Me.stiMsg = New DevComponents.DotNetBar.SuperTabItem()
        Me.stiCount = New DevComponents.DotNetBar.SuperTabItem()
        Me.stiBlood = New DevComponents.DotNetBar.SuperTabItem()
        Me.stiForm = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.Splitter8 = New System.Windows.Forms.Splitter()
        Me.UserFlyOutPanel1 = New cspControls.UserFlyOutPanel()
        Me.User환자리스트_입원외래설정1 = New miteNo.User환자리스트_입원외래설정()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.sprResult = New FarPoint.Win.Spread.FpSpread()
        Me.sprResult_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sTabLab = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.sprHistoryResult = New FarPoint.Win.Spread.FpSpread()
        Me.sprHistoryResult_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.sprHistory = New FarPoint.Win.Spread.FpSpread()
        Me.sprHistory_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter7 = New System.Windows.Forms.Splitter()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.txtTki = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        Me.txtWardMemo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.txtJujung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter6 = New System.Windows.Forms.Splitter()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.txtDayJung = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.sprSK = New FarPoint.Win.Spread.FpSpread()
        Me.sprSK_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.LabSpread = New FarPoint.Win.Spread.FpSpread()
        Me.sprLab_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprLab_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.BdLabel = New DevComponents.DotNetBar.LabelX()
        Me.JinComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem17 = New DevComponents.Editors.ComboItem()
        Me.ComboItem18 = New DevComponents.Editors.ComboItem()
        Me.ComboItem19 = New DevComponents.Editors.ComboItem()
        Me.ComboItem20 = New DevComponents.Editors.ComboItem()
        Me.BdComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem13 = New DevComponents.Editors.ComboItem()
        Me.ComboItem14 = New DevComponents.Editors.ComboItem()
        Me.ComboItem15 = New DevComponents.Editors.ComboItem()
        Me.ComboItem16 = New DevComponents.Editors.ComboItem()
        Me.optIB = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optWe = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnLOGIN = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLOGOUT = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdResult = New DevComponents.DotNetBar.ButtonX()
        Me.btnLabHistory = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLabResultList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLabResultLabs = New DevComponents.DotNetBar.ButtonItem()
        Me.bBtn검사변경이력조회 = New DevComponents.DotNetBar.ButtonItem()
        Me.cmdJupsu = New DevComponents.DotNetBar.ButtonX()
        Me.cmdReceipt = New DevComponents.DotNetBar.ButtonX()
        Me.btnViewer = New DevComponents.DotNetBar.ButtonX()
        Me.cmdMeditong = New DevComponents.DotNetBar.ButtonX()
        Me.btnMMSE = New DevComponents.DotNetBar.ButtonX()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.검사결과 = New DevComponents.DotNetBar.ButtonItem()
        Me.완료 = New DevComponents.DotNetBar.ButtonItem()
        Me.삭제 = New DevComponents.DotNetBar.ButtonItem()
        Me.다음 = New DevComponents.DotNetBar.ButtonItem()
        Me.검사체크 = New DevComponents.DotNetBar.ButtonItem()
        Me.전체체크 = New DevComponents.DotNetBar.ButtonItem()
        Me.전체체크취소 = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuEyeResult = New DevComponents.DotNetBar.ButtonItem()
        Me.변경이력조회 = New DevComponents.DotNetBar.ButtonItem()
        Me.EmrFormContextMenuStrip1 = New cspControls.EMRFormContextMenuStrip()
        Me.cmsHistory = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.조회ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsLabList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.환자바코드출력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprPState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPState_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTDBDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SlidePanel2.SuspendLayout()
        Me.SlidePanel1.SuspendLayout()
        CType(Me.sTabMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.UserFlyOutPanel1.SuspendLayout()
        CType(Me.sprResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprResult_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sTabLab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.sprHistoryResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHistoryResult_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprHistory_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.PanelEx10.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        CType(Me.sprSK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSK_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.LabSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprLab_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprLab_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.PanelEx12.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsHistory.SuspendLayout()
        Me.cmsLabList.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.sprPState)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.lblNai)
        Me.PanelEx1.Controls.Add(Me.lblSex)
        Me.PanelEx1.Controls.Add(Me.LabelX7)
        Me.PanelEx1.Controls.Add(Me.lblByungsil)
        Me.PanelEx1.Controls.Add(Me.lblJinmyung)
        Me.PanelEx1.Controls.Add(Me.lblJinchal)
        Me.PanelEx1.Controls.Add(Me.lblSuname)
        Me.PanelEx1.Controls.Add(Me.lblYuhyung)
        Me.PanelEx1.Controls.Add(Me.lblChart)
        Me.PanelEx1.Controls.Add(Me.cmbTester)
        Me.PanelEx1.Controls.Add(Me.LabelX6)
        Me.PanelEx1.Controls.Add(Me.lblJumin)
        Me.PanelEx1.Controls.Add(Me.LabelX11)
        Me.PanelEx1.Controls.Add(Me.txtChamgo)
        Me.PanelEx1.Controls.Add(Me.LabelX12)
        Me.PanelEx1.Controls.Add(Me.LabelX13)
        Me.PanelEx1.Controls.Add(Me.LabelX14)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(398, 199)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 207
        '
        'sprPState
        '
        Me.sprPState.AccessibleDescription = "sprPState, Sheet1, Row 0, Column 0, 환자정보:"
        Me.sprPState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprPState.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprPState.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Location = New System.Drawing.Point(5, 154)
        Me.sprPState.Name = "sprPState"
        Me.sprPState.RetainSelectionBlock = False
        Me.sprPState.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPState_Sheet1})
        Me.sprPState.Size = New System.Drawing.Size(385, 42)
        Me.sprPState.TabIndex = 222
        Me.sprPState.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Visible = False
        '
        'sprPState_Sheet1
        '
        Me.sprPState_Sheet1.Reset()
        Me.sprPState_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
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
        'Formulas and custom names must be loaded with A1 reference style
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX2.ForeColor = System.Drawing.Color.Red
        Me.LabelX2.Location = New System.Drawing.Point(255, 32)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(21, 19)
        Me.LabelX2.TabIndex = 19
        Me.LabelX2.Text = "세"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblNai
        '
        Me.lblNai.BackColor = System.Drawing.Color.White
        Me.lblNai.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNai.BackgroundStyle.BorderBottomWidth = 1
        Me.lblNai.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblNai.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNai.BackgroundStyle.BorderLeftWidth = 1
        Me.lblNai.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNai.BackgroundStyle.BorderRightWidth = 1
        Me.lblNai.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNai.BackgroundStyle.BorderTopWidth = 1
        Me.lblNai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNai.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.lblNai.Location = New System.Drawing.Point(221, 29)
        Me.lblNai.Name = "lblNai"
        Me.lblNai.Size = New System.Drawing.Size(30, 21)
        Me.lblNai.TabIndex = 217
        Me.lblNai.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblSex
        '
        Me.lblSex.BackColor = System.Drawing.Color.White
        Me.lblSex.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSex.BackgroundStyle.BorderBottomWidth = 1
        Me.lblSex.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblSex.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSex.BackgroundStyle.BorderLeftWidth = 1
        Me.lblSex.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSex.BackgroundStyle.BorderRightWidth = 1
        Me.lblSex.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSex.BackgroundStyle.BorderTopWidth = 1
        Me.lblSex.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSex.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.lblSex.Location = New System.Drawing.Point(185, 29)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(30, 21)
        Me.lblSex.TabIndex = 216
        Me.lblSex.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX7.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX7.Location = New System.Drawing.Point(5, 78)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(71, 20)
        Me.LabelX7.TabIndex = 215
        Me.LabelX7.Text = "병실"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblByungsil
        '
        Me.lblByungsil.BackColor = System.Drawing.Color.White
        Me.lblByungsil.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblByungsil.BackgroundStyle.BorderBottomWidth = 1
        Me.lblByungsil.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblByungsil.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblByungsil.BackgroundStyle.BorderLeftWidth = 1
        Me.lblByungsil.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblByungsil.BackgroundStyle.BorderRightWidth = 1
        Me.lblByungsil.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblByungsil.BackgroundStyle.BorderTopWidth = 1
        Me.lblByungsil.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblByungsil.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.lblByungsil.Location = New System.Drawing.Point(79, 77)
        Me.lblByungsil.Name = "lblByungsil"
        Me.lblByungsil.Size = New System.Drawing.Size(136, 21)
        Me.lblByungsil.TabIndex = 214
        Me.lblByungsil.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblJinmyung
        '
        Me.lblJinmyung.BackColor = System.Drawing.Color.White
        Me.lblJinmyung.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinmyung.BackgroundStyle.BorderBottomWidth = 1
        Me.lblJinmyung.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblJinmyung.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinmyung.BackgroundStyle.BorderLeftWidth = 1
        Me.lblJinmyung.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinmyung.BackgroundStyle.BorderRightWidth = 1
        Me.lblJinmyung.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinmyung.BackgroundStyle.BorderTopWidth = 1
        Me.lblJinmyung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJinmyung.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.lblJinmyung.Location = New System.Drawing.Point(79, 53)
        Me.lblJinmyung.Name = "lblJinmyung"
        Me.lblJinmyung.Size = New System.Drawing.Size(136, 21)
        Me.lblJinmyung.TabIndex = 211
        '
        'lblJinchal
        '
        Me.lblJinchal.BackColor = System.Drawing.Color.White
        Me.lblJinchal.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinchal.BackgroundStyle.BorderBottomWidth = 1
        Me.lblJinchal.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblJinchal.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinchal.BackgroundStyle.BorderLeftWidth = 1
        Me.lblJinchal.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinchal.BackgroundStyle.BorderRightWidth = 1
        Me.lblJinchal.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinchal.BackgroundStyle.BorderTopWidth = 1
        Me.lblJinchal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJinchal.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.lblJinchal.Location = New System.Drawing.Point(221, 53)
        Me.lblJinchal.Name = "lblJinchal"
        Me.lblJinchal.Size = New System.Drawing.Size(28, 21)
        Me.lblJinchal.TabIndex = 210
        Me.lblJinchal.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblSuname
        '
        Me.lblSuname.BackColor = System.Drawing.Color.White
        Me.lblSuname.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderBottomWidth = 1
        Me.lblSuname.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblSuname.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderLeftWidth = 1
        Me.lblSuname.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderRightWidth = 1
        Me.lblSuname.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderTopWidth = 1
        Me.lblSuname.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSuname.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.lblSuname.Location = New System.Drawing.Point(79, 29)
        Me.lblSuname.Name = "lblSuname"
        Me.lblSuname.Size = New System.Drawing.Size(100, 21)
        Me.lblSuname.TabIndex = 209
        Me.lblSuname.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblYuhyung
        '
        Me.lblYuhyung.BackColor = System.Drawing.Color.White
        Me.lblYuhyung.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblYuhyung.BackgroundStyle.BorderBottomWidth = 1
        Me.lblYuhyung.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblYuhyung.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblYuhyung.BackgroundStyle.BorderLeftWidth = 1
        Me.lblYuhyung.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblYuhyung.BackgroundStyle.BorderRightWidth = 1
        Me.lblYuhyung.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblYuhyung.BackgroundStyle.BorderTopWidth = 1
        Me.lblYuhyung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblYuhyung.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.lblYuhyung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblYuhyung.Location = New System.Drawing.Point(185, 5)
        Me.lblYuhyung.Name = "lblYuhyung"
        Me.lblYuhyung.Size = New System.Drawing.Size(66, 21)
        Me.lblYuhyung.TabIndex = 208
        Me.lblYuhyung.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblChart
        '
        Me.lblChart.BackColor = System.Drawing.Color.White
        Me.lblChart.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderBottomWidth = 1
        Me.lblChart.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblChart.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderLeftWidth = 1
        Me.lblChart.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderRightWidth = 1
        Me.lblChart.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderTopWidth = 1
        Me.lblChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblChart.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.lblChart.Location = New System.Drawing.Point(79, 5)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(100, 21)
        Me.lblChart.TabIndex = 207
        Me.lblChart.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbTester
        '
        Me.cmbTester.DisplayMember = "Text"
        Me.cmbTester.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTester.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTester.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.cmbTester.FormattingEnabled = True
        Me.cmbTester.ItemHeight = 18
        Me.cmbTester.Location = New System.Drawing.Point(252, 76)
        Me.cmbTester.Name = "cmbTester"
        Me.cmbTester.Size = New System.Drawing.Size(130, 24)
        Me.cmbTester.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbTester.TabIndex = 204
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX6.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX6.Location = New System.Drawing.Point(194, 77)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(57, 21)
        Me.LabelX6.TabIndex = 203
        Me.LabelX6.Text = "담당"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblJumin
        '
        Me.lblJumin.AutoSize = True
        Me.lblJumin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJumin.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.lblJumin.ForeColor = System.Drawing.Color.Maroon
        Me.lblJumin.Location = New System.Drawing.Point(267, 33)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(107, 17)
        Me.lblJumin.TabIndex = 21
        Me.lblJumin.Text = "( 1977-01-01 )"
        Me.lblJumin.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX11.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX11.Location = New System.Drawing.Point(5, 53)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(71, 21)
        Me.LabelX11.TabIndex = 9
        Me.LabelX11.Text = "진료실"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtChamgo
        '
        Me.txtChamgo.BackColor = System.Drawing.SystemColors.Window
        Me.txtChamgo.Border.Class = "TextBoxBorder"
        Me.txtChamgo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChamgo.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.txtChamgo.Location = New System.Drawing.Point(79, 101)
        Me.txtChamgo.Multiline = True
        Me.txtChamgo.Name = "txtChamgo"
        Me.txtChamgo.PreventEnterBeep = True
        Me.txtChamgo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtChamgo.Size = New System.Drawing.Size(303, 50)
        Me.txtChamgo.TabIndex = 8
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX12.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX12.Location = New System.Drawing.Point(5, 101)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(71, 20)
        Me.LabelX12.TabIndex = 5
        Me.LabelX12.Text = "참고사항"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX13.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX13.Location = New System.Drawing.Point(5, 29)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(71, 21)
        Me.LabelX13.TabIndex = 4
        Me.LabelX13.Text = "수진자명"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.LabelX14.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX14.Location = New System.Drawing.Point(5, 5)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(71, 21)
        Me.LabelX14.TabIndex = 3
        Me.LabelX14.Text = "차트번호"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSaupMyung
        '
        Me.lblSaupMyung.AutoSize = True
        Me.lblSaupMyung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSaupMyung.Location = New System.Drawing.Point(201, 3)
        Me.lblSaupMyung.Name = "lblSaupMyung"
        Me.lblSaupMyung.Size = New System.Drawing.Size(87, 16)
        Me.lblSaupMyung.TabIndex = 206
        Me.lblSaupMyung.Text = "lblSaupMyung"
        Me.lblSaupMyung.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblSaupMyung.Visible = False
        '
        'lblSaupKiho
        '
        Me.lblSaupKiho.AutoSize = True
        Me.lblSaupKiho.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSaupKiho.Location = New System.Drawing.Point(201, 19)
        Me.lblSaupKiho.Name = "lblSaupKiho"
        Me.lblSaupKiho.Size = New System.Drawing.Size(74, 16)
        Me.lblSaupKiho.TabIndex = 205
        Me.lblSaupKiho.Text = "lblSaupKiho"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
