Partial Public Class frmGallevelResult
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGallevelResult))
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.spr_GamsaResult.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_GamsaResult.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_GamsaResult.HorizontalScrollBar.Name = ""
        Me.spr_GamsaResult.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_GamsaResult.Location = New System.Drawing.Point(0, 33)
        Me.spr_GamsaResult.Name = "spr_GamsaResult"
        Me.spr_GamsaResult.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_GamsaResult_Sheet1, Me.spr_GamsaResult_Sheet2, Me.spr_GamsaResult_Sheet3})
        Me.spr_GamsaResult.Size = New System.Drawing.Size(1264, 744)
        Me.spr_GamsaResult.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_GamsaResult.TabIndex = 4
        Me.spr_GamsaResult.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.spr_GamsaResult.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.spr_GamsaResult.SetViewportLeftColumn(1, 0, 3)
        '
        'spr_GamsaResult_Sheet1
        '
        Me.spr_GamsaResult_Sheet1.Reset()
        Me.spr_GamsaResult_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_GamsaResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_GamsaResult_Sheet1.ColumnCount = 25
        Me.spr_GamsaResult_Sheet1.RowCount = 50
        Me.spr_GamsaResult_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.spr_GamsaResult_Sheet1.Cells.Get(0, 0).Value = " "
        Me.spr_GamsaResult_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_GamsaResult_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_GamsaResult_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_GamsaResult_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "외입"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "명칭"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "C"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "검사명"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "결과치"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "단위"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "정상범위"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "검사일자"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "재검여부"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "검체"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "검사코드"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "진"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "구"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "위탁"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "USER"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "검사담당"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "AccessionNum"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "equipNo"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "gdAuto"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "laAuto"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "laChk"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "ysCode"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "etc10"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_GamsaResult_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.spr_GamsaResult_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.spr_GamsaResult_Sheet1.Columns.Get(0).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(0).Tag = "처방일자"
        Me.spr_GamsaResult_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(0).Width = 80.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.spr_GamsaResult_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(1).Label = "외입"
        Me.spr_GamsaResult_Sheet1.Columns.Get(1).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(1).Tag = "외입"
        Me.spr_GamsaResult_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(1).Width = 31.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.spr_GamsaResult_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet1.Columns.Get(2).Label = "코드"
        Me.spr_GamsaResult_Sheet1.Columns.Get(2).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(2).Tag = "코드"
        Me.spr_GamsaResult_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(2).Width = 71.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.spr_GamsaResult_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet1.Columns.Get(3).Label = "명칭"
        Me.spr_GamsaResult_Sheet1.Columns.Get(3).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(3).Tag = "명칭"
        Me.spr_GamsaResult_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(3).Width = 167.0!
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        Me.spr_GamsaResult_Sheet1.Columns.Get(4).CellType = CheckBoxCellType1
        Me.spr_GamsaResult_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_GamsaResult_Sheet1.Columns.Get(4).Label = "C"
        Me.spr_GamsaResult_Sheet1.Columns.Get(4).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(4).Tag = "C"
        Me.spr_GamsaResult_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(4).Width = 28.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(5).CellType = TextCellType5
        Me.spr_GamsaResult_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet1.Columns.Get(5).Label = "검사명"
        Me.spr_GamsaResult_Sheet1.Columns.Get(5).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(5).Tag = "검사명"
        Me.spr_GamsaResult_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(5).Width = 110.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(6).BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(240, Byte), Integer))
        TextCellType6.MaxLength = 1000000
        TextCellType6.Multiline = True
        TextCellType6.ReadOnly = True
        TextCellType6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        TextCellType6.WordWrap = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(6).CellType = TextCellType6
        Me.spr_GamsaResult_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet1.Columns.Get(6).Label = "결과치"
        Me.spr_GamsaResult_Sheet1.Columns.Get(6).Locked = False
        Me.spr_GamsaResult_Sheet1.Columns.Get(6).Tag = "결과치"
        Me.spr_GamsaResult_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(6).Width = 265.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(7).CellType = TextCellType7
        Me.spr_GamsaResult_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(7).Label = "단위"
        Me.spr_GamsaResult_Sheet1.Columns.Get(7).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(7).Tag = "단위"
        Me.spr_GamsaResult_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.spr_GamsaResult_Sheet1.Columns.Get(8).CellType = TextCellType8
        Me.spr_GamsaResult_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet1.Columns.Get(8).Label = "정상범위"
        Me.spr_GamsaResult_Sheet1.Columns.Get(8).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(8).Tag = "정상범위"
        Me.spr_GamsaResult_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(8).Width = 110.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(9).CellType = TextCellType9
        Me.spr_GamsaResult_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(9).Label = "검사일자"
        Me.spr_GamsaResult_Sheet1.Columns.Get(9).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(9).Tag = "검사일자"
        Me.spr_GamsaResult_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(9).Width = 80.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(10).Label = "재검여부"
        Me.spr_GamsaResult_Sheet1.Columns.Get(10).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(10).Tag = "재검여부"
        Me.spr_GamsaResult_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(10).Visible = False
        Me.spr_GamsaResult_Sheet1.Columns.Get(10).Width = 55.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(11).CellType = TextCellType10
        Me.spr_GamsaResult_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet1.Columns.Get(11).Label = "검체"
        Me.spr_GamsaResult_Sheet1.Columns.Get(11).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(11).Tag = "검체"
        Me.spr_GamsaResult_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(11).Width = 80.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(12).CellType = TextCellType11
        Me.spr_GamsaResult_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet1.Columns.Get(12).Label = "검사코드"
        Me.spr_GamsaResult_Sheet1.Columns.Get(12).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(12).Tag = "검사코드"
        Me.spr_GamsaResult_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(12).Width = 80.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(13).CellType = TextCellType12
        Me.spr_GamsaResult_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(13).Label = "진"
        Me.spr_GamsaResult_Sheet1.Columns.Get(13).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(13).Tag = "진"
        Me.spr_GamsaResult_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(13).Width = 23.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(14).CellType = TextCellType13
        Me.spr_GamsaResult_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(14).Label = "구"
        Me.spr_GamsaResult_Sheet1.Columns.Get(14).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(14).Tag = "구"
        Me.spr_GamsaResult_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(14).Width = 0.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(15).CellType = TextCellType14
        Me.spr_GamsaResult_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(15).Label = "위탁"
        Me.spr_GamsaResult_Sheet1.Columns.Get(15).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(15).Tag = "위탁"
        Me.spr_GamsaResult_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(15).Width = 35.0!
        Me.spr_GamsaResult_Sheet1.Columns.Get(16).CellType = TextCellType15
        Me.spr_GamsaResult_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet1.Columns.Get(16).Label = "USER"
        Me.spr_GamsaResult_Sheet1.Columns.Get(16).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(16).Tag = "USER"
        Me.spr_GamsaResult_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(17).CellType = TextCellType16
        Me.spr_GamsaResult_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet1.Columns.Get(17).Label = "검사담당"
        Me.spr_GamsaResult_Sheet1.Columns.Get(17).Locked = True
        Me.spr_GamsaResult_Sheet1.Columns.Get(17).Tag = "검사담당"
        Me.spr_GamsaResult_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet1.Columns.Get(18).Label = "AccessionNum"
        Me.spr_GamsaResult_Sheet1.Columns.Get(18).Tag = "AccessionNum"
        Me.spr_GamsaResult_Sheet1.Columns.Get(18).Visible = False
        Me.spr_GamsaResult_Sheet1.Columns.Get(19).Label = "equipNo"
        Me.spr_GamsaResult_Sheet1.Columns.Get(19).Tag = "equipNo"
        Me.spr_GamsaResult_Sheet1.Columns.Get(19).Visible = False
        Me.spr_GamsaResult_Sheet1.Columns.Get(20).Label = "gdAuto"
        Me.spr_GamsaResult_Sheet1.Columns.Get(20).Tag = "gdAuto"
        Me.spr_GamsaResult_Sheet1.Columns.Get(20).Visible = False
        Me.spr_GamsaResult_Sheet1.Columns.Get(21).Label = "laAuto"
        Me.spr_GamsaResult_Sheet1.Columns.Get(21).Tag = "laAuto"
        Me.spr_GamsaResult_Sheet1.Columns.Get(21).Visible = False
        Me.spr_GamsaResult_Sheet1.Columns.Get(22).Label = "laChk"
        Me.spr_GamsaResult_Sheet1.Columns.Get(22).Tag = "laChk"
        Me.spr_GamsaResult_Sheet1.Columns.Get(22).Visible = False
        Me.spr_GamsaResult_Sheet1.Columns.Get(23).Label = "ysCode"
        Me.spr_GamsaResult_Sheet1.Columns.Get(23).Tag = "ysCode"
        Me.spr_GamsaResult_Sheet1.Columns.Get(23).Visible = False
        Me.spr_GamsaResult_Sheet1.Columns.Get(24).Label = "etc10"
        Me.spr_GamsaResult_Sheet1.Columns.Get(24).Tag = "etc10"
        Me.spr_GamsaResult_Sheet1.Columns.Get(24).Visible = False
        Me.spr_GamsaResult_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_GamsaResult_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_GamsaResult_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_GamsaResult_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_GamsaResult_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_GamsaResult_Sheet1.Protect = True
        Me.spr_GamsaResult_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_GamsaResult_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_GamsaResult_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.spr_GamsaResult_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_GamsaResult_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_GamsaResult_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr_GamsaResult_Sheet2
        '
        Me.spr_GamsaResult_Sheet2.Reset()
        Me.spr_GamsaResult_Sheet2.SheetName = "Sheet2"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_GamsaResult_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_GamsaResult_Sheet2.ColumnCount = 4
        Me.spr_GamsaResult_Sheet2.ActiveColumnIndex = 3
        Me.spr_GamsaResult_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.spr_GamsaResult_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_GamsaResult_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_GamsaResult_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_GamsaResult_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "검사종류"
        Me.spr_GamsaResult_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "검사명"
        Me.spr_GamsaResult_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "참조치"
        Me.spr_GamsaResult_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "서브코드"
        Me.spr_GamsaResult_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_GamsaResult_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.Columns.Get(0).CellType = TextCellType17
        Me.spr_GamsaResult_Sheet2.Columns.Get(0).Label = "검사종류"
        Me.spr_GamsaResult_Sheet2.Columns.Get(0).Tag = "검사종류"
        Me.spr_GamsaResult_Sheet2.Columns.Get(0).Width = 76.0!
        Me.spr_GamsaResult_Sheet2.Columns.Get(1).CellType = TextCellType18
        Me.spr_GamsaResult_Sheet2.Columns.Get(1).Label = "검사명"
        Me.spr_GamsaResult_Sheet2.Columns.Get(1).Tag = "검사명"
        Me.spr_GamsaResult_Sheet2.Columns.Get(1).Width = 195.0!
        Me.spr_GamsaResult_Sheet2.Columns.Get(2).CellType = TextCellType19
        Me.spr_GamsaResult_Sheet2.Columns.Get(2).Label = "참조치"
        Me.spr_GamsaResult_Sheet2.Columns.Get(2).Tag = "참조치"
        Me.spr_GamsaResult_Sheet2.Columns.Get(2).Width = 160.0!
        Me.spr_GamsaResult_Sheet2.Columns.Get(3).Label = "서브코드"
        Me.spr_GamsaResult_Sheet2.Columns.Get(3).Tag = "서브코드"
        Me.spr_GamsaResult_Sheet2.Columns.Get(3).Visible = False
        Me.spr_GamsaResult_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_GamsaResult_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_GamsaResult_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_GamsaResult_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_GamsaResult_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.spr_GamsaResult_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.spr_GamsaResult_Sheet2.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.spr_GamsaResult_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.FrozenColumnCount = 3
        Me.spr_GamsaResult_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_GamsaResult_Sheet2.Protect = True
        Me.spr_GamsaResult_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.spr_GamsaResult_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_GamsaResult_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet2.SheetCornerStyle.Locked = False
        Me.spr_GamsaResult_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_GamsaResult_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr_GamsaResult_Sheet3
        '
        Me.spr_GamsaResult_Sheet3.Reset()
        Me.spr_GamsaResult_Sheet3.SheetName = "검사결과출력"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_GamsaResult_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_GamsaResult_Sheet3.ColumnCount = 25
        Me.spr_GamsaResult_Sheet3.RowCount = 50
        Me.spr_GamsaResult_Sheet3.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.spr_GamsaResult_Sheet3.Cells.Get(0, 0).Value = " "
        Me.spr_GamsaResult_Sheet3.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet3.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet3.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_GamsaResult_Sheet3.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet3.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet3.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_GamsaResult_Sheet3.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_GamsaResult_Sheet3.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet3.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 1).Value = "외입"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 2).Value = "코드"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 3).Value = "명칭"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 4).Value = "C"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 5).Value = "검사명"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 6).Value = "결과치"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 7).Value = "단위"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 8).Value = "정상범위"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 9).Value = "검사일자"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 10).Value = "재검여부"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 11).Value = "검체"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 12).Value = "검사코드"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 13).Value = "진"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 14).Value = "구"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 15).Value = "위탁"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 16).Value = "USER"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 17).Value = "검사담당"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 18).Value = "AccessionNum"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 19).Value = "equipNo"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 20).Value = "gdAuto"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 21).Value = "laAuto"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 22).Value = "laChk"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 23).Value = "ysCode"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Cells.Get(0, 24).Value = "etc10"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet3.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet3.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_GamsaResult_Sheet3.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet3.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.Columns.Get(0).CellType = TextCellType20
        Me.spr_GamsaResult_Sheet3.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(0).Label = "처방일자"
        Me.spr_GamsaResult_Sheet3.Columns.Get(0).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(0).Tag = "처방일자"
        Me.spr_GamsaResult_Sheet3.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(0).Width = 80.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(1).CellType = TextCellType21
        Me.spr_GamsaResult_Sheet3.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(1).Label = "외입"
        Me.spr_GamsaResult_Sheet3.Columns.Get(1).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(1).Tag = "외입"
        Me.spr_GamsaResult_Sheet3.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(1).Width = 31.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(2).CellType = TextCellType22
        Me.spr_GamsaResult_Sheet3.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet3.Columns.Get(2).Label = "코드"
        Me.spr_GamsaResult_Sheet3.Columns.Get(2).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(2).Tag = "코드"
        Me.spr_GamsaResult_Sheet3.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(2).Width = 71.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(3).CellType = TextCellType23
        Me.spr_GamsaResult_Sheet3.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet3.Columns.Get(3).Label = "명칭"
        Me.spr_GamsaResult_Sheet3.Columns.Get(3).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(3).Tag = "명칭"
        Me.spr_GamsaResult_Sheet3.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(3).Width = 167.0!
        CheckBoxCellType2.Picture.False = CType(resources.GetObject("resource.False1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.True = CType(resources.GetObject("resource.True1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed1"), System.Drawing.Image)
        Me.spr_GamsaResult_Sheet3.Columns.Get(4).CellType = CheckBoxCellType2
        Me.spr_GamsaResult_Sheet3.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_GamsaResult_Sheet3.Columns.Get(4).Label = "C"
        Me.spr_GamsaResult_Sheet3.Columns.Get(4).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(4).Tag = "C"
        Me.spr_GamsaResult_Sheet3.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(4).Width = 28.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(5).CellType = TextCellType24
        Me.spr_GamsaResult_Sheet3.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet3.Columns.Get(5).Label = "검사명"
        Me.spr_GamsaResult_Sheet3.Columns.Get(5).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(5).Tag = "검사명"
        Me.spr_GamsaResult_Sheet3.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(5).Width = 110.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(6).BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.spr_GamsaResult_Sheet3.Columns.Get(6).CellType = TextCellType25
        Me.spr_GamsaResult_Sheet3.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet3.Columns.Get(6).Label = "결과치"
        Me.spr_GamsaResult_Sheet3.Columns.Get(6).Locked = False
        Me.spr_GamsaResult_Sheet3.Columns.Get(6).Tag = "결과치"
        Me.spr_GamsaResult_Sheet3.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(6).Width = 265.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(7).CellType = TextCellType26
        Me.spr_GamsaResult_Sheet3.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(7).Label = "단위"
        Me.spr_GamsaResult_Sheet3.Columns.Get(7).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(7).Tag = "단위"
        Me.spr_GamsaResult_Sheet3.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.spr_GamsaResult_Sheet3.Columns.Get(8).CellType = TextCellType27
        Me.spr_GamsaResult_Sheet3.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet3.Columns.Get(8).Label = "정상범위"
        Me.spr_GamsaResult_Sheet3.Columns.Get(8).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(8).Tag = "정상범위"
        Me.spr_GamsaResult_Sheet3.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(8).Width = 110.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(9).CellType = TextCellType28
        Me.spr_GamsaResult_Sheet3.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(9).Label = "검사일자"
        Me.spr_GamsaResult_Sheet3.Columns.Get(9).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(9).Tag = "검사일자"
        Me.spr_GamsaResult_Sheet3.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(9).Width = 80.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(10).Label = "재검여부"
        Me.spr_GamsaResult_Sheet3.Columns.Get(10).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(10).Tag = "재검여부"
        Me.spr_GamsaResult_Sheet3.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(10).Visible = False
        Me.spr_GamsaResult_Sheet3.Columns.Get(10).Width = 55.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(11).CellType = TextCellType29
        Me.spr_GamsaResult_Sheet3.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet3.Columns.Get(11).Label = "검체"
        Me.spr_GamsaResult_Sheet3.Columns.Get(11).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(11).Tag = "검체"
        Me.spr_GamsaResult_Sheet3.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(11).Width = 80.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(12).CellType = TextCellType30
        Me.spr_GamsaResult_Sheet3.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet3.Columns.Get(12).Label = "검사코드"
        Me.spr_GamsaResult_Sheet3.Columns.Get(12).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(12).Tag = "검사코드"
        Me.spr_GamsaResult_Sheet3.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(12).Width = 80.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(13).CellType = TextCellType31
        Me.spr_GamsaResult_Sheet3.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(13).Label = "진"
        Me.spr_GamsaResult_Sheet3.Columns.Get(13).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(13).Tag = "진"
        Me.spr_GamsaResult_Sheet3.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(13).Width = 23.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(14).CellType = TextCellType32
        Me.spr_GamsaResult_Sheet3.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(14).Label = "구"
        Me.spr_GamsaResult_Sheet3.Columns.Get(14).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(14).Tag = "구"
        Me.spr_GamsaResult_Sheet3.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(14).Width = 0.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(15).CellType = TextCellType33
        Me.spr_GamsaResult_Sheet3.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(15).Label = "위탁"
        Me.spr_GamsaResult_Sheet3.Columns.Get(15).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(15).Tag = "위탁"
        Me.spr_GamsaResult_Sheet3.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(15).Width = 35.0!
        Me.spr_GamsaResult_Sheet3.Columns.Get(16).CellType = TextCellType34
        Me.spr_GamsaResult_Sheet3.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet3.Columns.Get(16).Label = "USER"
        Me.spr_GamsaResult_Sheet3.Columns.Get(16).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(16).Tag = "USER"
        Me.spr_GamsaResult_Sheet3.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(17).CellType = TextCellType35
        Me.spr_GamsaResult_Sheet3.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_GamsaResult_Sheet3.Columns.Get(17).Label = "검사담당"
        Me.spr_GamsaResult_Sheet3.Columns.Get(17).Locked = True
        Me.spr_GamsaResult_Sheet3.Columns.Get(17).Tag = "검사담당"
        Me.spr_GamsaResult_Sheet3.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_GamsaResult_Sheet3.Columns.Get(18).Label = "AccessionNum"
        Me.spr_GamsaResult_Sheet3.Columns.Get(18).Tag = "AccessionNum"
        Me.spr_GamsaResult_Sheet3.Columns.Get(18).Visible = False
        Me.spr_GamsaResult_Sheet3.Columns.Get(19).Label = "equipNo"
        Me.spr_GamsaResult_Sheet3.Columns.Get(19).Tag = "equipNo"
        Me.spr_GamsaResult_Sheet3.Columns.Get(19).Visible = False
        Me.spr_GamsaResult_Sheet3.Columns.Get(20).Label = "gdAuto"
        Me.spr_GamsaResult_Sheet3.Columns.Get(20).Tag = "gdAuto"
        Me.spr_GamsaResult_Sheet3.Columns.Get(20).Visible = False
        Me.spr_GamsaResult_Sheet3.Columns.Get(21).Label = "laAuto"
        Me.spr_GamsaResult_Sheet3.Columns.Get(21).Tag = "laAuto"
        Me.spr_GamsaResult_Sheet3.Columns.Get(21).Visible = False
        Me.spr_GamsaResult_Sheet3.Columns.Get(22).Label = "laChk"
        Me.spr_GamsaResult_Sheet3.Columns.Get(22).Tag = "laChk"
        Me.spr_GamsaResult_Sheet3.Columns.Get(22).Visible = False
        Me.spr_GamsaResult_Sheet3.Columns.Get(23).Label = "ysCode"
        Me.spr_GamsaResult_Sheet3.Columns.Get(23).Tag = "ysCode"
        Me.spr_GamsaResult_Sheet3.Columns.Get(23).Visible = False
        Me.spr_GamsaResult_Sheet3.Columns.Get(24).Label = "etc10"
        Me.spr_GamsaResult_Sheet3.Columns.Get(24).Tag = "etc10"
        Me.spr_GamsaResult_Sheet3.Columns.Get(24).Visible = False
        Me.spr_GamsaResult_Sheet3.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet3.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_GamsaResult_Sheet3.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet3.FilterBar.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet3.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_GamsaResult_Sheet3.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet3.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet3.FilterBarHeaderStyle.Locked = False
        Me.spr_GamsaResult_Sheet3.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_GamsaResult_Sheet3.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet3.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_GamsaResult_Sheet3.Protect = True
        Me.spr_GamsaResult_Sheet3.RowHeader.Columns.Default.Resizable = False
        Me.spr_GamsaResult_Sheet3.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet3.RowHeader.DefaultStyle.Locked = False
        Me.spr_GamsaResult_Sheet3.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_GamsaResult_Sheet3.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet3.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.spr_GamsaResult_Sheet3.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_GamsaResult_Sheet3.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_GamsaResult_Sheet3.SheetCornerStyle.Locked = False
        Me.spr_GamsaResult_Sheet3.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_GamsaResult_Sheet3.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_GamsaResult_Sheet3.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_GamsaResult_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.cmbLabKind)
        Me.PanelEx3.Controls.Add(Me.com_Labs)
        Me.PanelEx3.Controls.Add(Me.LabelX7)
        Me.PanelEx3.Controls.Add(Me.GroupPanel2)
        Me.PanelEx3.Controls.Add(Me.dt_Geymd)
        Me.PanelEx3.Controls.Add(Me.dt_Gsymd)
        Me.PanelEx3.Controls.Add(Me.LabelX9)
        Me.PanelEx3.Controls.Add(Me.LabelX6)
        Me.PanelEx3.Controls.Add(Me.LabelX8)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1264, 33)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 0
        '
        'cmbLabKind
        '
        Me.cmbLabKind.EditValue = ""
        Me.cmbLabKind.Location = New System.Drawing.Point(856, 5)
        Me.cmbLabKind.Name = "cmbLabKind"
        Me.cmbLabKind.Properties.AllowMultiSelect = True
        Me.cmbLabKind.Properties.AutoHeight = False
        Me.cmbLabKind.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLabKind.Properties.DropDownRows = 1
        Me.cmbLabKind.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.cmbLabKind.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbLabKind.Properties.SelectAllItemCaption = "00  전체"
        Me.cmbLabKind.Size = New System.Drawing.Size(184, 22)
        SuperToolTip1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[False]
        ToolTipItem1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ToolTipItem1.Appearance.BackColor2 = System.Drawing.Color.White
        ToolTipItem1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ToolTipItem1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        ToolTipItem1.Appearance.FontStyleDelta = System.Drawing.FontStyle.Italic
        ToolTipItem1.Appearance.ForeColor = System.Drawing.Color.Black
        ToolTipItem1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        ToolTipItem1.Appearance.Options.UseBackColor = True
        ToolTipItem1.Appearance.Options.UseBorderColor = True
        ToolTipItem1.Appearance.Options.UseFont = True
        ToolTipItem1.Appearance.Options.UseForeColor = True
        ToolTipItem1.Text = vbCrLf
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbLabKind.SuperTip = SuperToolTip1
        Me.cmbLabKind.TabIndex = 478
        Me.cmbLabKind.ToolTipAnchor = DevExpress.Utils.ToolTipAnchor.Cursor
        Me.cmbLabKind.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Warning
        '
        'com_Labs
        '
        Me.com_Labs.DisplayMember = "Myung"
        Me.com_Labs.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Labs.DropDownColumns = "Code,Myung"
        Me.com_Labs.DropDownColumnsHeaders = "코드" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "명칭"
        Me.com_Labs.FormattingEnabled = True
        Me.com_Labs.ItemHeight = 15
        Me.com_Labs.Location = New System.Drawing.Point(612, 5)
        Me.com_Labs.Name = "com_Labs"
        Me.com_Labs.PopupCloseButtonVisible = False
        Me.com_Labs.Size = New System.Drawing.Size(152, 21)
        Me.com_Labs.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Labs.TabIndex = 127
        Me.com_Labs.ValueMember = "Code"
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(386, 10)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(14, 16)
        Me.LabelX7.TabIndex = 126
        Me.LabelX7.Text = "-"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.opt_Day)
        Me.GroupPanel2.Controls.Add(Me.opt_List)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(16, 6)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(149, 22)
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 125
        '
        'opt_Day
        '
        Me.opt_Day.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt_Day.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt_Day.Location = New System.Drawing.Point(74, -1)
        Me.opt_Day.Name = "opt_Day"
        Me.opt_Day.Size = New System.Drawing.Size(72, 18)
        Me.opt_Day.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt_Day.TabIndex = 126
        Me.opt_Day.Text = "일자별"
        '
        'opt_List
        '
        Me.opt_List.AutoSize = True
        Me.opt_List.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt_List.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt_List.Checked = True
        Me.opt_List.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opt_List.CheckValue = "Y"
        Me.opt_List.Location = New System.Drawing.Point(2, 0)
        Me.opt_List.Name = "opt_List"
        Me.opt_List.Size = New System.Drawing.Size(64, 18)
        Me.opt_List.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt_List.TabIndex = 126
        Me.opt_List.Text = "리스트"
        '
        'dt_Geymd
        '
        Me.dt_Geymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_Geymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_Geymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dt_Geymd.ButtonDropDown.Visible = True
        Me.dt_Geymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_Geymd.IsPopupCalendarOpen = False
        Me.dt_Geymd.Location = New System.Drawing.Point(400, 6)
        Me.dt_Geymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_Geymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_Geymd.MonthCalendar.ClearButtonVisible = True
        Me.dt_Geymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_Geymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_Geymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_Geymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_Geymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_Geymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_Geymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_Geymd.MonthCalendar.DisplayMonth = New Date(2018, 1, 1, 0, 0, 0, 0)
        Me.dt_Geymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_Geymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_Geymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_Geymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_Geymd.MonthCalendar.TodayButtonVisible = True
        Me.dt_Geymd.Name = "dt_Geymd"
        Me.dt_Geymd.Size = New System.Drawing.Size(123, 21)
        Me.dt_Geymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_Geymd.TabIndex = 120
        Me.dt_Geymd.Value = New Date(2018, 1, 3, 15, 42, 39, 0)
        '
        'dt_Gsymd
        '
        Me.dt_Gsymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_Gsymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_Gsymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dt_Gsymd.ButtonDropDown.Visible = True
        Me.dt_Gsymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_Gsymd.IsPopupCalendarOpen = False
        Me.dt_Gsymd.Location = New System.Drawing.Point(262, 6)
        Me.dt_Gsymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_Gsymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_Gsymd.MonthCalendar.ClearButtonVisible = True
        Me.dt_Gsymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_Gsymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_Gsymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_Gsymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_Gsymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_Gsymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_Gsymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_Gsymd.MonthCalendar.DisplayMonth = New Date(2018, 1, 1, 0, 0, 0, 0)
        Me.dt_Gsymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_Gsymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_Gsymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_Gsymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_Gsymd.MonthCalendar.TodayButtonVisible = True
        Me.dt_Gsymd.Name = "dt_Gsymd"
        Me.dt_Gsymd.Size = New System.Drawing.Size(123, 21)
        Me.dt_Gsymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_Gsymd.TabIndex = 120
        Me.dt_Gsymd.Value = New Date(2018, 1, 3, 15, 42, 39, 0)
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = True
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX9.Location = New System.Drawing.Point(782, 8)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(79, 18)
        Me.LabelX9.Symbol = ChrW(&HF0DA)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 119
        Me.LabelX9.Text = "검사종류"
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX6.Location = New System.Drawing.Point(181, 9)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(79, 18)
        Me.LabelX6.Symbol = ChrW(&HF0DA)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 119
        Me.LabelX6.Text = "검색일자"
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX8.Location = New System.Drawing.Point(529, 8)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(79, 18)
        Me.LabelX8.Symbol = ChrW(&HF0DA)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 119
        Me.LabelX8.Text = "검사종류"
        '
        'TabItem_Gaumsa
        '
        Me.TabItem_Gaumsa.AttachedControl = Me.SuperTabControlPanel1
        Me.TabItem_Gaumsa.GlobalItem = False
        Me.TabItem_Gaumsa.Name = "TabItem_Gaumsa"
        Me.TabItem_Gaumsa.Text = "검사결과"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.spr_PanDokResult)
        Me.SuperTabControlPanel3.Controls.Add(Me.PanelEx4)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(1264, 777)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.TabItem_Pandok
        '
        'spr_PanDokResult
        '
        Me.spr_PanDokResult.AccessibleDescription = "spr_PanDokResult, Sheet1, Row 0, Column 0, "
        Me.spr_PanDokResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_PanDokResult.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_PanDokResult.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_PanDokResult.HorizontalScrollBar.Name = ""
        Me.spr_PanDokResult.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.spr_PanDokResult.Location = New System.Drawing.Point(0, 33)
        Me.spr_PanDokResult.Name = "spr_PanDokResult"
        Me.spr_PanDokResult.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_PanDokResult_Sheet1})
        Me.spr_PanDokResult.Size = New System.Drawing.Size(1264, 744)
        Me.spr_PanDokResult.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_PanDokResult.TabIndex = 5
        '
        'spr_PanDokResult_Sheet1
        '
        Me.spr_PanDokResult_Sheet1.Reset()
        Me.spr_PanDokResult_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_PanDokResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_PanDokResult_Sheet1.ColumnCount = 8
        Me.spr_PanDokResult_Sheet1.RowCount = 50
        Me.spr_PanDokResult_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.spr_PanDokResult_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_PanDokResult_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_PanDokResult_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_PanDokResult_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_PanDokResult_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_PanDokResult_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_PanDokResult_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_PanDokResult_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_PanDokResult_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.spr_PanDokResult_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "외입"
        Me.spr_PanDokResult_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "판독일자"
        Me.spr_PanDokResult_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "코드"
        Me.spr_PanDokResult_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "명칭"
        Me.spr_PanDokResult_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "판독번호"
        Me.spr_PanDokResult_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "판독결과"
        Me.spr_PanDokResult_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "판독의사"
        Me.spr_PanDokResult_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_PanDokResult_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_PanDokResult_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_PanDokResult_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_PanDokResult_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_PanDokResult_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.spr_PanDokResult_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_PanDokResult_Sheet1.Columns.Get(0).Width = 71.0!
        Me.spr_PanDokResult_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_PanDokResult_Sheet1.Columns.Get(1).Label = "외입"
        Me.spr_PanDokResult_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_PanDokResult_Sheet1.Columns.Get(1).Width = 31.0!
        Me.spr_PanDokResult_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_PanDokResult_Sheet1.Columns.Get(2).Label = "판독일자"
        Me.spr_PanDokResult_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_PanDokResult_Sheet1.Columns.Get(2).Width = 86.0!
        Me.spr_PanDokResult_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_PanDokResult_Sheet1.Columns.Get(3).Label = "코드"
        Me.spr_PanDokResult_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_PanDokResult_Sheet1.Columns.Get(3).Width = 80.0!
        Me.spr_PanDokResult_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_PanDokResult_Sheet1.Columns.Get(4).Label = "명칭"
        Me.spr_PanDokResult_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_PanDokResult_Sheet1.Columns.Get(4).Width = 254.0!
        Me.spr_PanDokResult_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_PanDokResult_Sheet1.Columns.Get(5).Label = "판독번호"
        Me.spr_PanDokResult_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_PanDokResult_Sheet1.Columns.Get(5).Width = 93.0!
        TextCellType36.MaxLength = 20000
        TextCellType36.Multiline = True
        TextCellType36.ReadOnly = True
        TextCellType36.WordWrap = True
        Me.spr_PanDokResult_Sheet1.Columns.Get(6).CellType = TextCellType36
        Me.spr_PanDokResult_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_PanDokResult_Sheet1.Columns.Get(6).Label = "판독결과"
        Me.spr_PanDokResult_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_PanDokResult_Sheet1.Columns.Get(6).Width = 374.0!
        Me.spr_PanDokResult_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_PanDokResult_Sheet1.Columns.Get(7).Label = "판독의사"
        Me.spr_PanDokResult_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_PanDokResult_Sheet1.Columns.Get(7).Width = 74.0!
        Me.spr_PanDokResult_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.DefaultStyle.Locked = False
        Me.spr_PanDokResult_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_PanDokResult_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_PanDokResult_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_PanDokResult_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_PanDokResult_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_PanDokResult_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_PanDokResult_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_PanDokResult_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_PanDokResult_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_PanDokResult_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_PanDokResult_Sheet1.Protect = True
        Me.spr_PanDokResult_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_PanDokResult_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_PanDokResult_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_PanDokResult_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_PanDokResult_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_PanDokResult_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_PanDokResult_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_PanDokResult_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_PanDokResult_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_PanDokResult_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_PanDokResult_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_PanDokResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.com_Part)
        Me.PanelEx4.Controls.Add(Me.LabelX10)
        Me.PanelEx4.Controls.Add(Me.dt_BEymd)
        Me.PanelEx4.Controls.Add(Me.dt_BSymd)
        Me.PanelEx4.Controls.Add(Me.LabelX12)
        Me.PanelEx4.Controls.Add(Me.LabelX13)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(1264, 33)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 4
        '
        'com_Part
        '
        Me.com_Part.DisplayMember = "Myung"
        Me.com_Part.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Part.DropDownColumns = "Code,Myung"
        Me.com_Part.DropDownColumnsHeaders = "코드" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "명칭"
        Me.com_Part.DropDownHeight = 100
        Me.com_Part.DropDownWidth = 200
        Me.com_Part.FormattingEnabled = True
        Me.com_Part.IntegralHeight = False
        Me.com_Part.ItemHeight = 16
        Me.com_Part.Location = New System.Drawing.Point(464, 4)
        Me.com_Part.Name = "com_Part"
        Me.com_Part.Size = New System.Drawing.Size(152, 22)
        Me.com_Part.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Part.TabIndex = 127
        Me.com_Part.ValueMember = "Code"
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = True
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(213, 9)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(14, 16)
        Me.LabelX10.TabIndex = 126
        Me.LabelX10.Text = "-"
        '
        'dt_BEymd
        '
        Me.dt_BEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_BEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_BEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dt_BEymd.ButtonDropDown.Visible = True
        Me.dt_BEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_BEymd.IsPopupCalendarOpen = False
        Me.dt_BEymd.Location = New System.Drawing.Point(227, 5)
        Me.dt_BEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_BEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_BEymd.MonthCalendar.ClearButtonVisible = True
        Me.dt_BEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_BEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_BEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_BEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_BEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_BEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_BEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_BEymd.MonthCalendar.DisplayMonth = New Date(2018, 1, 1, 0, 0, 0, 0)
        Me.dt_BEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_BEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_BEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_BEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_BEymd.MonthCalendar.TodayButtonVisible = True
        Me.dt_BEymd.Name = "dt_BEymd"
        Me.dt_BEymd.Size = New System.Drawing.Size(123, 21)
        Me.dt_BEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_BEymd.TabIndex = 120
        Me.dt_BEymd.Value = New Date(2018, 1, 3, 15, 42, 39, 0)
        '
        'dt_BSymd
        '
        Me.dt_BSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_BSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_BSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dt_BSymd.ButtonDropDown.Visible = True
        Me.dt_BSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_BSymd.IsPopupCalendarOpen = False
        Me.dt_BSymd.Location = New System.Drawing.Point(89, 5)
        Me.dt_BSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_BSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_BSymd.MonthCalendar.ClearButtonVisible = True
        Me.dt_BSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_BSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_BSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_BSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_BSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_BSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_BSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_BSymd.MonthCalendar.DisplayMonth = New Date(2018, 1, 1, 0, 0, 0, 0)
        Me.dt_BSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_BSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_BSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_BSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_BSymd.MonthCalendar.TodayButtonVisible = True
        Me.dt_BSymd.Name = "dt_BSymd"
        Me.dt_BSymd.Size = New System.Drawing.Size(123, 21)
        Me.dt_BSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_BSymd.TabIndex = 120
        Me.dt_BSymd.Value = New Date(2018, 1, 3, 15, 42, 39, 0)
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX12.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX12.Location = New System.Drawing.Point(8, 8)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(79, 18)
        Me.LabelX12.Symbol = ChrW(&HF0DA)
        Me.LabelX12.SymbolSize = 10.0!
        Me.LabelX12.TabIndex = 119
        Me.LabelX12.Text = "검색일자"
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX13.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelX13.Location = New System.Drawing.Point(381, 7)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(79, 18)
        Me.LabelX13.Symbol = ChrW(&HF0DA)
        Me.LabelX13.SymbolSize = 10.0!
        Me.LabelX13.TabIndex = 119
        Me.LabelX13.Text = "촬영부위"
        '
        'TabItem_Pandok
        '
        Me.TabItem_Pandok.AttachedControl = Me.SuperTabControlPanel3
        Me.TabItem_Pandok.GlobalItem = False
        Me.TabItem_Pandok.Name = "TabItem_Pandok"
        Me.TabItem_Pandok.Text = "방사선판독결과"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.pnl_PandoxReading)
        Me.SuperTabControlPanel2.Controls.Add(Me.spr_BangsaResult)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(1264, 777)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.TabItem_Bangsa
        '
        'pnl_PandoxReading
        '
        Me.pnl_PandoxReading.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl_PandoxReading.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl_PandoxReading.Controls.Add(Me.btn_ReadingSave)
        Me.pnl_PandoxReading.Controls.Add(Me.btn_ReadingSearch)
        Me.pnl_PandoxReading.Controls.Add(Me.btn_ReadingSeek)
        Me.pnl_PandoxReading.Controls.Add(Me.btn_ReadingCancel)
        Me.pnl_PandoxReading.Controls.Add(Me.txt_Reading)
        Me.pnl_PandoxReading.Controls.Add(Me.spr_Reading)
        Me.pnl_PandoxReading.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl_PandoxReading.Location = New System.Drawing.Point(346, 22)
        Me.pnl_PandoxReading.Name = "pnl_PandoxReading"
        Me.pnl_PandoxReading.Size = New System.Drawing.Size(512, 399)
        Me.pnl_PandoxReading.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl_PandoxReading.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnl_PandoxReading.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnl_PandoxReading.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl_PandoxReading.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl_PandoxReading.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl_PandoxReading.Style.GradientAngle = 90
        Me.pnl_PandoxReading.TabIndex = 24
        Me.pnl_PandoxReading.Text = "PanelEx5"
        Me.pnl_PandoxReading.Visible = False
        '
        'btn_ReadingSave
        '
        Me.btn_ReadingSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_ReadingSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ReadingSave.Location = New System.Drawing.Point(430, 248)
        Me.btn_ReadingSave.Name = "btn_ReadingSave"
        Me.btn_ReadingSave.Size = New System.Drawing.Size(75, 23)
        Me.btn_ReadingSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_ReadingSave.TabIndex = 2
        Me.btn_ReadingSave.Text = "등록"
        '
        'btn_ReadingSearch
        '
        Me.btn_ReadingSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_ReadingSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ReadingSearch.Location = New System.Drawing.Point(430, 161)
        Me.btn_ReadingSearch.Name = "btn_ReadingSearch"
        Me.btn_ReadingSearch.Size = New System.Drawing.Size(75, 23)
        Me.btn_ReadingSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_ReadingSearch.TabIndex = 2
        Me.btn_ReadingSearch.Text = "확인"
        '
        'btn_ReadingSeek
        '
        Me.btn_ReadingSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_ReadingSeek.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ReadingSeek.Location = New System.Drawing.Point(430, 219)
        Me.btn_ReadingSeek.Name = "btn_ReadingSeek"
        Me.btn_ReadingSeek.Size = New System.Drawing.Size(75, 23)
        Me.btn_ReadingSeek.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_ReadingSeek.TabIndex = 2
        Me.btn_ReadingSeek.Text = "소견"
        '
        'btn_ReadingCancel
        '
        Me.btn_ReadingCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_ReadingCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ReadingCancel.Location = New System.Drawing.Point(430, 190)
        Me.btn_ReadingCancel.Name = "btn_ReadingCancel"
        Me.btn_ReadingCancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_ReadingCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_ReadingCancel.TabIndex = 2
        Me.btn_ReadingCancel.Text = "취소"
        '
        'txt_Reading
        '
        Me.txt_Reading.Border.Class = "TextBoxBorder"
        Me.txt_Reading.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Reading.Location = New System.Drawing.Point(7, 164)
        Me.txt_Reading.Multiline = True
        Me.txt_Reading.Name = "txt_Reading"
        Me.txt_Reading.PreventEnterBeep = True
        Me.txt_Reading.Size = New System.Drawing.Size(417, 229)
        Me.txt_Reading.TabIndex = 1
        '
        'spr_Reading
        '
        Me.spr_Reading.AccessibleDescription = ""
        Me.spr_Reading.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_Reading.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_Reading.HorizontalScrollBar.Name = ""
        Me.spr_Reading.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.spr_Reading.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr_Reading.Location = New System.Drawing.Point(6, 8)
        Me.spr_Reading.Name = "spr_Reading"
        Me.spr_Reading.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Reading_Sheet1})
        Me.spr_Reading.Size = New System.Drawing.Size(499, 147)
        Me.spr_Reading.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_Reading.TabIndex = 0
        '
        'spr_Reading_Sheet1
        '
        Me.spr_Reading_Sheet1.Reset()
        Me.spr_Reading_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_Reading_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Reading_Sheet1.ColumnCount = 17
        Me.spr_Reading_Sheet1.RowCount = 5
        Me.spr_Reading_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.spr_Reading_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Reading_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_Reading_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_Reading_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Reading_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Reading_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_Reading_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Reading_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Reading_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Reading"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "연번호"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "bre"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "사"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "외"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "유"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "진"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "일"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "구"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "세"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "gd"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "ch"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "jr"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "jy"
        Me.spr_Reading_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "dup"
        Me.spr_Reading_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Reading_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_Reading_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_Reading_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Reading_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.Columns.Get(0).Label = "코드"
        Me.spr_Reading_Sheet1.Columns.Get(0).Width = 80.0!
        Me.spr_Reading_Sheet1.Columns.Get(1).Label = "명칭"
        Me.spr_Reading_Sheet1.Columns.Get(1).Width = 144.0!
        Me.spr_Reading_Sheet1.Columns.Get(2).Label = "Reading"
        Me.spr_Reading_Sheet1.Columns.Get(2).Width = 253.0!
        Me.spr_Reading_Sheet1.Columns.Get(3).Label = "연번호"
        Me.spr_Reading_Sheet1.Columns.Get(3).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(3).Width = 69.0!
        Me.spr_Reading_Sheet1.Columns.Get(4).Label = "bre"
        Me.spr_Reading_Sheet1.Columns.Get(4).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(4).Width = 25.0!
        Me.spr_Reading_Sheet1.Columns.Get(5).Label = "사"
        Me.spr_Reading_Sheet1.Columns.Get(5).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(5).Width = 19.0!
        Me.spr_Reading_Sheet1.Columns.Get(6).Label = "외"
        Me.spr_Reading_Sheet1.Columns.Get(6).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(6).Width = 19.0!
        Me.spr_Reading_Sheet1.Columns.Get(7).Label = "유"
        Me.spr_Reading_Sheet1.Columns.Get(7).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(7).Width = 19.0!
        Me.spr_Reading_Sheet1.Columns.Get(8).Label = "진"
        Me.spr_Reading_Sheet1.Columns.Get(8).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(8).Width = 19.0!
        Me.spr_Reading_Sheet1.Columns.Get(9).Label = "일"
        Me.spr_Reading_Sheet1.Columns.Get(9).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(9).Width = 19.0!
        Me.spr_Reading_Sheet1.Columns.Get(10).Label = "구"
        Me.spr_Reading_Sheet1.Columns.Get(10).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(10).Width = 19.0!
        Me.spr_Reading_Sheet1.Columns.Get(11).Label = "세"
        Me.spr_Reading_Sheet1.Columns.Get(11).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(11).Width = 19.0!
        Me.spr_Reading_Sheet1.Columns.Get(12).Label = "gd"
        Me.spr_Reading_Sheet1.Columns.Get(12).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(12).Width = 21.0!
        Me.spr_Reading_Sheet1.Columns.Get(13).Label = "ch"
        Me.spr_Reading_Sheet1.Columns.Get(13).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(13).Width = 21.0!
        Me.spr_Reading_Sheet1.Columns.Get(14).Label = "jr"
        Me.spr_Reading_Sheet1.Columns.Get(14).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(14).Width = 14.0!
        Me.spr_Reading_Sheet1.Columns.Get(15).Label = "jy"
        Me.spr_Reading_Sheet1.Columns.Get(15).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(15).Width = 17.0!
        Me.spr_Reading_Sheet1.Columns.Get(16).Label = "dup"
        Me.spr_Reading_Sheet1.Columns.Get(16).Visible = False
        Me.spr_Reading_Sheet1.Columns.Get(16).Width = 28.0!
        Me.spr_Reading_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.DefaultStyle.Locked = False
        Me.spr_Reading_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_Reading_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Reading_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_Reading_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_Reading_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Reading_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Reading_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_Reading_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Reading_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Reading_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_Reading_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Reading_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Reading_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_Reading_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Reading_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Reading_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.RowHeader.Visible = False
        Me.spr_Reading_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Reading_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Reading_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_Reading_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Reading_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Reading_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Reading_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr_BangsaResult
        '
        Me.spr_BangsaResult.AccessibleDescription = "spr_BangsaResult, Sheet1, Row 0, Column 0, "
        Me.spr_BangsaResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_BangsaResult.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_BangsaResult.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_BangsaResult.HorizontalScrollBar.Name = ""
        Me.spr_BangsaResult.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.spr_BangsaResult.Location = New System.Drawing.Point(0, 0)
        Me.spr_BangsaResult.Name = "spr_BangsaResult"
        Me.spr_BangsaResult.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_BangsaResult_Sheet1})
        Me.spr_BangsaResult.Size = New System.Drawing.Size(1264, 777)
        Me.spr_BangsaResult.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_BangsaResult.TabIndex = 1
        '
        'spr_BangsaResult_Sheet1
        '
        Me.spr_BangsaResult_Sheet1.Reset()
        Me.spr_BangsaResult_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_BangsaResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_BangsaResult_Sheet1.ColumnCount = 25
        Me.spr_BangsaResult_Sheet1.RowCount = 50
        Me.spr_BangsaResult_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.spr_BangsaResult_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_BangsaResult_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_BangsaResult_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_BangsaResult_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_BangsaResult_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_BangsaResult_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_BangsaResult_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_BangsaResult_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_BangsaResult_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "처방일자"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "외입"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "촬영일자"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "C"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "판"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "코드"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "명칭"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "일투"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "총"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "참고"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "PACS"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "USER"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "사"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "외"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "유"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "진"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "일자"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "구"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "세"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "gdAuto"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "chAuto"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "jrAuto"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "jyAuto"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "Dup"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "병실"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_BangsaResult_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_BangsaResult_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_BangsaResult_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_BangsaResult_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.spr_BangsaResult_Sheet1.Columns.Get(0).Tag = "처방일자"
        Me.spr_BangsaResult_Sheet1.Columns.Get(0).Width = 71.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(1).Label = "외입"
        Me.spr_BangsaResult_Sheet1.Columns.Get(1).Tag = "외입"
        Me.spr_BangsaResult_Sheet1.Columns.Get(1).Width = 31.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(2).Label = "촬영일자"
        Me.spr_BangsaResult_Sheet1.Columns.Get(2).Tag = "촬영일자"
        Me.spr_BangsaResult_Sheet1.Columns.Get(2).Width = 86.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(3).CellType = CheckBoxCellType3
        Me.spr_BangsaResult_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_BangsaResult_Sheet1.Columns.Get(3).Label = "C"
        Me.spr_BangsaResult_Sheet1.Columns.Get(3).Tag = "C"
        Me.spr_BangsaResult_Sheet1.Columns.Get(3).Width = 19.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(4).CellType = CheckBoxCellType4
        Me.spr_BangsaResult_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_BangsaResult_Sheet1.Columns.Get(4).Label = "판"
        Me.spr_BangsaResult_Sheet1.Columns.Get(4).Tag = "판"
        Me.spr_BangsaResult_Sheet1.Columns.Get(4).Width = 19.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(5).Label = "코드"
        Me.spr_BangsaResult_Sheet1.Columns.Get(5).Tag = "코드"
        Me.spr_BangsaResult_Sheet1.Columns.Get(5).Width = 80.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(6).Label = "명칭"
        Me.spr_BangsaResult_Sheet1.Columns.Get(6).Tag = "명칭"
        Me.spr_BangsaResult_Sheet1.Columns.Get(6).Width = 306.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(7).Label = "일투"
        Me.spr_BangsaResult_Sheet1.Columns.Get(7).Tag = "일투"
        Me.spr_BangsaResult_Sheet1.Columns.Get(7).Width = 35.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(8).Label = "총"
        Me.spr_BangsaResult_Sheet1.Columns.Get(8).Tag = "총"
        Me.spr_BangsaResult_Sheet1.Columns.Get(8).Width = 35.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(9).Label = "참고"
        Me.spr_BangsaResult_Sheet1.Columns.Get(9).Tag = "참고"
        Me.spr_BangsaResult_Sheet1.Columns.Get(9).Width = 186.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(10).Label = "PACS"
        Me.spr_BangsaResult_Sheet1.Columns.Get(10).Tag = "PACS"
        Me.spr_BangsaResult_Sheet1.Columns.Get(11).Label = "USER"
        Me.spr_BangsaResult_Sheet1.Columns.Get(11).Tag = "USER"
        Me.spr_BangsaResult_Sheet1.Columns.Get(12).Label = "사"
        Me.spr_BangsaResult_Sheet1.Columns.Get(12).Tag = "사"
        Me.spr_BangsaResult_Sheet1.Columns.Get(12).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(13).Label = "외"
        Me.spr_BangsaResult_Sheet1.Columns.Get(13).Tag = "외"
        Me.spr_BangsaResult_Sheet1.Columns.Get(13).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(14).Label = "유"
        Me.spr_BangsaResult_Sheet1.Columns.Get(14).Tag = "유"
        Me.spr_BangsaResult_Sheet1.Columns.Get(14).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(15).Label = "진"
        Me.spr_BangsaResult_Sheet1.Columns.Get(15).Tag = "진"
        Me.spr_BangsaResult_Sheet1.Columns.Get(15).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(16).Label = "일자"
        Me.spr_BangsaResult_Sheet1.Columns.Get(16).Tag = "일자"
        Me.spr_BangsaResult_Sheet1.Columns.Get(16).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(17).Label = "구"
        Me.spr_BangsaResult_Sheet1.Columns.Get(17).Tag = "구"
        Me.spr_BangsaResult_Sheet1.Columns.Get(17).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(18).Label = "세"
        Me.spr_BangsaResult_Sheet1.Columns.Get(18).Tag = "세"
        Me.spr_BangsaResult_Sheet1.Columns.Get(18).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(19).Label = "gdAuto"
        Me.spr_BangsaResult_Sheet1.Columns.Get(19).Tag = "gdAuto"
        Me.spr_BangsaResult_Sheet1.Columns.Get(19).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(20).Label = "chAuto"
        Me.spr_BangsaResult_Sheet1.Columns.Get(20).Tag = "chAuto"
        Me.spr_BangsaResult_Sheet1.Columns.Get(20).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(21).Label = "jrAuto"
        Me.spr_BangsaResult_Sheet1.Columns.Get(21).Tag = "jrAuto"
        Me.spr_BangsaResult_Sheet1.Columns.Get(21).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(22).Label = "jyAuto"
        Me.spr_BangsaResult_Sheet1.Columns.Get(22).Tag = "jyAuto"
        Me.spr_BangsaResult_Sheet1.Columns.Get(22).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(23).Label = "Dup"
        Me.spr_BangsaResult_Sheet1.Columns.Get(23).Tag = "Dup"
        Me.spr_BangsaResult_Sheet1.Columns.Get(23).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.Columns.Get(24).CellType = TextCellType37
        Me.spr_BangsaResult_Sheet1.Columns.Get(24).Label = "병실"
        Me.spr_BangsaResult_Sheet1.Columns.Get(24).Locked = True
        Me.spr_BangsaResult_Sheet1.Columns.Get(24).Tag = "병실"
        Me.spr_BangsaResult_Sheet1.Columns.Get(24).Width = 0.0!
        Me.spr_BangsaResult_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.DefaultStyle.Locked = False
        Me.spr_BangsaResult_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_BangsaResult_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_BangsaResult_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_BangsaResult_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_BangsaResult_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_BangsaResult_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_BangsaResult_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_BangsaResult_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_BangsaResult_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_BangsaResult_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_BangsaResult_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_BangsaResult_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_BangsaResult_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_BangsaResult_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_BangsaResult_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_BangsaResult_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_BangsaResult_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_BangsaResult_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_BangsaResult_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_BangsaResult_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_BangsaResult_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_BangsaResult_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem_Bangsa
        '
        Me.TabItem_Bangsa.AttachedControl = Me.SuperTabControlPanel2
        Me.TabItem_Bangsa.GlobalItem = False
        Me.TabItem_Bangsa.Name = "TabItem_Bangsa"
        Me.TabItem_Bangsa.Text = "방사선결과"
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Controls.Add(Me.spr_BloodResult)
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(1264, 777)
        Me.SuperTabControlPanel4.TabIndex = 0
        Me.SuperTabControlPanel4.TabItem = Me.TabItem_Blood
        '
        'spr_BloodResult
        '
        Me.spr_BloodResult.AccessibleDescription = "spr_BloodResult, Sheet1, Row 0, Column 0, "
        Me.spr_BloodResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_BloodResult.FocusRenderer = EnhancedFocusIndicatorRenderer1
    End Sub

End Class
