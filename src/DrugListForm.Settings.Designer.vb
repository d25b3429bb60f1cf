Imports DevExpress.XtraEditors.Controls

Partial Public Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IYakukConditions

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DrugListForm))
        Dim EditorButtonImageOptions1 As EditorButtonImageOptions = New EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.FlowLayoutPanel3.Controls.Add(Me.chkPrintSetting_ToyakiltoShow)
        Me.FlowLayoutPanel3.Controls.Add(Me.chk조제전후)
        Me.FlowLayoutPanel3.Controls.Add(Me.chk병원명만)
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(2, 21)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(234, 308)
        Me.FlowLayoutPanel3.TabIndex = 356
        '
        'chkPrintSetting_Changeilto
        '
        Me.chkPrintSetting_Changeilto.AutoSize = True
        '
        '
        '
        Me.chkPrintSetting_Changeilto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPrintSetting_Changeilto.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkPrintSetting_Changeilto.Location = New System.Drawing.Point(3, 3)
        Me.chkPrintSetting_Changeilto.Name = "chkPrintSetting_Changeilto"
        Me.chkPrintSetting_Changeilto.Size = New System.Drawing.Size(197, 19)
        Me.chkPrintSetting_Changeilto.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkPrintSetting_Changeilto.TabIndex = 348
        Me.chkPrintSetting_Changeilto.Text = "일투 → 1회투약량으로 변경"
        Me.chkPrintSetting_Changeilto.TextColor = System.Drawing.Color.Blue
        '
        'chkPrintSetting_YaksaSign
        '
        Me.chkPrintSetting_YaksaSign.AutoSize = True
        '
        '
        '
        Me.chkPrintSetting_YaksaSign.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPrintSetting_YaksaSign.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkPrintSetting_YaksaSign.Location = New System.Drawing.Point(3, 28)
        Me.chkPrintSetting_YaksaSign.Name = "chkPrintSetting_YaksaSign"
        Me.chkPrintSetting_YaksaSign.Size = New System.Drawing.Size(117, 19)
        Me.chkPrintSetting_YaksaSign.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkPrintSetting_YaksaSign.TabIndex = 352
        Me.chkPrintSetting_YaksaSign.Text = "약사 사인 표시"
        Me.chkPrintSetting_YaksaSign.TextColor = System.Drawing.Color.Blue
        '
        'chk_주사제일자표시
        '
        Me.chk_주사제일자표시.AutoSize = True
        '
        '
        '
        Me.chk_주사제일자표시.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_주사제일자표시.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chk_주사제일자표시.Location = New System.Drawing.Point(3, 53)
        Me.chk_주사제일자표시.Name = "chk_주사제일자표시"
        Me.chk_주사제일자표시.Size = New System.Drawing.Size(131, 19)
        Me.chk_주사제일자표시.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk_주사제일자표시.TabIndex = 354
        Me.chk_주사제일자표시.Text = "주사제 일자 표시"
        Me.chk_주사제일자표시.TextColor = System.Drawing.Color.Blue
        '
        'chkPrintSetting_ShowToyak
        '
        Me.chkPrintSetting_ShowToyak.AutoSize = True
        '
        '
        '
        Me.chkPrintSetting_ShowToyak.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPrintSetting_ShowToyak.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkPrintSetting_ShowToyak.Location = New System.Drawing.Point(3, 78)
        Me.chkPrintSetting_ShowToyak.Name = "chkPrintSetting_ShowToyak"
        Me.chkPrintSetting_ShowToyak.Size = New System.Drawing.Size(99, 19)
        Me.chkPrintSetting_ShowToyak.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkPrintSetting_ShowToyak.TabIndex = 349
        Me.chkPrintSetting_ShowToyak.Text = "투약량 표시"
        Me.chkPrintSetting_ShowToyak.TextColor = System.Drawing.Color.Blue
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.LineColor = System.Drawing.Color.LightGray
        Me.LabelControl1.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        Me.LabelControl1.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(3, 103)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(228, 19)
        Me.LabelControl1.TabIndex = 355
        Me.LabelControl1.Text = "레이저 프린트"
        '
        'chkPrintSetting_ToyakiltoShow
        '
        Me.chkPrintSetting_ToyakiltoShow.AutoSize = True
        '
        '
        '
        Me.chkPrintSetting_ToyakiltoShow.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPrintSetting_ToyakiltoShow.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkPrintSetting_ToyakiltoShow.Location = New System.Drawing.Point(3, 128)
        Me.chkPrintSetting_ToyakiltoShow.Name = "chkPrintSetting_ToyakiltoShow"
        Me.chkPrintSetting_ToyakiltoShow.Size = New System.Drawing.Size(189, 19)
        Me.chkPrintSetting_ToyakiltoShow.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkPrintSetting_ToyakiltoShow.TabIndex = 351
        Me.chkPrintSetting_ToyakiltoShow.Text = "1회투약량, 일투 모두 출력"
        Me.chkPrintSetting_ToyakiltoShow.TextColor = System.Drawing.Color.Blue
        '
        'chk조제전후
        '
        Me.chk조제전후.AutoSize = True
        '
        '
        '
        Me.chk조제전후.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk조제전후.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chk조제전후.Location = New System.Drawing.Point(3, 153)
        Me.chk조제전후.Name = "chk조제전후"
        Me.chk조제전후.Size = New System.Drawing.Size(184, 34)
        Me.chk조제전후.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk조제전후.TabIndex = 352
        Me.chk조제전후.Text = "원내처방전, 마약/향정 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  => 조제 전,후 점검 표시"
        Me.chk조제전후.TextColor = System.Drawing.Color.Blue
        '
        'chk병원명만
        '
        Me.chk병원명만.AutoSize = True
        '
        '
        '
        Me.chk병원명만.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk병원명만.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chk병원명만.Location = New System.Drawing.Point(3, 193)
        Me.chk병원명만.Name = "chk병원명만"
        Me.chk병원명만.Size = New System.Drawing.Size(190, 19)
        Me.chk병원명만.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk병원명만.TabIndex = 353
        Me.chk병원명만.Text = "병원명만 표시(원내처방전)"
        Me.chk병원명만.TextColor = System.Drawing.Color.Blue
        '
        'chkDCOrderDay
        '
        Me.chkDCOrderDay.AutoSize = True
        '
        '
        '
        Me.chkDCOrderDay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDCOrderDay.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkDCOrderDay.Location = New System.Drawing.Point(6, 22)
        Me.chkDCOrderDay.Name = "chkDCOrderDay"
        Me.chkDCOrderDay.Size = New System.Drawing.Size(204, 34)
        Me.chkDCOrderDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkDCOrderDay.TabIndex = 347
        Me.chkDCOrderDay.Text = "DC/감량(개인별 조회시)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "시작일~종료일까지 확인하기"
        Me.chkDCOrderDay.TextColor = System.Drawing.Color.Blue
        '
        'chkYakPrint_Sort
        '
        Me.chkYakPrint_Sort.AutoSize = True
        '
        '
        '
        Me.chkYakPrint_Sort.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYakPrint_Sort.Enabled = False
        Me.chkYakPrint_Sort.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkYakPrint_Sort.Location = New System.Drawing.Point(173, 179)
        Me.chkYakPrint_Sort.Name = "chkYakPrint_Sort"
        Me.chkYakPrint_Sort.Size = New System.Drawing.Size(54, 19)
        Me.chkYakPrint_Sort.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkYakPrint_Sort.TabIndex = 347
        Me.chkYakPrint_Sort.Text = "정렬"
        Me.chkYakPrint_Sort.TextColor = System.Drawing.Color.DarkViolet
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.FlowLayoutPanel2)
        Me.GroupBox6.Controls.Add(Me.Panel1)
        Me.GroupBox6.Location = New System.Drawing.Point(356, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(271, 399)
        Me.GroupBox6.TabIndex = 346
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "컴퓨터별 설정"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.AutoScroll = True
        Me.FlowLayoutPanel2.Controls.Add(Me.defaultWeibControl)
        Me.FlowLayoutPanel2.Controls.Add(Me.GroupBox9)
        Me.FlowLayoutPanel2.Controls.Add(Me.chkChartPrint)
        Me.FlowLayoutPanel2.Controls.Add(Me.chkOrderdaySet)
        Me.FlowLayoutPanel2.Controls.Add(Me.chkUsePrintYmd)
        Me.FlowLayoutPanel2.Controls.Add(Me.chkOutdata)
        Me.FlowLayoutPanel2.Controls.Add(Me.chk진료실분리설정)
        Me.FlowLayoutPanel2.Controls.Add(Me.chk처방일구분제거)
        Me.FlowLayoutPanel2.Controls.Add(Me.chk입원기본설정)
        Me.FlowLayoutPanel2.Controls.Add(Me.chkOrderGroup)
        Me.FlowLayoutPanel2.Controls.Add(Me.GroupBox8)
        Me.FlowLayoutPanel2.Controls.Add(Me.PanelControl4)
        Me.FlowLayoutPanel2.Controls.Add(Me.GroupBox1)
        Me.FlowLayoutPanel2.Controls.Add(Me.GroupBox10)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 44)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(265, 352)
        Me.FlowLayoutPanel2.TabIndex = 450
        '
        'defaultWeibControl
        '
        Me.defaultWeibControl.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.defaultWeibControl.IsAllRadioButtonVisible = True
        Me.defaultWeibControl.Location = New System.Drawing.Point(3, 3)
        Me.defaultWeibControl.Name = "defaultWeibControl"
        Me.defaultWeibControl.Size = New System.Drawing.Size(217, 46)
        Me.defaultWeibControl.TabIndex = 353
        Me.defaultWeibControl.CheckedIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.dteEndDateSetting)
        Me.GroupBox9.Location = New System.Drawing.Point(3, 55)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(234, 47)
        Me.GroupBox9.TabIndex = 354
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "검색 끝 일자 설정"
        '
        'dteEndDateSetting
        '
        Me.dteEndDateSetting.EditValue = Nothing
        Me.dteEndDateSetting.Location = New System.Drawing.Point(9, 20)
        Me.dteEndDateSetting.MenuManager = Me.BarManager1
        Me.dteEndDateSetting.Name = "dteEndDateSetting"
        Me.dteEndDateSetting.Properties.ActionButtonIndex = 1
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.dteEndDateSetting.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Clear", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dteEndDateSetting.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dteEndDateSetting.Properties.MaskSettings.Set("useAdvancingCaret", True)
        Me.dteEndDateSetting.Size = New System.Drawing.Size(140, 22)
        Me.dteEndDateSetting.TabIndex = 0
        '
        'BarManager1
        '
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("top-button-출력", New System.Guid("3747f76e-a703-442b-b842-8c1a9cdfd7b3"))})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bBtn지원실출력, Me.bBtn처방바코드, Me.bBtn바코드출력, Me.bBtn약봉투만출력, Me.bbtn화면저장, Me.bbtn화면초기화})
        Me.BarManager1.MaxItemId = 6
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1426, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 855)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1426, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 855)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1426, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 855)
        '
        'bBtn지원실출력
        '
        Me.bBtn지원실출력.Caption = "지원실출력"
        Me.bBtn지원실출력.CategoryGuid = New System.Guid("3747f76e-a703-442b-b842-8c1a9cdfd7b3")
        Me.bBtn지원실출력.Id = 0
        Me.bBtn지원실출력.Name = "bBtn지원실출력"
        '
        'bBtn처방바코드
        '
        Me.bBtn처방바코드.Caption = "(입원)처방바코드"
        Me.bBtn처방바코드.Id = 1
        Me.bBtn처방바코드.Name = "bBtn처방바코드"
        '
        'bBtn바코드출력
        '
        Me.bBtn바코드출력.Caption = "처방바코드 직접출력"
        Me.bBtn바코드출력.Id = 2
        Me.bBtn바코드출력.Name = "bBtn바코드출력"
        '
        'bBtn약봉투만출력
        '
        Me.bBtn약봉투만출력.Caption = "약봉투만 출력"
        Me.bBtn약봉투만출력.Id = 3
        Me.bBtn약봉투만출력.Name = "bBtn약봉투만출력"
        '
        'bbtn화면저장
        '
        Me.bbtn화면저장.Caption = "화면저장"
        Me.bbtn화면저장.Id = 4
        Me.bbtn화면저장.Name = "bbtn화면저장"
        '
        'bbtn화면초기화
        '
        Me.bbtn화면초기화.Caption = "화면초기화"
        Me.bbtn화면초기화.Id = 5
        Me.bbtn화면초기화.Name = "bbtn화면초기화"
        '
        'chkChartPrint
        '
        Me.chkChartPrint.AutoSize = True
        '
        '
        '
        Me.chkChartPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkChartPrint.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkChartPrint.Location = New System.Drawing.Point(3, 105)
        Me.chkChartPrint.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chkChartPrint.Name = "chkChartPrint"
        Me.chkChartPrint.Size = New System.Drawing.Size(94, 19)
        Me.chkChartPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkChartPrint.TabIndex = 333
        Me.chkChartPrint.Text = "환자별출력"
        Me.chkChartPrint.TextColor = System.Drawing.Color.Blue
        '
        'chkOrderdaySet
        '
        Me.chkOrderdaySet.AutoSize = True
        '
        '
        '
        Me.chkOrderdaySet.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOrderdaySet.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkOrderdaySet.Location = New System.Drawing.Point(103, 105)
        Me.chkOrderdaySet.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chkOrderdaySet.Name = "chkOrderdaySet"
        Me.chkOrderdaySet.Size = New System.Drawing.Size(149, 19)
        Me.chkOrderdaySet.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkOrderdaySet.TabIndex = 345
        Me.chkOrderdaySet.Text = "OrderDay 체크 설정"
        Me.chkOrderdaySet.TextColor = System.Drawing.Color.Blue
        '
        'chkUsePrintYmd
        '
        Me.chkUsePrintYmd.AutoSize = True
        '
        '
        '
        Me.chkUsePrintYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUsePrintYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkUsePrintYmd.Location = New System.Drawing.Point(3, 124)
        Me.chkUsePrintYmd.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chkUsePrintYmd.Name = "chkUsePrintYmd"
        Me.chkUsePrintYmd.Size = New System.Drawing.Size(221, 19)
        Me.chkUsePrintYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkUsePrintYmd.TabIndex = 344
        Me.chkUsePrintYmd.Text = "원내 처방전 출력일시 표시 사용"
        Me.chkUsePrintYmd.TextColor = System.Drawing.Color.Blue
        '
        'chkOutdata
        '
        Me.chkOutdata.AutoSize = True
        '
        '
        '
        Me.chkOutdata.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOutdata.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkOutdata.Location = New System.Drawing.Point(3, 143)
        Me.chkOutdata.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chkOutdata.Name = "chkOutdata"
        Me.chkOutdata.Size = New System.Drawing.Size(176, 19)
        Me.chkOutdata.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkOutdata.TabIndex = 346
        Me.chkOutdata.Text = "출력시 조제후 감량 표기"
        Me.chkOutdata.TextColor = System.Drawing.Color.Blue
        '
        'chk진료실분리설정
        '
        Me.chk진료실분리설정.AutoSize = True
        '
        '
        '
        Me.chk진료실분리설정.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk진료실분리설정.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chk진료실분리설정.Location = New System.Drawing.Point(3, 162)
        Me.chk진료실분리설정.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chk진료실분리설정.Name = "chk진료실분리설정"
        Me.chk진료실분리설정.Size = New System.Drawing.Size(131, 19)
        Me.chk진료실분리설정.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk진료실분리설정.TabIndex = 347
        Me.chk진료실분리설정.Text = "진료실 분리 설정"
        Me.chk진료실분리설정.TextColor = System.Drawing.Color.Blue
        '
        'chk처방일구분제거
        '
        Me.chk처방일구분제거.AutoSize = True
        '
        '
        '
        Me.chk처방일구분제거.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk처방일구분제거.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chk처방일구분제거.Location = New System.Drawing.Point(3, 181)
        Me.chk처방일구분제거.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chk처방일구분제거.Name = "chk처방일구분제거"
        Me.chk처방일구분제거.Size = New System.Drawing.Size(203, 19)
        Me.chk처방일구분제거.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk처방일구분제거.TabIndex = 348
        Me.chk처방일구분제거.Text = "출력시 처방일 구분표시 제거"
        Me.chk처방일구분제거.TextColor = System.Drawing.Color.Blue
        '
        'chk입원기본설정
        '
        Me.chk입원기본설정.AutoSize = True
        '
        '
        '
        Me.chk입원기본설정.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk입원기본설정.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chk입원기본설정.Location = New System.Drawing.Point(3, 200)
        Me.chk입원기본설정.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chk입원기본설정.Name = "chk입원기본설정"
        Me.chk입원기본설정.Size = New System.Drawing.Size(117, 19)
        Me.chk입원기본설정.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk입원기본설정.TabIndex = 351
        Me.chk입원기본설정.Text = "입원 기본 설정"
        Me.chk입원기본설정.TextColor = System.Drawing.Color.Blue
        '
        'chkOrderGroup
        '
        Me.chkOrderGroup.AutoSize = True
        '
        '
        '
        Me.chkOrderGroup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOrderGroup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold)
        Me.chkOrderGroup.Location = New System.Drawing.Point(3, 219)
        Me.chkOrderGroup.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chkOrderGroup.Name = "chkOrderGroup"
        Me.chkOrderGroup.Size = New System.Drawing.Size(163, 19)
        Me.chkOrderGroup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkOrderGroup.TabIndex = 352
        Me.chkOrderGroup.Text = "OrderGroup 체크 설정"
        Me.chkOrderGroup.TextColor = System.Drawing.Color.Blue
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtIbMent4)
        Me.GroupBox8.Controls.Add(Me.txtIbMent3)
        Me.GroupBox8.Controls.Add(Me.txtIbMent2)
        Me.GroupBox8.Controls.Add(Me.txtIbMent1)
        Me.GroupBox8.Controls.Add(Me.txtWeMent4)
        Me.GroupBox8.Controls.Add(Me.txtWeMent3)
        Me.GroupBox8.Controls.Add(Me.txtWeMent2)
        Me.GroupBox8.Controls.Add(Me.txtWeMent1)
        Me.GroupBox8.Controls.Add(Me.LabelX16)
        Me.GroupBox8.Controls.Add(Me.LabelX15)
        Me.GroupBox8.Controls.Add(Me.LabelX10)
        Me.GroupBox8.Controls.Add(Me.LabelX8)
        Me.GroupBox8.Controls.Add(Me.LabelX7)
        Me.GroupBox8.Controls.Add(Me.LabelX6)
        Me.GroupBox8.Controls.Add(Me.LabelX5)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 241)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(234, 178)
        Me.GroupBox8.TabIndex = 350
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "출력 매수별 멘트설정"
        '
        'txtIbMent4
        '
        '
        '
        '
        Me.txtIbMent4.Border.Class = "TextBoxBorder"
        Me.txtIbMent4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbMent4.Location = New System.Drawing.Point(130, 141)
        Me.txtIbMent4.Name = "txtIbMent4"
        Me.txtIbMent4.PreventEnterBeep = True
        Me.txtIbMent4.Size = New System.Drawing.Size(99, 21)
        Me.txtIbMent4.TabIndex = 356
        '
        'txtIbMent3
        '
        '
        '
        '
        Me.txtIbMent3.Border.Class = "TextBoxBorder"
        Me.txtIbMent3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbMent3.Location = New System.Drawing.Point(130, 118)
        Me.txtIbMent3.Name = "txtIbMent3"
        Me.txtIbMent3.PreventEnterBeep = True
        Me.txtIbMent3.Size = New System.Drawing.Size(99, 21)
        Me.txtIbMent3.TabIndex = 355
        '
        'txtIbMent2
        '
        '
        '
        '
        Me.txtIbMent2.Border.Class = "TextBoxBorder"
        Me.txtIbMent2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbMent2.Location = New System.Drawing.Point(130, 95)
        Me.txtIbMent2.Name = "txtIbMent2"
        Me.txtIbMent2.PreventEnterBeep = True
        Me.txtIbMent2.Size = New System.Drawing.Size(99, 21)
        Me.txtIbMent2.TabIndex = 354
        '
        'txtIbMent1
        '
        '
        '
        '
        Me.txtIbMent1.Border.Class = "TextBoxBorder"
        Me.txtIbMent1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbMent1.Location = New System.Drawing.Point(130, 72)
        Me.txtIbMent1.Name = "txtIbMent1"
        Me.txtIbMent1.PreventEnterBeep = True
        Me.txtIbMent1.Size = New System.Drawing.Size(99, 21)
        Me.txtIbMent1.TabIndex = 353
        '
        'txtWeMent4
        '
        '
        '
        '
        Me.txtWeMent4.Border.Class = "TextBoxBorder"
        Me.txtWeMent4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeMent4.Location = New System.Drawing.Point(28, 141)
        Me.txtWeMent4.Name = "txtWeMent4"
        Me.txtWeMent4.PreventEnterBeep = True
        Me.txtWeMent4.Size = New System.Drawing.Size(99, 21)
        Me.txtWeMent4.TabIndex = 352
        '
        'txtWeMent3
        '
        '
        '
        '
        Me.txtWeMent3.Border.Class = "TextBoxBorder"
        Me.txtWeMent3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeMent3.Location = New System.Drawing.Point(28, 118)
        Me.txtWeMent3.Name = "txtWeMent3"
        Me.txtWeMent3.PreventEnterBeep = True
        Me.txtWeMent3.Size = New System.Drawing.Size(99, 21)
        Me.txtWeMent3.TabIndex = 351
        '
        'txtWeMent2
        '
        '
        '
        '
        Me.txtWeMent2.Border.Class = "TextBoxBorder"
        Me.txtWeMent2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeMent2.Location = New System.Drawing.Point(28, 95)
        Me.txtWeMent2.Name = "txtWeMent2"
        Me.txtWeMent2.PreventEnterBeep = True
        Me.txtWeMent2.Size = New System.Drawing.Size(99, 21)
        Me.txtWeMent2.TabIndex = 350
        '
        'txtWeMent1
        '
        '
        '
        '
        Me.txtWeMent1.Border.Class = "TextBoxBorder"
        Me.txtWeMent1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeMent1.Location = New System.Drawing.Point(28, 72)
        Me.txtWeMent1.Name = "txtWeMent1"
        Me.txtWeMent1.PreventEnterBeep = True
        Me.txtWeMent1.Size = New System.Drawing.Size(99, 21)
        Me.txtWeMent1.TabIndex = 349
        '
        'LabelX16
        '
        Me.LabelX16.AutoSize = True
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX16.ForeColor = System.Drawing.Color.Indigo
        Me.LabelX16.Location = New System.Drawing.Point(6, 145)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(20, 17)
        Me.LabelX16.TabIndex = 348
        Me.LabelX16.Text = "4."
        '
        'LabelX15
        '
        Me.LabelX15.AutoSize = True
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX15.ForeColor = System.Drawing.Color.Indigo
        Me.LabelX15.Location = New System.Drawing.Point(6, 122)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(20, 17)
        Me.LabelX15.TabIndex = 347
        Me.LabelX15.Text = "3."
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = True
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.ForeColor = System.Drawing.Color.Indigo
        Me.LabelX10.Location = New System.Drawing.Point(6, 99)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(20, 17)
        Me.LabelX10.TabIndex = 346
        Me.LabelX10.Text = "2."
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Indigo
        Me.LabelX8.Location = New System.Drawing.Point(6, 76)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(20, 17)
        Me.LabelX8.TabIndex = 345
        Me.LabelX8.Text = "1."
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Indigo
        Me.LabelX7.Location = New System.Drawing.Point(130, 50)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(52, 19)
        Me.LabelX7.TabIndex = 344
        Me.LabelX7.Text = "▣ 입원"
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Indigo
        Me.LabelX6.Location = New System.Drawing.Point(28, 50)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(52, 19)
        Me.LabelX6.TabIndex = 343
        Me.LabelX6.Text = "▣ 외래"
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelX5.Location = New System.Drawing.Point(9, 23)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(200, 19)
        Me.LabelX5.TabIndex = 342
        Me.LabelX5.Text = "※ 매수가 2장 이상일 경우 적용"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.StackPanel4)
        Me.PanelControl4.Location = New System.Drawing.Point(3, 425)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(234, 24)
        Me.PanelControl4.TabIndex = 357
        '
        'StackPanel4
        '
        Me.StackPanel4.Controls.Add(Me.LabelControl2)
        Me.StackPanel4.Controls.Add(Me.seDayTerm)
        Me.StackPanel4.Controls.Add(Me.LabelControl3)
        Me.StackPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StackPanel4.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel4.Name = "StackPanel4"
        Me.StackPanel4.Size = New System.Drawing.Size(230, 20)
        Me.StackPanel4.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(100, 12)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "3개월 기간 변경=>"
        '
        'seDayTerm
        '
        Me.seDayTerm.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seDayTerm.Location = New System.Drawing.Point(109, 1)
        Me.seDayTerm.MenuManager = Me.BarManager1
        Me.seDayTerm.Name = "seDayTerm"
        Me.seDayTerm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.seDayTerm.Properties.IsFloatValue = False
        Me.seDayTerm.Properties.MaskSettings.Set("mask", "N00")
        Me.seDayTerm.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.seDayTerm.Size = New System.Drawing.Size(52, 18)
        Me.seDayTerm.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(167, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(12, 12)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "일"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkBarcodeYongbub)
        Me.GroupBox1.Controls.Add(Me.chkBarcodePrint)
        Me.GroupBox1.Controls.Add(Me.txtBarcodePrint)
        Me.GroupBox1.Controls.Add(Me.LabelX19)
        Me.GroupBox1.Controls.Add(Me.LabelX18)
        Me.GroupBox1.Controls.Add(Me.cmbBarcode)
        Me.GroupBox1.Controls.Add(Me.chkBarcodeUse)
        Me.GroupBox1.Controls.Add(Me.txtBarcodeMaesu)
        Me.GroupBox1.Controls.Add(Me.LabelX17)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 455)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(234, 165)
        Me.GroupBox1.TabIndex = 358
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "처방바코드 출력설정"
        '
        'chkBarcodeYongbub
        '
        Me.chkBarcodeYongbub.AutoSize = True
        '
        '
        '
        Me.chkBarcodeYongbub.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkBarcodeYongbub.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkBarcodeYongbub.Location = New System.Drawing.Point(5, 57)
        Me.chkBarcodeYongbub.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chkBarcodeYongbub.Name = "chkBarcodeYongbub"
        Me.chkBarcodeYongbub.Size = New System.Drawing.Size(99, 19)
        Me.chkBarcodeYongbub.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkBarcodeYongbub.TabIndex = 363
        Me.chkBarcodeYongbub.Text = "용법별 출력"
        Me.chkBarcodeYongbub.TextColor = System.Drawing.Color.Blue
        '
        'chkBarcodePrint
        '
        Me.chkBarcodePrint.AutoSize = True
        '
        '
        '
        Me.chkBarcodePrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkBarcodePrint.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkBarcodePrint.Location = New System.Drawing.Point(5, 37)
        Me.chkBarcodePrint.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chkBarcodePrint.Name = "chkBarcodePrint"
        Me.chkBarcodePrint.Size = New System.Drawing.Size(221, 19)
        Me.chkBarcodePrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkBarcodePrint.TabIndex = 362
        Me.chkBarcodePrint.Text = "처방전 출력 시 처방바코드 출력"
        Me.chkBarcodePrint.TextColor = System.Drawing.Color.Blue
        '
        'txtBarcodePrint
        '
        '
        '
        '
        Me.txtBarcodePrint.Border.Class = "TextBoxBorder"
        Me.txtBarcodePrint.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBarcodePrint.Location = New System.Drawing.Point(78, 135)
        Me.txtBarcodePrint.Name = "txtBarcodePrint"
        Me.txtBarcodePrint.PreventEnterBeep = True
        Me.txtBarcodePrint.Size = New System.Drawing.Size(148, 21)
        Me.txtBarcodePrint.TabIndex = 361
        '
        'LabelX19
        '
        Me.LabelX19.AutoSize = True
        '
        '
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX19.ForeColor = System.Drawing.Color.Blue
        Me.LabelX19.Location = New System.Drawing.Point(1, 137)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(74, 19)
        Me.LabelX19.TabIndex = 360
        Me.LabelX19.Text = "프린트경로"
        '
        'LabelX18
        '
        Me.LabelX18.AutoSize = True
        '
        '
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX18.ForeColor = System.Drawing.Color.Blue
        Me.LabelX18.Location = New System.Drawing.Point(14, 83)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(61, 19)
        Me.LabelX18.TabIndex = 359
        Me.LabelX18.Text = "출력양식"
        '
        'cmbBarcode
        '
        Me.cmbBarcode.DisplayMember = "Text"
        Me.cmbBarcode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBarcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBarcode.FormattingEnabled = True
        Me.cmbBarcode.ItemHeight = 16
        Me.cmbBarcode.Location = New System.Drawing.Point(78, 80)
        Me.cmbBarcode.Name = "cmbBarcode"
        Me.cmbBarcode.Size = New System.Drawing.Size(148, 22)
        Me.cmbBarcode.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbBarcode.TabIndex = 358
        '
        'chkBarcodeUse
        '
        Me.chkBarcodeUse.AutoSize = True
        '
        '
        '
        Me.chkBarcodeUse.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkBarcodeUse.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkBarcodeUse.Location = New System.Drawing.Point(5, 17)
        Me.chkBarcodeUse.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chkBarcodeUse.Name = "chkBarcodeUse"
        Me.chkBarcodeUse.Size = New System.Drawing.Size(185, 19)
        Me.chkBarcodeUse.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkBarcodeUse.TabIndex = 357
        Me.chkBarcodeUse.Text = "처방바코드 출력 사용여부"
        Me.chkBarcodeUse.TextColor = System.Drawing.Color.Blue
        '
        'txtBarcodeMaesu
        '
        '
        '
        '
        Me.txtBarcodeMaesu.Border.Class = "TextBoxBorder"
        Me.txtBarcodeMaesu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBarcodeMaesu.Location = New System.Drawing.Point(78, 108)
        Me.txtBarcodeMaesu.Name = "txtBarcodeMaesu"
        Me.txtBarcodeMaesu.PreventEnterBeep = True
        Me.txtBarcodeMaesu.Size = New System.Drawing.Size(148, 21)
        Me.txtBarcodeMaesu.TabIndex = 352
        '
        'LabelX17
        '
        Me.LabelX17.AutoSize = True
        '
        '
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX17.ForeColor = System.Drawing.Color.Blue
        Me.LabelX17.Location = New System.Drawing.Point(14, 110)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(61, 19)
        Me.LabelX17.TabIndex = 348
        Me.LabelX17.Text = "출력매수"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.chkYBTDrug)
        Me.GroupBox10.Controls.Add(Me.chkYBTHyangjung)
        Me.GroupBox10.Controls.Add(Me.chkYBTInPrint)
        Me.GroupBox10.Controls.Add(Me.txtYakBongTuPrint)
        Me.GroupBox10.Controls.Add(Me.LabelX20)
        Me.GroupBox10.Controls.Add(Me.chkYakBongTuUse)
        Me.GroupBox10.Location = New System.Drawing.Point(3, 626)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(234, 131)
        Me.GroupBox10.TabIndex = 359
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "약봉투 출력설정"
        '
        'chkYBTDrug
        '
        Me.chkYBTDrug.AutoSize = True
        '
        '
        '
        Me.chkYBTDrug.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYBTDrug.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkYBTDrug.Location = New System.Drawing.Point(5, 79)
        Me.chkYBTDrug.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chkYBTDrug.Name = "chkYBTDrug"
        Me.chkYBTDrug.Size = New System.Drawing.Size(225, 19)
        Me.chkYBTDrug.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkYBTDrug.TabIndex = 364
        Me.chkYBTDrug.Text = "마약 처방전 출력 시 약봉투 출력"
        Me.chkYBTDrug.TextColor = System.Drawing.Color.Blue
        Me.chkYBTDrug.Visible = False
        '
        'chkYBTHyangjung
        '
        Me.chkYBTHyangjung.AutoSize = True
        '
        '
        '
        Me.chkYBTHyangjung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYBTHyangjung.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkYBTHyangjung.Location = New System.Drawing.Point(5, 58)
        Me.chkYBTHyangjung.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chkYBTHyangjung.Name = "chkYBTHyangjung"
        Me.chkYBTHyangjung.Size = New System.Drawing.Size(225, 19)
        Me.chkYBTHyangjung.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkYBTHyangjung.TabIndex = 363
        Me.chkYBTHyangjung.Text = "향정 처방전 출력 시 약봉투 출력"
        Me.chkYBTHyangjung.TextColor = System.Drawing.Color.Blue
        Me.chkYBTHyangjung.Visible = False
        '
        'chkYBTInPrint
        '
        Me.chkYBTInPrint.AutoSize = True
        '
        '
        '
        Me.chkYBTInPrint.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYBTInPrint.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkYBTInPrint.Location = New System.Drawing.Point(5, 37)
        Me.chkYBTInPrint.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chkYBTInPrint.Name = "chkYBTInPrint"
        Me.chkYBTInPrint.Size = New System.Drawing.Size(225, 19)
        Me.chkYBTInPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkYBTInPrint.TabIndex = 362
        Me.chkYBTInPrint.Text = "원내 처방전 출력 시 약봉투 출력"
        Me.chkYBTInPrint.TextColor = System.Drawing.Color.Blue
        '
        'txtYakBongTuPrint
        '
        '
        '
        '
        Me.txtYakBongTuPrint.Border.Class = "TextBoxBorder"
        Me.txtYakBongTuPrint.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYakBongTuPrint.Location = New System.Drawing.Point(78, 101)
        Me.txtYakBongTuPrint.Name = "txtYakBongTuPrint"
        Me.txtYakBongTuPrint.PreventEnterBeep = True
        Me.txtYakBongTuPrint.Size = New System.Drawing.Size(148, 21)
        Me.txtYakBongTuPrint.TabIndex = 361
        '
        'LabelX20
        '
        Me.LabelX20.AutoSize = True
        '
        '
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX20.ForeColor = System.Drawing.Color.Blue
        Me.LabelX20.Location = New System.Drawing.Point(1, 103)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(74, 19)
        Me.LabelX20.TabIndex = 360
        Me.LabelX20.Text = "프린트경로"
        '
        'chkYakBongTuUse
        '
        Me.chkYakBongTuUse.AutoSize = True
        '
        '
        '
        Me.chkYakBongTuUse.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYakBongTuUse.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkYakBongTuUse.Location = New System.Drawing.Point(5, 17)
        Me.chkYakBongTuUse.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
    End Sub

End Class
