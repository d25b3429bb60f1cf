<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBangSo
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
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBangSo))
        Me.sprSo = New FarPoint.Win.Spread.FpSpread()
        Me.sprSo_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.txtCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.pnlTitle = New DevComponents.DotNetBar.PanelEx()
        CType(Me.sprSo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSo_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'sprSo
        '
        Me.sprSo.AccessibleDescription = "sprChSearch, Sheet1, Row 0, Column 0, "
        Me.sprSo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSo.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprSo.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprSo.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSo.HorizontalScrollBar.Name = ""
        Me.sprSo.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprSo.HorizontalScrollBar.TabIndex = 34
        Me.sprSo.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprSo.Location = New System.Drawing.Point(0, 42)
        Me.sprSo.Name = "sprSo"
        Me.sprSo.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSo_Sheet1})
        Me.sprSo.Size = New System.Drawing.Size(520, 258)
        Me.sprSo.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprSo.TabIndex = 305
        Me.sprSo.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSo.VerticalScrollBar.Name = ""
        Me.sprSo.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprSo.VerticalScrollBar.TabIndex = 35
        Me.sprSo.SetActiveViewport(0, -1, -1)
        '
        'sprSo_Sheet1
        '
        Me.sprSo_Sheet1.Reset()
        Me.sprSo_Sheet1.SheetName = "Sheet1"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSo_Sheet1.ColumnCount = 18
        Me.sprSo_Sheet1.RowCount = 0
        Me.sprSo_Sheet1.RowHeader.ColumnCount = 0
        Me.sprSo_Sheet1.ActiveColumnIndex = -1
        Me.sprSo_Sheet1.ActiveRowIndex = -1
        Me.sprSo_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSo_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSo_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSo_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSo_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSo_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSo_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSo_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "연번호"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "사업"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "유형"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "외입"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "진"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "구"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "주민번호"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "처방일자"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "발행일자"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "생년월일"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "우편번호"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "주소"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "면허"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "의사이름"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "전화"
        Me.sprSo_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "촬영일자"
        Me.sprSo_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSo_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSo_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSo_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSo_Sheet1.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprSo_Sheet1.Columns.Get(0).Label = "연번호"
        Me.sprSo_Sheet1.Columns.Get(0).Width = 100.0!
        Me.sprSo_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprSo_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprSo_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.sprSo_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprSo_Sheet1.Columns.Get(3).Label = "사업"
        Me.sprSo_Sheet1.Columns.Get(3).Visible = False
        Me.sprSo_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprSo_Sheet1.Columns.Get(4).Label = "유형"
        Me.sprSo_Sheet1.Columns.Get(4).Visible = False
        Me.sprSo_Sheet1.Columns.Get(4).Width = 50.0!
        Me.sprSo_Sheet1.Columns.Get(5).Label = "외입"
        Me.sprSo_Sheet1.Columns.Get(5).Visible = False
        Me.sprSo_Sheet1.Columns.Get(5).Width = 50.0!
        Me.sprSo_Sheet1.Columns.Get(6).Label = "진"
        Me.sprSo_Sheet1.Columns.Get(6).Width = 30.0!
        Me.sprSo_Sheet1.Columns.Get(7).Label = "구"
        Me.sprSo_Sheet1.Columns.Get(7).Width = 40.0!
        Me.sprSo_Sheet1.Columns.Get(8).Label = "주민번호"
        Me.sprSo_Sheet1.Columns.Get(8).Visible = False
        Me.sprSo_Sheet1.Columns.Get(8).Width = 110.0!
        Me.sprSo_Sheet1.Columns.Get(9).Label = "처방일자"
        Me.sprSo_Sheet1.Columns.Get(9).Width = 80.0!
        Me.sprSo_Sheet1.Columns.Get(10).Label = "발행일자"
        Me.sprSo_Sheet1.Columns.Get(10).Width = 80.0!
        Me.sprSo_Sheet1.Columns.Get(11).Label = "생년월일"
        Me.sprSo_Sheet1.Columns.Get(11).Width = 80.0!
        Me.sprSo_Sheet1.Columns.Get(12).Label = "우편번호"
        Me.sprSo_Sheet1.Columns.Get(12).Width = 70.0!
        Me.sprSo_Sheet1.Columns.Get(13).Label = "주소"
        Me.sprSo_Sheet1.Columns.Get(13).Width = 200.0!
        Me.sprSo_Sheet1.Columns.Get(14).Label = "면허"
        Me.sprSo_Sheet1.Columns.Get(14).Width = 70.0!
        Me.sprSo_Sheet1.Columns.Get(15).Label = "의사이름"
        Me.sprSo_Sheet1.Columns.Get(15).Width = 70.0!
        Me.sprSo_Sheet1.Columns.Get(16).Label = "전화"
        Me.sprSo_Sheet1.Columns.Get(16).Width = 110.0!
        Me.sprSo_Sheet1.Columns.Get(17).Label = "촬영일자"
        Me.sprSo_Sheet1.Columns.Get(17).Width = 80.0!
        Me.sprSo_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSo_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSo_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSo_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSo_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprSo_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprSo_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSo_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSo_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprSo_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSo_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSo_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSo_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprSo_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSo_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSo_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSo_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSo_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSo_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprSo_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprSo_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSo_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSo_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSo_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(437, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(80, 36)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 0
        Me.cmdExit.Text = "종 료&X"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.Cyan)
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
        Me.UserResizeControl1.Size = New System.Drawing.Size(520, 300)
        Me.UserResizeControl1.TabIndex = 307
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(520, 300)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'txtCode
        '
        '
        '
        '
        Me.txtCode.Border.Class = "TextBoxBorder"
        Me.txtCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCode.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCode.Location = New System.Drawing.Point(1, 42)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.PreventEnterBeep = True
        Me.txtCode.Size = New System.Drawing.Size(101, 25)
        Me.txtCode.TabIndex = 308
        Me.txtCode.Visible = False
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
        Me.pnlTitle.Size = New System.Drawing.Size(520, 42)
        Me.pnlTitle.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground
        Me.pnlTitle.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground2
        Me.pnlTitle.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlTitle.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.pnlTitle.Style.Font = New System.Drawing.Font("돋움", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlTitle.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlTitle.Style.GradientAngle = 90
        Me.pnlTitle.TabIndex = 304
        '
        'FrmBangSo
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(520, 300)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.sprSo)
        Me.Controls.Add(Me.pnlTitle)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.EnableGlass = False
        Me.Icon = CType(Resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmBangSo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "방사선소견조회"
        CType(Me.sprSo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSo_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents sprSo As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSo_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents txtCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents pnlTitle As DevComponents.DotNetBar.PanelEx
End Class
