''' <summary>
''' The layout of the lab-code screen (tabs: 검사항목, 장비항목, 장비리턴항목, 결과항목, 계산식, 코드색상, TAT),
''' written as designer code: the controls the other parts of the form declare, created, placed and named.
''' </summary>
Partial Class FrmGumsaCode

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnLoad = New DevComponents.DotNetBar.ButtonX()
        Me.btnBackSpace = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase1 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase3 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase4 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase5 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase6 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase7 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase8 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase9 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase10 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase11 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase12 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase13 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase14 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBase15 = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.sTabLab = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem6 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem7 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem8 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem9 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem10 = New DevComponents.DotNetBar.SuperTabItem()
        Me.txtYscode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtYsMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFormula = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTATCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbStat = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbLabs = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbBarType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbSampleType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbMidCode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbEquip = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbEquip1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbEquip2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbEquip3 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbIntfCode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbCode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.lblReturn = New DevComponents.DotNetBar.LabelX()
        Me.sprYsLabCode = New FarPoint.Win.Spread.FpSpread()
        Me.sprYsLabCode_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprLabCode = New FarPoint.Win.Spread.FpSpread()
        Me.sprLabCode_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprMidCode = New FarPoint.Win.Spread.FpSpread()
        Me.sprMidCode_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprSubCode = New FarPoint.Win.Spread.FpSpread()
        Me.sprSubCode_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprEqSub = New FarPoint.Win.Spread.FpSpread()
        Me.sprEqSub_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprReturn = New FarPoint.Win.Spread.FpSpread()
        Me.sprReturn_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprInterface = New FarPoint.Win.Spread.FpSpread()
        Me.sprInterface_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprTAT = New FarPoint.Win.Spread.FpSpread()
        Me.sprTAT_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprTatList = New FarPoint.Win.Spread.FpSpread()
        Me.sprTatList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.sTabCode = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem11 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem12 = New DevComponents.DotNetBar.SuperTabItem()
        Me.User코드색상등록1 = New User코드색상등록()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.cmbTATKind = New DevExpressLib.ComboBoxEditL.ComboBoxEditL()
        Me.CMSTAT = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.선택추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuspendLayout()
        '
        'PanelEx1: the command buttons
        '
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1280, 40)
        Me.PanelEx1.Text = "검사코드등록"
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(80, 40)
        Me.cmdExit.Text = "종료"
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 40)
        Me.cmdCancel.Text = "취소"
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.cmdDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(80, 40)
        Me.cmdDelete.Text = "삭제"
        Me.PanelEx1.Controls.Add(Me.cmdDelete)
        Me.cmdSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(80, 40)
        Me.cmdSave.Text = "저장"
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        '
        'Panel1: lab kinds, middle codes and codes
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(380, 760)
        Me.sTabLab.Dock = System.Windows.Forms.DockStyle.Top
        Me.sTabLab.Name = "sTabLab"
        Me.sTabLab.Size = New System.Drawing.Size(380, 28)
        Me.SuperTabItem6.GlobalItem = False
        Me.SuperTabItem6.Name = "SuperTabItem6"
        Me.SuperTabItem6.Text = "X1"
        Me.SuperTabItem7.GlobalItem = False
        Me.SuperTabItem7.Name = "SuperTabItem7"
        Me.SuperTabItem7.Text = "X2"
        Me.SuperTabItem8.GlobalItem = False
        Me.SuperTabItem8.Name = "SuperTabItem8"
        Me.SuperTabItem8.Text = "X3"
        Me.SuperTabItem9.GlobalItem = False
        Me.SuperTabItem9.Name = "SuperTabItem9"
        Me.SuperTabItem9.Text = "X4"
        Me.SuperTabItem10.GlobalItem = False
        Me.SuperTabItem10.Name = "SuperTabItem10"
        Me.SuperTabItem10.Text = "외래"
        Me.sTabLab.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem6, Me.SuperTabItem7, Me.SuperTabItem8, Me.SuperTabItem9, Me.SuperTabItem10})
        '
        'sprMidCode
        '
        Me.sprMidCode.Name = "sprMidCode"
        Me.sprMidCode.Dock = System.Windows.Forms.DockStyle.Top
        Me.sprMidCode.Size = New System.Drawing.Size(380, 180)
        Me.sprMidCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprMidCode_Sheet1})
        Me.sprMidCode_Sheet1.SheetName = "Sheet1"
        Me.sprMidCode_Sheet1.ColumnCount = 2
        Me.sprMidCode_Sheet1.RowCount = 0
        Me.sprMidCode_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprMidCode_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprMidCode_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprMidCode_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Name = "Splitter1"
        '
        'sprLabCode
        '
        Me.sprLabCode.Name = "sprLabCode"
        Me.sprLabCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprLabCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprLabCode_Sheet1})
        Me.sprLabCode_Sheet1.SheetName = "Sheet1"
        Me.sprLabCode_Sheet1.ColumnCount = 5
        Me.sprLabCode_Sheet1.RowCount = 0
        Me.sprLabCode_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprLabCode_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprLabCode_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprLabCode_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprLabCode_Sheet1.Columns.Get(2).Label = "중분류"
        Me.sprLabCode_Sheet1.Columns.Get(2).Tag = "중분류"
        Me.sprLabCode_Sheet1.Columns.Get(3).Label = "검체"
        Me.sprLabCode_Sheet1.Columns.Get(3).Tag = "검체"
        Me.sprLabCode_Sheet1.Columns.Get(4).Label = "바코드"
        Me.sprLabCode_Sheet1.Columns.Get(4).Tag = "바코드"
        '
        'sprYsLabCode
        '
        Me.sprYsLabCode.Name = "sprYsLabCode"
        Me.sprYsLabCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprYsLabCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYsLabCode_Sheet1})
        Me.sprYsLabCode_Sheet1.SheetName = "Sheet1"
        Me.sprYsLabCode_Sheet1.ColumnCount = 3
        Me.sprYsLabCode_Sheet1.RowCount = 0
        Me.sprYsLabCode_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprYsLabCode_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprYsLabCode_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprYsLabCode_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprYsLabCode_Sheet1.Columns.Get(2).Label = "구분"
        Me.sprYsLabCode_Sheet1.Columns.Get(2).Tag = "구분"
        Me.sprYsLabCode.Visible = False
        Me.Panel1.Controls.Add(Me.sprLabCode)
        Me.Panel1.Controls.Add(Me.sprYsLabCode)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.sprMidCode)
        Me.Panel1.Controls.Add(Me.sTabLab)
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter2.Name = "Splitter2"
        '
        'sTabCode and its pages
        '
        Me.sTabCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTabCode.Name = "sTabCode"
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "검사항목"
        Me.sTabCode.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "장비항목"
        Me.sTabCode.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "장비리턴항목"
        Me.sTabCode.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.TabItem = Me.SuperTabItem4
        Me.SuperTabItem4.AttachedControl = Me.SuperTabControlPanel4
        Me.SuperTabItem4.GlobalItem = False
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "결과항목"
        Me.sTabCode.Controls.Add(Me.SuperTabControlPanel4)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItem5
        Me.SuperTabItem5.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabItem5.GlobalItem = False
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "계산식"
        Me.sTabCode.Controls.Add(Me.SuperTabControlPanel5)
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.TabItem = Me.SuperTabItem11
        Me.SuperTabItem11.AttachedControl = Me.SuperTabControlPanel6
        Me.SuperTabItem11.GlobalItem = False
        Me.SuperTabItem11.Name = "SuperTabItem11"
        Me.SuperTabItem11.Text = "코드색상"
        Me.sTabCode.Controls.Add(Me.SuperTabControlPanel6)
        Me.SuperTabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel7.Name = "SuperTabControlPanel7"
        Me.SuperTabControlPanel7.TabItem = Me.SuperTabItem12
        Me.SuperTabItem12.AttachedControl = Me.SuperTabControlPanel7
        Me.SuperTabItem12.GlobalItem = False
        Me.SuperTabItem12.Name = "SuperTabItem12"
        Me.SuperTabItem12.Text = "TAT"
        Me.sTabCode.Controls.Add(Me.SuperTabControlPanel7)
        Me.sTabCode.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3, Me.SuperTabItem4, Me.SuperTabItem5, Me.SuperTabItem11, Me.SuperTabItem12})
        Dim top1 As New System.Windows.Forms.Panel With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 64}
        Me.LabelX1.Location = New System.Drawing.Point(8, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(40, 24)
        Me.LabelX1.Text = "코드"
        top1.Controls.Add(Me.LabelX1)
        Me.txtCode.Location = New System.Drawing.Point(54, 4)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(90, 24)
        top1.Controls.Add(Me.txtCode)
        Me.LabelX2.Location = New System.Drawing.Point(150, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(40, 24)
        Me.LabelX2.Text = "명칭"
        top1.Controls.Add(Me.LabelX2)
        Me.txtMyung.Location = New System.Drawing.Point(196, 4)
        Me.txtMyung.Name = "txtMyung"
        Me.txtMyung.Size = New System.Drawing.Size(220, 24)
        top1.Controls.Add(Me.txtMyung)
        Me.LabelX3.Location = New System.Drawing.Point(422, 4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(50, 24)
        Me.LabelX3.Text = "중분류"
        top1.Controls.Add(Me.LabelX3)
        Me.cmbMidCode.Location = New System.Drawing.Point(478, 4)
        Me.cmbMidCode.Name = "cmbMidCode"
        Me.cmbMidCode.Size = New System.Drawing.Size(140, 24)
        top1.Controls.Add(Me.cmbMidCode)
        Me.LabelX4.Location = New System.Drawing.Point(624, 4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(40, 24)
        Me.LabelX4.Text = "검체"
        top1.Controls.Add(Me.LabelX4)
        Me.cmbSampleType.Location = New System.Drawing.Point(670, 4)
        Me.cmbSampleType.Name = "cmbSampleType"
        Me.cmbSampleType.Size = New System.Drawing.Size(110, 24)
        top1.Controls.Add(Me.cmbSampleType)
        Me.LabelX5.Location = New System.Drawing.Point(8, 34)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(50, 24)
        Me.LabelX5.Text = "바코드"
        top1.Controls.Add(Me.LabelX5)
        Me.cmbBarType.Location = New System.Drawing.Point(64, 34)
        Me.cmbBarType.Name = "cmbBarType"
        Me.cmbBarType.Size = New System.Drawing.Size(120, 24)
        top1.Controls.Add(Me.cmbBarType)
        Me.LabelX6.Location = New System.Drawing.Point(190, 34)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(50, 24)
        Me.LabelX6.Text = "검사실"
        top1.Controls.Add(Me.LabelX6)
        Me.cmbLabs.Location = New System.Drawing.Point(246, 34)
        Me.cmbLabs.Name = "cmbLabs"
        Me.cmbLabs.Size = New System.Drawing.Size(120, 24)
        top1.Controls.Add(Me.cmbLabs)
        Me.LabelX7.Location = New System.Drawing.Point(372, 34)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(40, 24)
        Me.LabelX7.Text = "응급"
        top1.Controls.Add(Me.LabelX7)
        Me.cmbStat.Location = New System.Drawing.Point(418, 34)
        Me.cmbStat.Name = "cmbStat"
        Me.cmbStat.Size = New System.Drawing.Size(100, 24)
        top1.Controls.Add(Me.cmbStat)
        '
        'sprSubCode
        '
        Me.sprSubCode.Name = "sprSubCode"
        Me.sprSubCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSubCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSubCode_Sheet1})
        Me.sprSubCode_Sheet1.SheetName = "Sheet1"
        Me.sprSubCode_Sheet1.ColumnCount = 19
        Me.sprSubCode_Sheet1.RowCount = 0
        Me.sprSubCode_Sheet1.Columns.Get(0).Label = "서브코드"
        Me.sprSubCode_Sheet1.Columns.Get(0).Tag = "서브코드"
        Me.sprSubCode_Sheet1.Columns.Get(1).Label = "서브검사명칭"
        Me.sprSubCode_Sheet1.Columns.Get(1).Tag = "서브검사명칭"
        Me.sprSubCode_Sheet1.Columns.Get(2).Label = "단위"
        Me.sprSubCode_Sheet1.Columns.Get(2).Tag = "단위"
        Me.sprSubCode_Sheet1.Columns.Get(3).Label = "참고치"
        Me.sprSubCode_Sheet1.Columns.Get(3).Tag = "참고치"
        Me.sprSubCode_Sheet1.Columns.Get(4).Label = "남(최저)"
        Me.sprSubCode_Sheet1.Columns.Get(4).Tag = "남(최저)"
        Me.sprSubCode_Sheet1.Columns.Get(5).Label = "남(최고)"
        Me.sprSubCode_Sheet1.Columns.Get(5).Tag = "남(최고)"
        Me.sprSubCode_Sheet1.Columns.Get(6).Label = "여(최저)"
        Me.sprSubCode_Sheet1.Columns.Get(6).Tag = "여(최저)"
        Me.sprSubCode_Sheet1.Columns.Get(7).Label = "여(최고)"
        Me.sprSubCode_Sheet1.Columns.Get(7).Tag = "여(최고)"
        Me.sprSubCode_Sheet1.Columns.Get(8).Label = "소아(최저)"
        Me.sprSubCode_Sheet1.Columns.Get(8).Tag = "소아(최저)"
        Me.sprSubCode_Sheet1.Columns.Get(9).Label = "소아(최고)"
        Me.sprSubCode_Sheet1.Columns.Get(9).Tag = "소아(최고)"
        Me.sprSubCode_Sheet1.Columns.Get(10).Label = "연결장비"
        Me.sprSubCode_Sheet1.Columns.Get(10).Tag = "연결장비"
        Me.sprSubCode_Sheet1.Columns.Get(11).Label = "연결명칭"
        Me.sprSubCode_Sheet1.Columns.Get(11).Tag = "연결명칭"
        Me.sprSubCode_Sheet1.Columns.Get(12).Label = "Link"
        Me.sprSubCode_Sheet1.Columns.Get(12).Tag = "Link"
        Me.sprSubCode_Sheet1.Columns.Get(13).Label = "Memo"
        Me.sprSubCode_Sheet1.Columns.Get(13).Tag = "Memo"
        Me.sprSubCode_Sheet1.Columns.Get(14).Label = "TAT"
        Me.sprSubCode_Sheet1.Columns.Get(14).Tag = "TAT"
        Me.sprSubCode_Sheet1.Columns.Get(15).Label = "계산항목"
        Me.sprSubCode_Sheet1.Columns.Get(15).Tag = "계산항목"
        Me.sprSubCode_Sheet1.Columns.Get(16).Label = "사구체여과율계산"
        Me.sprSubCode_Sheet1.Columns.Get(16).Tag = "사구체여과율계산"
        Me.sprSubCode_Sheet1.Columns.Get(17).Label = "eGFR 종류"
        Me.sprSubCode_Sheet1.Columns.Get(17).Tag = "eGFR 종류"
        Me.sprSubCode_Sheet1.Columns.Get(18).Label = "기본값"
        Me.sprSubCode_Sheet1.Columns.Get(18).Tag = "기본값"
        Me.SuperTabControlPanel1.Controls.Add(Me.sprSubCode)
        Me.SuperTabControlPanel1.Controls.Add(top1)
        Dim top2 As New System.Windows.Forms.Panel With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 34}
        Me.LabelX8.Location = New System.Drawing.Point(8, 4)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(40, 24)
        Me.LabelX8.Text = "장비"
        top2.Controls.Add(Me.LabelX8)
        Me.cmbEquip.Location = New System.Drawing.Point(54, 4)
        Me.cmbEquip.Name = "cmbEquip"
        Me.cmbEquip.Size = New System.Drawing.Size(200, 24)
        top2.Controls.Add(Me.cmbEquip)
        Me.btnLoad.Location = New System.Drawing.Point(260, 4)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(80, 24)
        Me.btnLoad.Text = "불러오기"
        top2.Controls.Add(Me.btnLoad)
        Me.LabelX9.Location = New System.Drawing.Point(346, 4)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(200, 24)
        Me.LabelX9.Text = "장비별 검사항목"
        top2.Controls.Add(Me.LabelX9)
        '
        'sprEqSub
        '
        Me.sprEqSub.Name = "sprEqSub"
        Me.sprEqSub.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprEqSub.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprEqSub_Sheet1})
        Me.sprEqSub_Sheet1.SheetName = "Sheet1"
        Me.sprEqSub_Sheet1.ColumnCount = 16
        Me.sprEqSub_Sheet1.RowCount = 0
        Me.sprEqSub_Sheet1.Columns.Get(0).Label = "검사코드"
        Me.sprEqSub_Sheet1.Columns.Get(0).Tag = "검사코드"
        Me.sprEqSub_Sheet1.Columns.Get(1).Label = "서브코드"
        Me.sprEqSub_Sheet1.Columns.Get(1).Tag = "서브코드"
        Me.sprEqSub_Sheet1.Columns.Get(2).Label = "명칭"
        Me.sprEqSub_Sheet1.Columns.Get(2).Tag = "명칭"
        Me.sprEqSub_Sheet1.Columns.Get(3).Label = "연결코드"
        Me.sprEqSub_Sheet1.Columns.Get(3).Tag = "연결코드"
        Me.sprEqSub_Sheet1.Columns.Get(4).Label = "장비코드"
        Me.sprEqSub_Sheet1.Columns.Get(4).Tag = "장비코드"
        Me.sprEqSub_Sheet1.Columns.Get(5).Label = "결과형태"
        Me.sprEqSub_Sheet1.Columns.Get(5).Tag = "결과형태"
        Me.sprEqSub_Sheet1.Columns.Get(6).Label = "소수점"
        Me.sprEqSub_Sheet1.Columns.Get(6).Tag = "소수점"
        Me.sprEqSub_Sheet1.Columns.Get(7).Label = "단위"
        Me.sprEqSub_Sheet1.Columns.Get(7).Tag = "단위"
        Me.sprEqSub_Sheet1.Columns.Get(8).Label = "참고치"
        Me.sprEqSub_Sheet1.Columns.Get(8).Tag = "참고치"
        Me.sprEqSub_Sheet1.Columns.Get(9).Label = "하한"
        Me.sprEqSub_Sheet1.Columns.Get(9).Tag = "하한"
        Me.sprEqSub_Sheet1.Columns.Get(10).Label = "상한"
        Me.sprEqSub_Sheet1.Columns.Get(10).Tag = "상한"
        Me.sprEqSub_Sheet1.Columns.Get(11).Label = "순번"
        Me.sprEqSub_Sheet1.Columns.Get(11).Tag = "순번"
        Me.sprEqSub_Sheet1.Columns.Get(12).Label = "장비"
        Me.sprEqSub_Sheet1.Columns.Get(12).Tag = "장비"
        Me.sprEqSub_Sheet1.Columns.Get(13).Label = "연결"
        Me.sprEqSub_Sheet1.Columns.Get(13).Tag = "연결"
        Me.sprEqSub_Sheet1.Columns.Get(14).Label = "비고"
        Me.sprEqSub_Sheet1.Columns.Get(14).Tag = "비고"
        Me.sprEqSub_Sheet1.Columns.Get(15).Label = "Dup"
        Me.sprEqSub_Sheet1.Columns.Get(15).Tag = "Dup"
        Me.SuperTabControlPanel2.Controls.Add(Me.sprEqSub)
        Me.SuperTabControlPanel2.Controls.Add(top2)
        Dim top3 As New System.Windows.Forms.Panel With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 34}
        Me.LabelX10.Location = New System.Drawing.Point(8, 4)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(40, 24)
        Me.LabelX10.Text = "장비"
        top3.Controls.Add(Me.LabelX10)
        Me.cmbEquip1.Location = New System.Drawing.Point(54, 4)
        Me.cmbEquip1.Name = "cmbEquip1"
        Me.cmbEquip1.Size = New System.Drawing.Size(200, 24)
        top3.Controls.Add(Me.cmbEquip1)
        Me.lblReturn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblReturn.Name = "lblReturn"
        Me.lblReturn.Size = New System.Drawing.Size(800, 40)
        Me.SuperTabControlPanel3.Controls.Add(Me.lblReturn)
        '
        'sprReturn
        '
        Me.sprReturn.Name = "sprReturn"
        Me.sprReturn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprReturn.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprReturn_Sheet1})
        Me.sprReturn_Sheet1.SheetName = "Sheet1"
        Me.sprReturn_Sheet1.ColumnCount = 15
        Me.sprReturn_Sheet1.RowCount = 0
        Me.sprReturn_Sheet1.Columns.Get(0).Label = "리턴코드"
        Me.sprReturn_Sheet1.Columns.Get(0).Tag = "리턴코드"
        Me.sprReturn_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprReturn_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprReturn_Sheet1.Columns.Get(2).Label = "결과"
        Me.sprReturn_Sheet1.Columns.Get(2).Tag = "결과"
        Me.sprReturn_Sheet1.Columns.Get(3).Label = "정상"
        Me.sprReturn_Sheet1.Columns.Get(3).Tag = "정상"
        Me.sprReturn_Sheet1.Columns.Get(4).Label = "형태"
        Me.sprReturn_Sheet1.Columns.Get(4).Tag = "형태"
        Me.sprReturn_Sheet1.Columns.Get(5).Label = "위치"
        Me.sprReturn_Sheet1.Columns.Get(5).Tag = "위치"
        Me.sprReturn_Sheet1.Columns.Get(6).Label = "길이"
        Me.sprReturn_Sheet1.Columns.Get(6).Tag = "길이"
        Me.sprReturn_Sheet1.Columns.Get(7).Label = "소수점"
        Me.sprReturn_Sheet1.Columns.Get(7).Tag = "소수점"
        Me.sprReturn_Sheet1.Columns.Get(8).Label = "단위"
        Me.sprReturn_Sheet1.Columns.Get(8).Tag = "단위"
        Me.sprReturn_Sheet1.Columns.Get(9).Label = "하한"
        Me.sprReturn_Sheet1.Columns.Get(9).Tag = "하한"
        Me.sprReturn_Sheet1.Columns.Get(10).Label = "상한"
        Me.sprReturn_Sheet1.Columns.Get(10).Tag = "상한"
        Me.sprReturn_Sheet1.Columns.Get(11).Label = "비고"
        Me.sprReturn_Sheet1.Columns.Get(11).Tag = "비고"
        Me.sprReturn_Sheet1.Columns.Get(12).Label = "장비"
        Me.sprReturn_Sheet1.Columns.Get(12).Tag = "장비"
        Me.sprReturn_Sheet1.Columns.Get(13).Label = "순번"
        Me.sprReturn_Sheet1.Columns.Get(13).Tag = "순번"
        Me.sprReturn_Sheet1.Columns.Get(14).Label = "Dup"
        Me.sprReturn_Sheet1.Columns.Get(14).Tag = "Dup"
        Me.SuperTabControlPanel3.Controls.Add(Me.sprReturn)
        Me.SuperTabControlPanel3.Controls.Add(top3)
        Dim top4 As New System.Windows.Forms.Panel With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 34}
        Me.LabelX12.Location = New System.Drawing.Point(8, 4)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(40, 24)
        Me.LabelX12.Text = "장비"
        top4.Controls.Add(Me.LabelX12)
        Me.cmbEquip2.Location = New System.Drawing.Point(54, 4)
        Me.cmbEquip2.Name = "cmbEquip2"
        Me.cmbEquip2.Size = New System.Drawing.Size(200, 24)
        top4.Controls.Add(Me.cmbEquip2)
        Me.LabelX13.Location = New System.Drawing.Point(260, 4)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(70, 24)
        Me.LabelX13.Text = "인터페이스"
        top4.Controls.Add(Me.LabelX13)
        Me.cmbIntfCode.Location = New System.Drawing.Point(336, 4)
        Me.cmbIntfCode.Name = "cmbIntfCode"
        Me.cmbIntfCode.Size = New System.Drawing.Size(160, 24)
        top4.Controls.Add(Me.cmbIntfCode)
        Me.LabelX14.Location = New System.Drawing.Point(502, 4)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(60, 24)
        Me.LabelX14.Text = "결과항목"
        top4.Controls.Add(Me.LabelX14)
        '
        'sprInterface
        '
        Me.sprInterface.Name = "sprInterface"
        Me.sprInterface.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprInterface.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInterface_Sheet1})
        Me.sprInterface_Sheet1.SheetName = "Sheet1"
        Me.sprInterface_Sheet1.ColumnCount = 4
        Me.sprInterface_Sheet1.RowCount = 0
        Me.sprInterface_Sheet1.Columns.Get(0).Label = "인터페이스코드"
        Me.sprInterface_Sheet1.Columns.Get(0).Tag = "인터페이스코드"
        Me.sprInterface_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprInterface_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprInterface_Sheet1.Columns.Get(2).Label = "검사코드"
        Me.sprInterface_Sheet1.Columns.Get(2).Tag = "검사코드"
        Me.sprInterface_Sheet1.Columns.Get(3).Label = "서브코드"
        Me.sprInterface_Sheet1.Columns.Get(3).Tag = "서브코드"
        Me.SuperTabControlPanel4.Controls.Add(Me.sprInterface)
        Me.SuperTabControlPanel4.Controls.Add(top4)
        Dim top5 As New System.Windows.Forms.Panel With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 34}
        Me.LabelX16.Location = New System.Drawing.Point(8, 4)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(40, 24)
        Me.LabelX16.Text = "장비"
        top5.Controls.Add(Me.LabelX16)
        Me.cmbEquip3.Location = New System.Drawing.Point(54, 4)
        Me.cmbEquip3.Name = "cmbEquip3"
        Me.cmbEquip3.Size = New System.Drawing.Size(160, 24)
        top5.Controls.Add(Me.cmbEquip3)
        Me.LabelX15.Location = New System.Drawing.Point(220, 4)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(60, 24)
        Me.LabelX15.Text = "검사항목"
        top5.Controls.Add(Me.LabelX15)
        Me.cmbCode.Location = New System.Drawing.Point(286, 4)
        Me.cmbCode.Name = "cmbCode"
        Me.cmbCode.Size = New System.Drawing.Size(180, 24)
        top5.Controls.Add(Me.cmbCode)
        Me.LabelX17.Location = New System.Drawing.Point(472, 4)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(50, 24)
        Me.LabelX17.Text = "계산식"
        top5.Controls.Add(Me.LabelX17)
        Me.txtFormula.Location = New System.Drawing.Point(528, 4)
        Me.txtFormula.Name = "txtFormula"
        Me.txtFormula.Size = New System.Drawing.Size(260, 24)
        top5.Controls.Add(Me.txtFormula)
        Dim keys5 As New System.Windows.Forms.FlowLayoutPanel With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 40}
        Me.btnBase.Name = "btnBase"
        Me.btnBase.Size = New System.Drawing.Size(36, 32)
        Me.btnBase.Text = "0"
        keys5.Controls.Add(Me.btnBase)
        Me.btnBase1.Name = "btnBase1"
        Me.btnBase1.Size = New System.Drawing.Size(36, 32)
        Me.btnBase1.Text = "1"
        keys5.Controls.Add(Me.btnBase1)
        Me.btnBase2.Name = "btnBase2"
        Me.btnBase2.Size = New System.Drawing.Size(36, 32)
        Me.btnBase2.Text = "2"
        keys5.Controls.Add(Me.btnBase2)
        Me.btnBase3.Name = "btnBase3"
        Me.btnBase3.Size = New System.Drawing.Size(36, 32)
        Me.btnBase3.Text = "3"
        keys5.Controls.Add(Me.btnBase3)
        Me.btnBase4.Name = "btnBase4"
        Me.btnBase4.Size = New System.Drawing.Size(36, 32)
        Me.btnBase4.Text = "4"
        keys5.Controls.Add(Me.btnBase4)
        Me.btnBase5.Name = "btnBase5"
        Me.btnBase5.Size = New System.Drawing.Size(36, 32)
        Me.btnBase5.Text = "5"
        keys5.Controls.Add(Me.btnBase5)
        Me.btnBase6.Name = "btnBase6"
        Me.btnBase6.Size = New System.Drawing.Size(36, 32)
        Me.btnBase6.Text = "6"
        keys5.Controls.Add(Me.btnBase6)
        Me.btnBase7.Name = "btnBase7"
        Me.btnBase7.Size = New System.Drawing.Size(36, 32)
        Me.btnBase7.Text = "7"
        keys5.Controls.Add(Me.btnBase7)
        Me.btnBase8.Name = "btnBase8"
        Me.btnBase8.Size = New System.Drawing.Size(36, 32)
        Me.btnBase8.Text = "8"
        keys5.Controls.Add(Me.btnBase8)
        Me.btnBase9.Name = "btnBase9"
        Me.btnBase9.Size = New System.Drawing.Size(36, 32)
        Me.btnBase9.Text = "9"
        keys5.Controls.Add(Me.btnBase9)
        Me.btnBase10.Name = "btnBase10"
        Me.btnBase10.Size = New System.Drawing.Size(36, 32)
        Me.btnBase10.Text = "+"
        keys5.Controls.Add(Me.btnBase10)
        Me.btnBase11.Name = "btnBase11"
        Me.btnBase11.Size = New System.Drawing.Size(36, 32)
        Me.btnBase11.Text = "-"
        keys5.Controls.Add(Me.btnBase11)
        Me.btnBase12.Name = "btnBase12"
        Me.btnBase12.Size = New System.Drawing.Size(36, 32)
        Me.btnBase12.Text = "*"
        keys5.Controls.Add(Me.btnBase12)
        Me.btnBase13.Name = "btnBase13"
        Me.btnBase13.Size = New System.Drawing.Size(36, 32)
        Me.btnBase13.Text = "/"
        keys5.Controls.Add(Me.btnBase13)
        Me.btnBase14.Name = "btnBase14"
        Me.btnBase14.Size = New System.Drawing.Size(36, 32)
        Me.btnBase14.Text = "("
        keys5.Controls.Add(Me.btnBase14)
        Me.btnBase15.Name = "btnBase15"
        Me.btnBase15.Size = New System.Drawing.Size(36, 32)
        Me.btnBase15.Text = ")"
        keys5.Controls.Add(Me.btnBase15)
        Me.btnBackSpace.Name = "btnBackSpace"
        Me.btnBackSpace.Size = New System.Drawing.Size(60, 32)
        Me.btnBackSpace.Text = "←"
        keys5.Controls.Add(Me.btnBackSpace)
        Me.SuperTabControlPanel5.Controls.Add(keys5)
        '
        'sprList
        '
        Me.sprList.Name = "sprList"
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ColumnCount = 2
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprList_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprList_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprList_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.SuperTabControlPanel5.Controls.Add(Me.sprList)
        Me.SuperTabControlPanel5.Controls.Add(top5)
        Me.User코드색상등록1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User코드색상등록1.Name = "User코드색상등록1"
        Me.SuperTabControlPanel6.Controls.Add(Me.User코드색상등록1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(800, 36)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StackPanel1.Name = "StackPanel1"
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(60, 24)
        Me.LabelX18.Text = "검사종류"
        Me.StackPanel1.Controls.Add(Me.LabelX18)
        Me.cmbTATKind.Name = "cmbTATKind"
        Me.cmbTATKind.Size = New System.Drawing.Size(180, 24)
        Me.StackPanel1.Controls.Add(Me.cmbTATKind)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(60, 24)
        Me.LabelX11.Text = "검사코드"
        Me.StackPanel1.Controls.Add(Me.LabelX11)
        Me.txtTATCode.Name = "txtTATCode"
        Me.txtTATCode.Size = New System.Drawing.Size(120, 24)
        Me.StackPanel1.Controls.Add(Me.txtTATCode)
        Me.PanelControl1.Controls.Add(Me.StackPanel1)
        '
        'sprTAT
        '
        Me.sprTAT.Name = "sprTAT"
        Me.sprTAT.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprTAT.Size = New System.Drawing.Size(480, 600)
        Me.sprTAT.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprTAT_Sheet1})
        Me.sprTAT_Sheet1.SheetName = "Sheet1"
        Me.sprTAT_Sheet1.ColumnCount = 6
        Me.sprTAT_Sheet1.RowCount = 0
        Me.sprTAT_Sheet1.Columns.Get(0).Label = "검사코드"
        Me.sprTAT_Sheet1.Columns.Get(0).Tag = "검사코드"
        Me.sprTAT_Sheet1.Columns.Get(1).Label = "검사코드명칭"
        Me.sprTAT_Sheet1.Columns.Get(1).Tag = "검사코드명칭"
        Me.sprTAT_Sheet1.Columns.Get(2).Label = "서브코드"
        Me.sprTAT_Sheet1.Columns.Get(2).Tag = "서브코드"
        Me.sprTAT_Sheet1.Columns.Get(3).Label = "서브코드명칭"
        Me.sprTAT_Sheet1.Columns.Get(3).Tag = "서브코드명칭"
        Me.sprTAT_Sheet1.Columns.Get(4).Label = "TAT"
        Me.sprTAT_Sheet1.Columns.Get(4).Tag = "TAT"
        Me.sprTAT_Sheet1.Columns.Get(5).Label = "Dup"
        Me.sprTAT_Sheet1.Columns.Get(5).Tag = "Dup"
        Me.sprTAT.ContextMenuStrip = Me.CMSTAT
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SplitterControl1.Name = "SplitterControl1"
        '
        'sprTatList
        '
        Me.sprTatList.Name = "sprTatList"
        Me.sprTatList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprTatList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprTatList_Sheet1})
        Me.sprTatList_Sheet1.SheetName = "Sheet1"
        Me.sprTatList_Sheet1.ColumnCount = 6
        Me.sprTatList_Sheet1.RowCount = 0
        Me.sprTatList_Sheet1.Columns.Get(0).Label = "검사코드"
        Me.sprTatList_Sheet1.Columns.Get(0).Tag = "검사코드"
        Me.sprTatList_Sheet1.Columns.Get(1).Label = "검사코드명칭"
        Me.sprTatList_Sheet1.Columns.Get(1).Tag = "검사코드명칭"
        Me.sprTatList_Sheet1.Columns.Get(2).Label = "서브코드"
        Me.sprTatList_Sheet1.Columns.Get(2).Tag = "서브코드"
        Me.sprTatList_Sheet1.Columns.Get(3).Label = "서브코드명칭"
        Me.sprTatList_Sheet1.Columns.Get(3).Tag = "서브코드명칭"
        Me.sprTatList_Sheet1.Columns.Get(4).Label = "TAT"
        Me.sprTatList_Sheet1.Columns.Get(4).Tag = "TAT"
        Me.sprTatList_Sheet1.Columns.Get(5).Label = "Dup"
        Me.sprTatList_Sheet1.Columns.Get(5).Tag = "Dup"
        Me.SuperTabControlPanel7.Controls.Add(Me.sprTatList)
        Me.SuperTabControlPanel7.Controls.Add(Me.SplitterControl1)
        Me.SuperTabControlPanel7.Controls.Add(Me.sprTAT)
        Me.SuperTabControlPanel7.Controls.Add(Me.PanelControl1)
        Me.선택추가.Name = "선택추가"
        Me.선택추가.Text = "선택추가"
        Me.CMSTAT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.선택추가})
        Me.CMSTAT.Name = "CMSTAT"
        '
        'FrmGumsaCode
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1280, 800)
        Me.Controls.Add(Me.sTabCode)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Name = "FrmGumsaCode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "검사코드등록"
        Me.ResumeLayout(False)
    End Sub

End Class
