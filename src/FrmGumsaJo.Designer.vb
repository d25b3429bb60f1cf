<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGumsaJo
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
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGumsaJo))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.pnlTitle = New DevComponents.DotNetBar.PanelEx()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.sprChSearch = New FarPoint.Win.Spread.FpSpread()
        Me.sprChSearch_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.pnlTitle.SuspendLayout()
        CType(Me.sprChSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprChSearch_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.PictureZoomEffect = False
        EnhancedRowHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.ZoomFactor = 1.0!
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer4"
        EnhancedRowHeaderRenderer4.PictureZoomEffect = False
        EnhancedRowHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer4.ZoomFactor = 1.0!
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.PictureZoomEffect = False
        EnhancedRowHeaderRenderer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.ZoomFactor = 1.0!
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer3"
        EnhancedRowHeaderRenderer3.PictureZoomEffect = False
        EnhancedRowHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer3.ZoomFactor = 1.0!
        EnhancedRowHeaderRenderer5.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer5.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer5.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer5.PictureZoomEffect = False
        EnhancedRowHeaderRenderer5.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer5.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer5.ZoomFactor = 1.0!
        EnhancedRowHeaderRenderer6.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer6.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer6.Name = "EnhancedRowHeaderRenderer6"
        EnhancedRowHeaderRenderer6.PictureZoomEffect = False
        EnhancedRowHeaderRenderer6.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer6.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer6.ZoomFactor = 1.0!
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'pnlTitle
        '
        Me.pnlTitle.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTitle.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlTitle.Controls.Add(Me.cmdExit)
        Me.pnlTitle.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitle.Font = New System.Drawing.Font("돋움", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitle.Name = "pnlTitle"
        Me.pnlTitle.Size = New System.Drawing.Size(540, 42)
        Me.pnlTitle.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlTitle.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlTitle.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlTitle.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTitle.Style.Font = New System.Drawing.Font("돋움", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlTitle.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlTitle.Style.GradientAngle = 90
        Me.pnlTitle.TabIndex = 299
        Me.pnlTitle.Text = "자료조회..."
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(447, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(80, 36)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 0
        Me.cmdExit.Text = "종 료&X"
        '
        'sprChSearch
        '
        Me.sprChSearch.AccessibleDescription = ""
        Me.sprChSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprChSearch.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprChSearch.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprChSearch.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprChSearch.HorizontalScrollBar.Name = ""
        Me.sprChSearch.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprChSearch.HorizontalScrollBar.TabIndex = 12
        Me.sprChSearch.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprChSearch.Location = New System.Drawing.Point(0, 42)
        Me.sprChSearch.Name = "sprChSearch"
        Me.sprChSearch.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprChSearch_Sheet1})
        Me.sprChSearch.Size = New System.Drawing.Size(540, 268)
        Me.sprChSearch.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprChSearch.TabIndex = 300
        Me.sprChSearch.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprChSearch.VerticalScrollBar.Name = ""
        Me.sprChSearch.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprChSearch.VerticalScrollBar.TabIndex = 13
        '
        'sprChSearch_Sheet1
        '
        Me.sprChSearch_Sheet1.Reset()
        Me.sprChSearch_Sheet1.SheetName = "Sheet1"
        Me.sprChSearch_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprChSearch_Sheet1.ColumnCount = 16
        Me.sprChSearch_Sheet1.RowHeader.ColumnCount = 0
        Me.sprChSearch_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChSearch_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprChSearch_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChSearch_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChSearch_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprChSearch_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "검사일자"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "유형"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "구"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "주민번호"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "진찰실"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "전화"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "우편번호"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "주소"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "외"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "사업자"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "참고사항"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "나이"
        Me.sprChSearch_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "유"
        Me.sprChSearch_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChSearch_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprChSearch_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChSearch_Sheet1.ColumnHeader.Rows.Get(0).Height = 26.0!
        Me.sprChSearch_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.sprChSearch_Sheet1.Columns.Get(0).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprChSearch_Sheet1.Columns.Get(1).Label = "검사일자"
        Me.sprChSearch_Sheet1.Columns.Get(1).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprChSearch_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.sprChSearch_Sheet1.Columns.Get(2).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprChSearch_Sheet1.Columns.Get(3).Label = "차트번호"
        Me.sprChSearch_Sheet1.Columns.Get(3).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprChSearch_Sheet1.Columns.Get(4).Label = "유형"
        Me.sprChSearch_Sheet1.Columns.Get(4).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(4).Width = 40.0!
        Me.sprChSearch_Sheet1.Columns.Get(5).Label = "구"
        Me.sprChSearch_Sheet1.Columns.Get(5).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprChSearch_Sheet1.Columns.Get(6).Label = "주민번호"
        Me.sprChSearch_Sheet1.Columns.Get(6).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(6).Visible = False
        Me.sprChSearch_Sheet1.Columns.Get(6).Width = 110.0!
        Me.sprChSearch_Sheet1.Columns.Get(7).Label = "진찰실"
        Me.sprChSearch_Sheet1.Columns.Get(7).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(8).Label = "전화"
        Me.sprChSearch_Sheet1.Columns.Get(8).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(8).Width = 100.0!
        Me.sprChSearch_Sheet1.Columns.Get(9).Label = "우편번호"
        Me.sprChSearch_Sheet1.Columns.Get(9).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprChSearch_Sheet1.Columns.Get(10).Label = "주소"
        Me.sprChSearch_Sheet1.Columns.Get(10).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(10).Width = 200.0!
        Me.sprChSearch_Sheet1.Columns.Get(11).Label = "외"
        Me.sprChSearch_Sheet1.Columns.Get(11).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(11).Width = 30.0!
        Me.sprChSearch_Sheet1.Columns.Get(12).Label = "사업자"
        Me.sprChSearch_Sheet1.Columns.Get(12).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(13).Label = "참고사항"
        Me.sprChSearch_Sheet1.Columns.Get(13).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(13).Width = 110.0!
        Me.sprChSearch_Sheet1.Columns.Get(14).Label = "나이"
        Me.sprChSearch_Sheet1.Columns.Get(14).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(14).Width = 40.0!
        Me.sprChSearch_Sheet1.Columns.Get(15).Label = "유"
        Me.sprChSearch_Sheet1.Columns.Get(15).Visible = False
        Me.sprChSearch_Sheet1.Columns.Get(15).Width = 30.0!
        Me.sprChSearch_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChSearch_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprChSearch_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer6
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprChSearch_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprChSearch_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprChSearch_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprChSearch_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChSearch_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprChSearch_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChSearch_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprChSearch_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprChSearch_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChSearch_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprChSearch_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChSearch_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'UserResizeControl1
        '
        Me.UserResizeControl1._Combobox_DropDownWidth = False
        Me.UserResizeControl1._MaxLength_Replace_ToByte = False
        Me.UserResizeControl1._SelectAllOption = False
        Me.UserResizeControl1._Spread_DropDownWidth = False
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(540, 310)
        Me.UserResizeControl1.TabIndex = 1
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(540, 310)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'txtChart
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtChart.Location = New System.Drawing.Point(82, 44)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(81, 25)
        Me.txtChart.TabIndex = 304
        Me.txtChart.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideOnFocus
        Me.txtChart.WatermarkText = "검사일자"
        '
        'FrmGumsaJo
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(540, 310)
        Me.Controls.Add(Me.txtChart)
        Me.Controls.Add(Me.sprChSearch)
        Me.Controls.Add(Me.pnlTitle)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmGumsaJo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "검사자료조회"
        Me.pnlTitle.ResumeLayout(False)
        CType(Me.sprChSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprChSearch_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents pnlTitle As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprChSearch As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprChSearch_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
End Class
