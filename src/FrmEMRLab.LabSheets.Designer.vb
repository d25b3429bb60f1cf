Partial Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()

        Dim ScrollBarRenderer10 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ScrollBarRenderer11 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FpCellRenderer9 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim ScrollBarRenderer12 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim ScrollBarRenderer13 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim RowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        '
        'txtWardMemo
        '
        Me.txtWardMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" & 
                "l\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtWardMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtWardMemo.Size = New System.Drawing.Size(165, 80)
        Me.txtWardMemo.TabIndex = 407
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.txtJujung)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Location = New System.Drawing.Point(178, 0)
        Me.PanelEx5.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(178, 112)
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx5.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx5.Style.MarginLeft = 5
        Me.PanelEx5.Style.MarginTop = 5
        Me.PanelEx5.TabIndex = 519
        Me.PanelEx5.Text = "주요증상"
        '
        'txtJujung
        '
        Me.txtJujung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJujung.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtJujung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtJujung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJujung.Location = New System.Drawing.Point(10, 28)
        Me.txtJujung.Name = "txtJujung"
        Me.txtJujung.ReadOnly = True
        Me.txtJujung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" & 
                "l\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtJujung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtJujung.Size = New System.Drawing.Size(164, 80)
        Me.txtJujung.TabIndex = 409
        '
        'Splitter6
        '
        Me.Splitter6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter6.Location = New System.Drawing.Point(401, 84)
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(535, 3)
        Me.Splitter6.TabIndex = 546
        Me.Splitter6.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.PanelEx6)
        Me.Panel6.Controls.Add(Me.Splitter5)
        Me.Panel6.Controls.Add(Me.sprSK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(401, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(535, 84)
        Me.Panel6.TabIndex = 0
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.txtDayJung)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx6.Location = New System.Drawing.Point(356, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(179, 84)
        Me.PanelEx6.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx6.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx6.Style.MarginLeft = 5
        Me.PanelEx6.Style.MarginTop = 5
        Me.PanelEx6.TabIndex = 530
        Me.PanelEx6.Text = "당일증상"
        '
        'txtDayJung
        '
        Me.txtDayJung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDayJung.BackColorRichTextBox = System.Drawing.Color.White
        Me.txtDayJung.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtDayJung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDayJung.Location = New System.Drawing.Point(10, 24)
        Me.txtDayJung.Name = "txtDayJung"
        Me.txtDayJung.ReadOnly = True
        Me.txtDayJung.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fni" & 
                "l\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtDayJung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtDayJung.Size = New System.Drawing.Size(165, 56)
        Me.txtDayJung.TabIndex = 407
        '
        'Splitter5
        '
        Me.Splitter5.Location = New System.Drawing.Point(353, 0)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(3, 84)
        Me.Splitter5.TabIndex = 512
        Me.Splitter5.TabStop = False
        '
        'sprSK
        '
        Me.sprSK.AccessibleDescription = "sprSK, Sheet1, Row 0, Column 0, "
        Me.sprSK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprSK.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprSK.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSK.HorizontalScrollBar.Name = ""
        ScrollBarRenderer10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSK.HorizontalScrollBar.Renderer = ScrollBarRenderer10
        Me.sprSK.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSK.Location = New System.Drawing.Point(0, 0)
        Me.sprSK.MaximumSize = New System.Drawing.Size(1900, 1000)
        Me.sprSK.Name = "sprSK"
        Me.sprSK.RetainSelectionBlock = False
        Me.sprSK.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSK_Sheet1})
        Me.sprSK.Size = New System.Drawing.Size(353, 84)
        Me.sprSK.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSK.TabIndex = 511
        Me.sprSK.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSK.VerticalScrollBar.Name = ""
        ScrollBarRenderer11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSK.VerticalScrollBar.Renderer = ScrollBarRenderer11
        '
        'sprSK_Sheet1
        '
        Me.sprSK_Sheet1.Reset()
        Me.sprSK_Sheet1.SheetName = "Sheet1"
        Me.sprSK_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSK_Sheet1.ColumnCount = 4
        Me.sprSK_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSK_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprSK_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명     칭"
        Me.sprSK_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "개시일자"
        Me.sprSK_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "과목"
        Me.sprSK_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSK_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprSK_Sheet1.Columns.Get(0).Locked = True
        Me.sprSK_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSK_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprSK_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSK_Sheet1.Columns.Get(1).Label = "명     칭"
        Me.sprSK_Sheet1.Columns.Get(1).Locked = True
        Me.sprSK_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSK_Sheet1.Columns.Get(1).Width = 180.0!
        Me.sprSK_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSK_Sheet1.Columns.Get(2).Label = "개시일자"
        Me.sprSK_Sheet1.Columns.Get(2).Locked = True
        Me.sprSK_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSK_Sheet1.Columns.Get(2).Width = 75.0!
        Me.sprSK_Sheet1.Columns.Get(3).Label = "과목"
        Me.sprSK_Sheet1.Columns.Get(3).Locked = True
        Me.sprSK_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprSK_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.DefaultStyle.Locked = False
        Me.sprSK_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSK_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSK_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSK_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSK_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.Rows.Default.Height = 18.0!
        Me.sprSK_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSK_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSK_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSK_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSK_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSK_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprSK_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprSK_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter4
        '
        Me.Splitter4.Location = New System.Drawing.Point(398, 0)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(3, 199)
        Me.Splitter4.TabIndex = 545
        Me.Splitter4.TabStop = False
        '
        'Splitter3
        '
        Me.Splitter3.Location = New System.Drawing.Point(307, 38)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(3, 862)
        Me.Splitter3.TabIndex = 553
        Me.Splitter3.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PanelEx2)
        Me.Panel4.Controls.Add(Me.Splitter2)
        Me.Panel4.Controls.Add(Me.PanelEx3)
        Me.Panel4.Controls.Add(Me.PanelEx12)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 38)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(307, 862)
        Me.Panel4.TabIndex = 552
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.SlidePanel2)
        Me.PanelEx2.Controls.Add(Me.SlidePanel1)
        Me.PanelEx2.Controls.Add(Me.LabSpread)
        Me.PanelEx2.Controls.Add(Me.Panel2)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 202)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(307, 624)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 554
        '
        'LabSpread
        '
        Me.LabSpread.AccessibleDescription = "LabSpread, 대기, Row 0, Column 0"
        Me.LabSpread.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabSpread.FocusRenderer = FpCellRenderer9
        Me.LabSpread.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.LabSpread.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.LabSpread.HorizontalScrollBar.Name = ""
        Me.LabSpread.HorizontalScrollBar.Renderer = ScrollBarRenderer12
        Me.LabSpread.Location = New System.Drawing.Point(0, 52)
        Me.LabSpread.Name = "LabSpread"
        Me.LabSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprLab_Sheet1, Me.sprLab_Sheet2})
        Me.LabSpread.Size = New System.Drawing.Size(307, 572)
        Me.LabSpread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.LabSpread.TabIndex = 248
        Me.LabSpread.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.LabSpread.TabStripInsertTab = False
        Me.LabSpread.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.LabSpread.VerticalScrollBar.Name = ""
        Me.LabSpread.VerticalScrollBar.Renderer = ScrollBarRenderer13
        '
        'sprLab_Sheet1
        '
        Me.sprLab_Sheet1.Reset()
        Me.sprLab_Sheet1.SheetName = "대기"
        Me.sprLab_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprLab_Sheet1.ColumnCount = 21
        Me.sprLab_Sheet1.RowCount = 10
        Me.sprLab_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprLab_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprLab_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprLab_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLab_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLab_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "생년월일"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "외/입"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "진"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "사"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "시간"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "참고사항"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "정액"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "구분"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "세부"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "Username"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "일자"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "ER"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "Auto"
        Me.sprLab_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "jrAuto"
        Me.sprLab_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprLab_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprLab_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLab_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.sprLab_Sheet1.Columns.Get(0).Tag = "처방일자"
        Me.sprLab_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(0).Visible = False
        Me.sprLab_Sheet1.Columns.Get(0).Width = 0.0!
        Me.sprLab_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprLab_Sheet1.Columns.Get(1).Locked = True
        Me.sprLab_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprLab_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprLab_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(2).Label = "유형"
        Me.sprLab_Sheet1.Columns.Get(2).Locked = True
        Me.sprLab_Sheet1.Columns.Get(2).Tag = "유형"
        Me.sprLab_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(2).Width = 40.0!
        Me.sprLab_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLab_Sheet1.Columns.Get(3).Label = "수진자명"
        Me.sprLab_Sheet1.Columns.Get(3).Locked = True
        Me.sprLab_Sheet1.Columns.Get(3).Tag = "수진자명"
        Me.sprLab_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(4).Label = "성별"
        Me.sprLab_Sheet1.Columns.Get(4).Locked = True
        Me.sprLab_Sheet1.Columns.Get(4).Tag = "성별"
        Me.sprLab_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(4).Width = 30.0!
        Me.sprLab_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(5).Label = "나이"
        Me.sprLab_Sheet1.Columns.Get(5).Locked = True
        Me.sprLab_Sheet1.Columns.Get(5).Tag = "나이"
        Me.sprLab_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprLab_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(6).Label = "생년월일"
        Me.sprLab_Sheet1.Columns.Get(6).Locked = True
        Me.sprLab_Sheet1.Columns.Get(6).Tag = "생년월일"
        Me.sprLab_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprLab_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(7).Label = "병실"
        Me.sprLab_Sheet1.Columns.Get(7).Locked = True
        Me.sprLab_Sheet1.Columns.Get(7).Tag = "병실"
        Me.sprLab_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(7).Width = 90.0!
        Me.sprLab_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(8).Label = "외/입"
        Me.sprLab_Sheet1.Columns.Get(8).Locked = True
        Me.sprLab_Sheet1.Columns.Get(8).Tag = "외/입"
        Me.sprLab_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(8).Width = 45.0!
        Me.sprLab_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(9).Label = "진"
        Me.sprLab_Sheet1.Columns.Get(9).Locked = True
        Me.sprLab_Sheet1.Columns.Get(9).Tag = "진"
        Me.sprLab_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(9).Width = 30.0!
        Me.sprLab_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(10).Label = "사"
        Me.sprLab_Sheet1.Columns.Get(10).Locked = True
        Me.sprLab_Sheet1.Columns.Get(10).Tag = "사"
        Me.sprLab_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(10).Width = 30.0!
        Me.sprLab_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(11).Label = "시간"
        Me.sprLab_Sheet1.Columns.Get(11).Locked = True
        Me.sprLab_Sheet1.Columns.Get(11).Tag = "시간"
        Me.sprLab_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLab_Sheet1.Columns.Get(12).Label = "참고사항"
        Me.sprLab_Sheet1.Columns.Get(12).Locked = True
        Me.sprLab_Sheet1.Columns.Get(12).Tag = "참고사항"
        Me.sprLab_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(12).Width = 200.0!
        Me.sprLab_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(13).Label = "정액"
        Me.sprLab_Sheet1.Columns.Get(13).Locked = True
        Me.sprLab_Sheet1.Columns.Get(13).Tag = "정액"
        Me.sprLab_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(13).Width = 40.0!
        Me.sprLab_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(14).Label = "구분"
        Me.sprLab_Sheet1.Columns.Get(14).Locked = True
        Me.sprLab_Sheet1.Columns.Get(14).Tag = "구분"
        Me.sprLab_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(14).Width = 40.0!
        Me.sprLab_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(15).Label = "세부"
        Me.sprLab_Sheet1.Columns.Get(15).Locked = True
        Me.sprLab_Sheet1.Columns.Get(15).Tag = "세부"
        Me.sprLab_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(15).Width = 40.0!
        Me.sprLab_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLab_Sheet1.Columns.Get(16).Label = "Username"
        Me.sprLab_Sheet1.Columns.Get(16).Locked = True
        Me.sprLab_Sheet1.Columns.Get(16).Tag = "Username"
        Me.sprLab_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(16).Width = 70.0!
        Me.sprLab_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(17).Label = "일자"
        Me.sprLab_Sheet1.Columns.Get(17).Locked = True
        Me.sprLab_Sheet1.Columns.Get(17).Tag = "일자"
        Me.sprLab_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(17).Width = 70.0!
        Me.sprLab_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(18).Label = "ER"
        Me.sprLab_Sheet1.Columns.Get(18).Locked = True
        Me.sprLab_Sheet1.Columns.Get(18).Tag = "ER"
        Me.sprLab_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(18).Width = 23.0!
        Me.sprLab_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(19).Label = "Auto"
        Me.sprLab_Sheet1.Columns.Get(19).Locked = True
        Me.sprLab_Sheet1.Columns.Get(19).Tag = "Auto"
        Me.sprLab_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(19).Width = 32.0!
        Me.sprLab_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(20).Label = "jrAuto"
        Me.sprLab_Sheet1.Columns.Get(20).Locked = True
        Me.sprLab_Sheet1.Columns.Get(20).Tag = "jrAuto"
        Me.sprLab_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.Columns.Get(20).Width = 39.0!
        Me.sprLab_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.DefaultStyle.Locked = False
        Me.sprLab_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprLab_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprLab_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprLab_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLab_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprLab_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprLab_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprLab_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        RowHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        RowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        RowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        RowHeaderRenderer2.Font = Nothing
        RowHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        RowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        RowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        RowHeaderRenderer2.Name = Nothing
        RowHeaderRenderer2.TextRotationAngle = 0R
        RowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.sprLab_Sheet1.FilterBarHeaderStyle.Renderer = RowHeaderRenderer2
        Me.sprLab_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprLab_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprLab_Sheet1.Protect = True
        Me.sprLab_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprLab_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.RowHeader.Columns.Get(0).Width = 24.0!
        Me.sprLab_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprLab_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprLab_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLab_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprLab_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprLab_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet1.SheetCornerStyle.Locked = False
        Me.sprLab_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprLab_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLab_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprLab_Sheet2
        '
        Me.sprLab_Sheet2.Reset()
        Me.sprLab_Sheet2.SheetName = "완료"
        Me.sprLab_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprLab_Sheet2.ColumnCount = 21
        Me.sprLab_Sheet2.RowCount = 10
        Me.sprLab_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprLab_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprLab_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprLab_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLab_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprLab_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprLab_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLab_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "생년월일"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 8).Value = "외/입"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 9).Value = "진"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 10).Value = "사"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 11).Value = "시간"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 12).Value = "참고사항"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 13).Value = "정액"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 14).Value = "구분"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 15).Value = "세부"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 16).Value = "Username"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 17).Value = "일자"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 18).Value = "ER"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 19).Value = "Auto"
        Me.sprLab_Sheet2.ColumnHeader.Cells.Get(0, 20).Value = "jrAuto"
        Me.sprLab_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprLab_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLab_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprLab_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprLab_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLab_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprLab_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(0).Label = "처방일자"
        Me.sprLab_Sheet2.Columns.Get(0).Tag = "처방일자"
        Me.sprLab_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(0).Visible = False
        Me.sprLab_Sheet2.Columns.Get(0).Width = 0.0!
        Me.sprLab_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(1).Label = "차트번호"
        Me.sprLab_Sheet2.Columns.Get(1).Locked = True
        Me.sprLab_Sheet2.Columns.Get(1).Tag = "차트번호"
        Me.sprLab_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(1).Width = 70.0!
        Me.sprLab_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(2).Label = "유형"
        Me.sprLab_Sheet2.Columns.Get(2).Locked = True
        Me.sprLab_Sheet2.Columns.Get(2).Tag = "유형"
        Me.sprLab_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(2).Width = 40.0!
        Me.sprLab_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLab_Sheet2.Columns.Get(3).Label = "수진자명"
        Me.sprLab_Sheet2.Columns.Get(3).Locked = True
        Me.sprLab_Sheet2.Columns.Get(3).Tag = "수진자명"
        Me.sprLab_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(4).Label = "성별"
        Me.sprLab_Sheet2.Columns.Get(4).Locked = True
        Me.sprLab_Sheet2.Columns.Get(4).Tag = "성별"
        Me.sprLab_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(4).Width = 30.0!
        Me.sprLab_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(5).Label = "나이"
        Me.sprLab_Sheet2.Columns.Get(5).Locked = True
        Me.sprLab_Sheet2.Columns.Get(5).Tag = "나이"
        Me.sprLab_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(5).Width = 40.0!
        Me.sprLab_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(6).Label = "생년월일"
        Me.sprLab_Sheet2.Columns.Get(6).Locked = True
        Me.sprLab_Sheet2.Columns.Get(6).Tag = "생년월일"
        Me.sprLab_Sheet2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(6).Width = 80.0!
        Me.sprLab_Sheet2.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(7).Label = "병실"
        Me.sprLab_Sheet2.Columns.Get(7).Locked = True
        Me.sprLab_Sheet2.Columns.Get(7).Tag = "병실"
        Me.sprLab_Sheet2.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(7).Width = 90.0!
        Me.sprLab_Sheet2.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(8).Label = "외/입"
        Me.sprLab_Sheet2.Columns.Get(8).Locked = True
        Me.sprLab_Sheet2.Columns.Get(8).Tag = "외/입"
        Me.sprLab_Sheet2.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(8).Width = 45.0!
        Me.sprLab_Sheet2.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(9).Label = "진"
        Me.sprLab_Sheet2.Columns.Get(9).Locked = True
        Me.sprLab_Sheet2.Columns.Get(9).Tag = "진"
        Me.sprLab_Sheet2.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(9).Width = 30.0!
        Me.sprLab_Sheet2.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(10).Label = "사"
        Me.sprLab_Sheet2.Columns.Get(10).Locked = True
        Me.sprLab_Sheet2.Columns.Get(10).Tag = "사"
        Me.sprLab_Sheet2.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(10).Width = 30.0!
        Me.sprLab_Sheet2.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(11).Label = "시간"
        Me.sprLab_Sheet2.Columns.Get(11).Locked = True
        Me.sprLab_Sheet2.Columns.Get(11).Tag = "시간"
        Me.sprLab_Sheet2.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLab_Sheet2.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprLab_Sheet2.Columns.Get(12).Label = "참고사항"
        Me.sprLab_Sheet2.Columns.Get(12).Locked = True
        Me.sprLab_Sheet2.Columns.Get(12).Tag = "참고사항"
    End Sub

End Class
