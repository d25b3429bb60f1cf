<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm안과검사후설정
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Frm안과검사후설정))
        PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        btnDown = New Button()
        btnUp = New Button()
        btnSearch = New cspControls.ButtonXP()
        btnSave = New cspControls.ButtonXP()
        btnExit = New cspControls.ButtonXP()
        spr = New FarPoint.Win.Spread.FpSpread()
        spr_Sheet1 = New FarPoint.Win.Spread.SheetView()
        PanelEx1.SuspendLayout()
        CType(spr, ComponentModel.ISupportInitialize).BeginInit()
        CType(spr_Sheet1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' PanelEx1
        ' 
        PanelEx1.CanvasColor = SystemColors.Control
        PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        PanelEx1.Controls.Add(btnDown)
        PanelEx1.Controls.Add(btnUp)
        PanelEx1.Controls.Add(btnSearch)
        PanelEx1.Controls.Add(btnSave)
        PanelEx1.Controls.Add(btnExit)
        PanelEx1.DisabledBackColor = Color.Empty
        PanelEx1.Dock = DockStyle.Top
        PanelEx1.Location = New Point(0, 0)
        PanelEx1.Name = "PanelEx1"
        PanelEx1.Size = New Size(347, 34)
        PanelEx1.Style.Alignment = StringAlignment.Center
        PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        PanelEx1.Style.GradientAngle = 90
        PanelEx1.TabIndex = 7
        ' 
        ' btnDown
        ' 
        btnDown.FlatStyle = FlatStyle.Flat
        btnDown.Font = New Font("굴림", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnDown.Location = New Point(31, 3)
        btnDown.Name = "btnDown"
        btnDown.Size = New Size(26, 28)
        btnDown.TabIndex = 6
        btnDown.Text = "↓"
        btnDown.UseVisualStyleBackColor = True
        ' 
        ' btnUp
        ' 
        btnUp.FlatStyle = FlatStyle.Flat
        btnUp.Font = New Font("굴림", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnUp.Location = New Point(3, 3)
        btnUp.Name = "btnUp"
        btnUp.Size = New Size(26, 28)
        btnUp.TabIndex = 5
        btnUp.Text = "↑"
        btnUp.UseVisualStyleBackColor = True
        ' 
        ' btnSearch
        ' 
        btnSearch.AccessibleRole = AccessibleRole.PushButton
        btnSearch.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnSearch.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        btnSearch.Location = New Point(149, 3)
        btnSearch.Name = "btnSearch"
        btnSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        btnSearch.Size = New Size(70, 28)
        btnSearch.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        btnSearch.Symbol = ChrW(&HF002)
        btnSearch.SymbolSize = 12F
        btnSearch.TabIndex = 4
        btnSearch.Text = "조회"
        ' 
        ' btnSave
        ' 
        btnSave.AccessibleRole = AccessibleRole.PushButton
        btnSave.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnSave.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        btnSave.Location = New Point(221, 3)
        btnSave.Name = "btnSave"
        btnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        btnSave.Size = New Size(70, 28)
        btnSave.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        btnSave.Symbol = ChrW(&HF0C7)
        btnSave.SymbolSize = 12F
        btnSave.TabIndex = 3
        btnSave.Text = "저장"
        ' 
        ' btnExit
        ' 
        btnExit.AccessibleRole = AccessibleRole.PushButton
        btnExit.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnExit.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        btnExit.Location = New Point(293, 3)
        btnExit.Name = "btnExit"
        btnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        btnExit.Size = New Size(51, 28)
        btnExit.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        btnExit.TabIndex = 2
        btnExit.Text = "종료"
        btnExit.TextColor = Color.Red
        ' 
        ' spr
        ' 
        spr.AccessibleDescription = "spr, Sheet1, Row 0, Column 0"
        spr.BorderStyle = BorderStyle.FixedSingle
        spr.ButtonDrawMode = CType(1, FarPoint.Win.Spread.ButtonDrawModes)
        spr.Dock = DockStyle.Fill
        spr.Font = New Font("맑은 고딕", 11F)
        spr.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        spr.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = Color.FromArgb(CByte(121), CByte(121), CByte(121))
        FlatScrollBarRenderer1.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        FlatScrollBarRenderer1.BorderActiveColor = Color.FromArgb(CByte(171), CByte(171), CByte(171))
        FlatScrollBarRenderer1.TrackBarBackColor = Color.FromArgb(CByte(219), CByte(219), CByte(219))
        spr.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        spr.HorizontalScrollBarPolicy = CType(2, FarPoint.Win.Spread.ScrollBarPolicy)
        spr.Location = New Point(0, 34)
        spr.Name = "spr"
        spr.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {spr_Sheet1})
        spr.Size = New Size(347, 463)
        spr.TabIndex = 8
        spr.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        spr.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = Color.FromArgb(CByte(121), CByte(121), CByte(121))
        FlatScrollBarRenderer2.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(255))
        FlatScrollBarRenderer2.BorderActiveColor = Color.FromArgb(CByte(171), CByte(171), CByte(171))
        FlatScrollBarRenderer2.TrackBarBackColor = Color.FromArgb(CByte(219), CByte(219), CByte(219))
        spr.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        ' 
        ' spr_Sheet1
        ' 
        spr_Sheet1.Reset()
        spr_Sheet1.SheetName = "Sheet1"
        ' 컬럼 구성
        spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        spr_Sheet1.ColumnCount = 1
        spr_Sheet1.RowCount = 50
        spr_Sheet1.ColumnFooter.Columns.Default.Width = 72.0F
        spr_Sheet1.ColumnFooter.DefaultStyle.BackColor = Nothing
        spr_Sheet1.ColumnFooter.DefaultStyle.ForeColor = Nothing
        spr_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        spr_Sheet1.ColumnFooter.Rows.Get(0).Font = New Font("맑은 고딕", 11F)
        spr_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(0))
        spr_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        spr_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        spr_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr_Sheet1.ColumnFooterSheetCornerStyle.BackColor = Nothing
        spr_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = Nothing
        spr_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New Font("맑은 고딕", 11F)
        spr_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(0))
        spr_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Locked = False
        spr_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "내용"
        spr_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr_Sheet1.ColumnHeader.DefaultStyle.BackColor = Nothing
        spr_Sheet1.ColumnHeader.DefaultStyle.ForeColor = Nothing
        spr_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        spr_Sheet1.ColumnHeader.Rows.Get(0).Font = New Font("맑은 고딕", 11F)
        spr_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(0))
        spr_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        spr_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        spr_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr_Sheet1.Columns.Default.Width = 72.0F
        spr_Sheet1.Columns.Get(0).CellType = TextCellType1
        spr_Sheet1.Columns.Get(0).Font = New Font("맑은 고딕", 11F)
        spr_Sheet1.Columns.Get(0).ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(0))
        spr_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        spr_Sheet1.Columns.Get(0).Label = "내용"
        spr_Sheet1.Columns.Get(0).Locked = False
        spr_Sheet1.Columns.Get(0).Tag = "내용"
        spr_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr_Sheet1.Columns.Get(0).Width = 293.0F
        spr_Sheet1.DefaultStyle.BackColor = Nothing
        spr_Sheet1.DefaultStyle.ForeColor = Nothing
        spr_Sheet1.DefaultStyle.Locked = False
        spr_Sheet1.FilterBar.DefaultStyle.BackColor = Nothing
        spr_Sheet1.FilterBar.DefaultStyle.ForeColor = Nothing
        spr_Sheet1.FilterBar.DefaultStyle.Locked = False
        spr_Sheet1.FilterBarHeaderStyle.BackColor = Nothing
        spr_Sheet1.FilterBarHeaderStyle.ForeColor = Nothing
        spr_Sheet1.FilterBarHeaderStyle.Locked = False
        spr_Sheet1.Protect = True
        spr_Sheet1.RowHeader.Columns.Default.Resizable = False
        spr_Sheet1.RowHeader.DefaultStyle.BackColor = Nothing
        spr_Sheet1.RowHeader.DefaultStyle.ForeColor = Nothing
        spr_Sheet1.RowHeader.DefaultStyle.Locked = False
        spr_Sheet1.Rows.Default.Height = 22.0F
        spr_Sheet1.SheetCornerStyle.BackColor = Nothing
        spr_Sheet1.SheetCornerStyle.ForeColor = Nothing
        spr_Sheet1.SheetCornerStyle.Locked = False
        spr_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spr_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        ' 
        ' Frm안과검사후설정
        ' 
        AutoScaleDimensions = New SizeF(7.0F, 12.0F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.White
        ClientSize = New Size(347, 497)
        Controls.Add(spr)
        Controls.Add(PanelEx1)
        DoubleBuffered = True
        EnableGlass = False
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "Frm안과검사후설정"
        StartPosition = FormStartPosition.CenterScreen
        Text = "검사 후 텍스트 등록"
        PanelEx1.ResumeLayout(False)
        CType(spr, ComponentModel.ISupportInitialize).EndInit()
        CType(spr_Sheet1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnSearch As cspControls.ButtonXP
    Friend WithEvents btnSave As cspControls.ButtonXP
    Friend WithEvents btnExit As cspControls.ButtonXP
    Friend WithEvents spr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnDown As Button
    Friend WithEvents btnUp As Button
End Class
