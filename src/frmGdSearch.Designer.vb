<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGdSearch
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGdSearch))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.sprChSearch = New FarPoint.Win.Spread.FpSpread()
        Me.sprChSearch_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprChSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprChSearch_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.btnSearch)
        Me.PanelEx1.Controls.Add(Me.dtiEymd)
        Me.PanelEx1.Controls.Add(Me.dtiSymd)
        Me.PanelEx1.Controls.Add(Me.btnExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(579, 31)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 5
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "자료조회"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(501, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 27)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolColor = System.Drawing.Color.Red
        Me.btnExit.SymbolSize = 13.0!
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "종료(&X)"
        '
        'sprChSearch
        '
        Me.sprChSearch.AccessibleDescription = "sprChSearch, Sheet1, Row 0, Column 0, "
        Me.sprChSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprChSearch.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprChSearch.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprChSearch.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprChSearch.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprChSearch.HorizontalScrollBar.TabIndex = 52
        Me.sprChSearch.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprChSearch.Location = New System.Drawing.Point(0, 31)
        Me.sprChSearch.Name = "sprChSearch"
        Me.sprChSearch.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprChSearch_Sheet1})
        Me.sprChSearch.Size = New System.Drawing.Size(579, 300)
        Me.sprChSearch.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprChSearch.TabIndex = 301
        Me.sprChSearch.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprChSearch.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprChSearch.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprChSearch.VerticalScrollBar.TabIndex = 53
        '
        'sprChSearch_Sheet1
        '
        Me.sprChSearch_Sheet1.Reset()
        Me.sprChSearch_Sheet1.SheetName = "Sheet1"
        Me.sprChSearch_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprChSearch_Sheet1.ColumnCount = 16
        Me.sprChSearch_Sheet1.RowCount = 1
        Me.sprChSearch_Sheet1.RowHeader.ColumnCount = 0
        Me.sprChSearch_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChSearch_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprChSearch_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChSearch_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChSearch_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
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
        Me.sprChSearch_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprChSearch_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChSearch_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(0).Label = "처방일자"
        Me.sprChSearch_Sheet1.Columns.Get(0).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(0).Tag = "처방일자"
        Me.sprChSearch_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprChSearch_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(1).Label = "검사일자"
        Me.sprChSearch_Sheet1.Columns.Get(1).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(1).Tag = "검사일자"
        Me.sprChSearch_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprChSearch_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.sprChSearch_Sheet1.Columns.Get(2).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.sprChSearch_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprChSearch_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(3).Label = "차트번호"
        Me.sprChSearch_Sheet1.Columns.Get(3).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(3).Tag = "차트번호"
        Me.sprChSearch_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprChSearch_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(4).Label = "유형"
        Me.sprChSearch_Sheet1.Columns.Get(4).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(4).Tag = "유형"
        Me.sprChSearch_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(4).Width = 40.0!
        Me.sprChSearch_Sheet1.Columns.Get(5).Label = "구"
        Me.sprChSearch_Sheet1.Columns.Get(5).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(5).Tag = "구"
        Me.sprChSearch_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprChSearch_Sheet1.Columns.Get(6).Label = "주민번호"
        Me.sprChSearch_Sheet1.Columns.Get(6).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(6).Visible = False
        Me.sprChSearch_Sheet1.Columns.Get(6).Width = 110.0!
        Me.sprChSearch_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(7).Label = "진찰실"
        Me.sprChSearch_Sheet1.Columns.Get(7).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(7).Tag = "진찰실"
        Me.sprChSearch_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(8).Label = "전화"
        Me.sprChSearch_Sheet1.Columns.Get(8).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(8).Tag = "전화"
        Me.sprChSearch_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(8).Width = 100.0!
        Me.sprChSearch_Sheet1.Columns.Get(9).Label = "우편번호"
        Me.sprChSearch_Sheet1.Columns.Get(9).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(9).Tag = "우편번호"
        Me.sprChSearch_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprChSearch_Sheet1.Columns.Get(10).Label = "주소"
        Me.sprChSearch_Sheet1.Columns.Get(10).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(10).Tag = "주소"
        Me.sprChSearch_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(10).Width = 200.0!
        Me.sprChSearch_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(11).Label = "외"
        Me.sprChSearch_Sheet1.Columns.Get(11).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(11).Tag = "외"
        Me.sprChSearch_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(11).Width = 30.0!
        Me.sprChSearch_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(12).Label = "사업자"
        Me.sprChSearch_Sheet1.Columns.Get(12).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(12).Tag = "사업자"
        Me.sprChSearch_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(13).Label = "참고사항"
        Me.sprChSearch_Sheet1.Columns.Get(13).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(13).Tag = "참고사항"
        Me.sprChSearch_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(13).Width = 110.0!
        Me.sprChSearch_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(14).Label = "나이"
        Me.sprChSearch_Sheet1.Columns.Get(14).Locked = True
        Me.sprChSearch_Sheet1.Columns.Get(14).Tag = "나이"
        Me.sprChSearch_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.Columns.Get(14).Width = 40.0!
        Me.sprChSearch_Sheet1.Columns.Get(15).Label = "유"
        Me.sprChSearch_Sheet1.Columns.Get(15).Visible = False
        Me.sprChSearch_Sheet1.Columns.Get(15).Width = 30.0!
        Me.sprChSearch_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChSearch_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprChSearch_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChSearch_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprChSearch_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprChSearch_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprChSearch_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprChSearch_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChSearch_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprChSearch_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChSearch_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprChSearch_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprChSearch_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChSearch_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChSearch_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprChSearch_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChSearch_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'dtiSymd
        '
        Me.dtiSymd.AllowEmptyState = False
        '
        '
        '
        Me.dtiSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiSymd.ButtonDropDown.Visible = True
        '
        '
        '
        Me.dtiSymd.IsPopupCalendarOpen = False
        Me.dtiSymd.Location = New System.Drawing.Point(94, 6)
        '
        '
        '
        Me.dtiSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.DisplayMonth = New Date(2020, 11, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Size = New System.Drawing.Size(113, 21)
        Me.dtiSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiSymd.TabIndex = 1
        Me.dtiSymd.Visible = False
        '
        'dtiEymd
        '
        Me.dtiEymd.AllowEmptyState = False
        '
        '
        '
        Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEymd.ButtonDropDown.Visible = True
        '
        '
        '
        Me.dtiEymd.IsPopupCalendarOpen = False
        Me.dtiEymd.Location = New System.Drawing.Point(208, 6)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2020, 11, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(113, 21)
        Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiEymd.TabIndex = 2
        Me.dtiEymd.Visible = False
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(323, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(32, 21)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSearch.Symbol = ChrW(&HF002)
        Me.btnSearch.SymbolColor = System.Drawing.Color.DodgerBlue
        Me.btnSearch.SymbolSize = 13.0!
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Visible = False
        '
        'frmGdSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(579, 331)
        Me.Controls.Add(Me.sprChSearch)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGdSearch"
        Me.Text = "자료조회"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprChSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprChSearch_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprChSearch As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprChSearch_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dtiEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
End Class
