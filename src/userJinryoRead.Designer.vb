<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class userJinryoRead
    Inherits System.Windows.Forms.UserControl

    'UserControl은 디자이너에 사용되는 리소스를 정리하는 Dispose를 재정의합니다.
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

    'Windows Form 디자이너에 필요한 개체입니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.sprJy = New FarPoint.Win.Spread.FpSpread()
        Me.sprJy_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.sprJy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprJy_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprJy
        '
        Me.sprJy.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprJy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprJy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprJy.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprJy.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJy.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprJy.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprJy.HorizontalScrollBar.TabIndex = 11
        Me.sprJy.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprJy.Location = New System.Drawing.Point(0, 0)
        Me.sprJy.Name = "sprJy"
        Me.sprJy.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprJy_Sheet1})
        Me.sprJy.Size = New System.Drawing.Size(781, 536)
        Me.sprJy.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprJy.TabIndex = 0
        Me.sprJy.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprJy.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprJy.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprJy.VerticalScrollBar.TabIndex = 12
        Me.sprJy.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprJy_Sheet1
        '
        Me.sprJy_Sheet1.Reset()
        Me.sprJy_Sheet1.SheetName = "Sheet1"
        Me.sprJy_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprJy_Sheet1.ColumnCount = 11
        Me.sprJy_Sheet1.RowCount = 1
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprJy_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprJy_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "일자"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.SystemColors.Control
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "G"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "예"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "일투"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "D"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "총"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "용법"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "OrderDay"
        Me.sprJy_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "참고사항"
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprJy_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(0).Label = "일자"
        Me.sprJy_Sheet1.Columns.Get(0).Locked = True
        Me.sprJy_Sheet1.Columns.Get(0).Tag = "일자"
        Me.sprJy_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprJy_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.sprJy_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJy_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprJy_Sheet1.Columns.Get(1).Locked = True
        Me.sprJy_Sheet1.Columns.Get(1).Tag = "코드"
        Me.sprJy_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(1).Width = 65.0!
        Me.sprJy_Sheet1.Columns.Get(2).CellType = TextCellType2
        Me.sprJy_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJy_Sheet1.Columns.Get(2).Label = "명칭"
        Me.sprJy_Sheet1.Columns.Get(2).Locked = True
        Me.sprJy_Sheet1.Columns.Get(2).Tag = "명칭"
        Me.sprJy_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(2).Width = 200.0!
        Me.sprJy_Sheet1.Columns.Get(3).CellType = TextCellType3
        Me.sprJy_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJy_Sheet1.Columns.Get(3).Label = "G"
        Me.sprJy_Sheet1.Columns.Get(3).Locked = True
        Me.sprJy_Sheet1.Columns.Get(3).Tag = "G"
        Me.sprJy_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(3).Width = 18.0!
        Me.sprJy_Sheet1.Columns.Get(4).CellType = TextCellType4
        Me.sprJy_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJy_Sheet1.Columns.Get(4).Label = "예"
        Me.sprJy_Sheet1.Columns.Get(4).Locked = True
        Me.sprJy_Sheet1.Columns.Get(4).Tag = "예"
        Me.sprJy_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(4).Width = 18.0!
        NumberCellType2.DecimalPlaces = 4
        NumberCellType2.MaximumValue = 99999.0R
        NumberCellType2.MinimumValue = 0.0R
        Me.sprJy_Sheet1.Columns.Get(5).CellType = NumberCellType2
        Me.sprJy_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJy_Sheet1.Columns.Get(5).Label = "일투"
        Me.sprJy_Sheet1.Columns.Get(5).Locked = True
        Me.sprJy_Sheet1.Columns.Get(5).Tag = "일투"
        Me.sprJy_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(5).Width = 50.0!
        NumberCellType1.DecimalPlaces = 0
        NumberCellType1.MaximumValue = 999.0R
        NumberCellType1.MinimumValue = 1.0R
        Me.sprJy_Sheet1.Columns.Get(6).CellType = NumberCellType1
        Me.sprJy_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJy_Sheet1.Columns.Get(6).Label = "D"
        Me.sprJy_Sheet1.Columns.Get(6).Locked = True
        Me.sprJy_Sheet1.Columns.Get(6).Tag = "D"
        Me.sprJy_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(6).Width = 18.0!
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.MaximumValue = 999.0R
        NumberCellType3.MinimumValue = -999.0R
        Me.sprJy_Sheet1.Columns.Get(7).CellType = NumberCellType3
        Me.sprJy_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprJy_Sheet1.Columns.Get(7).Label = "총"
        Me.sprJy_Sheet1.Columns.Get(7).Locked = True
        Me.sprJy_Sheet1.Columns.Get(7).Tag = "총"
        Me.sprJy_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(7).Width = 22.0!
        Me.sprJy_Sheet1.Columns.Get(8).CellType = TextCellType5
        Me.sprJy_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJy_Sheet1.Columns.Get(8).Label = "용법"
        Me.sprJy_Sheet1.Columns.Get(8).Locked = True
        Me.sprJy_Sheet1.Columns.Get(8).Tag = "용법"
        Me.sprJy_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(8).Width = 65.0!
        Me.sprJy_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(9).Label = "OrderDay"
        Me.sprJy_Sheet1.Columns.Get(9).Locked = True
        Me.sprJy_Sheet1.Columns.Get(9).Tag = "OrderDay"
        Me.sprJy_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprJy_Sheet1.Columns.Get(10).CellType = TextCellType6
        Me.sprJy_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprJy_Sheet1.Columns.Get(10).Label = "참고사항"
        Me.sprJy_Sheet1.Columns.Get(10).Locked = True
        Me.sprJy_Sheet1.Columns.Get(10).Tag = "참고사항"
        Me.sprJy_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprJy_Sheet1.Columns.Get(10).Width = 200.0!
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprJy_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprJy_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprJy_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprJy_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprJy_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprJy_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprJy_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprJy_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'userJinryoRead
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprJy)
        Me.Name = "userJinryoRead"
        Me.Size = New System.Drawing.Size(781, 536)
        CType(Me.sprJy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJy_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents sprJy As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprJy_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
