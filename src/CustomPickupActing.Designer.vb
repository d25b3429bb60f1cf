<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CustomPickupActing
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim GcTextBoxCellType1 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType2 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType3 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType4 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType5 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType6 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType7 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim GcTextBoxCellType8 As GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType = New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomPickupActing))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType3 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType4 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType5 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType6 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Me.sprPA = New FarPoint.Win.Spread.FpSpread()
        Me.sprPA_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnPASave = New DevComponents.DotNetBar.ButtonX()
        Me.dtiPA = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.sprPA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprPA_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.dtiPA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprPA
        '
        Me.sprPA.AccessibleDescription = "sprPA, Sheet1, Row 0, Column 0, "
        Me.sprPA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprPA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprPA.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprPA.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprPA.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprPA.Location = New System.Drawing.Point(0, 28)
        Me.sprPA.Name = "sprPA"
        Me.sprPA.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPA_Sheet1})
        Me.sprPA.Size = New System.Drawing.Size(643, 235)
        Me.sprPA.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprPA.TabIndex = 4
        Me.sprPA.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprPA.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprPA.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprPA_Sheet1
        '
        Me.sprPA_Sheet1.Reset()
        Me.sprPA_Sheet1.SheetName = "Sheet1"
        Me.sprPA_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPA_Sheet1.ColumnCount = 27
        Me.sprPA_Sheet1.RowCount = 1
        Me.sprPA_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprPA_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPA_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprPA_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprPA_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPA_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPA_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPA_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprPA_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPA_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.SystemColors.Control
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "G"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "예"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "일투"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "D"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "총투"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "용법"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "P"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "T1"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "Nurse1"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "Time"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "T2"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "Nurse2"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "Time"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "T3"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "Nurse3"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "Time"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "T4"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "Nurse4"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "Time"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "T5"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "Nurse5"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "Time"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "T6"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "Nurse6"
        Me.sprPA_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "Time"
        Me.sprPA_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPA_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPA_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprPA_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPA_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.ColumnHeader.Rows.Get(0).Height = 33.0!
        GcTextBoxCellType1.BackgroundImage = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType1.ClearCollection = True
        GcTextBoxCellType1.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprPA_Sheet1.Columns.Get(0).CellType = GcTextBoxCellType1
        Me.sprPA_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPA_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprPA_Sheet1.Columns.Get(0).Locked = True
        Me.sprPA_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprPA_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(0).Width = 65.0!
        GcTextBoxCellType2.BackgroundImage = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType2.ClearCollection = True
        GcTextBoxCellType2.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprPA_Sheet1.Columns.Get(1).CellType = GcTextBoxCellType2
        Me.sprPA_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPA_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprPA_Sheet1.Columns.Get(1).Locked = True
        Me.sprPA_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprPA_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(1).Width = 200.0!
        GcTextBoxCellType3.BackgroundImage = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType3.ClearCollection = True
        GcTextBoxCellType3.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprPA_Sheet1.Columns.Get(2).CellType = GcTextBoxCellType3
        Me.sprPA_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPA_Sheet1.Columns.Get(2).Label = "G"
        Me.sprPA_Sheet1.Columns.Get(2).Locked = True
        Me.sprPA_Sheet1.Columns.Get(2).Tag = "G"
        Me.sprPA_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(2).Width = 18.0!
        GcTextBoxCellType4.BackgroundImage = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType4.ClearCollection = True
        GcTextBoxCellType4.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprPA_Sheet1.Columns.Get(3).CellType = GcTextBoxCellType4
        Me.sprPA_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPA_Sheet1.Columns.Get(3).Label = "예"
        Me.sprPA_Sheet1.Columns.Get(3).Locked = True
        Me.sprPA_Sheet1.Columns.Get(3).Tag = "예"
        Me.sprPA_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(3).Width = 18.0!
        GcTextBoxCellType5.BackgroundImage = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType5.ClearCollection = True
        GcTextBoxCellType5.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprPA_Sheet1.Columns.Get(4).CellType = GcTextBoxCellType5
        Me.sprPA_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPA_Sheet1.Columns.Get(4).Label = "일투"
        Me.sprPA_Sheet1.Columns.Get(4).Locked = True
        Me.sprPA_Sheet1.Columns.Get(4).Tag = "일투"
        Me.sprPA_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(4).Width = 50.0!
        GcTextBoxCellType6.BackgroundImage = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType6.ClearCollection = True
        GcTextBoxCellType6.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprPA_Sheet1.Columns.Get(5).CellType = GcTextBoxCellType6
        Me.sprPA_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPA_Sheet1.Columns.Get(5).Label = "D"
        Me.sprPA_Sheet1.Columns.Get(5).Locked = True
        Me.sprPA_Sheet1.Columns.Get(5).Tag = "D"
        Me.sprPA_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(5).Width = 18.0!
        GcTextBoxCellType7.BackgroundImage = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType7.ClearCollection = True
        GcTextBoxCellType7.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprPA_Sheet1.Columns.Get(6).CellType = GcTextBoxCellType7
        Me.sprPA_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPA_Sheet1.Columns.Get(6).Label = "총투"
        Me.sprPA_Sheet1.Columns.Get(6).Locked = True
        Me.sprPA_Sheet1.Columns.Get(6).Tag = "총"
        Me.sprPA_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(6).Width = 22.0!
        GcTextBoxCellType8.BackgroundImage = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Top)
        GcTextBoxCellType8.ClearCollection = True
        GcTextBoxCellType8.ShortcutKeys.AddRange(New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry() {New GrapeCity.Win.Spread.InputMan.CellType.ShortcutDictionaryEntry(System.Windows.Forms.Keys.F2, "ShortcutClear")})
        Me.sprPA_Sheet1.Columns.Get(7).CellType = GcTextBoxCellType8
        Me.sprPA_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPA_Sheet1.Columns.Get(7).Label = "용법"
        Me.sprPA_Sheet1.Columns.Get(7).Locked = True
        Me.sprPA_Sheet1.Columns.Get(7).Tag = "용법"
        Me.sprPA_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(7).Width = 65.0!
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.Indeterminate = CType(resources.GetObject("resource.Indeterminate"), System.Drawing.Image)
        CheckBoxCellType1.Picture.IndeterminateDisabled = CType(resources.GetObject("resource.IndeterminateDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.IndeterminatePressed = CType(resources.GetObject("resource.IndeterminatePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        CheckBoxCellType1.ThreeState = True
        Me.sprPA_Sheet1.Columns.Get(8).CellType = CheckBoxCellType1
        Me.sprPA_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(8).Label = "P"
        Me.sprPA_Sheet1.Columns.Get(8).Tag = "P"
        Me.sprPA_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(8).Width = 20.0!
        Me.sprPA_Sheet1.Columns.Get(9).Label = "T1"
        Me.sprPA_Sheet1.Columns.Get(9).Tag = "T1"
        Me.sprPA_Sheet1.Columns.Get(9).Width = 20.0!
        Me.sprPA_Sheet1.Columns.Get(10).CellType = TextCellType1
        Me.sprPA_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPA_Sheet1.Columns.Get(10).Label = "Nurse1"
        Me.sprPA_Sheet1.Columns.Get(10).Tag = "Nurse1"
        Me.sprPA_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(10).Width = 53.0!
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.NullDisplay = "  :  "
        DateTimeCellType1.TimeDefault = New Date(2025, 1, 17, 11, 5, 42, 0)
        DateTimeCellType1.UserDefinedFormat = "HH:mm"
        Me.sprPA_Sheet1.Columns.Get(11).CellType = DateTimeCellType1
        Me.sprPA_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(11).Label = "Time"
        Me.sprPA_Sheet1.Columns.Get(11).Tag = "Time1"
        Me.sprPA_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(11).Width = 39.0!
        Me.sprPA_Sheet1.Columns.Get(12).Label = "T2"
        Me.sprPA_Sheet1.Columns.Get(12).Tag = "T2"
        Me.sprPA_Sheet1.Columns.Get(12).Width = 20.0!
        Me.sprPA_Sheet1.Columns.Get(13).CellType = TextCellType2
        Me.sprPA_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPA_Sheet1.Columns.Get(13).Label = "Nurse2"
        Me.sprPA_Sheet1.Columns.Get(13).Tag = "Nurse2"
        Me.sprPA_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(13).Width = 53.0!
        DateTimeCellType2.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.NullDisplay = "  :  "
        DateTimeCellType2.TimeDefault = New Date(2025, 1, 17, 11, 5, 42, 0)
        DateTimeCellType2.UserDefinedFormat = "HH:mm"
        Me.sprPA_Sheet1.Columns.Get(14).CellType = DateTimeCellType2
        Me.sprPA_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(14).Label = "Time"
        Me.sprPA_Sheet1.Columns.Get(14).Tag = "Time2"
        Me.sprPA_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(14).Width = 39.0!
        Me.sprPA_Sheet1.Columns.Get(15).Label = "T3"
        Me.sprPA_Sheet1.Columns.Get(15).Tag = "T3"
        Me.sprPA_Sheet1.Columns.Get(15).Width = 20.0!
        Me.sprPA_Sheet1.Columns.Get(16).CellType = TextCellType3
        Me.sprPA_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPA_Sheet1.Columns.Get(16).Label = "Nurse3"
        Me.sprPA_Sheet1.Columns.Get(16).Tag = "Nurse3"
        Me.sprPA_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(16).Width = 53.0!
        DateTimeCellType3.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType3.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType3.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType3.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType3.NullDisplay = "  :  "
        DateTimeCellType3.TimeDefault = New Date(2025, 1, 17, 11, 5, 42, 0)
        DateTimeCellType3.UserDefinedFormat = "HH:mm"
        Me.sprPA_Sheet1.Columns.Get(17).CellType = DateTimeCellType3
        Me.sprPA_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(17).Label = "Time"
        Me.sprPA_Sheet1.Columns.Get(17).Tag = "Time3"
        Me.sprPA_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(17).Width = 39.0!
        Me.sprPA_Sheet1.Columns.Get(18).Label = "T4"
        Me.sprPA_Sheet1.Columns.Get(18).Tag = "T4"
        Me.sprPA_Sheet1.Columns.Get(18).Width = 20.0!
        Me.sprPA_Sheet1.Columns.Get(19).CellType = TextCellType4
        Me.sprPA_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPA_Sheet1.Columns.Get(19).Label = "Nurse4"
        Me.sprPA_Sheet1.Columns.Get(19).Tag = "Nurse4"
        Me.sprPA_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(19).Width = 53.0!
        DateTimeCellType4.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType4.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType4.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType4.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType4.NullDisplay = "  :  "
        DateTimeCellType4.TimeDefault = New Date(2025, 1, 17, 11, 5, 42, 0)
        DateTimeCellType4.UserDefinedFormat = "HH:mm"
        Me.sprPA_Sheet1.Columns.Get(20).CellType = DateTimeCellType4
        Me.sprPA_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(20).Label = "Time"
        Me.sprPA_Sheet1.Columns.Get(20).Tag = "Time4"
        Me.sprPA_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(20).Width = 39.0!
        Me.sprPA_Sheet1.Columns.Get(21).Label = "T5"
        Me.sprPA_Sheet1.Columns.Get(21).Tag = "T5"
        Me.sprPA_Sheet1.Columns.Get(21).Width = 20.0!
        Me.sprPA_Sheet1.Columns.Get(22).CellType = TextCellType5
        Me.sprPA_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPA_Sheet1.Columns.Get(22).Label = "Nurse5"
        Me.sprPA_Sheet1.Columns.Get(22).Tag = "Nurse5"
        Me.sprPA_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(22).Width = 53.0!
        DateTimeCellType5.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType5.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType5.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType5.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType5.NullDisplay = "  :  "
        DateTimeCellType5.TimeDefault = New Date(2025, 1, 17, 11, 5, 42, 0)
        DateTimeCellType5.UserDefinedFormat = "HH:mm"
        Me.sprPA_Sheet1.Columns.Get(23).CellType = DateTimeCellType5
        Me.sprPA_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(23).Label = "Time"
        Me.sprPA_Sheet1.Columns.Get(23).Tag = "Time5"
        Me.sprPA_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(23).Width = 39.0!
        Me.sprPA_Sheet1.Columns.Get(24).Label = "T6"
        Me.sprPA_Sheet1.Columns.Get(24).Tag = "T6"
        Me.sprPA_Sheet1.Columns.Get(24).Width = 20.0!
        Me.sprPA_Sheet1.Columns.Get(25).CellType = TextCellType6
        Me.sprPA_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPA_Sheet1.Columns.Get(25).Label = "Nurse6"
        Me.sprPA_Sheet1.Columns.Get(25).Tag = "Nurse6"
        Me.sprPA_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(25).Width = 53.0!
        DateTimeCellType6.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType6.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType6.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType6.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType6.NullDisplay = "  :  "
        DateTimeCellType6.TimeDefault = New Date(2025, 1, 17, 11, 5, 42, 0)
        DateTimeCellType6.UserDefinedFormat = "HH:mm"
        Me.sprPA_Sheet1.Columns.Get(26).CellType = DateTimeCellType6
        Me.sprPA_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(26).Label = "Time"
        Me.sprPA_Sheet1.Columns.Get(26).Tag = "Time6"
        Me.sprPA_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPA_Sheet1.Columns.Get(26).Width = 39.0!
        Me.sprPA_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.DefaultStyle.Locked = False
        Me.sprPA_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprPA_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPA_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPA_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprPA_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPA_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPA_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPA_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprPA_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPA_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPA_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPA_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPA_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprPA_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPA_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPA_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPA_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPA_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprPA_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPA_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprPA_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnSearch)
        Me.Panel6.Controls.Add(Me.btnPASave)
        Me.Panel6.Controls.Add(Me.dtiPA)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(643, 28)
        Me.Panel6.TabIndex = 3
        Me.Panel6.Visible = False
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.BackColor = System.Drawing.Color.CadetBlue
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnSearch.Location = New System.Drawing.Point(175, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(58, 22)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearch.Symbol = ChrW(&HF002)
        Me.btnSearch.SymbolSize = 12.0!
        Me.btnSearch.TabIndex = 334
        Me.btnSearch.Text = "조회"
        Me.btnSearch.TextColor = System.Drawing.Color.White
        '
        'btnPASave
        '
        Me.btnPASave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPASave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPASave.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnPASave.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnPASave.Location = New System.Drawing.Point(582, 3)
        Me.btnPASave.Name = "btnPASave"
        Me.btnPASave.Size = New System.Drawing.Size(58, 22)
        Me.btnPASave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPASave.Symbol = ChrW(&HF0C7)
        Me.btnPASave.SymbolSize = 12.0!
        Me.btnPASave.TabIndex = 333
        Me.btnPASave.Text = "저장"
        Me.btnPASave.TextColor = System.Drawing.Color.White
        '
        'dtiPA
        '
        '
        '
        '
        Me.dtiPA.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiPA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiPA.ButtonCustom.Text = "T"
        Me.dtiPA.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiPA.ButtonDropDown.Visible = True
        Me.dtiPA.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtiPA.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiPA.IsPopupCalendarOpen = False
        Me.dtiPA.Location = New System.Drawing.Point(40, 3)
        '
        '
        '
        Me.dtiPA.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiPA.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiPA.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiPA.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiPA.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiPA.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiPA.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiPA.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiPA.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiPA.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiPA.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtiPA.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiPA.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiPA.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiPA.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiPA.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiPA.MonthCalendar.TodayButtonVisible = True
        Me.dtiPA.Name = "dtiPA"
        Me.dtiPA.Size = New System.Drawing.Size(133, 22)
        Me.dtiPA.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiPA.TabIndex = 332
        Me.dtiPA.Value = New Date(2017, 1, 2, 0, 0, 0, 0)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "일자"
        '
        'CustomPickupActing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprPA)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "CustomPickupActing"
        Me.Size = New System.Drawing.Size(643, 263)
        CType(Me.sprPA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprPA_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.dtiPA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sprPA As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprPA_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel6 As Panel
    Friend WithEvents btnPASave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dtiPA As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Label1 As Label
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
End Class
