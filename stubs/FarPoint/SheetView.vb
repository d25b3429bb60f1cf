' Stand-in for FarPoint Spread: SheetView, one sheet of the grid. It keeps the cells, rows, columns, headers,
' spans, active cell and selection in the store (Store.vb) and does the row/column/range work on it.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    Public Class SheetView
        Implements ICloneable, System.ComponentModel.ISupportInitialize

        ''' <summary>First scrollable row / column shown by the control.</summary>
        Friend TopRow As Integer
        Friend LeftColumn As Integer

        Friend RowAxis As New AxisList(20)
        Friend ColAxis As New AxisList(60)
        Friend HeaderRowAxis As New AxisList(20)
        Friend RowHeaderColAxis As New AxisList(40)
        Friend FooterRowAxis As New AxisList(20)
        Friend CornerCells As New Dictionary(Of Long, CellData)
        Friend Spans As New Dictionary(Of SheetArea, List(Of CellRange))
        Friend Selections As New List(Of CellRange)
        Private _columnHeader As ColumnHeader
        Private _rowHeader As RowHeader
        Private _columnFooter As ColumnFooter
        Private _filterBar As FilterBar
        Friend Owner As FpSpread
        Private _activeRow As Integer
        Private _activeCol As Integer
        Private _suspend As Integer

        Private Shared ReadOnly DefaultCellType As New GeneralCellType()

        Public Sub New()
            Me.New("Sheet1")
        End Sub

        Public Sub New(sheetName As String)
            Me.SheetName = sheetName
            _columnHeader = New ColumnHeader(Me)
            _rowHeader = New RowHeader(Me)
            _columnFooter = New ColumnFooter(Me)
            _filterBar = New FilterBar()
            Reset()
        End Sub

        ''' <summary>Back to an empty sheet of 500 rows by 500 columns with default settings (designer code sets only
        ''' the counts that differ, and may write to row 494 of a sheet whose RowCount it never sets).</summary>
        Public Sub Reset()
            RowAxis.Count = 0 : ColAxis.Count = 0 : HeaderRowAxis.Count = 0 : RowHeaderColAxis.Count = 0 : FooterRowAxis.Count = 0
            RowAxis.Count = 500 : ColAxis.Count = 500 : HeaderRowAxis.Count = 1 : RowHeaderColAxis.Count = 1
            CornerCells.Clear() : Spans.Clear() : Selections.Clear()
            _activeRow = 0 : _activeCol = 0
            DefaultStyle = New StyleInfo("DataAreaDefault")
            SheetCornerStyle = New StyleInfo("CornerDefault")
            ColumnFooterSheetCornerStyle = New StyleInfo("CornerFooterDefault")
            FilterBarHeaderStyle = New StyleInfo("FilterBarHeaderDefault")
            ColumnHeader.DefaultStyle = New StyleInfo("HeaderDefault")
            RowHeader.DefaultStyle = New StyleInfo("RowHeaderDefault")
            ColumnFooter.DefaultStyle = New StyleInfo("ColumnFooterDefault")
            FilterBar.DefaultStyle = New StyleInfo("FilterBarDefault")
            ColumnHeader.Visible = True : RowHeader.Visible = True : ColumnFooter.Visible = False
            Protect = True
            OperationMode = OperationMode.Normal
            Touch()
        End Sub

#Region "Settings"
        Public Property SheetName As String
        Public Property Tag As Object
        Private _visible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                ' a hidden sheet is not shown: the control shows the next visible sheet (or else the one before) instead
                If Not value AndAlso Owner IsNot Nothing AndAlso Owner.ActiveSheet Is Me Then
                    Dim i = Owner.Sheets.IndexOf(Me)
                    Dim shown = Owner.Sheets.Skip(i + 1).Concat(Owner.Sheets.Take(i).Reverse()).FirstOrDefault(Function(v) v.Visible)
                    If shown IsNot Nothing Then Owner.ActiveSheet = shown
                End If
                Touch()
            End Set
        End Property
        Public Property Protect As Boolean = True
        Public Property OperationMode As OperationMode
        Public Property SelectionPolicy As SelectionPolicy = SelectionPolicy.MultiRange
        Public Property SelectionUnit As SelectionUnit
        Public Property ReferenceStyle As ReferenceStyle
        Public Property GrayAreaBackColor As Color = SystemColors.ControlDark
        Public Property VerticalGridLine As New GridLine(GridLineType.Flat)
        Public Property HorizontalGridLine As New GridLine(GridLineType.Flat)
        Public Property ActiveSkin As SheetSkin
        Public Property DefaultStyleName As String
        Public Property EnableDiagonalLine As Boolean
        Public Property DataAutoSizeColumns As Boolean = True
        Public Property NamedStyles As New NamedStyleCollection()
        Public Property FrozenColumnCount As Integer
        Public Property FrozenRowCount As Integer
        Public Property PrintInfo As New PrintInfo()
        Friend SelectionBackColor As Color = Color.FromArgb(100, 153, 201, 239)
        Public Property TextTipAppearance As TipAppearance

        Public Property DefaultStyle As StyleInfo
        Public Property SheetCornerStyle As StyleInfo
        Public Property ColumnFooterSheetCornerStyle As StyleInfo
        Public Property FilterBarHeaderStyle As StyleInfo

        Public ReadOnly Property ColumnHeader As ColumnHeader
            Get
                Return _columnHeader
            End Get
        End Property
        Public ReadOnly Property RowHeader As RowHeader
            Get
                Return _rowHeader
            End Get
        End Property
        Public ReadOnly Property ColumnFooter As ColumnFooter
            Get
                Return _columnFooter
            End Get
        End Property
        Public ReadOnly Property FilterBar As FilterBar
            Get
                Return _filterBar
            End Get
        End Property

        ''' <summary>The control that shows the sheet (Nothing when not added to one).</summary>
        Public ReadOnly Property FpSpread As FpSpread
            Get
                Return Owner
            End Get
        End Property

        Public ReadOnly Property Parent As FpSpread
            Get
                Return Owner
            End Get
        End Property
#End Region

#Region "Counts"
        Public Property RowCount As Integer
            Get
                Return RowAxis.Count
            End Get
            Set(value As Integer)
                If value < 0 Then value = 0
                If value = RowAxis.Count Then Return
                RowAxis.Count = value
                TrimSpans(SheetArea.Cells, value, -1)
                TrimSpans(SheetArea.RowHeader, value, -1)
                Selections.RemoveAll(Function(s) s.Row >= value)
                If _activeRow >= value Then _activeRow = Math.Max(0, value - 1)
                Touch()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return ColAxis.Count
            End Get
            Set(value As Integer)
                If value < 0 Then value = 0
                If value = ColAxis.Count Then Return
                Dim old As Integer = ColAxis.Count
                ColAxis.Count = value
                If value < old Then
                    For Each r In RowAxis.Existing()
                        Dim d = r.Cells(SheetArea.Cells, False)
                        If d IsNot Nothing Then
                            For Each k In d.Keys.Where(Function(x) x >= value).ToList()
                                d.Remove(k)
                            Next
                        End If
                    Next
                End If
                TrimSpans(SheetArea.Cells, -1, value)
                TrimSpans(SheetArea.ColumnHeader, -1, value)
                TrimSpans(SheetArea.ColumnFooter, -1, value)
                Selections.RemoveAll(Function(s) s.Column >= value)
                If _activeCol >= value Then _activeCol = Math.Max(0, value - 1)
                Touch()
            End Set
        End Property

        Public ReadOnly Property NonEmptyRowCount As Integer
            Get
                Return GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End Get
        End Property

#End Region

#Region "Collections"
        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(Me, SheetArea.Cells)
            End Get
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(Me, SheetArea.Cells)
            End Get
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(Me, SheetArea.Cells)
            End Get
        End Property
#End Region

#Region "Store access"
        Friend Sub Touch()
            If _suspend = 0 AndAlso Owner IsNot Nothing Then Owner.SheetChanged(Me)
        End Sub

        Friend Function RowsOf(area As SheetArea) As AxisList
            Select Case area
                Case SheetArea.ColumnHeader : Return HeaderRowAxis
                Case SheetArea.ColumnFooter : Return FooterRowAxis
                Case SheetArea.Corner : Return HeaderRowAxis
                Case Else : Return RowAxis
            End Select
        End Function

        Friend Function ColsOf(area As SheetArea) As AxisList
            Select Case area
                Case SheetArea.RowHeader, SheetArea.Corner : Return RowHeaderColAxis
                Case Else : Return ColAxis
            End Select
        End Function

        Friend Function AreaDefaultStyle(area As SheetArea) As StyleInfo
            Select Case area
                Case SheetArea.ColumnHeader : Return ColumnHeader.DefaultStyle
                Case SheetArea.RowHeader : Return RowHeader.DefaultStyle
                Case SheetArea.ColumnFooter : Return ColumnFooter.DefaultStyle
                Case SheetArea.Corner : Return SheetCornerStyle
                Case Else : Return DefaultStyle
            End Select
        End Function

        ''' <summary>The cell's record; with create=False Nothing when the cell holds nothing.</summary>
        Friend Function CellAt(area As SheetArea, r As Integer, c As Integer, create As Boolean) As CellData
            If r < 0 OrElse c < 0 OrElse r >= RowsOf(area).Count OrElse c >= ColsOf(area).Count Then Return Nothing
            Dim d As Dictionary(Of Integer, CellData)
            Dim key As Integer
            Select Case area
                Case SheetArea.Cells
                    Dim ax = RowAxis.Item(r, create) : If ax Is Nothing Then Return Nothing
                    d = ax.Cells(SheetArea.Cells, create) : key = c
                Case SheetArea.RowHeader
                    Dim ax = RowAxis.Item(r, create) : If ax Is Nothing Then Return Nothing
                    d = ax.Cells(SheetArea.RowHeader, create) : key = c
                Case SheetArea.ColumnHeader, SheetArea.ColumnFooter
                    Dim ax = ColAxis.Item(c, create) : If ax Is Nothing Then Return Nothing
                    d = ax.Cells(area, create) : key = r
                Case Else
                    Dim k As Long = CLng(r) << 32 Or CUInt(c)
                    Dim cd As CellData = Nothing
                    If Not CornerCells.TryGetValue(k, cd) AndAlso create Then
                        cd = New CellData() : CornerCells(k) = cd
                    End If
                    Return cd
            End Select
            If d Is Nothing Then Return Nothing
            Dim cell As CellData = Nothing
            If Not d.TryGetValue(key, cell) AndAlso create Then
                cell = New CellData()
                d(key) = cell
            End If
            Return cell
        End Function

        ''' <summary>The style records that apply to a cell, most specific first.</summary>
        Friend Iterator Function StyleChain(area As SheetArea, r As Integer, c As Integer) As IEnumerable(Of StyleData)
            Dim cell = CellAt(area, r, c, False)
            If cell IsNot Nothing Then Yield cell
            Dim ra = RowsOf(area).Item(r, False)
            If ra IsNot Nothing AndAlso ra.Styles(area) IsNot Nothing Then Yield ra.Styles(area)
            Dim ca = ColsOf(area).Item(c, False)
            If ca IsNot Nothing AndAlso ca.Styles(area) IsNot Nothing Then Yield ca.Styles(area)
            If RowsOf(area).DefaultItem.Styles(area) IsNot Nothing Then Yield RowsOf(area).DefaultItem.Styles(area)
            If ColsOf(area).DefaultItem.Styles(area) IsNot Nothing Then Yield ColsOf(area).DefaultItem.Styles(area)
        End Function

        Friend Function NamedStyleOf(name As String) As StyleInfo
            If String.IsNullOrEmpty(name) Then Return Nothing
            Dim s As StyleInfo = NamedStyles.Find(name)
            If s Is Nothing AndAlso Owner IsNot Nothing Then s = Owner.NamedStyles.Find(name)
            Return s
        End Function

        ''' <summary>A style and the named styles it inherits from (its Parent chain).</summary>
        Friend Iterator Function InfoChain(si As StyleInfo) As IEnumerable(Of StyleInfo)
            Dim seen As New HashSet(Of StyleInfo)
            While si IsNot Nothing AndAlso seen.Add(si)
                Yield si
                si = NamedStyleOf(si.Parent)
            End While
        End Function

        ''' <summary>First set value for a cell: its own records (and their named styles), then the sheet's
        ''' default style names and the area's default style with its parents; Nothing when unset everywhere.</summary>
        Friend Function Resolve(area As SheetArea, r As Integer, c As Integer, fd As Func(Of StyleData, Object), fi As Func(Of StyleInfo, Object)) As Object
            Dim v As Object
            For Each sd In StyleChain(area, r, c)
                v = fd(sd)
                If v IsNot Nothing Then Return v
                If sd.StyleName IsNot Nothing Then
                    For Each si In InfoChain(NamedStyleOf(sd.StyleName))
                        v = fi(si)
                        If v IsNot Nothing Then Return v
                    Next
                End If
            Next
            If area = SheetArea.Cells AndAlso DefaultStyleName IsNot Nothing Then
                For Each si In InfoChain(NamedStyleOf(DefaultStyleName))
                    v = fi(si)
                    If v IsNot Nothing Then Return v
                Next
            End If
            For Each si In InfoChain(AreaDefaultStyle(area))
                v = fi(si)
                If v IsNot Nothing Then Return v
            Next
            Return Nothing
        End Function

        Private Shared Function HeaderRendererOf(si As StyleInfo) As HeaderRendererBase
            Return TryCast(si.Renderer, HeaderRendererBase)
        End Function

        Friend Function EffectiveCellType(area As SheetArea, r As Integer, c As Integer) As ICellType
            Return CType(Resolve(area, r, c, Function(sd) sd.CellType, Function(si) si.CellType), ICellType)
        End Function

        Friend Function FormatterOf(area As SheetArea, r As Integer, c As Integer) As ICellType
            Return If(EffectiveCellType(area, r, c), DefaultCellType)
        End Function

        Friend Function EffectiveLocked(area As SheetArea, r As Integer, c As Integer) As Boolean
            Dim v = Resolve(area, r, c, Function(sd) If(sd.Locked.HasValue, CObj(sd.Locked.Value), Nothing), Function(si) If(si.LockedValue.HasValue, CObj(si.LockedValue.Value), Nothing))
            If v Is Nothing Then Return area <> SheetArea.Cells
            Return CBool(v)
        End Function

        Friend Function EffectiveBackColor(area As SheetArea, r As Integer, c As Integer) As Color
            Dim v = Resolve(area, r, c, Function(sd) If(sd.BackColor.IsEmpty, Nothing, CObj(sd.BackColor)),
                            Function(si)
                                If Not si.BackColor.IsEmpty Then Return si.BackColor
                                Dim hr = HeaderRendererOf(si)
                                If hr IsNot Nothing AndAlso Not hr.BackColor.IsEmpty Then Return hr.BackColor
                                Return Nothing
                            End Function)
            Return If(v Is Nothing, Color.Empty, CType(v, Color))
        End Function

        Friend Function EffectiveForeColor(area As SheetArea, r As Integer, c As Integer) As Color
            Dim v = Resolve(area, r, c, Function(sd) If(sd.ForeColor.IsEmpty, Nothing, CObj(sd.ForeColor)),
                            Function(si)
                                If Not si.ForeColor.IsEmpty Then Return si.ForeColor
                                Dim hr = HeaderRendererOf(si)
                                If hr IsNot Nothing AndAlso Not hr.ForeColor.IsEmpty Then Return hr.ForeColor
                                Return Nothing
                            End Function)
            Return If(v Is Nothing, Color.Empty, CType(v, Color))
        End Function

        Friend Function EffectiveFont(area As SheetArea, r As Integer, c As Integer) As Font
            Return CType(Resolve(area, r, c, Function(sd) sd.Font,
                                 Function(si)
                                     If si.Font IsNot Nothing Then Return si.Font
                                     Dim hr = HeaderRendererOf(si)
                                     Return If(hr Is Nothing, Nothing, hr.Font)
                                 End Function), Font)
        End Function

        Friend Function EffectiveHAlign(area As SheetArea, r As Integer, c As Integer) As CellHorizontalAlignment
            Dim v = Resolve(area, r, c, Function(sd) If(sd.HAlign.HasValue AndAlso sd.HAlign.Value <> CellHorizontalAlignment.Default, CObj(sd.HAlign.Value), Nothing),
                            Function(si) If(si.HAlign.HasValue AndAlso si.HAlign.Value <> CellHorizontalAlignment.Default, CObj(si.HAlign.Value), Nothing))
            Dim h As CellHorizontalAlignment = If(v Is Nothing, CellHorizontalAlignment.General, CType(v, CellHorizontalAlignment))
            ' header texts are centred unless an alignment is chosen
            If h = CellHorizontalAlignment.General AndAlso area <> SheetArea.Cells Then h = CellHorizontalAlignment.Center
            Return h
        End Function

        Friend Function EffectiveVAlign(area As SheetArea, r As Integer, c As Integer) As CellVerticalAlignment
            Dim v = Resolve(area, r, c, Function(sd) If(sd.VAlign.HasValue AndAlso sd.VAlign.Value <> CellVerticalAlignment.Default, CObj(sd.VAlign.Value), Nothing),
                            Function(si) If(si.VAlign.HasValue AndAlso si.VAlign.Value <> CellVerticalAlignment.Default, CObj(si.VAlign.Value), Nothing))
            Dim va As CellVerticalAlignment = If(v Is Nothing, CellVerticalAlignment.General, CType(v, CellVerticalAlignment))
            If va = CellVerticalAlignment.General Then va = CellVerticalAlignment.Center
            Return va
        End Function

        Friend Function EffectiveBorder(area As SheetArea, r As Integer, c As Integer) As FarPoint.Win.Border
            Return CType(Resolve(area, r, c, Function(sd) sd.Border, Function(si) si.Border), FarPoint.Win.Border)
        End Function

        Friend Function EffectiveTextIndent(area As SheetArea, r As Integer, c As Integer) As Integer
            Dim v = Resolve(area, r, c, Function(sd) If(sd.TextIndent.HasValue, CObj(sd.TextIndent.Value), Nothing), Function(si) Nothing)
            Return If(v Is Nothing, 0, CInt(v))
        End Function

        Friend Function ValueAt(area As SheetArea, r As Integer, c As Integer) As Object
            Dim cd = CellAt(area, r, c, False)
            Return If(cd Is Nothing, Nothing, cd.Value)
        End Function

        Friend Function TextAt(area As SheetArea, r As Integer, c As Integer) As String
            Dim cd = CellAt(area, r, c, False)
            If cd Is Nothing OrElse cd.Value Is Nothing Then Return ""
            Return FormatterOf(area, r, c).Format(cd.Value)
        End Function

        Friend Sub SetTextAt(area As SheetArea, r As Integer, c As Integer, text As String)
            Dim cd = CellAt(area, r, c, True)
            If cd Is Nothing Then Return
            cd.Value = FormatterOf(area, r, c).Parse(text)
            Touch()
        End Sub

        Friend Sub SetValueAt(area As SheetArea, r As Integer, c As Integer, value As Object)
            Dim cd = CellAt(area, r, c, value IsNot Nothing)
            If cd Is Nothing Then Return
            cd.Value = value
            Touch()
        End Sub

        ''' <summary>Label shown in a column header cell (value, else the column label on the label row, else auto text).</summary>
        Friend Function ColumnHeaderText(r As Integer, c As Integer) As String
            Dim cd = CellAt(SheetArea.ColumnHeader, r, c, False)
            If cd IsNot Nothing AndAlso cd.Value IsNot Nothing Then Return FormatterOf(SheetArea.ColumnHeader, r, c).Format(cd.Value)
            Dim labelRow As Integer = If(ColumnHeader.AutoTextIndex >= 0, ColumnHeader.AutoTextIndex, HeaderRowAxis.Count - 1)
            If r <> labelRow Then Return ""
            Dim ax = ColAxis.Item(c, False)
            If ax IsNot Nothing AndAlso ax.Label IsNot Nothing Then Return ax.Label
            Select Case ColumnHeader.AutoText
                Case HeaderAutoText.Blank : Return ""
                Case HeaderAutoText.Numbers : Return (c + 1).ToString()
                Case Else : Return ColumnLetters(c)
            End Select
        End Function

        Friend Function RowHeaderText(r As Integer, c As Integer) As String
            Dim cd = CellAt(SheetArea.RowHeader, r, c, False)
            If cd IsNot Nothing AndAlso cd.Value IsNot Nothing Then Return FormatterOf(SheetArea.RowHeader, r, c).Format(cd.Value)
            Dim labelCol As Integer = If(RowHeader.AutoTextIndex >= 0, RowHeader.AutoTextIndex, RowHeaderColAxis.Count - 1)
            If c <> labelCol Then Return ""
            Dim ax = RowAxis.Item(r, False)
            If ax IsNot Nothing AndAlso ax.Label IsNot Nothing Then Return ax.Label
            If RowHeader.AutoText = HeaderAutoText.Blank Then Return ""
            If RowHeader.AutoText = HeaderAutoText.Letters Then Return ColumnLetters(r)
            Return (r + 1).ToString()
        End Function

        Friend Shared Function ColumnLetters(c As Integer) As String
            Dim s As String = ""
            c += 1
            While c > 0
                Dim m As Integer = (c - 1) Mod 26
                s = ChrW(65 + m) & s
                c = (c - m - 1) \ 26
            End While
            Return s
        End Function
#End Region

#Region "Cell work"
        Public Function GetText(row As Integer, column As Integer) As String
            Return TextAt(SheetArea.Cells, row, column)
        End Function

        Public Sub SetText(row As Integer, column As Integer, value As String)
            SetTextAt(SheetArea.Cells, row, column, value)
        End Sub

        Public Function GetValue(row As Integer, column As Integer) As Object
            Return ValueAt(SheetArea.Cells, row, column)
        End Function

        Public Sub SetValue(row As Integer, column As Integer, value As Object)
            SetValueAt(SheetArea.Cells, row, column, value)
        End Sub


        Public Function GetTag(row As Integer, column As Integer) As Object
            Dim cd = CellAt(SheetArea.Cells, row, column, False)
            Return If(cd Is Nothing, Nothing, cd.Tag)
        End Function

        Public Sub SetStyleInfo(row As Integer, column As Integer, style As StyleInfo)
            Dim cd = CellAt(SheetArea.Cells, row, column, True)
            If cd Is Nothing OrElse style Is Nothing Then Return
            If Not style.BackColor.IsEmpty Then cd.BackColor = style.BackColor
            If Not style.ForeColor.IsEmpty Then cd.ForeColor = style.ForeColor
            If style.LockedValue.HasValue Then cd.Locked = style.LockedValue
            If style.Font IsNot Nothing Then cd.Font = style.Font
            If style.HAlign.HasValue Then cd.HAlign = style.HAlign
            If style.VAlign.HasValue Then cd.VAlign = style.VAlign
            If style.CellType IsNot Nothing Then cd.CellType = style.CellType
            If style.Border IsNot Nothing Then cd.Border = style.Border
            Touch()
        End Sub

        Private Shared Function IsEmptyValue(v As Object) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return True
            Return TypeOf v Is String AndAlso CStr(v).Length = 0
        End Function

        Private Function RowHasItem(ax As AxisData, flags As NonEmptyItemFlag, maxCol As Integer) As Boolean
            If ax Is Nothing Then Return False
            If (flags And NonEmptyItemFlag.Style) <> 0 AndAlso ax.Styles(SheetArea.Cells) IsNot Nothing AndAlso ax.Styles(SheetArea.Cells).HasStyle() Then Return True
            If (flags And NonEmptyItemFlag.Tag) <> 0 AndAlso ax.Tag IsNot Nothing Then Return True
            Dim d = ax.Cells(SheetArea.Cells, False)
            If d Is Nothing Then Return False
            For Each kv In d
                If kv.Key >= maxCol Then Continue For
                Dim cd = kv.Value
                If (flags And NonEmptyItemFlag.Data) <> 0 AndAlso Not IsEmptyValue(cd.Value) Then Return True
                If (flags And NonEmptyItemFlag.Tag) <> 0 AndAlso cd.Tag IsNot Nothing Then Return True
                If (flags And NonEmptyItemFlag.Style) <> 0 AndAlso cd.HasStyle() Then Return True
                If (flags And NonEmptyItemFlag.NoteText) <> 0 AndAlso Not String.IsNullOrEmpty(cd.Note) Then Return True
                If (flags And NonEmptyItemFlag.Formula) <> 0 AndAlso Not String.IsNullOrEmpty(cd.Formula) Then Return True
            Next
            Return False
        End Function

        ''' <summary>Index of the last row holding something of the given kinds, -1 when none.</summary>
        Public Function GetLastNonEmptyRow(type As NonEmptyItemFlag) As Integer
            For r As Integer = RowAxis.Count - 1 To 0 Step -1
                If RowHasItem(RowAxis.Item(r, False), type, ColAxis.Count) Then Return r
            Next
            Return -1
        End Function

        ''' <summary>Index of the last column holding something of the given kinds, -1 when none.</summary>
        Public Function GetLastNonEmptyColumn(type As NonEmptyItemFlag) As Integer
            Dim last As Integer = -1
            For r As Integer = 0 To RowAxis.Count - 1
                Dim ax = RowAxis.Item(r, False)
                If ax Is Nothing Then Continue For
                Dim d = ax.Cells(SheetArea.Cells, False)
                If d Is Nothing Then Continue For
                For Each kv In d
                    If kv.Key <= last OrElse kv.Key >= ColAxis.Count Then Continue For
                    Dim cd = kv.Value
                    If ((type And NonEmptyItemFlag.Data) <> 0 AndAlso Not IsEmptyValue(cd.Value)) OrElse
                       ((type And NonEmptyItemFlag.Tag) <> 0 AndAlso cd.Tag IsNot Nothing) OrElse
                       ((type And NonEmptyItemFlag.Style) <> 0 AndAlso cd.HasStyle()) Then last = kv.Key
                Next
            Next
            Return last
        End Function

        ''' <summary>Clears values (dataOnly) or values and appearance of a block of cells.</summary>
        Public Sub ClearRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            If row < 0 Then row = 0 : rowCount = RowAxis.Count
            If column < 0 Then column = 0 : columnCount = ColAxis.Count
            Dim r2 As Integer = Math.Min(RowAxis.Count, row + rowCount) - 1
            Dim c2 As Integer = Math.Min(ColAxis.Count, column + columnCount) - 1
            For r As Integer = row To r2
                Dim ax = RowAxis.Item(r, False)
                If ax Is Nothing Then Continue For
                Dim d = ax.Cells(SheetArea.Cells, False)
                If d Is Nothing Then Continue For
                For c As Integer = column To c2
                    Dim cd As CellData = Nothing
                    If d.TryGetValue(c, cd) Then
                        If dataOnly Then
                            cd.Value = Nothing : cd.Formula = Nothing
                        Else
                            d.Remove(c)
                        End If
                    End If
                Next
            Next
            If Not dataOnly Then
                Dim sp = SpanList(SheetArea.Cells)
                sp.RemoveAll(Function(s) s.Row >= row AndAlso s.Row <= r2 AndAlso s.Column >= column AndAlso s.Column <= c2)
            End If
            Touch()
        End Sub


        ''' <summary>The first cell after startCell (or from the start) whose Tag equals the tag; Nothing when none.</summary>
        Public Function GetCellFromTag(startCell As Cell, tag As String) As Cell
            Dim sr As Integer = 0, sc As Integer = 0
            If startCell IsNot Nothing Then
                sr = startCell.RowIndex : sc = startCell.ColumnIndex + 1
            End If
            For r As Integer = sr To RowAxis.Count - 1
                Dim ax = RowAxis.Item(r, False)
                If ax Is Nothing Then Continue For
                Dim d = ax.Cells(SheetArea.Cells, False)
                If d Is Nothing Then Continue For
                For Each k In d.Keys.OrderBy(Function(x) x)
                    If r = sr AndAlso k < sc Then Continue For
                    If k >= ColAxis.Count Then Continue For
                    Dim t = d(k).Tag
                    If t IsNot Nothing AndAlso String.Equals(Convert.ToString(t), tag, StringComparison.Ordinal) Then Return New Cell(Me, SheetArea.Cells, r, k, r, k)
                Next
            Next
            Return Nothing
        End Function
#End Region

#Region "Rows and columns"
        Public Sub AddRows(row As Integer, count As Integer)
            If count <= 0 Then Return
            row = Math.Max(0, Math.Min(row, RowAxis.Count))
            RowAxis.Insert(row, count)
            ShiftSpans(SheetArea.Cells, True, row, count)
            ShiftSpans(SheetArea.RowHeader, True, row, count)
            ShiftSelections(True, row, count)
            If _activeRow >= row AndAlso RowAxis.Count > count Then _activeRow += count
            Touch()
        End Sub

        Public Sub RemoveRows(row As Integer, count As Integer)
            If count <= 0 OrElse row < 0 OrElse row >= RowAxis.Count Then Return
            count = Math.Min(count, RowAxis.Count - row)
            RowAxis.Remove(row, count)
            ShiftSpans(SheetArea.Cells, True, row, -count)
            ShiftSpans(SheetArea.RowHeader, True, row, -count)
            ShiftSelections(True, row, -count)
            If _activeRow >= row + count Then
                _activeRow -= count
            ElseIf _activeRow >= row Then
                _activeRow = Math.Min(row, Math.Max(0, RowAxis.Count - 1))
            End If
            Touch()
        End Sub

        Public Sub AddColumns(column As Integer, count As Integer)
            If count <= 0 Then Return
            column = Math.Max(0, Math.Min(column, ColAxis.Count))
            ColAxis.Insert(column, count)
            ShiftRowCellKeys(column, count)
            ShiftSpans(SheetArea.Cells, False, column, count)
            ShiftSpans(SheetArea.ColumnHeader, False, column, count)
            ShiftSpans(SheetArea.ColumnFooter, False, column, count)
            ShiftSelections(False, column, count)
            If _activeCol >= column AndAlso ColAxis.Count > count Then _activeCol += count
            Touch()
        End Sub

        ''' <summary>
        ''' This is Friend here, so code outside this assembly cannot call it, unlike the public
        ''' RemoveColumns of Spread's SheetView.
        ''' </summary>
        Friend Sub RemoveColumns(column As Integer, count As Integer)
            If count <= 0 OrElse column < 0 OrElse column >= ColAxis.Count Then Return
            count = Math.Min(count, ColAxis.Count - column)
            ColAxis.Remove(column, count)
            ShiftRowCellKeys(column, -count)
            ShiftSpans(SheetArea.Cells, False, column, -count)
            ShiftSpans(SheetArea.ColumnHeader, False, column, -count)
            ShiftSpans(SheetArea.ColumnFooter, False, column, -count)
            ShiftSelections(False, column, -count)
            If _activeCol >= column + count Then _activeCol -= count Else If _activeCol >= column Then _activeCol = Math.Min(column, Math.Max(0, ColAxis.Count - 1))
            Touch()
        End Sub

        Private Sub ShiftRowCellKeys(column As Integer, delta As Integer)
            For Each ax In RowAxis.Existing()
                Dim d = ax.Cells(SheetArea.Cells, False)
                If d Is Nothing OrElse d.Count = 0 Then Continue For
                Dim moved As New Dictionary(Of Integer, CellData)
                For Each kv In d
                    If kv.Key < column Then
                        moved(kv.Key) = kv.Value
                    ElseIf delta > 0 Then
                        moved(kv.Key + delta) = kv.Value
                    ElseIf kv.Key >= column - delta Then
                        moved(kv.Key + delta) = kv.Value
                    End If
                Next
                d.Clear()
                For Each kv In moved
                    d(kv.Key) = kv.Value
                Next
            Next
        End Sub

        Public Sub SetRowHeight(row As Integer, height As Integer)
            Dim ax = RowAxis.Item(row, True)
            If ax IsNot Nothing Then ax.Size = height : Touch()
        End Sub

        Public Sub SetColumnWidth(column As Integer, width As Integer)
            Dim ax = ColAxis.Item(column, True)
            If ax IsNot Nothing Then ax.Size = width : Touch()
        End Sub

        Public Sub SetColumnMerge(column As Integer, policy As MergePolicy)
            Dim ax = ColAxis.Item(column, True)
            If ax IsNot Nothing Then ax.MergePolicy = policy : Touch()
        End Sub

        Public Sub SetRowPageBreak(row As Integer, value As Boolean)
            Dim ax = RowAxis.Item(row, True)
            If ax IsNot Nothing Then ax.PageBreak = value
        End Sub

        ''' <summary>Height the row needs to show the texts of its cells at their column widths.</summary>
        Public Function GetPreferredRowHeight(row As Integer) As Single
            Return GetPreferredRowHeight(row, False, False)
        End Function

        ''' <summary>
        ''' ignoreMergedCells is not read here, so spanned cells are measured like any other cell.
        ''' In Spread, a True value leaves merged cells out of the measure.
        ''' </summary>
        Public Function GetPreferredRowHeight(row As Integer, ignoreHiddenColumns As Boolean, ignoreMergedCells As Boolean) As Single
            Dim h As Single = RowAxis.DefaultSize
            If row < 0 OrElse row >= RowAxis.Count Then Return h
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                For c As Integer = 0 To ColAxis.Count - 1
                    If ignoreHiddenColumns AndAlso Not ColAxis.IsVisible(c) Then Continue For
                    Dim t As String = TextAt(SheetArea.Cells, row, c)
                    If t = "" Then Continue For
                    Dim w As Integer = Math.Max(1, CInt(ColAxis.Size(c)) - 3)
                    Dim f As Font = If(EffectiveFont(SheetArea.Cells, row, c), If(Owner IsNot Nothing, Owner.Font, Control.DefaultFont))
                    Dim ct = EffectiveCellType(SheetArea.Cells, row, c)
                    Dim wrap As Boolean = (TypeOf ct Is TextCellType AndAlso (CType(ct, TextCellType).WordWrap OrElse CType(ct, TextCellType).Multiline)) OrElse
                                          (TypeOf ct Is RichTextCellType AndAlso (CType(ct, RichTextCellType).WordWrap OrElse CType(ct, RichTextCellType).Multiline)) OrElse t.Contains(vbLf)
                    Dim sz As Size = TextRenderer.MeasureText(g, t, f, New Size(If(wrap, w, Integer.MaxValue), Integer.MaxValue), If(wrap, TextFormatFlags.WordBreak, TextFormatFlags.SingleLine) Or TextFormatFlags.NoPrefix)
                    h = Math.Max(h, sz.Height + 4)
                Next
            End Using
            Return h
        End Function

        ''' <summary>Sorts the rows by the values in a column (whole rows move, with their appearance).</summary>
        Public Sub SortRows(column As Integer, ascending As Boolean, showIndicator As Boolean)
            SortRows(0, RowAxis.Count, column, ascending)
        End Sub

        Public Sub SortRows(row As Integer, count As Integer, column As Integer, ascending As Boolean)
            row = Math.Max(0, row)
            count = Math.Min(count, RowAxis.Count - row)
            If count <= 1 Then Return
            Dim items As New List(Of Tuple(Of AxisData, Object, Integer))
            For i As Integer = row To row + count - 1
                items.Add(Tuple.Create(RowAxis.Raw(i), ValueAt(SheetArea.Cells, i, column), i))
            Next
            Dim cmp As Comparison(Of Tuple(Of AxisData, Object, Integer)) =
                Function(a, b)
                    Dim x As Integer = CompareValues(a.Item2, b.Item2)
                    If Not ascending Then x = -x
                    If x = 0 Then x = a.Item3.CompareTo(b.Item3)
                    Return x
                End Function
            items.Sort(cmp)
            For i As Integer = 0 To items.Count - 1
                RowAxis.SetRaw(row + i, items(i).Item1)
            Next
            Touch()
        End Sub

        Friend Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim ae As Boolean = IsEmptyValue(a), be As Boolean = IsEmptyValue(b)
            If ae OrElse be Then Return If(ae AndAlso be, 0, If(ae, 1, -1))
            Dim da As Double, db As Double
            If (TypeOf a Is Date) AndAlso (TypeOf b Is Date) Then Return CDate(a).CompareTo(CDate(b))
            If Double.TryParse(Convert.ToString(a), da) AndAlso Double.TryParse(Convert.ToString(b), db) Then Return da.CompareTo(db)
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture)
        End Function
#End Region

#Region "Spans"
        Friend Function SpanList(area As SheetArea) As List(Of CellRange)
            Dim l As List(Of CellRange) = Nothing
            If Not Spans.TryGetValue(area, l) Then
                l = New List(Of CellRange)
                Spans(area) = l
            End If
            Return l
        End Function

        Friend Sub SetSpan(area As SheetArea, row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Dim l = SpanList(area)
            l.RemoveAll(Function(s) s.Row = row AndAlso s.Column = column)
            If rowCount > 1 OrElse columnCount > 1 Then l.Add(New CellRange(row, column, Math.Max(1, rowCount), Math.Max(1, columnCount)))
            Touch()
        End Sub

        Friend Function SpanAt(area As SheetArea, row As Integer, column As Integer) As CellRange
            Dim l As List(Of CellRange) = Nothing
            If Not Spans.TryGetValue(area, l) Then Return Nothing
            For Each s In l
                If row >= s.Row AndAlso row < s.Row + s.RowCount AndAlso column >= s.Column AndAlso column < s.Column + s.ColumnCount Then Return s
            Next
            Return Nothing
        End Function

        Friend Function AnchoredSpan(area As SheetArea, row As Integer, column As Integer) As CellRange
            Dim l As List(Of CellRange) = Nothing
            If Not Spans.TryGetValue(area, l) Then Return Nothing
            Return l.FirstOrDefault(Function(s) s.Row = row AndAlso s.Column = column)
        End Function

        Private Sub TrimSpans(area As SheetArea, maxRows As Integer, maxCols As Integer)
            Dim l As List(Of CellRange) = Nothing
            If Not Spans.TryGetValue(area, l) Then Return
            l.RemoveAll(Function(s) (maxRows >= 0 AndAlso s.Row >= maxRows) OrElse (maxCols >= 0 AndAlso s.Column >= maxCols))
        End Sub

        Private Sub ShiftSpans(area As SheetArea, rows As Boolean, at As Integer, delta As Integer)
            Dim l As List(Of CellRange) = Nothing
            If Not Spans.TryGetValue(area, l) Then Return
            Dim res As New List(Of CellRange)
            For Each s In l
                Dim p As Integer = If(rows, s.Row, s.Column)
                If delta < 0 AndAlso p >= at AndAlso p < at - delta Then Continue For
                If p >= at Then p += delta
                res.Add(If(rows, New CellRange(p, s.Column, s.RowCount, s.ColumnCount), New CellRange(s.Row, p, s.RowCount, s.ColumnCount)))
            Next
            l.Clear() : l.AddRange(res)
        End Sub

        Public Sub AddSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            SetSpan(SheetArea.Cells, row, column, rowCount, columnCount)
        End Sub

        Public Sub AddColumnHeaderSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            SetSpan(SheetArea.ColumnHeader, row, column, rowCount, columnCount)
        End Sub

        Public Sub AddRowHeaderSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            SetSpan(SheetArea.RowHeader, row, column, rowCount, columnCount)
        End Sub

        Friend Sub RemoveSpanCell(row As Integer, column As Integer)
            SpanList(SheetArea.Cells).RemoveAll(Function(s) s.Row = row AndAlso s.Column = column)
            Touch()
        End Sub

        Public Function GetSpanCell(row As Integer, column As Integer) As CellRange
            Return SpanAt(SheetArea.Cells, row, column)
        End Function
#End Region

#Region "Active cell and selection"
        Public Property ActiveRowIndex As Integer
            Get
                Return If(RowAxis.Count = 0, -1, _activeRow)
            End Get
            Set(value As Integer)
                _activeRow = Math.Max(0, value)
                Touch()
            End Set
        End Property

        Public Property ActiveColumnIndex As Integer
            Get
                Return If(ColAxis.Count = 0, -1, _activeCol)
            End Get
            Set(value As Integer)
                _activeCol = Math.Max(0, value)
                Touch()
            End Set
        End Property

        Public ReadOnly Property ActiveCell As Cell
            Get
                If ActiveRowIndex < 0 OrElse ActiveColumnIndex < 0 Then Return Nothing
                Return New Cell(Me, SheetArea.Cells, _activeRow, _activeCol, _activeRow, _activeCol)
            End Get
        End Property

        Public ReadOnly Property ActiveRow As Row
            Get
                If ActiveRowIndex < 0 Then Return Nothing
                Return New Row(Me, SheetArea.Cells, _activeRow, _activeRow)
            End Get
        End Property

        Public Sub SetActiveCell(row As Integer, column As Integer)
            SetActiveCell(row, column, True)
        End Sub

        Public Sub SetActiveCell(row As Integer, column As Integer, clearSelection As Boolean)
            _activeRow = Math.Max(0, row)
            _activeCol = Math.Max(0, column)
            If clearSelection Then Selections.Clear()
            If OperationMode = OperationMode.RowMode OrElse OperationMode = OperationMode.SingleSelect OrElse OperationMode = OperationMode.ExtendedSelect OrElse OperationMode = OperationMode.MultiSelect OrElse SelectionUnit = SelectionUnit.Row Then
                If clearSelection Then Selections.Add(New CellRange(_activeRow, -1, 1, -1))
            End If
            Touch()
        End Sub

        Public ReadOnly Property SelectionCount As Integer
            Get
                Return Selections.Count
            End Get
        End Property

        Public Function GetSelection(index As Integer) As CellRange
            If index < 0 OrElse index >= Selections.Count Then Return Nothing
            Return Selections(index)
        End Function

        Public Function GetSelections() As CellRange()
            Return Selections.ToArray()
        End Function

        Public Function IsSelected(row As Integer, column As Integer) As Boolean
            For Each s In Selections
                If s.Contains(row, column) Then Return True
            Next
            Return False
        End Function

        Public ReadOnly Property IsBlockSelected As Boolean
            Get
                Return Selections.Count > 0
            End Get
        End Property

        Public Sub ClearSelection()
            Selections.Clear()
            Touch()
        End Sub

        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            If SelectionPolicy = SelectionPolicy.Single OrElse SelectionPolicy = SelectionPolicy.Range Then Selections.Clear()
            Selections.Add(New CellRange(row, column, rowCount, columnCount))
            Touch()
        End Sub

        Private Sub ShiftSelections(rows As Boolean, at As Integer, delta As Integer)
            Dim res As New List(Of CellRange)
            For Each s In Selections
                Dim p As Integer = If(rows, s.Row, s.Column)
                If p < 0 Then res.Add(s) : Continue For
                If delta < 0 AndAlso p >= at AndAlso p < at - delta Then Continue For
                If p >= at Then p += delta
                res.Add(If(rows, New CellRange(p, s.Column, s.RowCount, s.ColumnCount), New CellRange(s.Row, p, s.RowCount, s.ColumnCount)))
            Next
            Selections.Clear() : Selections.AddRange(res)
        End Sub
#End Region

#Region "Copy, files"
        ''' <summary>A deep copy of the sheet (cells, rows, columns, headers, spans), not attached to a control.</summary>
        Public Function Clone() As Object Implements ICloneable.Clone
            Dim s As SheetView = CType(MemberwiseClone(), SheetView)
            s.Owner = Nothing
            CloneInto(s)
            Return s
        End Function

        Private Sub CloneInto(s As SheetView)
            s.RowAxis = CopyAxis(RowAxis) : s.ColAxis = CopyAxis(ColAxis) : s.HeaderRowAxis = CopyAxis(HeaderRowAxis)
            s.RowHeaderColAxis = CopyAxis(RowHeaderColAxis) : s.FooterRowAxis = CopyAxis(FooterRowAxis)
            s.CornerCells = CornerCells.ToDictionary(Function(kv) kv.Key, Function(kv) kv.Value.Clone())
            s.Spans = Spans.ToDictionary(Function(kv) kv.Key, Function(kv) New List(Of CellRange)(kv.Value))
            s.Selections = New List(Of CellRange)(Selections)
            s._columnHeader = New ColumnHeader(s) With {.DefaultStyle = ColumnHeader.DefaultStyle, .Visible = ColumnHeader.Visible, .AutoText = ColumnHeader.AutoText, .AutoTextIndex = ColumnHeader.AutoTextIndex}
            s._rowHeader = New RowHeader(s) With {.DefaultStyle = RowHeader.DefaultStyle, .Visible = RowHeader.Visible, .AutoText = RowHeader.AutoText, .AutoTextIndex = RowHeader.AutoTextIndex}
            s._columnFooter = New ColumnFooter(s) With {.DefaultStyle = ColumnFooter.DefaultStyle, .Visible = ColumnFooter.Visible}
        End Sub

        Private Shared Function CopyAxis(src As AxisList) As AxisList
            Dim n As New AxisList(src.DefaultSize)
            n.Count = src.Count
            CopyAxisData(src.DefaultItem, n.DefaultItem)
            For i As Integer = 0 To src.Count - 1
                Dim a = src.Raw(i)
                If a IsNot Nothing Then
                    Dim b As New AxisData()
                    CopyAxisData(a, b)
                    n.SetRaw(i, b)
                End If
            Next
            Return n
        End Function

        Private Shared Sub CopyAxisData(a As AxisData, b As AxisData)
            b.Size = a.Size : b.Visible = a.Visible : b.Tag = a.Tag : b.Label = a.Label : b.Resizable = a.Resizable
            b.PageBreak = a.PageBreak : b.MergePolicy = a.MergePolicy
            For i As Integer = 0 To a.Styles.Length - 1
                If a.Styles(i) IsNot Nothing Then
                    b.Styles(i) = New StyleData()
                    a.Styles(i).CopyStyleTo(b.Styles(i))
                End If
                If a.CellsByArea(i) IsNot Nothing Then b.CellsByArea(i) = a.CellsByArea(i).ToDictionary(Function(kv) kv.Key, Function(kv) kv.Value.Clone())
            Next
        End Sub

        ''' <summary>Loads the first or given sheet of a workbook file into this sheet.</summary>
        Public Function OpenExcel(fileName As String, excelSheetIndex As Integer) As Boolean
            Dim data = WorkbookIO.ReadSheet(fileName, excelSheetIndex)
            If data Is Nothing Then Return False
            _suspend += 1
            Try
                RowCount = 0
                RowCount = data.Count
                ColumnCount = Math.Max(ColumnCount, If(data.Count = 0, 0, data.Max(Function(r) r.Count)))
                For r As Integer = 0 To data.Count - 1
                    For c As Integer = 0 To data(r).Count - 1
                        If data(r)(c) IsNot Nothing Then SetValueAt(SheetArea.Cells, r, c, data(r)(c))
                    Next
                Next
            Finally
                _suspend -= 1
            End Try
            Touch()
            Return True
        End Function

        ''' <summary>Writes the sheet to a file (an Excel workbook: .xlsx names as Office Open XML, others as Excel 97).</summary>
        Public Function Save(fileName As String, dataOnly As Boolean) As Boolean
            ' dataOnly is not read, and True comes back whenever WriteWorkbook returns without
            ' throwing. In Spread, dataOnly True saves the data without its formatting.
            WorkbookIO.WriteWorkbook(fileName, {Me}, True)
            Return True
        End Function
#End Region

        Public Overrides Function ToString() As String
            Return SheetName
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            _suspend += 1
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            ResumeTouch()
        End Sub

        Friend Sub SuspendTouch()
            _suspend += 1
        End Sub

        Friend Sub ResumeTouch()
            _suspend = Math.Max(0, _suspend - 1)
            Touch()
        End Sub
    End Class

End Namespace
