Partial Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmEMRJusa))
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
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
        CType(Me.sprList_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        CType(Me.sprList_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprList_Sheet1.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList_Sheet1.Visible = False
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'sTabOrder
        Me.sTabOrder.AutoSelectAttachedControl = False
        Me.sTabOrder.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sTabOrder.ContainerControlProcessDialogKey = True
        Me.sTabOrder.ControlBox.CloseBox.Name = ""
        Me.sTabOrder.ControlBox.MenuBox.Name = ""
        Me.sTabOrder.ControlBox.MenuBox.Visible = False
        Me.sTabOrder.ControlBox.Name = ""
        Me.sTabOrder.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabOrder.ControlBox.MenuBox, Me.sTabOrder.ControlBox.CloseBox})
        Me.sTabOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.sTabOrder.Location = New System.Drawing.Point(0, 61)
        Me.sTabOrder.Name = "sTabOrder"
        Me.sTabOrder.ReorderTabsEnabled = False
        Me.sTabOrder.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTabOrder.SelectedTabIndex = 0
        Me.sTabOrder.Size = New System.Drawing.Size(332, 30)
        Me.sTabOrder.TabCloseButtonHot = Nothing
        Me.sTabOrder.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabOrder.TabIndex = 450
        Me.sTabOrder.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stabiAll, Me.stabiOrder, Me.stabiAdd, Me.stabiDC, Me.chkOrderDay})
        Me.sTabOrder.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.WinMediaPlayer12
        Me.sTabOrder.Text = "SuperTabStrip1"
        Me.sTabOrder.Visible = False
        'stabiAll
        Me.stabiAll.FixedTabSize = New System.Drawing.Size(60, 0)
        Me.stabiAll.GlobalItem = False
        Me.stabiAll.Name = "stabiAll"
        Me.stabiAll.Text = "당일"
        'stabiOrder
        Me.stabiOrder.FixedTabSize = New System.Drawing.Size(95, 0)
        Me.stabiOrder.GlobalItem = False
        Me.stabiOrder.Name = "stabiOrder"
        Me.stabiOrder.Text = "OrderList"
        Me.stabiOrder.Visible = False
        'stabiAdd
        Me.stabiAdd.GlobalItem = False
        Me.stabiAdd.Name = "stabiAdd"
        Me.stabiAdd.Text = "추가오더"
        'stabiDC
        Me.stabiDC.GlobalItem = False
        Me.stabiDC.Name = "stabiDC"
        Me.stabiDC.Text = "DC"
        'chkOrderDay
        Me.chkOrderDay.Name = "chkOrderDay"
        Me.chkOrderDay.Text = "OdrDay"
        'pnlYakGubun
        Me.pnlYakGubun.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlYakGubun.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.pnlYakGubun.Controls.Add(Me.btnBatch)
        Me.pnlYakGubun.Controls.Add(Me.optHyang)
        Me.pnlYakGubun.Controls.Add(Me.optNormal)
        Me.pnlYakGubun.Controls.Add(Me.optAll)
        Me.pnlYakGubun.Controls.Add(Me.optMa)
        Me.pnlYakGubun.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlYakGubun.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlYakGubun.Location = New System.Drawing.Point(0, 27)
        Me.pnlYakGubun.Name = "pnlYakGubun"
        Me.pnlYakGubun.Size = New System.Drawing.Size(332, 34)
        Me.pnlYakGubun.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlYakGubun.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlYakGubun.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlYakGubun.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.pnlYakGubun.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlYakGubun.Style.GradientAngle = 90
        Me.pnlYakGubun.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnlYakGubun.Style.MarginLeft = 5
        Me.pnlYakGubun.Style.MarginTop = 5
        Me.pnlYakGubun.TabIndex = 441
        'btnBatch
        Me.btnBatch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBatch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnBatch.FocusCuesEnabled = False
        Me.btnBatch.Image = CType(resources.GetObject("btnBatch.Image"), System.Drawing.Image)
        Me.btnBatch.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.btnBatch.Location = New System.Drawing.Point(266, 3)
        Me.btnBatch.Name = "btnBatch"
        Me.btnBatch.Size = New System.Drawing.Size(65, 30)
        Me.btnBatch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnBatch.TabIndex = 2
        Me.btnBatch.Text = "일괄처리"
        'optHyang
        Me.optHyang.AutoSize = True
        Me.optHyang.Location = New System.Drawing.Point(124, 9)
        Me.optHyang.Name = "optHyang"
        Me.optHyang.Size = New System.Drawing.Size(47, 16)
        Me.optHyang.TabIndex = 192
        Me.optHyang.Text = "향정"
        Me.optHyang.UseVisualStyleBackColor = True
        'optNormal
        Me.optNormal.AutoSize = True
        Me.optNormal.Location = New System.Drawing.Point(53, 9)
        Me.optNormal.Name = "optNormal"
        Me.optNormal.Size = New System.Drawing.Size(71, 16)
        Me.optNormal.TabIndex = 190
        Me.optNormal.Text = "일반주사"
        Me.optNormal.UseVisualStyleBackColor = True
        'optAll
        Me.optAll.AutoSize = True
        Me.optAll.Checked = True
        Me.optAll.Location = New System.Drawing.Point(6, 9)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(47, 16)
        Me.optAll.TabIndex = 189
        Me.optAll.TabStop = True
        Me.optAll.Text = "전체"
        Me.optAll.UseVisualStyleBackColor = True
        'optMa
        Me.optMa.AutoSize = True
        Me.optMa.Location = New System.Drawing.Point(171, 9)
        Me.optMa.Name = "optMa"
        Me.optMa.Size = New System.Drawing.Size(47, 16)
        Me.optMa.TabIndex = 191
        Me.optMa.Text = "마약"
        Me.optMa.UseVisualStyleBackColor = True
        'PanelEx10
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx10.Controls.Add(Me.btnAll)
        Me.PanelEx10.Controls.Add(Me.btnListload)
        Me.PanelEx10.Controls.Add(Me.cmbJin)
        Me.PanelEx10.Controls.Add(Me.btnIb)
        Me.PanelEx10.Controls.Add(Me.btnWe)
        Me.PanelEx10.Controls.Add(Me.cmbBD)
        Me.PanelEx10.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx10.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(332, 27)
        Me.PanelEx10.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx10.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx10.Style.MarginLeft = 5
        Me.PanelEx10.Style.MarginTop = 5
        Me.PanelEx10.TabIndex = 435
        'btnAll
        Me.btnAll.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAll.AutoCheckOnClick = True
        Me.btnAll.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAll.FocusCuesEnabled = False
        Me.btnAll.Location = New System.Drawing.Point(75, 3)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(35, 23)
        Me.btnAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnAll.TabIndex = 342
        Me.btnAll.Text = "전체"
        'btnListload
        Me.btnListload.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnListload.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnListload.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnListload.Location = New System.Drawing.Point(112, 4)
        Me.btnListload.Name = "btnListload"
        Me.btnListload.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnListload.Size = New System.Drawing.Size(26, 22)
        Me.btnListload.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnListload.Symbol = ChrW(&HF021)
        Me.btnListload.SymbolSize = 15.0!
        Me.btnListload.TabIndex = 340
        'cmbJin
        Me.cmbJin.DisplayMember = "Text"
        Me.cmbJin.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJin.FormattingEnabled = True
        Me.cmbJin.ItemHeight = 16
        Me.cmbJin.Items.AddRange(New Object() {Me.ComboItem17, Me.ComboItem18, Me.ComboItem19, Me.ComboItem20})
        Me.cmbJin.Location = New System.Drawing.Point(236, 3)
        Me.cmbJin.Name = "cmbJin"
        Me.cmbJin.Size = New System.Drawing.Size(95, 22)
        Me.cmbJin.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbJin.TabIndex = 339
        'ComboItem17
        Me.ComboItem17.Text = "1 매"
        'ComboItem18
        Me.ComboItem18.Text = "2 매"
        'ComboItem19
        Me.ComboItem19.Text = "3 매"
        'ComboItem20
        Me.ComboItem20.Text = "4 매"
        'btnIb
        Me.btnIb.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIb.AutoCheckOnClick = True
        Me.btnIb.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnIb.FocusCuesEnabled = False
        Me.btnIb.Location = New System.Drawing.Point(40, 3)
        Me.btnIb.Name = "btnIb"
        Me.btnIb.Size = New System.Drawing.Size(35, 23)
        Me.btnIb.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnIb.TabIndex = 1
        Me.btnIb.Text = "입원"
        'btnWe
        Me.btnWe.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnWe.AutoCheckOnClick = True
        Me.btnWe.Checked = True
        Me.btnWe.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnWe.FocusCuesEnabled = False
        Me.btnWe.Location = New System.Drawing.Point(3, 3)
        Me.btnWe.Name = "btnWe"
        Me.btnWe.Size = New System.Drawing.Size(35, 23)
        Me.btnWe.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnWe.TabIndex = 0
        Me.btnWe.Text = "외래"
        'cmbBD
        Me.cmbBD.DisplayMember = "Text"
        Me.cmbBD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBD.FormattingEnabled = True
        Me.cmbBD.ItemHeight = 16
        Me.cmbBD.Items.AddRange(New Object() {Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16})
        Me.cmbBD.Location = New System.Drawing.Point(139, 3)
        Me.cmbBD.Name = "cmbBD"
        Me.cmbBD.Size = New System.Drawing.Size(95, 22)
        Me.cmbBD.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbBD.TabIndex = 336
        Me.cmbBD.Visible = False
        'ComboItem13
        Me.ComboItem13.Text = "1 매"
        'ComboItem14
        Me.ComboItem14.Text = "2 매"
        'ComboItem15
        Me.ComboItem15.Text = "3 매"
        'ComboItem16
        Me.ComboItem16.Text = "4 매"
        'Splitter8
        Me.Splitter8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter8.Location = New System.Drawing.Point(0, 228)
        Me.Splitter8.Name = "Splitter8"
        Me.Splitter8.Size = New System.Drawing.Size(334, 3)
        Me.Splitter8.TabIndex = 643
        Me.Splitter8.TabStop = False
        'PanelEx3
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.cmbYaksa)
        Me.PanelEx3.Controls.Add(Me.CalendarSheet)
        Me.PanelEx3.Controls.Add(Me.cmbBeep)
        Me.PanelEx3.Controls.Add(Me.cmbGubun)
        Me.PanelEx3.Controls.Add(Me.DateYmdInput)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 4)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(334, 224)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 469
        'cmbYaksa
        Me.cmbYaksa.DisplayMember = "Text"
        Me.cmbYaksa.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYaksa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYaksa.FormattingEnabled = True
        Me.cmbYaksa.ItemHeight = 16
        Me.cmbYaksa.Location = New System.Drawing.Point(214, 19)
        Me.cmbYaksa.Name = "cmbYaksa"
        Me.cmbYaksa.Size = New System.Drawing.Size(117, 22)
        Me.cmbYaksa.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbYaksa.TabIndex = 457
        Me.cmbYaksa.TabStop = False
        'CalendarSheet
        Me.CalendarSheet.AccessibleDescription = "CalendarSheet, Sheet1, Row 0, Column 0, "
        Me.CalendarSheet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CalendarSheet.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.CalendarSheet.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.CalendarSheet.HorizontalScrollBar.Name = ""
        Me.CalendarSheet.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.CalendarSheet.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.CalendarSheet.Location = New System.Drawing.Point(19, 74)
        Me.CalendarSheet.Name = "CalendarSheet"
        Me.CalendarSheet.RetainSelectionBlock = False
        Me.CalendarSheet.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCal_Sheet1})
        Me.CalendarSheet.Size = New System.Drawing.Size(300, 141)
        Me.CalendarSheet.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.CalendarSheet.TabIndex = 329
        Me.CalendarSheet.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        'sprCal_Sheet1
        Me.sprCal_Sheet1.Reset()
        Me.sprCal_Sheet1.SheetName = "Sheet1"
        '   Formulas and custom names must be loaded with R1C1 reference style
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCal_Sheet1.ColumnCount = 14
        Me.sprCal_Sheet1.RowCount = 6
        Me.sprCal_Sheet1.RowHeader.ColumnCount = 0
        Me.sprCal_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprCal_Sheet1.Cells.Get(0, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(1, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(1, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(2, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(2, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(3, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(3, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 0).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 1).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 2).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 4).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 5).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 6).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 7).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 8).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 9).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 10).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 11).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(4, 12).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(4, 13).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(5, 1).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 3).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 7).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 9).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(5, 11).Border = ComplexBorder3
        CType(Me.sprCal_Sheet1.ColumnFooter.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprCal_Sheet1.ColumnFooter.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "일"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 2).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "월"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 4).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "화"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 6).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "수"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 8).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "목"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "금"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).Font = Nothing
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "토"
        CType(Me.sprCal_Sheet1.ColumnHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprCal_Sheet1.ColumnHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(0).Label = "일"
        Me.sprCal_Sheet1.Columns.Get(0).Locked = True
        Me.sprCal_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(0).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(1).Locked = True
        Me.sprCal_Sheet1.Columns.Get(1).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(2).Label = "월"
        Me.sprCal_Sheet1.Columns.Get(2).Locked = True
        Me.sprCal_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(2).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(3).Locked = True
        Me.sprCal_Sheet1.Columns.Get(3).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(4).Label = "화"
        Me.sprCal_Sheet1.Columns.Get(4).Locked = True
        Me.sprCal_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(4).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(5).Locked = True
        Me.sprCal_Sheet1.Columns.Get(5).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(6).Label = "수"
        Me.sprCal_Sheet1.Columns.Get(6).Locked = True
        Me.sprCal_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(6).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(7).Locked = True
        Me.sprCal_Sheet1.Columns.Get(7).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(8).Label = "목"
        Me.sprCal_Sheet1.Columns.Get(8).Locked = True
        Me.sprCal_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(8).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(9).Locked = True
        Me.sprCal_Sheet1.Columns.Get(9).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(10).Label = "금"
        Me.sprCal_Sheet1.Columns.Get(10).Locked = True
        Me.sprCal_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(10).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(11).Locked = True
        Me.sprCal_Sheet1.Columns.Get(11).Width = 17.0!
        Me.sprCal_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(12).Label = "토"
        Me.sprCal_Sheet1.Columns.Get(12).Locked = True
        Me.sprCal_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(12).Width = 27.0!
        Me.sprCal_Sheet1.Columns.Get(13).Locked = True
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
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprCal_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprCal_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCal_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprCal_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprCal_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprCal_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprCal_Sheet1.Protect = True
        CType(Me.sprCal_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        CType(Me.sprCal_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        CType(Me.sprCal_Sheet1.RowHeader.Rows.Default, FarPoint.Win.Spread.Row).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprCal_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.SheetCornerStyle.Locked = False
        Me.sprCal_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprCal_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'cmbBeep
        Me.cmbBeep.DisplayMember = "Text"
        Me.cmbBeep.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBeep.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbBeep.FormattingEnabled = True
        Me.cmbBeep.ItemHeight = 17
        Me.cmbBeep.Location = New System.Drawing.Point(86, 18)
        Me.cmbBeep.Name = "cmbBeep"
        Me.cmbBeep.Size = New System.Drawing.Size(124, 23)
        Me.cmbBeep.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbBeep.TabIndex = 2
        Me.cmbBeep.Text = "해당없음"
        'cmbGubun
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 17
        Me.cmbGubun.Location = New System.Drawing.Point(19, 18)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(64, 23)
        Me.cmbGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbGubun.TabIndex = 3
        Me.cmbGubun.Text = "주사실"
        'DateYmdInput
        Me.DateYmdInput.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DateYmdInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateYmdInput.ButtonCustom.Text = "T"
        Me.DateYmdInput.ButtonCustom.Visible = True
        Me.DateYmdInput.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DateYmdInput.ButtonDropDown.Visible = True
        Me.DateYmdInput.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DateYmdInput.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.DateYmdInput.IsPopupCalendarOpen = False
        Me.DateYmdInput.Location = New System.Drawing.Point(19, 46)
        Me.DateYmdInput.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateYmdInput.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DateYmdInput.MonthCalendar.ClearButtonVisible = True
        Me.DateYmdInput.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DateYmdInput.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DateYmdInput.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DateYmdInput.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DateYmdInput.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DateYmdInput.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DateYmdInput.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateYmdInput.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.DateYmdInput.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.DateYmdInput.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DateYmdInput.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DateYmdInput.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DateYmdInput.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DateYmdInput.MonthCalendar.TodayButtonVisible = True
        Me.DateYmdInput.Name = "DateYmdInput"
        Me.DateYmdInput.Size = New System.Drawing.Size(312, 22)
        Me.DateYmdInput.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.DateYmdInput.TabIndex = 3
        Me.DateYmdInput.Value = New Date(2017, 1, 2, 0, 0, 0, 0)
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(334, 4)
        Me.Panel3.TabIndex = 458
        'PanelEx12
        Me.PanelEx12.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx12.Controls.Add(Me.Label4)
        Me.PanelEx12.Controls.Add(Me.Button2)
        Me.PanelEx12.Controls.Add(Me.GroupBox4)
        Me.PanelEx12.Controls.Add(Me.GroupBox1)
        Me.PanelEx12.Controls.Add(Me.GroupBox5)
        Me.PanelEx12.Controls.Add(Me.GroupBox3)
        Me.PanelEx12.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx12.Location = New System.Drawing.Point(0, 769)
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(1222, 53)
        Me.PanelEx12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx12.Style.GradientAngle = 90
        Me.PanelEx12.TabIndex = 412
        'Label4
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(691, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(224, 35)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "저장, 출력, 취소 등 항목은 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "`C`에 체크한 항목에만 적용됩니다."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Button2
        Me.Button2.Location = New System.Drawing.Point(1199, 33)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(176, 33)
        Me.Button2.TabIndex = 470
        Me.Button2.Text = "병동[마약/향정] 테스트"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Location = New System.Drawing.Point(530, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(155, 43)
        Me.GroupBox4.TabIndex = 354
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "DC/감"
        'Label18
        Me.Label18.Location = New System.Drawing.Point(25, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(126, 16)
        Me.Label18.TabIndex = 1
    End Sub

End Class
