Partial Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너를 사용하여 수정합니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim sprSk_Sheet1_CellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.LabelX26.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX26.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX26.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX26.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX26.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX26.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX26.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX26.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(8, 17)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(63, 22)
        Me.LabelX26.TabIndex = 50
        Me.LabelX26.Text = "상태"
        Me.LabelX26.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtMemo
        '
        '
        '
        '
        Me.txtMemo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtMemo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMemo.Location = New System.Drawing.Point(73, 268)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" &
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.26100}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs20\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtMemo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtMemo.Size = New System.Drawing.Size(382, 45)
        Me.txtMemo.TabIndex = 38
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX17.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX17.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX17.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX17.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX17.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Location = New System.Drawing.Point(8, 268)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(63, 22)
        Me.LabelX17.TabIndex = 37
        Me.LabelX17.Text = "메모"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbJindanMyung
        '
        Me.lbJindanMyung.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbJindanMyung.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbJindanMyung.BackgroundStyle.BorderBottomWidth = 1
        Me.lbJindanMyung.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.lbJindanMyung.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbJindanMyung.BackgroundStyle.BorderLeftWidth = 1
        Me.lbJindanMyung.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbJindanMyung.BackgroundStyle.BorderRightWidth = 1
        Me.lbJindanMyung.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbJindanMyung.BackgroundStyle.BorderTopWidth = 1
        Me.lbJindanMyung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbJindanMyung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbJindanMyung.DefaultsBackColor = System.Drawing.Color.Transparent
        Me.lbJindanMyung.FocusCuesEnabled = True
        Me.lbJindanMyung.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbJindanMyung.ForeColor = System.Drawing.Color.Blue
        Me.lbJindanMyung.Location = New System.Drawing.Point(8, 135)
        Me.lbJindanMyung.MouseEnterBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbJindanMyung.Name = "lbJindanMyung"
        Me.lbJindanMyung.Size = New System.Drawing.Size(63, 22)
        Me.lbJindanMyung.TabIndex = 28
        Me.lbJindanMyung.Tag = "02"
        Me.lbJindanMyung.Text = "진단명"
        Me.lbJindanMyung.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbRoom
        '
        Me.cmbRoom.DisplayMember = "Text"
        Me.cmbRoom.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRoom.FormattingEnabled = True
        Me.cmbRoom.ItemHeight = 17
        Me.cmbRoom.Location = New System.Drawing.Point(299, 109)
        Me.cmbRoom.Name = "cmbRoom"
        Me.cmbRoom.Size = New System.Drawing.Size(156, 23)
        Me.cmbRoom.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbRoom.TabIndex = 26
        '
        'cmbDoctor
        '
        Me.cmbDoctor.DisplayMember = "Text"
        Me.cmbDoctor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoctor.FormattingEnabled = True
        Me.cmbDoctor.ItemHeight = 17
        Me.cmbDoctor.Location = New System.Drawing.Point(73, 109)
        Me.cmbDoctor.Name = "cmbDoctor"
        Me.cmbDoctor.Size = New System.Drawing.Size(144, 23)
        Me.cmbDoctor.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbDoctor.TabIndex = 25
        '
        'lbSusulMyung
        '
        Me.lbSusulMyung.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbSusulMyung.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbSusulMyung.BackgroundStyle.BorderBottomWidth = 1
        Me.lbSusulMyung.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.lbSusulMyung.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbSusulMyung.BackgroundStyle.BorderLeftWidth = 1
        Me.lbSusulMyung.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbSusulMyung.BackgroundStyle.BorderRightWidth = 1
        Me.lbSusulMyung.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbSusulMyung.BackgroundStyle.BorderTopWidth = 1
        Me.lbSusulMyung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSusulMyung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbSusulMyung.DefaultsBackColor = System.Drawing.Color.Transparent
        Me.lbSusulMyung.FocusCuesEnabled = True
        Me.lbSusulMyung.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbSusulMyung.ForeColor = System.Drawing.Color.Blue
        Me.lbSusulMyung.Location = New System.Drawing.Point(8, 184)
        Me.lbSusulMyung.MouseEnterBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbSusulMyung.Name = "lbSusulMyung"
        Me.lbSusulMyung.Size = New System.Drawing.Size(63, 22)
        Me.lbSusulMyung.TabIndex = 21
        Me.lbSusulMyung.Tag = "01"
        Me.lbSusulMyung.Text = "수술명"
        Me.lbSusulMyung.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX10.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX10.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX10.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX10.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(8, 41)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(175, 21)
        Me.LabelX10.TabIndex = 0
        Me.LabelX10.Text = "예약시간"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbDoctor
        '
        Me.lbDoctor.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbDoctor.BackgroundStyle.BorderBottomWidth = 1
        Me.lbDoctor.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.lbDoctor.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbDoctor.BackgroundStyle.BorderLeftWidth = 1
        Me.lbDoctor.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbDoctor.BackgroundStyle.BorderRightWidth = 1
        Me.lbDoctor.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbDoctor.BackgroundStyle.BorderTopWidth = 1
        Me.lbDoctor.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbDoctor.Location = New System.Drawing.Point(8, 109)
        Me.lbDoctor.Name = "lbDoctor"
        Me.lbDoctor.Size = New System.Drawing.Size(63, 23)
        Me.lbDoctor.TabIndex = 4
        Me.lbDoctor.Tag = ""
        Me.lbDoctor.Text = "집도의"
        Me.lbDoctor.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lbRoom
        '
        Me.lbRoom.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbRoom.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbRoom.BackgroundStyle.BorderBottomWidth = 1
        Me.lbRoom.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.lbRoom.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbRoom.BackgroundStyle.BorderLeftWidth = 1
        Me.lbRoom.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbRoom.BackgroundStyle.BorderRightWidth = 1
        Me.lbRoom.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lbRoom.BackgroundStyle.BorderTopWidth = 1
        Me.lbRoom.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbRoom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbRoom.DefaultsBackColor = System.Drawing.Color.Transparent
        Me.lbRoom.FocusCuesEnabled = True
        Me.lbRoom.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbRoom.ForeColor = System.Drawing.Color.Blue
        Me.lbRoom.Location = New System.Drawing.Point(222, 109)
        Me.lbRoom.MouseEnterBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbRoom.Name = "lbRoom"
        Me.lbRoom.Size = New System.Drawing.Size(75, 23)
        Me.lbRoom.TabIndex = 8
        Me.lbRoom.Tag = "A"
        Me.lbRoom.Text = "수술실"
        Me.lbRoom.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnBaseS02
        '
        Me.btnBaseS02.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBaseS02.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnBaseS02.Location = New System.Drawing.Point(48, 159)
        Me.btnBaseS02.Name = "btnBaseS02"
        Me.btnBaseS02.Size = New System.Drawing.Size(23, 23)
        Me.btnBaseS02.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBaseS02.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF002)
        Me.btnBaseS02.SymbolColor = System.Drawing.Color.DimGray
        Me.btnBaseS02.SymbolSize = 12.0!
        Me.btnBaseS02.TabIndex = 216
        Me.btnBaseS02.Tag = "02"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnMixPrint)
        Me.GroupBox1.Controls.Add(Me.btnHyPrint)
        Me.GroupBox1.Controls.Add(Me.txtYuhyung)
        Me.GroupBox1.Controls.Add(Me.txtWeibgu)
        Me.GroupBox1.Controls.Add(Me.sprSk)
        Me.GroupBox1.Controls.Add(Me.txtHD)
        Me.GroupBox1.Controls.Add(Me.txtJinchal)
        Me.GroupBox1.Controls.Add(Me.LabelX25)
        Me.GroupBox1.Controls.Add(Me.LabelX1)
        Me.GroupBox1.Controls.Add(Me.txtBogoja)
        Me.GroupBox1.Controls.Add(Me.txtChart)
        Me.GroupBox1.Controls.Add(Me.LabelX8)
        Me.GroupBox1.Controls.Add(Me.LabelX3)
        Me.GroupBox1.Controls.Add(Me.txtBscode)
        Me.GroupBox1.Controls.Add(Me.txtSuname)
        Me.GroupBox1.Controls.Add(Me.LabelX7)
        Me.GroupBox1.Controls.Add(Me.LabelX4)
        Me.GroupBox1.Controls.Add(Me.txtIbymd)
        Me.GroupBox1.Controls.Add(Me.txtSexAge)
        Me.GroupBox1.Controls.Add(Me.LabelX6)
        Me.GroupBox1.Location = New System.Drawing.Point(319, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(483, 173)
        Me.GroupBox1.TabIndex = 334
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "환자 정보"
        '
        'btnMixPrint
        '
        Me.btnMixPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMixPrint.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnMixPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnMixPrint.Location = New System.Drawing.Point(345, 68)
        Me.btnMixPrint.Name = "btnMixPrint"
        Me.btnMixPrint.Size = New System.Drawing.Size(135, 19)
        Me.btnMixPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnMixPrint.SymbolSize = 12.0!
        Me.btnMixPrint.TabIndex = 92
        Me.btnMixPrint.Text = "(입원)처방바코드"
        Me.btnMixPrint.TextColor = System.Drawing.Color.White
        '
        'btnHyPrint
        '
        Me.btnHyPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnHyPrint.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnHyPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnHyPrint.Location = New System.Drawing.Point(345, 44)
        Me.btnHyPrint.Name = "btnHyPrint"
        Me.btnHyPrint.Size = New System.Drawing.Size(135, 20)
        Me.btnHyPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnHyPrint.SymbolSize = 12.0!
        Me.btnHyPrint.TabIndex = 91
        Me.btnHyPrint.Text = "마약/향정 출력"
        Me.btnHyPrint.TextColor = System.Drawing.Color.White
        '
        'txtYuhyung
        '
        Me.txtYuhyung.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        '
        '
        '
        Me.txtYuhyung.Border.Class = "TextBoxBorder"
        Me.txtYuhyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtYuhyung.Location = New System.Drawing.Point(306, 18)
        Me.txtYuhyung.Name = "txtYuhyung"
        Me.txtYuhyung.PreventEnterBeep = True
        Me.txtYuhyung.ReadOnly = True
        Me.txtYuhyung.Size = New System.Drawing.Size(36, 21)
        Me.txtYuhyung.TabIndex = 40
        Me.txtYuhyung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWeibgu
        '
        Me.txtWeibgu.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        '
        '
        '
        Me.txtWeibgu.Border.Class = "TextBoxBorder"
        Me.txtWeibgu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeibgu.Location = New System.Drawing.Point(139, 42)
        Me.txtWeibgu.Name = "txtWeibgu"
        Me.txtWeibgu.PreventEnterBeep = True
        Me.txtWeibgu.ReadOnly = True
        Me.txtWeibgu.Size = New System.Drawing.Size(28, 21)
        Me.txtWeibgu.TabIndex = 39
        Me.txtWeibgu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'sprSk
        '
        Me.sprSk.AccessibleDescription = "sprSk, Sheet1, Row 0, Column 0, "
        Me.sprSk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprSk.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSk.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprSk.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSk.Location = New System.Drawing.Point(6, 91)
        Me.sprSk.MaximumSize = New System.Drawing.Size(1900, 1000)
        Me.sprSk.Name = "sprSk"
        Me.sprSk.RetainSelectionBlock = False
        Me.sprSk.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSk_Sheet1})
        Me.sprSk.Size = New System.Drawing.Size(474, 77)
        Me.sprSk.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSk.TabIndex = 38
        Me.sprSk.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSk.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprSk_Sheet1
        '
        Me.sprSk_Sheet1.Reset()
        Me.sprSk_Sheet1.SheetName = "Sheet1"
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSk_Sheet1.ColumnCount = 4
        Me.sprSk_Sheet1.RowCount = 1
        Me.sprSk_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSk_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "개시일자"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "특정기호"
        Me.sprSk_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprSk_Sheet1.Columns.Get(0).Locked = True
        Me.sprSk_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprSk_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprSk_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprSk_Sheet1.Columns.Get(1).Locked = True
        Me.sprSk_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprSk_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(1).Width = 180.0!
        Me.sprSk_Sheet1.Columns.Get(2).Label = "개시일자"
        Me.sprSk_Sheet1.Columns.Get(2).Locked = True
        Me.sprSk_Sheet1.Columns.Get(2).Tag = "개시일자"
        Me.sprSk_Sheet1.Columns.Get(2).Width = 75.0!
        Me.sprSk_Sheet1.Columns.Get(3).CellType = sprSk_Sheet1_CellType1
        Me.sprSk_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(3).Label = "특정기호"
        Me.sprSk_Sheet1.Columns.Get(3).Tag = "특정기호"
        Me.sprSk_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(3).Width = 68.0!
        Me.sprSk_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSk_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSk_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.Rows.Default.Height = 18.0!
        Me.sprSk_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtHD
        '
        Me.txtHD.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        '
        '
        '
        Me.txtHD.Border.Class = "TextBoxBorder"
        Me.txtHD.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHD.Location = New System.Drawing.Point(139, 66)
        Me.txtHD.Name = "txtHD"
        Me.txtHD.PreventEnterBeep = True
        Me.txtHD.ReadOnly = True
        Me.txtHD.Size = New System.Drawing.Size(28, 21)
        Me.txtHD.TabIndex = 37
        Me.txtHD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtJinchal
        '
        Me.txtJinchal.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        '
        '
        '
        Me.txtJinchal.Border.Class = "TextBoxBorder"
        Me.txtJinchal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJinchal.Location = New System.Drawing.Point(406, 18)
        Me.txtJinchal.Name = "txtJinchal"
        Me.txtJinchal.PreventEnterBeep = True
        Me.txtJinchal.ReadOnly = True
        Me.txtJinchal.Size = New System.Drawing.Size(73, 21)
        Me.txtJinchal.TabIndex = 36
        '
        'LabelX25
        '
        Me.LabelX25.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX25.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX25.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX25.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX25.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX25.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX25.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX25.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX25.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Location = New System.Drawing.Point(345, 18)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(58, 22)
        Me.LabelX25.TabIndex = 35
        Me.LabelX25.Text = "주치의"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX1.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX1.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX1.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX1.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(6, 18)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(58, 22)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "차트번호"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtBogoja
        '
        '
        '
        '
        Me.txtBogoja.Border.Class = "TextBoxBorder"
        Me.txtBogoja.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBogoja.Location = New System.Drawing.Point(231, 42)
        Me.txtBogoja.Name = "txtBogoja"
        Me.txtBogoja.PreventEnterBeep = True
        Me.txtBogoja.Size = New System.Drawing.Size(73, 21)
        Me.txtBogoja.TabIndex = 13
        '
        'txtChart
        '
        Me.txtChart.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.ButtonCustom.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF002)
        Me.txtChart.ButtonCustom.SymbolColor = System.Drawing.Color.Blue
        Me.txtChart.ButtonCustom.Visible = True
        Me.txtChart.Location = New System.Drawing.Point(67, 18)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.ReadOnly = True
        Me.txtChart.Size = New System.Drawing.Size(100, 21)
        Me.txtChart.TabIndex = 1
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX8.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX8.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX8.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX8.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(170, 42)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(58, 22)
        Me.LabelX8.TabIndex = 12
        Me.LabelX8.Text = "보호자"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX3.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX3.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX3.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX3.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(170, 18)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(58, 22)
        Me.LabelX3.TabIndex = 2
        Me.LabelX3.Text = "수진자명"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtBscode
        '
        Me.txtBscode.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        '
        '
        '
        Me.txtBscode.Border.Class = "TextBoxBorder"
        Me.txtBscode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBscode.Location = New System.Drawing.Point(231, 66)
        Me.txtBscode.Name = "txtBscode"
        Me.txtBscode.PreventEnterBeep = True
        Me.txtBscode.ReadOnly = True
        Me.txtBscode.Size = New System.Drawing.Size(111, 21)
        Me.txtBscode.TabIndex = 11
        '
        'txtSuname
        '
        Me.txtSuname.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Location = New System.Drawing.Point(231, 18)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(73, 21)
        Me.txtSuname.TabIndex = 3
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX7.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX7.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX7.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX7.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(170, 66)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(58, 22)
        Me.LabelX7.TabIndex = 10
        Me.LabelX7.Text = "병동"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX4.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX4.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX4.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX4.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(6, 42)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(58, 22)
        Me.LabelX4.TabIndex = 4
        Me.LabelX4.Text = "성/나이"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtIbymd
        '
        Me.txtIbymd.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        '
        '
        '
        Me.txtIbymd.Border.Class = "TextBoxBorder"
        Me.txtIbymd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbymd.Location = New System.Drawing.Point(67, 66)
        Me.txtIbymd.Name = "txtIbymd"
        Me.txtIbymd.PreventEnterBeep = True
        Me.txtIbymd.ReadOnly = True
        Me.txtIbymd.Size = New System.Drawing.Size(70, 21)
        Me.txtIbymd.TabIndex = 9
        '
        'txtSexAge
        '
        Me.txtSexAge.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        '
        '
        '
        Me.txtSexAge.Border.Class = "TextBoxBorder"
        Me.txtSexAge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSexAge.Location = New System.Drawing.Point(67, 42)
        Me.txtSexAge.Name = "txtSexAge"
        Me.txtSexAge.PreventEnterBeep = True
        Me.txtSexAge.ReadOnly = True
        Me.txtSexAge.Size = New System.Drawing.Size(70, 21)
        Me.txtSexAge.TabIndex = 5
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX6.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX6.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX6.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX6.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(6, 66)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(58, 22)
        Me.LabelX6.TabIndex = 8
        Me.LabelX6.Text = "입원일자"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'sprCal
        '
        Me.sprCal.AccessibleDescription = "sprCal, Sheet1, Row 0, Column 0, "
        Me.sprCal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class
