<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userOrder
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 데 사용되는 Dispose를 재정의합니다.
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
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(userOrder))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnSend = New DevComponents.DotNetBar.ButtonX()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.sprYsList = New FarPoint.Win.Spread.FpSpread()
        Me.sprYsList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprYsList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprYsList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.btnSend)
        Me.PanelEx1.Controls.Add(Me.btnAdd)
        Me.PanelEx1.Controls.Add(Me.btnClose)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(585, 25)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 2
        '
        'btnSend
        '
        Me.btnSend.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSend.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSend.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSend.Location = New System.Drawing.Point(3, 2)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSend.Size = New System.Drawing.Size(107, 21)
        Me.btnSend.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSend.TabIndex = 2
        Me.btnSend.Text = "진료실 처방 전송"
        Me.btnSend.TextColor = System.Drawing.Color.Maroon
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnAdd.Location = New System.Drawing.Point(430, 2)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnAdd.Size = New System.Drawing.Size(75, 21)
        Me.btnAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "항목추가"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnClose.Location = New System.Drawing.Point(507, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnClose.Size = New System.Drawing.Size(75, 21)
        Me.btnClose.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "닫기"
        '
        'sprYsList
        '
        Me.sprYsList.AccessibleDescription = "sprYsList, Sheet1, Row 0, Column 0, "
        Me.sprYsList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprYsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprYsList.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprYsList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYsList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprYsList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprYsList.HorizontalScrollBar.TabIndex = 28
        Me.sprYsList.Location = New System.Drawing.Point(0, 25)
        Me.sprYsList.Name = "sprYsList"
        Me.sprYsList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprYsList_Sheet1})
        Me.sprYsList.Size = New System.Drawing.Size(585, 139)
        Me.sprYsList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprYsList.TabIndex = 6
        Me.sprYsList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprYsList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprYsList.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprYsList.VerticalScrollBar.TabIndex = 29
        '
        'sprYsList_Sheet1
        '
        Me.sprYsList_Sheet1.Reset()
        Me.sprYsList_Sheet1.SheetName = "Sheet1"
        Me.sprYsList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprYsList_Sheet1.ColumnCount = 10
        Me.sprYsList_Sheet1.RowCount = 5
        Me.sprYsList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYsList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprYsList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYsList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprYsList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "G"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "예"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "일투"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "D"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "총투"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "용법"
        Me.sprYsList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "참고사항"
        Me.sprYsList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYsList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprYsList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.ColumnHeader.Rows.Get(0).Height = 29.0!
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        Me.sprYsList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprYsList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprYsList_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprYsList_Sheet1.Columns.Get(0).Width = 23.0!
        Me.sprYsList_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.sprYsList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYsList_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprYsList_Sheet1.Columns.Get(1).Tag = "코드"
        Me.sprYsList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(1).Width = 65.0!
        Me.sprYsList_Sheet1.Columns.Get(2).CellType = TextCellType2
        Me.sprYsList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYsList_Sheet1.Columns.Get(2).Label = "명칭"
        Me.sprYsList_Sheet1.Columns.Get(2).Tag = "명칭"
        Me.sprYsList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(2).Width = 151.0!
        Me.sprYsList_Sheet1.Columns.Get(3).CellType = TextCellType3
        Me.sprYsList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYsList_Sheet1.Columns.Get(3).Label = "G"
        Me.sprYsList_Sheet1.Columns.Get(3).Tag = "G"
        Me.sprYsList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(3).Width = 18.0!
        Me.sprYsList_Sheet1.Columns.Get(4).CellType = TextCellType4
        Me.sprYsList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYsList_Sheet1.Columns.Get(4).Label = "예"
        Me.sprYsList_Sheet1.Columns.Get(4).Tag = "예"
        Me.sprYsList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(4).Width = 18.0!
        NumberCellType1.DecimalPlaces = 4
        NumberCellType1.MaximumValue = 99999.0R
        NumberCellType1.MinimumValue = 0R
        Me.sprYsList_Sheet1.Columns.Get(5).CellType = NumberCellType1
        Me.sprYsList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYsList_Sheet1.Columns.Get(5).Label = "일투"
        Me.sprYsList_Sheet1.Columns.Get(5).Tag = "일투"
        Me.sprYsList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(5).Width = 50.0!
        NumberCellType2.DecimalPlaces = 0
        NumberCellType2.MaximumValue = 999.0R
        NumberCellType2.MinimumValue = 1.0R
        Me.sprYsList_Sheet1.Columns.Get(6).CellType = NumberCellType2
        Me.sprYsList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYsList_Sheet1.Columns.Get(6).Label = "D"
        Me.sprYsList_Sheet1.Columns.Get(6).Tag = "D"
        Me.sprYsList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(6).Width = 18.0!
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.MaximumValue = 999.0R
        NumberCellType3.MinimumValue = -999.0R
        Me.sprYsList_Sheet1.Columns.Get(7).CellType = NumberCellType3
        Me.sprYsList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprYsList_Sheet1.Columns.Get(7).Label = "총투"
        Me.sprYsList_Sheet1.Columns.Get(7).Tag = "총"
        Me.sprYsList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(7).Width = 22.0!
        Me.sprYsList_Sheet1.Columns.Get(8).CellType = TextCellType5
        Me.sprYsList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYsList_Sheet1.Columns.Get(8).Label = "용법"
        Me.sprYsList_Sheet1.Columns.Get(8).Tag = "용법"
        Me.sprYsList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(9).CellType = TextCellType6
        Me.sprYsList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprYsList_Sheet1.Columns.Get(9).Label = "참고사항"
        Me.sprYsList_Sheet1.Columns.Get(9).Tag = "참고사항"
        Me.sprYsList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprYsList_Sheet1.Columns.Get(9).Width = 163.0!
        Me.sprYsList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYsList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprYsList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYsList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprYsList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprYsList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYsList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprYsList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprYsList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprYsList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprYsList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprYsList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'userOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprYsList)
        Me.Controls.Add(Me.PanelEx1)
        Me.Name = "userOrder"
        Me.Size = New System.Drawing.Size(585, 164)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprYsList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprYsList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprYsList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprYsList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnSend As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX

End Class
