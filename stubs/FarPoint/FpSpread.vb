' Stand-in for FarPoint Spread: FpSpread, the grid control. It paints the headers and cell texts of its active
' sheet, scrolls, edits cells in place, and raises the grid events from mouse and key input.
Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    Public Class TabStripInfo
        Public Property ButtonPolicy As TabStripButtonPolicy
    End Class

    <DefaultEvent("CellClick")>
    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _sheets As SheetViewCollection
        Private _activeIndex As Integer
        Private ReadOnly vbar As New VScrollBar()
        Private ReadOnly hbar As New HScrollBar()
        Private ReadOnly tip As New ToolTip()
        Private ReadOnly tipTimer As New Timer()
        Private editor As Control
        Private editRow As Integer = -1, editCol As Integer = -1
        Private editOriginal As String
        Private inInit As Integer
        Private tipCell As Tuple(Of SheetArea, Integer, Integer)
        Private lastMouse As Point
        Private layoutBusy As Boolean
        Private layoutDirty As Boolean
        Private paintPending As Boolean
        Private dragFrom As Tuple(Of Integer, Integer)
        Private resizeCol As Integer = -1, resizeStart As Integer, resizeOrig As Single

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            _sheets = New SheetViewCollection(Me)
            HorizontalScrollBar = New HorizontalScrollBar()
            VerticalScrollBar = New VerticalScrollBar()
            vbar.Visible = False : hbar.Visible = False
            Controls.Add(vbar) : Controls.Add(hbar)
            AddHandler vbar.Scroll, Sub(s, e) ScrollTo(vbar.Value, -1)
            AddHandler hbar.Scroll, Sub(s, e) ScrollTo(-1, hbar.Value)
            tipTimer.Interval = 500
            AddHandler tipTimer.Tick, AddressOf TipTimerTick
            BackColor = SystemColors.Window
        End Sub

        ''' <summary>
        ''' The legacy behaviors passed here are ignored and the control gets the same setup as with
        ''' the parameterless constructor, while the real FpSpread applies the given legacy
        ''' behaviors.
        ''' </summary>
        Public Sub New(legacyBehaviors As LegacyBehaviors, resourceObject As Object)
            Me.New()
        End Sub

        ''' <summary>
        ''' As in the overload above, the legacy behaviors are ignored here, unlike the real
        ''' control, which applies them.
        ''' </summary>
        Public Sub New(legacyBehaviors As LegacyBehaviors)
            Me.New()
        End Sub

#Region "Events"
        Public Event CellClick As CellClickEventHandler
        Public Event CellDoubleClick As CellClickEventHandler
        Public Event ButtonClicked As EditorNotifyEventHandler
        Public Event EditChange As EditorNotifyEventHandler
        Public Event ComboCloseUp As EditorNotifyEventHandler
        Public Event Change As ChangeEventHandler
        Public Event EnterCell As EnterCellEventHandler
        Public Event LeaveCell As LeaveCellEventHandler
        Public Event ActiveSheetChanged As EventHandler
        Public Event TopChange As TopChangeEventHandler
        Public Event TextTipFetch As TextTipFetchEventHandler
        Public Event SheetTabClick As SheetTabClickEventHandler
        Public Event SheetTabDoubleClick As SheetTabDoubleClickEventHandler
        Public Event DialogKey As DialogKeyEventHandler
        Public Event EditModeOff As EventHandler
        Public Event SelectionChanged As SelectionChangedEventHandler
#End Region

#Region "Settings"
        Public ReadOnly Property Sheets As SheetViewCollection
            Get
                Return _sheets
            End Get
        End Property

        Public Property HorizontalScrollBar As HorizontalScrollBar
        Public Property VerticalScrollBar As VerticalScrollBar
        ''' <summary>
        ''' The skin, renderers, selection-block retention, tab insertion and placement, replace
        ''' edit mode, button draw mode, named styles, drag and drop, sheet moving, user formulas,
        ''' active-cell painting and border collapse are only stored; nothing in this stub reads
        ''' them back, whereas in the real control they change drawing or input.
        ''' </summary>
        Public Property Skin As SpreadSkin
        Public Property FocusRenderer As IFocusIndicatorRenderer
        Public Property InterfaceRenderer As IInterfaceRenderer
        Public Property SelectionRenderer As ISelectionRenderer
        Public Property TextTipAppearance As TipAppearance
        Public Property RetainSelectionBlock As Boolean = True
        Public Property TabStripInsertTab As Boolean
        Public Property TabStripRatio As Double = 0.5
        Public Property TabStripPlacement As TabStripPlacement = TabStripPlacement.Bottom
        Public ReadOnly Property TabStrip As New TabStripInfo()
        Public Property EditModeReplace As Boolean
        Public Property EditModePermanent As Boolean
        Public Property ButtonDrawMode As ButtonDrawModes
        Public Property NamedStyles As New NamedStyleCollection()
        Public Property AllowDragDrop As Boolean
        Public Property AllowSheetMove As Boolean
        Public Property AllowUserFormulas As Boolean
        Public Property PaintActiveCellInSelection As Boolean
        Public Property BorderCollapse As BorderCollapse
        Public Property TextTipDelay As Integer
            Get
                Return tipTimer.Interval
            End Get
            Set(value As Integer)
                tipTimer.Interval = Math.Max(1, value)
            End Set
        End Property

        Private _tabPolicy As TabStripPolicy = TabStripPolicy.AsNeeded
        Public Property TabStripPolicy As TabStripPolicy
            Get
                Return _tabPolicy
            End Get
            Set(value As TabStripPolicy)
                _tabPolicy = value : RelayoutAndPaint()
            End Set
        End Property

        Private _textTipPolicy As TextTipPolicy = TextTipPolicy.Off
        Public Property TextTipPolicy As TextTipPolicy
            Get
                Return _textTipPolicy
            End Get
            Set(value As TextTipPolicy)
                _textTipPolicy = value
            End Set
        End Property

        Private _hPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _hPolicy
            End Get
            Set(value As ScrollBarPolicy)
                _hPolicy = value : RelayoutAndPaint()
            End Set
        End Property

        Private _vPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _vPolicy
            End Get
            Set(value As ScrollBarPolicy)
                _vPolicy = value : RelayoutAndPaint()
            End Set
        End Property

        Private _borderStyle As BorderStyle = BorderStyle.Fixed3D
        Public Property BorderStyle As BorderStyle
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyle)
                _borderStyle = value : RelayoutAndPaint()
            End Set
        End Property

        Public ReadOnly Property VerticalScrollBarWidth As Integer
            Get
                Return SystemInformation.VerticalScrollBarWidth
            End Get
        End Property



        Public Property ActiveSheetIndex As Integer
            Get
                Return If(_sheets.Count = 0, -1, Math.Min(_activeIndex, _sheets.Count - 1))
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= _sheets.Count Then Return
                If value = _activeIndex Then Return
                EndEdit(True)
                _activeIndex = value
                RelayoutAndPaint()
                RaiseEvent ActiveSheetChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ActiveSheet As SheetView
            Get
                Dim i = ActiveSheetIndex
                Return If(i < 0, Nothing, _sheets(i))
            End Get
            Set(value As SheetView)
                If value Is Nothing Then Return
                Dim i = _sheets.IndexOf(value)
                If i < 0 Then
                    _sheets.Add(value) : i = _sheets.Count - 1
                End If
                ActiveSheetIndex = i
            End Set
        End Property

        Public Function GetSheet(index As Integer) As SheetView
            Return If(index >= 0 AndAlso index < _sheets.Count, _sheets(index), Nothing)
        End Function

        ''' <summary>
        ''' A new SpreadView is built on every call, so two calls never return the same object; the
        ''' real control hands back the workbook view it keeps.
        ''' </summary>
        Public Function GetRootWorkbook() As SpreadView
            Return New SpreadView(Me)
        End Function

        Friend Sub SheetsChanged()
            If _activeIndex >= _sheets.Count Then _activeIndex = Math.Max(0, _sheets.Count - 1)
            RelayoutAndPaint()
        End Sub

        Friend Sub SheetChanged(sheet As SheetView)
            If inInit > 0 Then Return
            If sheet Is ActiveSheet Then
                layoutDirty = True
                ' one repaint is enough for any number of store changes before it
                If Not paintPending Then
                    paintPending = True
                    Invalidate()
                End If
            End If
        End Sub

        ''' <summary>Brings the scroll bars up to date after store changes (done lazily, before paint and input).</summary>
        Private Sub EnsureLayout()
            If layoutDirty Then
                layoutDirty = False
                UpdateScrollBars()
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            inInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            inInit = Math.Max(0, inInit - 1)
            If inInit = 0 Then RelayoutAndPaint()
        End Sub

        Private Sub RelayoutAndPaint()
            If inInit > 0 Then Return
            UpdateScrollBars()
            Invalidate()
        End Sub
#End Region

#Region "Layout"
        Private ReadOnly Property Sheet As SheetView
            Get
                Return ActiveSheet
            End Get
        End Property

        Private ReadOnly Property Inner As Rectangle
            Get
                Dim b As Integer = If(_borderStyle = BorderStyle.None, 0, If(_borderStyle = BorderStyle.FixedSingle, 1, 2))
                Return New Rectangle(b, b, Math.Max(0, Width - 2 * b), Math.Max(0, Height - 2 * b))
            End Get
        End Property

        Private Function RowHeaderWidth() As Integer
            Dim s = Sheet
            If s Is Nothing OrElse Not s.RowHeader.Visible Then Return 0
            Dim w As Integer = 0
            For c As Integer = 0 To s.RowHeaderColAxis.Count - 1
                w += s.RowHeaderColAxis.ShownSize(c)
            Next
            Return w
        End Function

        Private Function ColumnHeaderHeight() As Integer
            Dim s = Sheet
            If s Is Nothing OrElse Not s.ColumnHeader.Visible Then Return 0
            Dim h As Integer = 0
            For r As Integer = 0 To s.HeaderRowAxis.Count - 1
                h += s.HeaderRowAxis.ShownSize(r)
            Next
            Return h
        End Function

        Private Function FooterHeight() As Integer
            Dim s = Sheet
            If s Is Nothing OrElse Not s.ColumnFooter.Visible Then Return 0
            Dim h As Integer = 0
            For r As Integer = 0 To s.FooterRowAxis.Count - 1
                h += s.FooterRowAxis.ShownSize(r)
            Next
            Return h
        End Function

        Private Function TabStripShown() As Boolean
            If _tabPolicy = TabStripPolicy.Never Then Return False
            If _tabPolicy = TabStripPolicy.Always Then Return True
            Return _sheets.Cast(Of SheetView)().Count(Function(s) s.Visible) > 1
        End Function

        Private Function TabStripHeight() As Integer
            Return If(TabStripShown(), 20, 0)
        End Function

        ''' <summary>The rectangle where cells are drawn (right of the row header, below the column header).</summary>
        Private Function CellsRect() As Rectangle
            Dim r = Inner
            Dim x As Integer = r.Left + RowHeaderWidth()
            Dim y As Integer = r.Top + ColumnHeaderHeight()
            Dim w As Integer = r.Right - x - If(vbar.Visible, vbar.Width, 0)
            Dim h As Integer = r.Bottom - y - FooterHeight() - Math.Max(If(hbar.Visible, hbar.Height, 0), TabStripHeight())
            Return New Rectangle(x, y, Math.Max(0, w), Math.Max(0, h))
        End Function

        Private Function TotalRowsHeight(s As SheetView) As Integer
            Dim h As Integer = 0
            For r As Integer = 0 To s.RowCount - 1
                h += s.RowAxis.ShownSize(r)
            Next
            Return h
        End Function

        Private Function TotalColsWidth(s As SheetView) As Integer
            Dim w As Integer = 0
            For c As Integer = 0 To s.ColumnCount - 1
                w += s.ColAxis.ShownSize(c)
            Next
            Return w
        End Function

        ''' <summary>How many rows from 'top' fit fully in the cells rectangle.</summary>
        Private Function RowsFitting(s As SheetView, top As Integer, height As Integer) As Integer
            Dim n As Integer = 0, h As Integer = 0
            For r As Integer = top To s.RowCount - 1
                h += s.RowAxis.ShownSize(r)
                If h > height Then Exit For
                n += 1
            Next
            Return Math.Max(1, n)
        End Function

        Private Sub UpdateScrollBars()
            If layoutBusy Then Return
            layoutBusy = True
            Try
                Dim s = Sheet
                If s Is Nothing Then
                    vbar.Visible = False : hbar.Visible = False : Return
                End If
                Dim inn = Inner
                Dim availH As Integer = inn.Height - ColumnHeaderHeight() - FooterHeight()
                Dim availW As Integer = inn.Width - RowHeaderWidth()
                Dim needV As Boolean = TotalRowsHeight(s) > availH - If(TabStripShown(), 20, 0)
                Dim needH As Boolean = TotalColsWidth(s) > availW - If(needV, SystemInformation.VerticalScrollBarWidth, 0)
                If needH AndAlso Not needV Then needV = TotalRowsHeight(s) > availH - SystemInformation.HorizontalScrollBarHeight
                vbar.Visible = If(_vPolicy = ScrollBarPolicy.Always, True, If(_vPolicy = ScrollBarPolicy.Never, False, needV))
                hbar.Visible = If(_hPolicy = ScrollBarPolicy.Always, True, If(_hPolicy = ScrollBarPolicy.Never, False, needH))
                Dim vw As Integer = SystemInformation.VerticalScrollBarWidth, hh As Integer = SystemInformation.HorizontalScrollBarHeight
                Dim tabW As Integer = If(TabStripShown(), CInt(inn.Width * Math.Max(0.1, Math.Min(0.9, If(TabStripRatio <= 0, 0.5, TabStripRatio)))), 0)
                vbar.SetBounds(inn.Right - vw, inn.Top, vw, Math.Max(0, inn.Height - If(hbar.Visible OrElse TabStripShown(), hh, 0)))
                hbar.SetBounds(inn.Left + tabW, inn.Bottom - hh, Math.Max(0, inn.Width - tabW - If(vbar.Visible, vw, 0)), hh)
                ' The public HorizontalScrollBar and VerticalScrollBar objects are never added to
                ' the control. Only their Size follows the internal bars that are really drawn,
                ' while in the real control these properties are the bars themselves.
                If HorizontalScrollBar IsNot Nothing Then HorizontalScrollBar.Size = If(hbar.Visible, hbar.Size, Size.Empty)
                If VerticalScrollBar IsNot Nothing Then VerticalScrollBar.Size = If(vbar.Visible, vbar.Size, Size.Empty)
                Dim cr = CellsRect()
                Dim frozenR As Integer = Math.Min(s.FrozenRowCount, s.RowCount)
                Dim frozenC As Integer = Math.Min(s.FrozenColumnCount, s.ColumnCount)
                Dim maxTop As Integer = Math.Max(frozenR, s.RowCount - LastPageRows(s, cr.Height))
                vbar.Minimum = frozenR
                vbar.Maximum = Math.Max(frozenR, s.RowCount - 1)
                vbar.LargeChange = Math.Max(1, RowsFitting(s, Math.Max(frozenR, s.TopRow), cr.Height))
                vbar.SmallChange = 1
                If s.TopRow > maxTop Then s.TopRow = maxTop : Invalidate()
                If s.TopRow < frozenR Then s.TopRow = frozenR
                vbar.Value = Math.Max(vbar.Minimum, Math.Min(s.TopRow, vbar.Maximum))
                hbar.Minimum = frozenC
                hbar.Maximum = Math.Max(frozenC, s.ColumnCount - 1)
                hbar.LargeChange = 1
                hbar.SmallChange = 1
                If s.LeftColumn < frozenC Then s.LeftColumn = frozenC
                If s.LeftColumn > hbar.Maximum Then s.LeftColumn = hbar.Maximum
                hbar.Value = Math.Max(hbar.Minimum, Math.Min(s.LeftColumn, hbar.Maximum))
            Finally
                layoutBusy = False
            End Try
        End Sub

        Private Function LastPageRows(s As SheetView, height As Integer) As Integer
            Dim n As Integer = 0, h As Integer = 0
            For r As Integer = s.RowCount - 1 To Math.Max(0, s.FrozenRowCount) Step -1
                h += s.RowAxis.ShownSize(r)
                If h > height Then Exit For
                n += 1
            Next
            Return Math.Max(1, n)
        End Function

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            UpdateScrollBars()
            If editor IsNot Nothing Then PlaceEditor()
            Invalidate()
        End Sub

        ''' <summary>Columns in screen order: the frozen ones then from LeftColumn, with their x positions.</summary>
        Private Iterator Function VisibleColumns(s As SheetView, cr As Rectangle) As IEnumerable(Of Tuple(Of Integer, Integer, Integer))
            Dim x As Integer = cr.Left
            Dim frozenC As Integer = Math.Min(s.FrozenColumnCount, s.ColumnCount)
            For c As Integer = 0 To frozenC - 1
                Dim w = s.ColAxis.ShownSize(c)
                If w > 0 Then Yield Tuple.Create(c, x, w)
                x += w
            Next
            For c As Integer = Math.Max(frozenC, s.LeftColumn) To s.ColumnCount - 1
                If x >= cr.Right Then Exit For
                Dim w = s.ColAxis.ShownSize(c)
                If w > 0 Then Yield Tuple.Create(c, x, w)
                x += w
            Next
        End Function

        Private Iterator Function VisibleRows(s As SheetView, cr As Rectangle) As IEnumerable(Of Tuple(Of Integer, Integer, Integer))
            Dim y As Integer = cr.Top
            Dim frozenR As Integer = Math.Min(s.FrozenRowCount, s.RowCount)
            For r As Integer = 0 To frozenR - 1
                Dim h = s.RowAxis.ShownSize(r)
                If h > 0 Then Yield Tuple.Create(r, y, h)
                y += h
            Next
            For r As Integer = Math.Max(frozenR, s.TopRow) To s.RowCount - 1
                If y >= cr.Bottom Then Exit For
                Dim h = s.RowAxis.ShownSize(r)
                If h > 0 Then Yield Tuple.Create(r, y, h)
                y += h
            Next
        End Function

        ''' <summary>Screen rectangle of a data cell (Empty when scrolled out of view).</summary>
        Private Function CellBounds(s As SheetView, row As Integer, col As Integer) As Rectangle
            Dim cr = CellsRect()
            Dim cx = VisibleColumns(s, cr).FirstOrDefault(Function(t) t.Item1 = col)
            Dim ry = VisibleRows(s, cr).FirstOrDefault(Function(t) t.Item1 = row)
            If cx Is Nothing OrElse ry Is Nothing Then Return Rectangle.Empty
            Dim w As Integer = cx.Item3, h As Integer = ry.Item3
            Dim sp = s.AnchoredSpan(SheetArea.Cells, row, col)
            If sp IsNot Nothing Then
                w = 0 : h = 0
                For c As Integer = col To Math.Min(s.ColumnCount - 1, col + sp.ColumnCount - 1)
                    w += s.ColAxis.ShownSize(c)
                Next
                For r As Integer = row To Math.Min(s.RowCount - 1, row + sp.RowCount - 1)
                    h += s.RowAxis.ShownSize(r)
                Next
            End If
            Return New Rectangle(cx.Item2, ry.Item2, w, h)
        End Function

        Private Enum HitPart
            None
            Cell
            ColumnHeader
            RowHeader
            Corner
            Footer
            Tab
        End Enum

        Private Function HitTest(p As Point, ByRef row As Integer, ByRef col As Integer) As HitPart
            EnsureLayout()
            row = -1 : col = -1
            Dim s = Sheet
            If s Is Nothing Then Return HitPart.None
            Dim inn = Inner
            Dim cr = CellsRect()
            Dim tabH = TabStripHeight()
            If tabH > 0 AndAlso p.Y >= inn.Bottom - tabH AndAlso p.X < If(hbar.Visible, hbar.Left, inn.Right) Then
                Dim i = TabAt(p)
                If i >= 0 Then row = i : Return HitPart.Tab
                Return HitPart.None
            End If
            Dim rhw = RowHeaderWidth(), chh = ColumnHeaderHeight()
            ' column
            If p.X >= cr.Left AndAlso p.X < cr.Right Then
                For Each t In VisibleColumns(s, cr)
                    If p.X >= t.Item2 AndAlso p.X < t.Item2 + t.Item3 Then col = t.Item1 : Exit For
                Next
            ElseIf p.X >= inn.Left AndAlso p.X < cr.Left Then
                Dim x As Integer = inn.Left
                For c As Integer = 0 To s.RowHeaderColAxis.Count - 1
                    Dim w = s.RowHeaderColAxis.ShownSize(c)
                    If p.X >= x AndAlso p.X < x + w Then col = c : Exit For
                    x += w
                Next
            End If
            If p.Y >= cr.Top AndAlso p.Y < cr.Bottom Then
                For Each t In VisibleRows(s, cr)
                    If p.Y >= t.Item2 AndAlso p.Y < t.Item2 + t.Item3 Then row = t.Item1 : Exit For
                Next
                If p.X < cr.Left Then Return If(row >= 0, HitPart.RowHeader, HitPart.None)
                If row < 0 OrElse col < 0 Then Return HitPart.None
                Dim sp = s.SpanAt(SheetArea.Cells, row, col)
                If sp IsNot Nothing Then row = sp.Row : col = sp.Column
                Return HitPart.Cell
            ElseIf p.Y >= inn.Top AndAlso p.Y < cr.Top Then
                Dim y As Integer = inn.Top
                For r As Integer = 0 To s.HeaderRowAxis.Count - 1
                    Dim h = s.HeaderRowAxis.ShownSize(r)
                    If p.Y >= y AndAlso p.Y < y + h Then row = r : Exit For
                    y += h
                Next
                If p.X < cr.Left Then Return HitPart.Corner
                If col < 0 Then Return HitPart.None
                Dim sp = s.SpanAt(SheetArea.ColumnHeader, row, col)
                If sp IsNot Nothing Then row = sp.Row : col = sp.Column
                Return HitPart.ColumnHeader
            ElseIf FooterHeight() > 0 AndAlso p.Y >= cr.Bottom AndAlso p.Y < cr.Bottom + FooterHeight() Then
                Dim y As Integer = cr.Bottom
                For r As Integer = 0 To s.FooterRowAxis.Count - 1
                    Dim h = s.FooterRowAxis.ShownSize(r)
                    If p.Y >= y AndAlso p.Y < y + h Then row = r : Exit For
                    y += h
                Next
                Return If(col >= 0, HitPart.Footer, HitPart.None)
            End If
            Return HitPart.None
        End Function
#End Region

#Region "Scrolling"
        Private Sub ScrollTo(top As Integer, left As Integer)
            Dim s = Sheet
            If s Is Nothing Then Return
            EnsureLayout()
            EndEdit(True)
            If top >= 0 AndAlso top <> s.TopRow Then
                Dim old = s.TopRow
                s.TopRow = Math.Max(0, Math.Min(top, Math.Max(0, s.RowCount - 1)))
                UpdateScrollBars()
                Invalidate()
                ' The viewport index in the event is always 0, because this stub keeps one
                ' viewport; the real control reports the viewport that scrolled.
                If s.TopRow <> old Then RaiseEvent TopChange(Me, New TopChangeEventArgs(0, old, s.TopRow))
            End If
            If left >= 0 AndAlso left <> s.LeftColumn Then
                Dim old = s.LeftColumn
                s.LeftColumn = Math.Max(0, Math.Min(left, Math.Max(0, s.ColumnCount - 1)))
                UpdateScrollBars()
                Invalidate()
            End If
        End Sub

        ''' <summary>
        ''' Every viewport overload here and below ignores its viewport indices and scrolls the
        ''' single view. The real control scrolls only the named viewport.
        ''' </summary>
        Public Sub SetViewportTopRow(rowViewportIndex As Integer, row As Integer)
            ScrollTo(Math.Max(0, row), -1)
        End Sub

        Public Sub SetViewportTopRow(rowViewportIndex As Integer, columnViewportIndex As Integer, row As Integer)
            ScrollTo(Math.Max(0, row), -1)
        End Sub

        Public Sub SetViewportLeftColumn(columnViewportIndex As Integer, column As Integer)
            ScrollTo(-1, Math.Max(0, column))
        End Sub

        Public Sub SetViewportLeftColumn(rowViewportIndex As Integer, columnViewportIndex As Integer, column As Integer)
            ScrollTo(-1, Math.Max(0, column))
        End Sub

        ''' <summary>
        ''' The viewport index is ignored and the sheet's own top row is returned; the real control
        ''' answers for the viewport asked for.
        ''' </summary>
        Public Function GetViewportTopRow(rowViewportIndex As Integer) As Integer
            Return If(Sheet Is Nothing, 0, Sheet.TopRow)
        End Function


        Public Function GetViewportBottomRow(rowViewportIndex As Integer) As Integer
            Dim s = Sheet
            If s Is Nothing Then Return 0
            Dim last = VisibleRows(s, CellsRect()).LastOrDefault()
            Return If(last Is Nothing, s.TopRow, last.Item1)
        End Function

        ''' <summary>Only one viewport is kept; the call is accepted.</summary>
        Public Sub SetActiveViewport(sheetIndex As Integer, rowViewportIndex As Integer, columnViewportIndex As Integer)
        End Sub

        Public Sub ShowCell(rowViewportIndex As Integer, columnViewportIndex As Integer, row As Integer, column As Integer, verticalPosition As VerticalPosition, horizontalPosition As HorizontalPosition)
            Dim s = Sheet
            If s Is Nothing OrElse row < 0 Then Return
            Dim cr = CellsRect()
            Dim top As Integer = s.TopRow
            Dim fits As Integer = RowsFitting(s, top, cr.Height)
            Select Case verticalPosition
                Case VerticalPosition.Top : top = row
                Case VerticalPosition.Center : top = row - RowsFitting(s, Math.Max(0, row - 1), cr.Height) \ 2
                Case VerticalPosition.Bottom : top = row - fits + 1
                Case Else
                    If row < top Then top = row Else If row >= top + fits Then top = row - fits + 1
            End Select
            Dim left As Integer = s.LeftColumn
            If column >= 0 Then
                Select Case horizontalPosition
                    Case HorizontalPosition.Left : left = column
                    Case HorizontalPosition.Nearest, HorizontalPosition.Center, HorizontalPosition.Right
                        If column < left Then left = column
                        Dim lastVisible = VisibleColumns(s, cr).LastOrDefault()
                        If lastVisible IsNot Nothing AndAlso column > lastVisible.Item1 Then left = Math.Max(0, left + column - lastVisible.Item1)
                End Select
            End If
            ScrollTo(Math.Max(0, top), Math.Max(0, left))
        End Sub

        Public Sub ShowActiveCell(verticalPosition As VerticalPosition, horizontalPosition As HorizontalPosition)
            Dim s = Sheet
            If s Is Nothing Then Return
            ShowCell(0, 0, s.ActiveRowIndex, s.ActiveColumnIndex, verticalPosition, horizontalPosition)
        End Sub

        Public Sub ShowRow(rowViewportIndex As Integer, row As Integer, verticalPosition As VerticalPosition)
            ShowCell(rowViewportIndex, 0, row, -1, verticalPosition, HorizontalPosition.Nearest)
        End Sub

        ''' <summary>The cell under a point of the control (row -1/column -1 when outside the cells).</summary>
        Public Function GetCellFromPixel(rowViewportIndex As Integer, columnViewportIndex As Integer, x As Integer, y As Integer) As CellRange
            Dim r As Integer, c As Integer
            Dim part = HitTest(New Point(x, y), r, c)
            If part <> HitPart.Cell Then
                If part = HitPart.ColumnHeader Then Return New CellRange(-1, c, 1, 1)
                If part = HitPart.RowHeader Then Return New CellRange(r, -1, 1, 1)
                Return New CellRange(-1, -1, 0, 0)
            End If
            Return New CellRange(r, c, 1, 1)
        End Function

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Dim s = Sheet
            If s Is Nothing Then Return
            Dim lines As Integer = Math.Max(1, SystemInformation.MouseWheelScrollLines)
            Dim nt As Integer = s.TopRow - Math.Sign(e.Delta) * lines
            Dim maxTop As Integer = Math.Max(s.FrozenRowCount, s.RowCount - LastPageRows(s, CellsRect().Height))
            ScrollTo(Math.Max(Math.Min(s.FrozenRowCount, s.RowCount), Math.Min(nt, maxTop)), -1)
        End Sub
#End Region

#Region "Painting"
        Private Function HeaderBack(s As SheetView, area As SheetArea, r As Integer, c As Integer) As Color
            Dim bc = s.EffectiveBackColor(area, r, c)
            Return If(bc.IsEmpty, SystemColors.Control, bc)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            paintPending = False
            EnsureLayout()
            Dim g = e.Graphics
            Dim inn = Inner
            Using bb As New SolidBrush(BackColor)
                g.FillRectangle(bb, ClientRectangle)
            End Using
            If _borderStyle = BorderStyle.Fixed3D Then
                ControlPaint.DrawBorder3D(g, ClientRectangle, Border3DStyle.Sunken)
            ElseIf _borderStyle = BorderStyle.FixedSingle Then
                ControlPaint.DrawBorder(g, ClientRectangle, Color.Gray, ButtonBorderStyle.Solid)
            End If
            Dim s = Sheet
            If s Is Nothing Then Return
            Dim cr = CellsRect()
            Dim gray As Color = If(s.GrayAreaBackColor.IsEmpty, SystemColors.ControlDark, s.GrayAreaBackColor)
            Using gb As New SolidBrush(gray)
                g.FillRectangle(gb, New Rectangle(inn.Left, inn.Top, inn.Width - If(vbar.Visible, vbar.Width, 0), inn.Height - Math.Max(If(hbar.Visible, hbar.Height, 0), TabStripHeight())))
            End Using
            Dim cols = VisibleColumns(s, cr).ToList()
            Dim rows = VisibleRows(s, cr).ToList()
            PaintCells(g, s, cr, cols, rows)
            PaintColumnHeader(g, s, inn, cr, cols)
            PaintRowHeader(g, s, inn, cr, rows)
            PaintFooter(g, s, cr, cols)
            If RowHeaderWidth() > 0 AndAlso ColumnHeaderHeight() > 0 Then
                Dim corner As New Rectangle(inn.Left, inn.Top, RowHeaderWidth(), ColumnHeaderHeight())
                Using b As New SolidBrush(If(s.SheetCornerStyle IsNot Nothing AndAlso Not s.SheetCornerStyle.BackColor.IsEmpty, s.SheetCornerStyle.BackColor, SystemColors.Control))
                    g.FillRectangle(b, corner)
                End Using
                g.DrawRectangle(SystemPens.ControlDark, corner.Left, corner.Top, corner.Width - 1, corner.Height - 1)
            End If
            If TabStripShown() Then PaintTabs(g, inn)
        End Sub

        Private Sub PaintCells(g As Graphics, s As SheetView, cr As Rectangle, cols As List(Of Tuple(Of Integer, Integer, Integer)), rows As List(Of Tuple(Of Integer, Integer, Integer)))
            Dim state = g.Save()
            g.SetClip(cr)
            Dim lastX As Integer = If(cols.Count = 0, cr.Left, cols.Last().Item2 + cols.Last().Item3)
            Dim lastY As Integer = If(rows.Count = 0, cr.Top, rows.Last().Item2 + rows.Last().Item3)
            Dim baseBack As Color = If(s.DefaultStyle IsNot Nothing AndAlso Not s.DefaultStyle.BackColor.IsEmpty, s.DefaultStyle.BackColor, Color.White)
            Using b As New SolidBrush(baseBack)
                g.FillRectangle(b, cr.Left, cr.Top, Math.Min(cr.Width, lastX - cr.Left), Math.Min(cr.Height, lastY - cr.Top))
            End Using
            Dim vLine = s.VerticalGridLine, hLine = s.HorizontalGridLine
            Dim drawn As New HashSet(Of Long)
            Dim ctlFont As Font = Font
            Dim focusedCell As Boolean = True
            For Each rt In rows
                For Each ct In cols
                    Dim r As Integer = rt.Item1, c As Integer = ct.Item1
                    Dim rect As New Rectangle(ct.Item2, rt.Item2, ct.Item3, rt.Item3)
                    Dim sp = s.SpanAt(SheetArea.Cells, r, c)
                    If sp IsNot Nothing Then
                        Dim key As Long = CLng(sp.Row) << 32 Or CUInt(sp.Column)
                        If drawn.Contains(key) Then Continue For
                        drawn.Add(key)
                        r = sp.Row : c = sp.Column
                        Dim b2 = CellBounds(s, r, c)
                        If b2.IsEmpty Then
                            ' anchor scrolled away: draw the span from this visible part
                            Dim w As Integer = 0, h As Integer = 0
                            For cc As Integer = ct.Item1 To Math.Min(s.ColumnCount - 1, sp.Column + sp.ColumnCount - 1)
                                w += s.ColAxis.ShownSize(cc)
                            Next
                            For rr As Integer = rt.Item1 To Math.Min(s.RowCount - 1, sp.Row + sp.RowCount - 1)
                                h += s.RowAxis.ShownSize(rr)
                            Next
                            rect = New Rectangle(ct.Item2, rt.Item2, w, h)
                        Else
                            rect = b2
                        End If
                    End If
                    PaintOneCell(g, s, r, c, rect, ctlFont, vLine, hLine)
                Next
            Next
            ' active cell frame
            If s.ActiveRowIndex >= 0 AndAlso s.ActiveColumnIndex >= 0 AndAlso s.OperationMode <> OperationMode.ReadOnly Then
                Dim ar = CellBounds(s, s.ActiveRowIndex, s.ActiveColumnIndex)
                If Not ar.IsEmpty AndAlso s.OperationMode = OperationMode.Normal Then
                    Using p As New Pen(Color.FromArgb(33, 115, 70), 2)
                        g.DrawRectangle(p, ar.Left + 1, ar.Top + 1, ar.Width - 2, ar.Height - 2)
                    End Using
                End If
            End If
            g.Restore(state)
        End Sub

        Private Sub PaintOneCell(g As Graphics, s As SheetView, r As Integer, c As Integer, rect As Rectangle, ctlFont As Font, vLine As GridLine, hLine As GridLine)
            Dim back = s.EffectiveBackColor(SheetArea.Cells, r, c)
            If Not back.IsEmpty Then
                Using b As New SolidBrush(back)
                    g.FillRectangle(b, rect)
                End Using
            End If
            Dim selected As Boolean = s.IsSelected(r, c) OrElse (s.OperationMode = OperationMode.RowMode AndAlso r = s.ActiveRowIndex) OrElse
                                      ((s.OperationMode = OperationMode.SingleSelect OrElse s.OperationMode = OperationMode.ExtendedSelect OrElse s.OperationMode = OperationMode.MultiSelect) AndAlso r = s.ActiveRowIndex AndAlso s.Selections.Count = 0)
            If selected Then
                Using b As New SolidBrush(s.SelectionBackColor)
                    g.FillRectangle(b, rect)
                End Using
            End If
            If vLine IsNot Nothing AndAlso vLine.Type <> GridLineType.None Then
                Using p As New Pen(vLine.Color)
                    g.DrawLine(p, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1)
                End Using
            End If
            If hLine IsNot Nothing AndAlso hLine.Type <> GridLineType.None Then
                Using p As New Pen(hLine.Color)
                    g.DrawLine(p, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
                End Using
            End If
            Dim border = s.EffectiveBorder(SheetArea.Cells, r, c)
            If border IsNot Nothing Then border.Paint(g, rect)
            If editor IsNot Nothing AndAlso r = editRow AndAlso c = editCol Then Return
            Dim ct = s.FormatterOf(SheetArea.Cells, r, c)
            Dim fore = s.EffectiveForeColor(SheetArea.Cells, r, c)
            If fore.IsEmpty Then fore = SystemColors.WindowText
            Dim f = If(s.EffectiveFont(SheetArea.Cells, r, c), ctlFont)
            Dim indent As Integer = s.EffectiveTextIndent(SheetArea.Cells, r, c)
            Dim textRect As Rectangle = If(indent > 0, New Rectangle(rect.Left + indent, rect.Top, Math.Max(0, rect.Width - indent), rect.Height), rect)
            Dim bct = TryCast(ct, BaseCellType)
            Dim isActive As Boolean = r = s.ActiveRowIndex AndAlso c = s.ActiveColumnIndex
            If bct IsNot Nothing Then
                bct.PaintCell(g, textRect, s.ValueAt(SheetArea.Cells, r, c), s.TextAt(SheetArea.Cells, r, c), fore, f, s.EffectiveHAlign(SheetArea.Cells, r, c), s.EffectiveVAlign(SheetArea.Cells, r, c), isActive)
            Else
                BaseCellType.DrawText(g, textRect, s.TextAt(SheetArea.Cells, r, c), fore, f, s.EffectiveHAlign(SheetArea.Cells, r, c), s.EffectiveVAlign(SheetArea.Cells, r, c), False, False)
            End If
            Dim cd = s.CellAt(SheetArea.Cells, r, c, False)
            If cd IsNot Nothing AndAlso Not String.IsNullOrEmpty(cd.Note) Then
                Dim nc As Color = If(s.DefaultStyle IsNot Nothing AndAlso Not s.DefaultStyle.NoteIndicatorColor.IsEmpty, s.DefaultStyle.NoteIndicatorColor, Color.Red)
                Using b As New SolidBrush(nc)
                    g.FillPolygon(b, {New Point(rect.Right - 6, rect.Top), New Point(rect.Right - 1, rect.Top), New Point(rect.Right - 1, rect.Top + 5)})
                End Using
            End If
        End Sub

        Private Sub PaintHeaderCell(g As Graphics, s As SheetView, area As SheetArea, r As Integer, c As Integer, rect As Rectangle, text As String, highlight As Boolean)
            Dim back = HeaderBack(s, area, r, c)
            If highlight Then back = ControlPaint.Dark(back, 0.05F)
            Using b As New SolidBrush(back)
                g.FillRectangle(b, rect)
            End Using
            g.DrawRectangle(SystemPens.ControlDark, rect.Left, rect.Top, rect.Width - 1, rect.Height - 1)
            Dim fore = s.EffectiveForeColor(area, r, c)
            Dim f = If(s.EffectiveFont(area, r, c), Font)
            Dim ct = s.EffectiveCellType(area, r, c)
            If TypeOf ct Is CheckBoxCellType OrElse TypeOf ct Is ButtonCellType OrElse TypeOf ct Is ImageCellType Then
                CType(ct, BaseCellType).PaintCell(g, rect, s.ValueAt(area, r, c), text, If(fore.IsEmpty, SystemColors.ControlText, fore), f, s.EffectiveHAlign(area, r, c), s.EffectiveVAlign(area, r, c), False)
            Else
                BaseCellType.DrawText(g, rect, text, If(fore.IsEmpty, SystemColors.ControlText, fore), f, s.EffectiveHAlign(area, r, c), s.EffectiveVAlign(area, r, c), True, False)
            End If
        End Sub

        Private Sub PaintColumnHeader(g As Graphics, s As SheetView, inn As Rectangle, cr As Rectangle, cols As List(Of Tuple(Of Integer, Integer, Integer)))
            If Not s.ColumnHeader.Visible Then Return
            Dim state = g.Save()
            g.SetClip(New Rectangle(cr.Left, inn.Top, cr.Width, cr.Top - inn.Top))
            Dim y As Integer = inn.Top
            Dim drawn As New HashSet(Of Long)
            For r As Integer = 0 To s.HeaderRowAxis.Count - 1
                Dim h = s.HeaderRowAxis.ShownSize(r)
                If h = 0 Then Continue For
                For Each ct In cols
                    Dim c = ct.Item1
                    Dim rect As New Rectangle(ct.Item2, y, ct.Item3, h)
                    Dim rr As Integer = r, cc As Integer = c
                    Dim sp = s.SpanAt(SheetArea.ColumnHeader, r, c)
                    If sp IsNot Nothing Then
                        Dim key As Long = CLng(sp.Row) << 32 Or CUInt(sp.Column)
                        If drawn.Contains(key) Then Continue For
                        drawn.Add(key)
                        rr = sp.Row : cc = sp.Column
                        Dim x0 As Integer = ct.Item2
                        For k As Integer = sp.Column To c - 1
                            x0 -= s.ColAxis.ShownSize(k)
                        Next
                        Dim y0 As Integer = y
                        For k As Integer = sp.Row To r - 1
                            y0 -= s.HeaderRowAxis.ShownSize(k)
                        Next
                        Dim w As Integer = 0, hh As Integer = 0
                        For k As Integer = sp.Column To Math.Min(s.ColumnCount - 1, sp.Column + sp.ColumnCount - 1)
                            w += s.ColAxis.ShownSize(k)
                        Next
                        For k As Integer = sp.Row To Math.Min(s.HeaderRowAxis.Count - 1, sp.Row + sp.RowCount - 1)
                            hh += s.HeaderRowAxis.ShownSize(k)
                        Next
                        rect = New Rectangle(x0, y0, w, hh)
                    End If
                    PaintHeaderCell(g, s, SheetArea.ColumnHeader, rr, cc, rect, s.ColumnHeaderText(rr, cc), cc = s.ActiveColumnIndex)
                Next
                y += h
            Next
            g.Restore(state)
        End Sub

        Private Sub PaintRowHeader(g As Graphics, s As SheetView, inn As Rectangle, cr As Rectangle, rows As List(Of Tuple(Of Integer, Integer, Integer)))
            If Not s.RowHeader.Visible Then Return
            Dim state = g.Save()
            g.SetClip(New Rectangle(inn.Left, cr.Top, cr.Left - inn.Left, cr.Height))
            For Each rt In rows
                Dim x As Integer = inn.Left
                For c As Integer = 0 To s.RowHeaderColAxis.Count - 1
                    Dim w = s.RowHeaderColAxis.ShownSize(c)
                    If w = 0 Then Continue For
                    PaintHeaderCell(g, s, SheetArea.RowHeader, rt.Item1, c, New Rectangle(x, rt.Item2, w, rt.Item3), s.RowHeaderText(rt.Item1, c), rt.Item1 = s.ActiveRowIndex)
                    x += w
                Next
            Next
            g.Restore(state)
        End Sub

        Private Sub PaintFooter(g As Graphics, s As SheetView, cr As Rectangle, cols As List(Of Tuple(Of Integer, Integer, Integer)))
            If FooterHeight() = 0 Then Return
            Dim state = g.Save()
            g.SetClip(New Rectangle(cr.Left, cr.Bottom, cr.Width, FooterHeight()))
            Dim y As Integer = cr.Bottom
            For r As Integer = 0 To s.FooterRowAxis.Count - 1
                Dim h = s.FooterRowAxis.ShownSize(r)
                For Each ct In cols
                    PaintHeaderCell(g, s, SheetArea.ColumnFooter, r, ct.Item1, New Rectangle(ct.Item2, y, ct.Item3, h), s.TextAt(SheetArea.ColumnFooter, r, ct.Item1), False)
                Next
                y += h
            Next
            g.Restore(state)
        End Sub

        Private Function TabRects(inn As Rectangle) As List(Of Tuple(Of Integer, Rectangle))
            Dim res As New List(Of Tuple(Of Integer, Rectangle))
            Dim x As Integer = inn.Left + 2
            Dim y As Integer = inn.Bottom - TabStripHeight()
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                For i As Integer = 0 To _sheets.Count - 1
                    If Not _sheets(i).Visible Then Continue For
                    Dim w As Integer = TextRenderer.MeasureText(g, If(_sheets(i).SheetName, ""), Font).Width + 16
                    res.Add(Tuple.Create(i, New Rectangle(x, y, w, TabStripHeight() - 1)))
                    x += w
                Next
            End Using
            Return res
        End Function

        Private Function TabAt(p As Point) As Integer
            For Each t In TabRects(Inner)
                If t.Item2.Contains(p) Then Return t.Item1
            Next
            Return -1
        End Function

        Private Sub PaintTabs(g As Graphics, inn As Rectangle)
            Dim strip As New Rectangle(inn.Left, inn.Bottom - TabStripHeight(), If(hbar.Visible, hbar.Left - inn.Left, inn.Width), TabStripHeight())
            g.FillRectangle(SystemBrushes.Control, strip)
            For Each t In TabRects(inn)
                Dim active As Boolean = t.Item1 = ActiveSheetIndex
                g.FillRectangle(If(active, Brushes.White, SystemBrushes.ControlLight), t.Item2)
                g.DrawRectangle(SystemPens.ControlDark, t.Item2)
                TextRenderer.DrawText(g, _sheets(t.Item1).SheetName, If(active, New Font(Font, FontStyle.Bold), Font), t.Item2, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
            Next
        End Sub
#End Region

#Region "Mouse"
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If Not Focused Then Focus()
            MyBase.OnMouseDown(e)
            Dim s = Sheet
            If s Is Nothing Then Return
            Dim r As Integer, c As Integer
            Dim part = HitTest(e.Location, r, c)
            ' column resize
            If part = HitPart.ColumnHeader AndAlso e.Button = MouseButtons.Left Then
                Dim rc = ColumnEdgeAt(e.Location)
                If rc >= 0 Then
                    resizeCol = rc : resizeStart = e.X : resizeOrig = s.ColAxis.Size(rc)
                    Return
                End If
            End If
            Select Case part
                Case HitPart.Tab
                    Dim a As New SheetTabClickEventArgs(r)
                    RaiseEvent SheetTabClick(Me, a)
                    If Not a.Cancel Then ActiveSheetIndex = r
                Case HitPart.ColumnHeader, HitPart.Corner
                    EndEdit(True)
                    Dim a As New CellClickEventArgs(GetRootWorkbook(), r, c, e.X, e.Y, e.Button, True, False)
                    RaiseEvent CellClick(Me, a)
                    If Not a.Cancel AndAlso part = HitPart.ColumnHeader AndAlso e.Button = MouseButtons.Left AndAlso s.OperationMode = OperationMode.Normal Then
                        s.Selections.Clear()
                        s.Selections.Add(New CellRange(-1, c, -1, 1))
                        RaiseSelectionChanged(s)
                        Invalidate()
                    End If
                Case HitPart.RowHeader
                    EndEdit(True)
                    Dim a As New CellClickEventArgs(GetRootWorkbook(), r, c, e.X, e.Y, e.Button, False, True)
                    RaiseEvent CellClick(Me, a)
                    If Not a.Cancel AndAlso e.Button = MouseButtons.Left Then
                        MoveActive(r, If(s.ActiveColumnIndex < 0, 0, s.ActiveColumnIndex), False)
                        s.Selections.Clear()
                        s.Selections.Add(New CellRange(r, -1, 1, -1))
                        RaiseSelectionChanged(s)
                        Invalidate()
                    End If
                Case HitPart.Cell
                    Dim wasActive As Boolean = r = s.ActiveRowIndex AndAlso c = s.ActiveColumnIndex
                    Dim a As New CellClickEventArgs(GetRootWorkbook(), r, c, e.X, e.Y, e.Button, False, False)
                    RaiseEvent CellClick(Me, a)
                    If a.Cancel Then Return
                    If Sheet IsNot s Then Return
                    If r >= s.RowCount OrElse c >= s.ColumnCount Then Return
                    ' only the left button moves the active cell (a right click leaves it to the handlers)
                    If e.Button <> MouseButtons.Left Then Return
                    Dim anchorRow As Integer = s.ActiveRowIndex
                    If Not MoveActive(r, c, True) Then Return
                    UpdateSelectionOnClick(s, r, c, anchorRow)
                    dragFrom = Tuple.Create(r, c)
                    ClickCellType(s, r, c, wasActive)
                Case HitPart.Footer
                    EndEdit(True)
            End Select
        End Sub

        Private Function ColumnEdgeAt(p As Point) As Integer
            Dim s = Sheet
            For Each t In VisibleColumns(s, CellsRect())
                Dim edge As Integer = t.Item2 + t.Item3
                If Math.Abs(p.X - edge) <= 2 Then
                    Dim ax = s.ColAxis.Item(t.Item1, False)
                    If ax Is Nothing OrElse ax.Resizable Then Return t.Item1
                End If
            Next
            Return -1
        End Function

        Private Sub UpdateSelectionOnClick(s As SheetView, r As Integer, c As Integer, anchorRow As Integer)
            Dim rowWise As Boolean = s.OperationMode = OperationMode.RowMode OrElse s.OperationMode = OperationMode.SingleSelect OrElse s.OperationMode = OperationMode.ExtendedSelect OrElse s.OperationMode = OperationMode.MultiSelect OrElse s.SelectionUnit = SelectionUnit.Row
            Dim ctrl As Boolean = (ModifierKeys And Keys.Control) <> 0
            Dim shift As Boolean = (ModifierKeys And Keys.Shift) <> 0
            Dim multi As Boolean = s.OperationMode = OperationMode.ExtendedSelect OrElse s.OperationMode = OperationMode.MultiSelect OrElse (s.OperationMode = OperationMode.Normal AndAlso s.SelectionPolicy = SelectionPolicy.MultiRange)
            If Not (ctrl AndAlso multi) AndAlso Not (shift AndAlso multi) Then s.Selections.Clear()
            If rowWise Then
                If shift AndAlso multi AndAlso anchorRow >= 0 Then
                    Dim a As Integer = Math.Min(anchorRow, r), b As Integer = Math.Max(anchorRow, r)
                    s.Selections.Clear()
                    s.Selections.Add(New CellRange(a, -1, b - a + 1, -1))
                ElseIf ctrl AndAlso multi AndAlso s.IsSelected(r, 0) Then
                    s.Selections.RemoveAll(Function(x) x.Row = r AndAlso x.RowCount = 1)
                Else
                    s.Selections.Add(New CellRange(r, -1, 1, -1))
                End If
            ElseIf ctrl AndAlso multi Then
                s.Selections.Add(New CellRange(r, c, 1, 1))
            End If
            RaiseSelectionChanged(s)
            Invalidate()
        End Sub

        Private Sub RaiseSelectionChanged(s As SheetView)
            Dim rng = If(s.Selections.Count > 0, s.Selections.Last(), New CellRange(s.ActiveRowIndex, s.ActiveColumnIndex, 1, 1))
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(GetRootWorkbook(), rng))
        End Sub

        Private Function CellEditable(s As SheetView, r As Integer, c As Integer) As Boolean
            If Not Enabled Then Return False
            If s.OperationMode = OperationMode.ReadOnly OrElse s.OperationMode = OperationMode.SingleSelect OrElse s.OperationMode = OperationMode.MultiSelect OrElse s.OperationMode = OperationMode.ExtendedSelect Then Return False
            If s.Protect AndAlso s.EffectiveLocked(SheetArea.Cells, r, c) Then Return False
            Return True
        End Function

        ''' <summary>What a check box, button, combo box or colour cell does on a click.</summary>
        Private Sub ClickCellType(s As SheetView, r As Integer, c As Integer, wasActive As Boolean)
            Dim ct = TryCast(s.EffectiveCellType(SheetArea.Cells, r, c), BaseCellType)
            If ct Is Nothing Then Return
            If ct.ActsOnClick Then
                If Not CellEditable(s, r, c) Then Return
                Dim before = s.ValueAt(SheetArea.Cells, r, c)
                Dim after = ct.OnClick(before)
                If Not Object.Equals(before, after) Then
                    s.SetValueAt(SheetArea.Cells, r, c, after)
                End If
                RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(GetRootWorkbook(), Nothing, r, c))
                If Not Object.Equals(before, after) Then RaiseEvent Change(Me, New ChangeEventArgs(GetRootWorkbook(), r, c))
                Invalidate()
            ElseIf TypeOf ct Is ComboBoxCellType Then
                If CellEditable(s, r, c) Then BeginEdit(r, c, Nothing)
            ElseIf EditModePermanent AndAlso CellEditable(s, r, c) Then
                BeginEdit(r, c, Nothing)
            End If
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim s = Sheet
            If s Is Nothing Then Return
            Dim r As Integer, c As Integer
            Dim part = HitTest(e.Location, r, c)
            Select Case part
                Case HitPart.Tab
                    RaiseEvent SheetTabDoubleClick(Me, New SheetTabDoubleClickEventArgs(r))
                Case HitPart.ColumnHeader, HitPart.Corner
                    If ColumnEdgeAt(e.Location) >= 0 Then Return
                    RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(GetRootWorkbook(), r, c, e.X, e.Y, e.Button, True, False))
                Case HitPart.RowHeader
                    RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(GetRootWorkbook(), r, c, e.X, e.Y, e.Button, False, True))
                Case HitPart.Cell
                    Dim a As New CellClickEventArgs(GetRootWorkbook(), r, c, e.X, e.Y, e.Button, False, False)
                    RaiseEvent CellDoubleClick(Me, a)
                    If a.Cancel OrElse Sheet IsNot s OrElse editor IsNot Nothing Then Return
                    If r >= s.RowCount OrElse c >= s.ColumnCount Then Return
                    Dim ct = TryCast(s.FormatterOf(SheetArea.Cells, r, c), BaseCellType)
                    If ct IsNot Nothing AndAlso Not ct.ActsOnClick AndAlso e.Button = MouseButtons.Left AndAlso CellEditable(s, r, c) AndAlso r = s.ActiveRowIndex AndAlso c = s.ActiveColumnIndex Then
                        BeginEdit(r, c, Nothing)
                    End If
            End Select
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim s = Sheet
            If s Is Nothing Then Return
            If resizeCol >= 0 Then
                s.ColAxis.Item(resizeCol, True).Size = Math.Max(2, resizeOrig + e.X - resizeStart)
                UpdateScrollBars() : Invalidate()
                Return
            End If
            Dim r As Integer, c As Integer
            Dim part = HitTest(e.Location, r, c)
            Cursor = If(part = HitPart.ColumnHeader AndAlso ColumnEdgeAt(e.Location) >= 0, Cursors.VSplit, Cursors.Default)
            If e.Button = MouseButtons.Left AndAlso dragFrom IsNot Nothing AndAlso part = HitPart.Cell AndAlso editor Is Nothing Then
                Dim multi As Boolean = s.OperationMode = OperationMode.Normal OrElse s.OperationMode = OperationMode.ExtendedSelect OrElse s.OperationMode = OperationMode.MultiSelect
                If multi AndAlso (r <> dragFrom.Item1 OrElse c <> dragFrom.Item2) AndAlso s.SelectionPolicy <> SelectionPolicy.Single Then
                    s.Selections.Clear()
                    Dim rowWise As Boolean = s.OperationMode <> OperationMode.Normal OrElse s.SelectionUnit = SelectionUnit.Row
                    If rowWise Then
                        s.Selections.Add(New CellRange(Math.Min(r, dragFrom.Item1), -1, Math.Abs(r - dragFrom.Item1) + 1, -1))
                    Else
                        s.Selections.Add(New CellRange(Math.Min(r, dragFrom.Item1), Math.Min(c, dragFrom.Item2), Math.Abs(r - dragFrom.Item1) + 1, Math.Abs(c - dragFrom.Item2) + 1))
                    End If
                    Invalidate()
                End If
            End If
            Dim cellKey = Tuple.Create(If(part = HitPart.ColumnHeader, SheetArea.ColumnHeader, If(part = HitPart.RowHeader, SheetArea.RowHeader, SheetArea.Cells)), r, c)
            If _textTipPolicy <> TextTipPolicy.Off AndAlso (part = HitPart.Cell OrElse part = HitPart.ColumnHeader OrElse part = HitPart.RowHeader) Then
                If tipCell Is Nothing OrElse Not tipCell.Equals(cellKey) Then
                    tip.Hide(Me)
                    tipCell = cellKey
                    lastMouse = e.Location
                    tipTimer.Stop() : tipTimer.Start()
                End If
            ElseIf tipCell IsNot Nothing Then
                tipCell = Nothing : tipTimer.Stop() : tip.Hide(Me)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If resizeCol >= 0 Then resizeCol = -1 : Invalidate()
            If dragFrom IsNot Nothing AndAlso Sheet IsNot Nothing AndAlso Sheet.Selections.Count > 0 Then RaiseSelectionChanged(Sheet)
            dragFrom = Nothing
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            tipTimer.Stop()
            tipCell = Nothing
            tip.Hide(Me)
        End Sub

        Private Sub TipTimerTick(sender As Object, e As EventArgs)
            tipTimer.Stop()
            Dim s = Sheet
            If tipCell Is Nothing OrElse s Is Nothing Then Return
            Dim area = tipCell.Item1, r = tipCell.Item2, c = tipCell.Item3
            Dim text As String = If(area = SheetArea.ColumnHeader, s.ColumnHeaderText(r, c), If(area = SheetArea.RowHeader, s.RowHeaderText(r, c), s.TextAt(SheetArea.Cells, r, c)))
            Dim a As New TextTipFetchEventArgs(GetRootWorkbook(), r, c, area = SheetArea.ColumnHeader, area = SheetArea.RowHeader, text)
            RaiseEvent TextTipFetch(Me, a)
            If a.ShowTip AndAlso Not String.IsNullOrEmpty(a.TipText) Then
                Dim ap = TextTipAppearance
                If ap IsNot Nothing Then tip.BackColor = ap.BackColor : tip.ForeColor = ap.ForeColor
                tip.Show(a.TipText, Me, lastMouse.X + 12, lastMouse.Y + 16, 8000)
            End If
        End Sub
#End Region

#Region "Keys and active cell"
        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown, Keys.Enter, Keys.Tab, Keys.Escape
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>Dialog keys pressed in the cell editor (Tab never reaches the editor's KeyDown) are the grid's.</summary>
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Dim code = keyData And Keys.KeyCode
            If editor IsNot Nothing AndAlso (code = Keys.Enter OrElse code = Keys.Tab OrElse code = Keys.Escape OrElse code = Keys.Up OrElse code = Keys.Down) Then
                Dim ke As New KeyEventArgs(keyData)
                EditorKeyDown(editor, ke)
                If ke.Handled Then Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Private Function ActiveKey() As Tuple(Of SheetView, Integer, Integer)
            Dim s = Sheet
            If s Is Nothing Then Return Nothing
            Return Tuple.Create(s, s.ActiveRowIndex, s.ActiveColumnIndex)
        End Function

        ''' <summary>Moves the active cell with LeaveCell/EnterCell; False when a handler cancels.</summary>
        Private Function MoveActive(r As Integer, c As Integer, Optional keepSelection As Boolean = False) As Boolean
            Dim s = Sheet
            If s Is Nothing OrElse s.RowCount = 0 OrElse s.ColumnCount = 0 Then Return False
            r = Math.Max(0, Math.Min(r, s.RowCount - 1))
            c = Math.Max(0, Math.Min(c, s.ColumnCount - 1))
            EndEdit(True)
            If r = s.ActiveRowIndex AndAlso c = s.ActiveColumnIndex Then Return True
            Dim l As New LeaveCellEventArgs(GetRootWorkbook(), s.ActiveRowIndex, s.ActiveColumnIndex, r, c)
            RaiseEvent LeaveCell(Me, l)
            If l.Cancel Then Return False
            s.SuspendTouch()
            s.ActiveRowIndex = r
            s.ActiveColumnIndex = c
            s.ResumeTouch()
            ShowCell(0, 0, r, c, VerticalPosition.Nearest, HorizontalPosition.Nearest)
            RaiseEvent EnterCell(Me, New EnterCellEventArgs(GetRootWorkbook(), r, c))
            Invalidate()
            Return True
        End Function

        Private Function NextVisibleRow(s As SheetView, r As Integer, dir As Integer) As Integer
            Dim n = r + dir
            While n >= 0 AndAlso n < s.RowCount AndAlso Not s.RowAxis.IsVisible(n)
                n += dir
            End While
            Return If(n < 0 OrElse n >= s.RowCount, r, n)
        End Function

        Private Function NextVisibleCol(s As SheetView, c As Integer, dir As Integer) As Integer
            Dim n = c + dir
            While n >= 0 AndAlso n < s.ColumnCount AndAlso Not s.ColAxis.IsVisible(n)
                n += dir
            End While
            Return If(n < 0 OrElse n >= s.ColumnCount, c, n)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Dim before = ActiveKey()
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            Dim s = Sheet
            If s Is Nothing OrElse s.RowCount = 0 OrElse s.ColumnCount = 0 Then Return
            If editor IsNot Nothing Then Return
            ' a handler that moved the active cell itself has taken over the key
            If Not Object.Equals(before, ActiveKey()) Then Return
            Dim r = Math.Max(0, s.ActiveRowIndex), c = Math.Max(0, s.ActiveColumnIndex)
            Dim pageRows = RowsFitting(s, s.TopRow, CellsRect().Height)
            ' No clipboard shortcuts are handled in this Select, so Ctrl+C, Ctrl+X and Ctrl+V do
            ' nothing in this stub, whereas the real control copies, cuts and pastes cells with
            ' them by default.
            Select Case e.KeyCode
                Case Keys.Up : MoveActive(NextVisibleRow(s, r, -1), c) : e.Handled = True
                Case Keys.Down, Keys.Enter : MoveActive(NextVisibleRow(s, r, 1), c) : e.Handled = True
                Case Keys.Left : MoveActive(r, NextVisibleCol(s, c, -1)) : e.Handled = True
                Case Keys.Right : MoveActive(r, NextVisibleCol(s, c, 1)) : e.Handled = True
                Case Keys.Tab
                    If e.Shift Then MoveActive(r, NextVisibleCol(s, c, -1)) Else MoveActive(r, NextVisibleCol(s, c, 1))
                    e.Handled = True
                Case Keys.PageDown : MoveActive(Math.Min(s.RowCount - 1, r + pageRows), c) : e.Handled = True
                Case Keys.PageUp : MoveActive(Math.Max(0, r - pageRows), c) : e.Handled = True
                Case Keys.Home : MoveActive(If(e.Control, 0, r), 0) : e.Handled = True
                Case Keys.End : MoveActive(If(e.Control, s.RowCount - 1, r), s.ColumnCount - 1) : e.Handled = True
                Case Keys.F2
                    If CellEditable(s, r, c) Then BeginEdit(r, c, Nothing)
                    e.Handled = True
                Case Keys.Space
                    Dim ct = TryCast(s.FormatterOf(SheetArea.Cells, r, c), BaseCellType)
                    If ct IsNot Nothing AndAlso ct.ActsOnClick Then ClickCellType(s, r, c, True) : e.Handled = True
                Case Keys.Delete
                    If CellEditable(s, r, c) AndAlso s.ValueAt(SheetArea.Cells, r, c) IsNot Nothing AndAlso Not TypeOf s.FormatterOf(SheetArea.Cells, r, c) Is ButtonCellType Then
                        s.SetValueAt(SheetArea.Cells, r, c, Nothing)
                        RaiseEvent Change(Me, New ChangeEventArgs(GetRootWorkbook(), r, c))
                    End If
            End Select
            If s.OperationMode <> OperationMode.Normal AndAlso e.Handled AndAlso e.KeyCode <> Keys.F2 Then
                s.Selections.Clear()
                s.Selections.Add(New CellRange(s.ActiveRowIndex, -1, 1, -1))
                RaiseSelectionChanged(s)
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse editor IsNot Nothing Then Return
            If Char.IsControl(e.KeyChar) Then Return
            Dim s = Sheet
            If s Is Nothing OrElse s.ActiveRowIndex < 0 OrElse s.ActiveColumnIndex < 0 Then Return
            Dim r = s.ActiveRowIndex, c = s.ActiveColumnIndex
            Dim ct = TryCast(s.FormatterOf(SheetArea.Cells, r, c), BaseCellType)
            If ct Is Nothing OrElse ct.ActsOnClick OrElse Not CellEditable(s, r, c) Then Return
            BeginEdit(r, c, e.KeyChar.ToString())
            e.Handled = True
        End Sub
#End Region

#Region "Editing"
        ''' <summary>True while a cell is being edited.</summary>
        Friend ReadOnly Property EditMode As Boolean
            Get
                Return editor IsNot Nothing
            End Get
        End Property

        Friend ReadOnly Property EditingControl As Control
            Get
                Return editor
            End Get
        End Property

        Private Sub BeginEdit(r As Integer, c As Integer, initial As String)
            Dim s = Sheet
            If s Is Nothing OrElse editor IsNot Nothing Then Return
            Dim ct = TryCast(s.FormatterOf(SheetArea.Cells, r, c), BaseCellType)
            If ct Is Nothing Then Return
            Dim ed = ct.CreateEditor()
            If ed Is Nothing Then Return
            editRow = r : editCol = c
            editOriginal = s.TextAt(SheetArea.Cells, r, c)
            ed.Font = If(s.EffectiveFont(SheetArea.Cells, r, c), Font)
            Dim back = s.EffectiveBackColor(SheetArea.Cells, r, c)
            ed.BackColor = If(back.IsEmpty, Color.White, back)
            Dim fore = s.EffectiveForeColor(SheetArea.Cells, r, c)
            If Not fore.IsEmpty Then ed.ForeColor = fore
            Dim tb = TryCast(ed, TextBox)
            If tb IsNot Nothing Then
                Dim h = s.EffectiveHAlign(SheetArea.Cells, r, c)
                tb.TextAlign = If(h = CellHorizontalAlignment.Center, Windows.Forms.HorizontalAlignment.Center, If(h = CellHorizontalAlignment.Right, Windows.Forms.HorizontalAlignment.Right, Windows.Forms.HorizontalAlignment.Left))
            End If
            editor = ed
            If initial IsNot Nothing AndAlso Not TypeOf ed Is ComboBox Then
                ed.Text = initial
            Else
                ed.Text = editOriginal
                Dim cb = TryCast(ed, ComboBox)
                If cb IsNot Nothing Then
                    Dim i = cb.FindStringExact(editOriginal)
                    If i >= 0 Then cb.SelectedIndex = i
                End If
            End If
            PlaceEditor()
            Controls.Add(ed)
            AddHandler ed.TextChanged, AddressOf EditorTextChanged
            AddHandler ed.KeyDown, AddressOf EditorKeyDown
            AddHandler ed.Leave, AddressOf EditorLeave
            Dim combo = TryCast(ed, ComboBox)
            If combo IsNot Nothing Then
                AddHandler combo.DropDownClosed, AddressOf ComboClosed
            End If
            ed.Focus()
            If tb IsNot Nothing Then
                If initial IsNot Nothing Then tb.SelectionStart = tb.Text.Length Else tb.SelectAll()
            End If
            If combo IsNot Nothing Then combo.DroppedDown = True
            Invalidate()
        End Sub

        Private Sub PlaceEditor()
            If editor Is Nothing Then Return
            Dim rect = CellBounds(Sheet, editRow, editCol)
            If rect.IsEmpty Then
                editor.Visible = False
            Else
                editor.Visible = True
                editor.SetBounds(rect.Left + 1, rect.Top + 1, Math.Max(4, rect.Width - 2), Math.Max(4, rect.Height - 2))
            End If
        End Sub

        Private Sub EditorTextChanged(sender As Object, e As EventArgs)
            If editor Is Nothing Then Return
            RaiseEvent EditChange(Me, New EditorNotifyEventArgs(GetRootWorkbook(), editor, editRow, editCol))
        End Sub

        ''' <summary>Keys in the editor: Enter, Tab, Escape and the arrows are dialog keys of the grid (DialogKey is
        ''' raised with the typed text already in the cell); a handler that moves the active cell takes over the key.</summary>
        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            If editor Is Nothing Then Return
            Dim multiline As Boolean = TypeOf editor Is TextBox AndAlso CType(editor, TextBox).Multiline
            Dim isDialogKey As Boolean = e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Tab OrElse e.KeyCode = Keys.Escape OrElse
                ((e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) AndAlso Not multiline AndAlso Not TypeOf editor Is ComboBox)
            If Not isDialogKey Then Return
            If e.KeyCode = Keys.Enter AndAlso TypeOf editor Is ComboBox AndAlso CType(editor, ComboBox).DroppedDown Then Return
            If e.KeyCode = Keys.Enter AndAlso multiline AndAlso e.Alt Then Return
            Dim s0 = Sheet
            If e.KeyCode <> Keys.Escape AndAlso s0 IsNot Nothing AndAlso editor.Text <> editOriginal Then
                s0.SuspendTouch()
                s0.SetTextAt(SheetArea.Cells, editRow, editCol, editor.Text)
                s0.ResumeTouch()
            End If
            Dim before = ActiveKey()
            Dim a As New DialogKeyEventArgs(e.KeyData, False)
            RaiseEvent DialogKey(Me, a)
            If a.Handled OrElse Not Object.Equals(before, ActiveKey()) Then
                EndEdit(e.KeyCode <> Keys.Escape)
                e.Handled = True : e.SuppressKeyPress = True
                Return
            End If
            If editor Is Nothing Then e.Handled = True : e.SuppressKeyPress = True : Return
            Select Case e.KeyCode
                Case Keys.Escape
                    EndEdit(False) : e.Handled = True : e.SuppressKeyPress = True
                Case Keys.Enter
                    If multiline AndAlso e.Alt Then Return
                    If TypeOf editor Is ComboBox AndAlso CType(editor, ComboBox).DroppedDown Then Return
                    Dim r = editRow, c = editCol
                    EndEdit(True)
                    Dim s = Sheet
                    If s IsNot Nothing Then MoveActive(NextVisibleRow(s, r, 1), c)
                    e.Handled = True : e.SuppressKeyPress = True
                Case Keys.Tab
                    Dim r = editRow, c = editCol
                    EndEdit(True)
                    Dim s = Sheet
                    If s IsNot Nothing Then MoveActive(r, NextVisibleCol(s, c, If(e.Shift, -1, 1)))
                    e.Handled = True : e.SuppressKeyPress = True
                Case Keys.Up, Keys.Down
                    If multiline OrElse TypeOf editor Is ComboBox Then Return
                    Dim r = editRow, c = editCol
                    EndEdit(True)
                    Dim s = Sheet
                    If s IsNot Nothing Then MoveActive(NextVisibleRow(s, r, If(e.KeyCode = Keys.Up, -1, 1)), c)
                    e.Handled = True
            End Select
        End Sub

        Private Sub EditorLeave(sender As Object, e As EventArgs)
            If editor IsNot Nothing AndAlso Not (TypeOf editor Is ComboBox AndAlso CType(editor, ComboBox).DroppedDown) Then EndEdit(True)
        End Sub

        Private Sub ComboClosed(sender As Object, e As EventArgs)
            If editor Is Nothing Then Return
            Dim r = editRow, c = editCol
            Dim ed = editor
            EndEdit(True, True)
            RaiseEvent ComboCloseUp(Me, New EditorNotifyEventArgs(GetRootWorkbook(), ed, r, c))
        End Sub

        Private Sub EndEdit(commit As Boolean, Optional fromCombo As Boolean = False)
            Dim ed = editor
            If ed Is Nothing Then Return
            editor = Nothing
            Dim s = Sheet
            Dim r = editRow, c = editCol
            Dim newText As String = ed.Text
            RemoveHandler ed.TextChanged, AddressOf EditorTextChanged
            RemoveHandler ed.KeyDown, AddressOf EditorKeyDown
            RemoveHandler ed.Leave, AddressOf EditorLeave
            Dim hadFocus As Boolean = ed.Focused OrElse ed.ContainsFocus
            Controls.Remove(ed)
            BeginInvokeDispose(ed)
            editRow = -1 : editCol = -1
            If commit AndAlso s IsNot Nothing AndAlso r < s.RowCount AndAlso c < s.ColumnCount AndAlso newText <> editOriginal Then
                s.SetTextAt(SheetArea.Cells, r, c, newText)
                RaiseEvent Change(Me, New ChangeEventArgs(GetRootWorkbook(), r, c))
            End If
            RaiseEvent EditModeOff(Me, EventArgs.Empty)
            If hadFocus AndAlso Not IsDisposed Then Focus()
            Invalidate()
        End Sub

        Private Sub BeginInvokeDispose(ed As Control)
            If IsHandleCreated Then
                BeginInvoke(New Action(Sub() ed.Dispose()))
            Else
                ed.Dispose()
            End If
        End Sub
#End Region

#Region "Print and save"
        ''' <summary>Prints a sheet's cells (sheet index, -1 = active sheet) through the default or set printer.</summary>
        Public Sub PrintSheet(sheet As Integer)
            Dim sv As SheetView = If(sheet < 0, ActiveSheet, GetSheet(sheet))
            If sv Is Nothing Then Return
            PrintSheet(sv)
        End Sub

        Public Sub PrintSheet(sheet As SheetView)
            If sheet Is Nothing Then Return
            EndEdit(True)
            Call New SheetPrinter(sheet, Font).Print(False)
        End Sub

        ''' <summary>Prints a sheet of the given control, reporting a printing fault instead of throwing it.</summary>
        Public Sub SafePrint(spread As FpSpread, sheetIndex As Integer)
            Try
                If spread Is Nothing Then spread = Me
                spread.PrintSheet(sheetIndex)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub

        ''' <summary>Writes all sheets to an Excel workbook (.xlsx content).</summary>
        Public Function SaveExcel(fileName As String) As Boolean
            Return SaveExcel(fileName, FarPoint.Excel.ExcelSaveFlags.NoFlagsSet)
        End Function

        Public Function SaveExcel(fileName As String, flags As FarPoint.Excel.ExcelSaveFlags) As Boolean
            EndEdit(True)
            Dim withHeaders As Boolean = (flags And (FarPoint.Excel.ExcelSaveFlags.SaveCustomColumnHeaders Or FarPoint.Excel.ExcelSaveFlags.SaveBoundColumnHeaders)) <> 0
            Dim asViewed As Boolean = (flags And FarPoint.Excel.ExcelSaveFlags.SaveAsViewed) <> 0
            WorkbookIO.WriteWorkbook(fileName, _sheets.Cast(Of SheetView)().ToArray(), withHeaders, asViewed)
            Return True
        End Function

#End Region

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            If Not Enabled Then EndEdit(True)
            Invalidate()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                tipTimer.Dispose()
                tip.Dispose()
                If HorizontalScrollBar IsNot Nothing Then HorizontalScrollBar.Dispose()
                If VerticalScrollBar IsNot Nothing Then VerticalScrollBar.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
