Imports miteNo
Partial Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure Is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DrugListForm))
        Dim CheckBoxCellType13 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType14 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.pnlMemo.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMemo.Location = New System.Drawing.Point(1, 125)
        Me.pnlMemo.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.pnlMemo.Name = "pnlMemo"
        Me.pnlMemo.Size = New System.Drawing.Size(450, 93)
        Me.pnlMemo.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlMemo.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlMemo.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlMemo.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.pnlMemo.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.pnlMemo.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlMemo.Style.GradientAngle = 90
        Me.pnlMemo.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.pnlMemo.Style.MarginLeft = 5
        Me.pnlMemo.Style.MarginTop = 5
        Me.pnlMemo.TabIndex = 394
        Me.pnlMemo.Text = "메모"
        '
        'BtnPastMemo1
        '
        Me.BtnPastMemo1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnPastMemo1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnPastMemo1.Location = New System.Drawing.Point(315, 3)
        Me.BtnPastMemo1.Name = "BtnPastMemo1"
        Me.BtnPastMemo1.Size = New System.Drawing.Size(109, 23)
        Me.BtnPastMemo1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnPastMemo1.Symbol = "57391"
        Me.BtnPastMemo1.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.BtnPastMemo1.SymbolSize = 15.0!
        Me.BtnPastMemo1.TabIndex = 411
        Me.BtnPastMemo1.Text = "과거내역"
        Me.BtnPastMemo1.Visible = False
        '
        'txtMemo
        '
        Me.txtMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMemo.BackColorRichTextBox = System.Drawing.Color.White
        '
        '
        '
        Me.txtMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMemo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtMemo.Location = New System.Drawing.Point(10, 27)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Rtf = resources.GetString("txtMemo.Rtf")
        Me.txtMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtMemo.Size = New System.Drawing.Size(433, 62)
        Me.txtMemo.TabIndex = 410
        '
        'navPgBatch
        '
        Me.navPgBatch.Controls.Add(Me.pnlBatch)
        Me.navPgBatch.Controls.Add(Me.PanelControl2)
        Me.navPgBatch.Name = "navPgBatch"
        Me.navPgBatch.Size = New System.Drawing.Size(903, 765)
        '
        'pnlBatch
        '
        Me.pnlBatch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBatch.Location = New System.Drawing.Point(0, 41)
        Me.pnlBatch.Name = "pnlBatch"
        Me.pnlBatch.Size = New System.Drawing.Size(903, 724)
        Me.pnlBatch.TabIndex = 356
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.StackPanel3)
        Me.PanelControl2.Controls.Add(Me.btnBack)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(903, 41)
        Me.PanelControl2.TabIndex = 0
        '
        'StackPanel3
        '
        Me.StackPanel3.Controls.Add(Me.PanelEx8)
        Me.StackPanel3.Controls.Add(Me.PanelEx4)
        Me.StackPanel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.StackPanel3.Location = New System.Drawing.Point(2, 2)
        Me.StackPanel3.Name = "StackPanel3"
        Me.StackPanel3.Size = New System.Drawing.Size(545, 37)
        Me.StackPanel3.TabIndex = 358
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx8.Controls.Add(Me.dtiEymd)
        Me.PanelEx8.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx8.Location = New System.Drawing.Point(3, 1)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(264, 34)
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx8.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx8.Style.MarginLeft = 5
        Me.PanelEx8.Style.MarginTop = 8
        Me.PanelEx8.TabIndex = 304
        Me.PanelEx8.Text = "검색끝일자"
        '
        'dtiEymd
        '
        '
        '
        '
        Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.ButtonCustom.Text = "T"
        Me.dtiEymd.ButtonCustom.Visible = True
        Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEymd.ButtonDropDown.Visible = True
        Me.dtiEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiEymd.IsPopupCalendarOpen = False
        Me.dtiEymd.Location = New System.Drawing.Point(96, 6)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(160, 22)
        Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiEymd.TabIndex = 4
        Me.dtiEymd.Value = New Date(2017, 1, 10, 0, 0, 0, 0)
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.btnSearch)
        Me.PanelEx4.Controls.Add(Me.optALLShow)
        Me.PanelEx4.Controls.Add(Me.optOK)
        Me.PanelEx4.Controls.Add(Me.optNotOK)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Location = New System.Drawing.Point(273, 2)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(249, 33)
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx4.Style.MarginLeft = 5
        Me.PanelEx4.Style.MarginTop = 8
        Me.PanelEx4.TabIndex = 362
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Location = New System.Drawing.Point(178, 5)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSearch.Size = New System.Drawing.Size(64, 23)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearch.Symbol = ChrW(&HF002)
        Me.btnSearch.SymbolSize = 13.0!
        Me.btnSearch.TabIndex = 463
        Me.btnSearch.Text = "조회"
        '
        'optALLShow
        '
        Me.optALLShow.AutoSize = True
        Me.optALLShow.Location = New System.Drawing.Point(125, 8)
        Me.optALLShow.Name = "optALLShow"
        Me.optALLShow.Size = New System.Drawing.Size(47, 16)
        Me.optALLShow.TabIndex = 2
        Me.optALLShow.Text = "전체"
        Me.optALLShow.UseVisualStyleBackColor = True
        '
        'optOK
        '
        Me.optOK.AutoSize = True
        Me.optOK.Location = New System.Drawing.Point(72, 8)
        Me.optOK.Name = "optOK"
        Me.optOK.Size = New System.Drawing.Size(47, 16)
        Me.optOK.TabIndex = 1
        Me.optOK.Text = "처리"
        Me.optOK.UseVisualStyleBackColor = True
        '
        'optNotOK
        '
        Me.optNotOK.AutoSize = True
        Me.optNotOK.Checked = True
        Me.optNotOK.Location = New System.Drawing.Point(7, 8)
        Me.optNotOK.Name = "optNotOK"
        Me.optNotOK.Size = New System.Drawing.Size(59, 16)
        Me.optNotOK.TabIndex = 0
        Me.optNotOK.TabStop = True
        Me.optNotOK.Text = "미처리"
        Me.optNotOK.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBack.ImageOptions.SvgImage = CType(resources.GetObject("btnBack.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnBack.ImageOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.btnBack.Location = New System.Drawing.Point(796, 2)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnBack.Size = New System.Drawing.Size(105, 37)
        Me.btnBack.TabIndex = 357
        Me.btnBack.Text = "뒤로가기"
        '
        'Splitter4
        '
        Me.Splitter4.Location = New System.Drawing.Point(479, 1)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(3, 765)
        Me.Splitter4.TabIndex = 475
        Me.Splitter4.TabStop = False
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.Panel4)
        Me.PanelControl3.Controls.Add(Me.Splitter3)
        Me.PanelControl3.Controls.Add(Me.PanelEx3)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(0, 1)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(479, 765)
        Me.PanelControl3.TabIndex = 474
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.sprList)
        Me.Panel4.Controls.Add(Me.sTabOrder)
        Me.Panel4.Controls.Add(Me.pnlYakGubun)
        Me.Panel4.Controls.Add(Me.PanelEx10)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(2, 221)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(475, 542)
        Me.Panel4.TabIndex = 470
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, 대기, Row 0, Column 0"
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprList.Location = New System.Drawing.Point(0, 100)
        Me.sprList.Name = "sprList"
        Me.sprList.RetainSelectionBlock = False
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_대기, Me.sprList_완료})
        Me.sprList.Size = New System.Drawing.Size(473, 440)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2013
        Me.sprList.TabIndex = 443
        Me.sprList.TabStripInsertTab = False
        Me.sprList.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Fixed
        '
        'sprList_대기
        '
        Me.sprList_대기.Reset()
        Me.sprList_대기.SheetName = "대기"
        Me.sprList_대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_대기.ColumnCount = 19
        Me.sprList_대기.RowCount = 1
        Me.sprList_대기.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_대기.Cells.Get(0, 0).Value = False
        Me.sprList_대기.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_대기.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlat"
        Me.sprList_대기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_대기.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlat"
        Me.sprList_대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 4).Value = "성"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 6).Value = "진"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 7).Value = "수납여부"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 8).Value = "OrderDay"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 9).Value = "병실"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 10).Value = "비고"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 11).Value = "시간"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 12).Value = "처방일자"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 13).Value = "구분"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 14).Value = "내원사유"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 15).Value = "UserName"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 16).Value = "gdAuto"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 17).Value = "사업"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 18).Value = "jrAuto"
        Me.sprList_대기.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlat"
        Me.sprList_대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.Columns.Get(0).CellType = CheckBoxCellType13
        Me.sprList_대기.Columns.Get(0).Label = "C"
        Me.sprList_대기.Columns.Get(0).Locked = False
        Me.sprList_대기.Columns.Get(0).Tag = "C"
        Me.sprList_대기.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(0).Width = 20.0!
        Me.sprList_대기.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(1).Label = "차트번호"
        Me.sprList_대기.Columns.Get(1).Locked = True
        Me.sprList_대기.Columns.Get(1).Tag = "차트번호"
        Me.sprList_대기.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(1).Width = 70.0!
        Me.sprList_대기.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_대기.Columns.Get(2).Label = "수진자"
        Me.sprList_대기.Columns.Get(2).Locked = True
        Me.sprList_대기.Columns.Get(2).Tag = "수진자"
        Me.sprList_대기.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(3).CellType = TextCellType19
        Me.sprList_대기.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(3).Label = "유형"
        Me.sprList_대기.Columns.Get(3).Locked = True
        Me.sprList_대기.Columns.Get(3).Tag = "유형"
        Me.sprList_대기.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(3).Width = 30.0!
        Me.sprList_대기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(4).Label = "성"
        Me.sprList_대기.Columns.Get(4).Locked = True
        Me.sprList_대기.Columns.Get(4).Tag = "성"
        Me.sprList_대기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(4).Width = 30.0!
        Me.sprList_대기.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(5).Label = "나이"
        Me.sprList_대기.Columns.Get(5).Locked = True
        Me.sprList_대기.Columns.Get(5).Tag = "나이"
        Me.sprList_대기.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(5).Width = 40.0!
        Me.sprList_대기.Columns.Get(6).CellType = TextCellType20
        Me.sprList_대기.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(6).Label = "진"
        Me.sprList_대기.Columns.Get(6).Locked = True
        Me.sprList_대기.Columns.Get(6).Tag = "진"
        Me.sprList_대기.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(6).Width = 30.0!
        Me.sprList_대기.Columns.Get(7).ForeColor = System.Drawing.Color.Red
        Me.sprList_대기.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(7).Label = "수납여부"
        Me.sprList_대기.Columns.Get(7).Locked = True
        Me.sprList_대기.Columns.Get(7).Tag = "수납여부"
        Me.sprList_대기.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(7).Width = 70.0!
        Me.sprList_대기.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_대기.Columns.Get(8).Label = "OrderDay"
        Me.sprList_대기.Columns.Get(8).Locked = True
        Me.sprList_대기.Columns.Get(8).Tag = "OrderDay"
        Me.sprList_대기.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(8).Width = 70.0!
        Me.sprList_대기.Columns.Get(9).Label = "병실"
        Me.sprList_대기.Columns.Get(9).Locked = True
        Me.sprList_대기.Columns.Get(9).Tag = "병실"
        Me.sprList_대기.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(9).Width = 70.0!
        Me.sprList_대기.Columns.Get(10).Label = "비고"
        Me.sprList_대기.Columns.Get(10).Locked = True
        Me.sprList_대기.Columns.Get(10).Tag = "비고"
        Me.sprList_대기.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(11).Label = "시간"
        Me.sprList_대기.Columns.Get(11).Locked = True
        Me.sprList_대기.Columns.Get(11).Tag = "시간"
        Me.sprList_대기.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(11).Width = 40.0!
        Me.sprList_대기.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(12).Label = "처방일자"
        Me.sprList_대기.Columns.Get(12).Locked = True
        Me.sprList_대기.Columns.Get(12).Tag = "처방일자"
        Me.sprList_대기.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(12).Width = 100.0!
        Me.sprList_대기.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(13).Label = "구분"
        Me.sprList_대기.Columns.Get(13).Locked = True
        Me.sprList_대기.Columns.Get(13).Tag = "구분"
        Me.sprList_대기.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(13).Width = 40.0!
        Me.sprList_대기.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_대기.Columns.Get(14).Label = "내원사유"
        Me.sprList_대기.Columns.Get(14).Locked = True
        Me.sprList_대기.Columns.Get(14).Tag = "내원사유"
        Me.sprList_대기.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(14).Width = 250.0!
        Me.sprList_대기.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_대기.Columns.Get(15).Label = "UserName"
        Me.sprList_대기.Columns.Get(15).Locked = True
        Me.sprList_대기.Columns.Get(15).Tag = "UserName"
        Me.sprList_대기.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(15).Width = 80.0!
        Me.sprList_대기.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(16).Label = "gdAuto"
        Me.sprList_대기.Columns.Get(16).Locked = True
        Me.sprList_대기.Columns.Get(16).Tag = "gdAuto"
        Me.sprList_대기.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(17).CellType = TextCellType21
        Me.sprList_대기.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(17).Label = "사업"
        Me.sprList_대기.Columns.Get(17).Locked = True
        Me.sprList_대기.Columns.Get(17).Tag = "사업"
        Me.sprList_대기.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(17).Width = 40.0!
        Me.sprList_대기.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(18).Label = "jrAuto"
        Me.sprList_대기.Columns.Get(18).Locked = True
        Me.sprList_대기.Columns.Get(18).Tag = "jrAuto"
        Me.sprList_대기.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.DefaultStyle.Locked = False
        Me.sprList_대기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_대기.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.FilterBar.DefaultStyle.Locked = False
        Me.sprList_대기.FilterBar.DefaultStyle.Parent = "FilterBarFlat"
        Me.sprList_대기.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.FilterBarHeaderStyle.Locked = False
        Me.sprList_대기.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlat"
        Me.sprList_대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.Protect = True
        Me.sprList_대기.RowHeader.Columns.Default.Resizable = False
        Me.sprList_대기.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.RowHeader.DefaultStyle.Locked = False
        Me.sprList_대기.RowHeader.DefaultStyle.Parent = "RowHeaderFlat"
        Me.sprList_대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.SheetCornerStyle.Locked = False
        Me.sprList_대기.SheetCornerStyle.Parent = "CornerHeaderFlat"
        Me.sprList_대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_대기.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList_대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_완료
        '
        Me.sprList_완료.Reset()
        Me.sprList_완료.SheetName = "완료"
        Me.sprList_완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_완료.ColumnCount = 19
        Me.sprList_완료.RowCount = 1
        Me.sprList_완료.ActiveColumnIndex = 1
        Me.sprList_완료.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_완료.Cells.Get(0, 0).Value = False
        Me.sprList_완료.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_완료.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlat"
        Me.sprList_완료.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_완료.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlat"
        Me.sprList_완료.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 4).Value = "성"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 6).Value = "진"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 7).Value = "수납여부"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 8).Value = "OrderDay"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 9).Value = "병실"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 10).Value = "비고"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 11).Value = "시간"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 12).Value = "처방일자"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 13).Value = "구분"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 14).Value = "내원사유"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 15).Value = "UserName"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 16).Value = "gdAuto"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 17).Value = "사업"
        Me.sprList_완료.ColumnHeader.Cells.Get(0, 18).Value = "jrAuto"
        Me.sprList_완료.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_완료.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlat"
        Me.sprList_완료.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.Columns.Get(0).CellType = CheckBoxCellType14
        Me.sprList_완료.Columns.Get(0).Label = "C"
        Me.sprList_완료.Columns.Get(0).Locked = False
        Me.sprList_완료.Columns.Get(0).Tag = "C"
        Me.sprList_완료.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(0).Width = 20.0!
        Me.sprList_완료.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(1).Label = "차트번호"
        Me.sprList_완료.Columns.Get(1).Locked = True
        Me.sprList_완료.Columns.Get(1).Tag = "차트번호"
        Me.sprList_완료.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(1).Width = 70.0!
        Me.sprList_완료.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_완료.Columns.Get(2).Label = "수진자"
        Me.sprList_완료.Columns.Get(2).Locked = True
        Me.sprList_완료.Columns.Get(2).Tag = "수진자"
        Me.sprList_완료.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(3).CellType = TextCellType22
        Me.sprList_완료.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(3).Label = "유형"
        Me.sprList_완료.Columns.Get(3).Locked = True
        Me.sprList_완료.Columns.Get(3).Tag = "유형"
        Me.sprList_완료.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(3).Width = 30.0!
        Me.sprList_완료.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(4).Label = "성"
        Me.sprList_완료.Columns.Get(4).Locked = True
        Me.sprList_완료.Columns.Get(4).Tag = "성"
        Me.sprList_완료.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(4).Width = 30.0!
        Me.sprList_완료.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(5).Label = "나이"
        Me.sprList_완료.Columns.Get(5).Locked = True
        Me.sprList_완료.Columns.Get(5).Tag = "나이"
        Me.sprList_완료.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(5).Width = 40.0!
        Me.sprList_완료.Columns.Get(6).CellType = TextCellType23
        Me.sprList_완료.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(6).Label = "진"
        Me.sprList_완료.Columns.Get(6).Locked = True
        Me.sprList_완료.Columns.Get(6).Tag = "진"
        Me.sprList_완료.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(6).Width = 30.0!
        Me.sprList_완료.Columns.Get(7).ForeColor = System.Drawing.Color.Red
        Me.sprList_완료.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(7).Label = "수납여부"
        Me.sprList_완료.Columns.Get(7).Locked = True
        Me.sprList_완료.Columns.Get(7).Tag = "수납여부"
        Me.sprList_완료.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(7).Width = 70.0!
        Me.sprList_완료.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_완료.Columns.Get(8).Label = "OrderDay"
        Me.sprList_완료.Columns.Get(8).Locked = True
        Me.sprList_완료.Columns.Get(8).Tag = "OrderDay"
        Me.sprList_완료.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(8).Width = 70.0!
        Me.sprList_완료.Columns.Get(9).Label = "병실"
        Me.sprList_완료.Columns.Get(9).Locked = True
        Me.sprList_완료.Columns.Get(9).Tag = "병실"
        Me.sprList_완료.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(9).Width = 70.0!
        Me.sprList_완료.Columns.Get(10).Label = "비고"
        Me.sprList_완료.Columns.Get(10).Locked = True
        Me.sprList_완료.Columns.Get(10).Tag = "비고"
        Me.sprList_완료.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(11).Label = "시간"
        Me.sprList_완료.Columns.Get(11).Locked = True
        Me.sprList_완료.Columns.Get(11).Tag = "시간"
        Me.sprList_완료.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(11).Width = 40.0!
        Me.sprList_완료.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(12).Label = "처방일자"
        Me.sprList_완료.Columns.Get(12).Locked = True
        Me.sprList_완료.Columns.Get(12).Tag = "처방일자"
        Me.sprList_완료.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(12).Width = 100.0!
        Me.sprList_완료.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(13).Label = "구분"
        Me.sprList_완료.Columns.Get(13).Locked = True
        Me.sprList_완료.Columns.Get(13).Tag = "구분"
        Me.sprList_완료.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(13).Width = 40.0!
        Me.sprList_완료.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_완료.Columns.Get(14).Label = "내원사유"
        Me.sprList_완료.Columns.Get(14).Locked = True
        Me.sprList_완료.Columns.Get(14).Tag = "내원사유"
        Me.sprList_완료.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(14).Width = 250.0!
        Me.sprList_완료.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_완료.Columns.Get(15).Label = "UserName"
        Me.sprList_완료.Columns.Get(15).Locked = True
        Me.sprList_완료.Columns.Get(15).Tag = "UserName"
        Me.sprList_완료.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(15).Width = 80.0!
        Me.sprList_완료.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(16).Label = "gdAuto"
        Me.sprList_완료.Columns.Get(16).Locked = True
        Me.sprList_완료.Columns.Get(16).Tag = "gdAuto"
        Me.sprList_완료.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(17).CellType = TextCellType24
        Me.sprList_완료.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(17).Label = "사업"
        Me.sprList_완료.Columns.Get(17).Locked = True
        Me.sprList_완료.Columns.Get(17).Tag = "사업"
        Me.sprList_완료.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.Columns.Get(17).Width = 40.0!
        Me.sprList_완료.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_완료.Columns.Get(18).Label = "jrAuto"
        Me.sprList_완료.Columns.Get(18).Locked = True
        Me.sprList_완료.Columns.Get(18).Tag = "jrAuto"
        Me.sprList_완료.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_완료.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.DefaultStyle.Locked = False
        Me.sprList_완료.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_완료.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.FilterBar.DefaultStyle.Locked = False
        Me.sprList_완료.FilterBar.DefaultStyle.Parent = "FilterBarFlat"
        Me.sprList_완료.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.FilterBarHeaderStyle.Locked = False
        Me.sprList_완료.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlat"
        Me.sprList_완료.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.Protect = True
        Me.sprList_완료.RowHeader.Columns.Default.Resizable = False
        Me.sprList_완료.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.RowHeader.DefaultStyle.Locked = False
        Me.sprList_완료.RowHeader.DefaultStyle.Parent = "RowHeaderFlat"
        Me.sprList_완료.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_완료.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_완료.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_완료.SheetCornerStyle.Locked = False
        Me.sprList_완료.SheetCornerStyle.Parent = "CornerHeaderFlat"
        Me.sprList_완료.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_완료.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprList_완료.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprList_완료.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sTabOrder
        '
        Me.sTabOrder.AutoSelectAttachedControl = False
        Me.sTabOrder.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sTabOrder.ContainerControlProcessDialogKey = True
        Me.sTabOrder.ControlBox.CloseBox.Name = ""
        '
        '
        '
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
        Me.sTabOrder.Size = New System.Drawing.Size(473, 39)
        Me.sTabOrder.TabCloseButtonHot = Nothing
        Me.sTabOrder.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabOrder.TabHorizontalSpacing = 0
        Me.sTabOrder.TabIndex = 442
        Me.sTabOrder.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stabiAll, Me.stabiOrder, Me.stabiAdd, Me.stabiDC, Me.chkOrderDay, Me.chkAfter, Me.chkTe})
        Me.sTabOrder.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.WinMediaPlayer12
        Me.sTabOrder.Text = "SuperTabStrip1"
        '
        'stabiAll
        '
        Me.stabiAll.FixedTabSize = New System.Drawing.Size(55, 0)
        Me.stabiAll.GlobalItem = False
        Me.stabiAll.Name = "stabiAll"
        Me.stabiAll.Text = "당일"
        '
        'stabiOrder
        '
        Me.stabiOrder.FixedTabSize = New System.Drawing.Size(85, 0)
        Me.stabiOrder.GlobalItem = False
        Me.stabiOrder.Name = "stabiOrder"
        Me.stabiOrder.Text = "OrderList"
        Me.stabiOrder.Visible = False
        '
        'stabiAdd
        '
        Me.stabiAdd.FixedTabSize = New System.Drawing.Size(80, 0)
        Me.stabiAdd.GlobalItem = False
        Me.stabiAdd.Name = "stabiAdd"
        Me.stabiAdd.Text = "추가오더"
        '
        'stabiDC
        '
        Me.stabiDC.FixedTabSize = New System.Drawing.Size(75, 0)
        Me.stabiDC.GlobalItem = False
        Me.stabiDC.Name = "stabiDC"
        Me.stabiDC.Text = "DC/감량"
        '
        'chkOrderDay
        '
        Me.chkOrderDay.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Top
        Me.chkOrderDay.Name = "chkOrderDay"
        Me.chkOrderDay.Text = "오더"
        '
        'chkAfter
        '
        Me.chkAfter.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Top
        Me.chkAfter.Name = "chkAfter"
        Me.chkAfter.Text = "3개월"
        '
        'chkTe
        '
        Me.chkTe.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Top
        Me.chkTe.Name = "chkTe"
        Me.chkTe.Text = "퇴원"
        Me.chkTe.Visible = False
        '
        'pnlYakGubun
        '
        Me.pnlYakGubun.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlYakGubun.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlYakGubun.Controls.Add(Me.btnBatch)
        Me.pnlYakGubun.Controls.Add(Me.chkOrderdayGroup)
        Me.pnlYakGubun.Controls.Add(Me.chkInj)
        Me.pnlYakGubun.Controls.Add(Me.optHyang)
        Me.pnlYakGubun.Controls.Add(Me.optAll)
        Me.pnlYakGubun.Controls.Add(Me.optNormal)
        Me.pnlYakGubun.Controls.Add(Me.optMa)
        Me.pnlYakGubun.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlYakGubun.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlYakGubun.Location = New System.Drawing.Point(0, 27)
        Me.pnlYakGubun.Name = "pnlYakGubun"
        Me.pnlYakGubun.Size = New System.Drawing.Size(473, 34)
        Me.pnlYakGubun.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlYakGubun.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlYakGubun.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlYakGubun.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
    End Sub

End Class
