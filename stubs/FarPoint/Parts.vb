' Stand-in for FarPoint Spread: the views onto a sheet's store that src/ works with: Cell (one cell or a block),
' Cells, Column(s), Row(s), the headers and footer, and the control's sheet collection.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    ''' <summary>A cell or a block of cells of one area; reads come from the first cell, writes go to all.</summary>
    Public Class Cell
        Friend ReadOnly Sheet As SheetView
        Friend ReadOnly Area As SheetArea
        Friend ReadOnly R1 As Integer, C1 As Integer, R2 As Integer, C2 As Integer

        Friend Sub New(sheet As SheetView, area As SheetArea, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Me.Sheet = sheet : Me.Area = area
            Me.R1 = Math.Min(r1, r2) : Me.C1 = Math.Min(c1, c2) : Me.R2 = Math.Max(r1, r2) : Me.C2 = Math.Max(c1, c2)
        End Sub

        Friend ReadOnly Property RowIndex As Integer
            Get
                Return R1
            End Get
        End Property

        Friend ReadOnly Property ColumnIndex As Integer
            Get
                Return C1
            End Get
        End Property

        Private Sub ForEachCell(act As Action(Of CellData))
            Dim rmax As Integer = Math.Min(R2, Sheet.RowsOf(Area).Count - 1)
            Dim cmax As Integer = Math.Min(C2, Sheet.ColsOf(Area).Count - 1)
            For r As Integer = Math.Max(0, R1) To rmax
                For c As Integer = Math.Max(0, C1) To cmax
                    Dim cd = Sheet.CellAt(Area, r, c, True)
                    If cd IsNot Nothing Then act(cd)
                Next
            Next
            Sheet.Touch()
        End Sub

        Private ReadOnly Property Own As CellData
            Get
                Return Sheet.CellAt(Area, R1, C1, False)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return Sheet.ValueAt(Area, R1, C1)
            End Get
            Set(value As Object)
                If R1 = R2 AndAlso C1 = C2 Then
                    Sheet.SetValueAt(Area, R1, C1, value)
                Else
                    ForEachCell(Sub(cd) cd.Value = value)
                End If
            End Set
        End Property

        Public Property Text As String
            Get
                Select Case Area
                    Case SheetArea.ColumnHeader : Return Sheet.ColumnHeaderText(R1, C1)
                    Case SheetArea.RowHeader : Return Sheet.RowHeaderText(R1, C1)
                End Select
                Return Sheet.TextAt(Area, R1, C1)
            End Get
            Set(value As String)
                For r As Integer = R1 To R2
                    For c As Integer = C1 To C2
                        Sheet.SetTextAt(Area, r, c, value)
                    Next
                Next
            End Set
        End Property

        Public Property Tag As Object
            Get
                Dim o = Own
                Return If(o Is Nothing, Nothing, o.Tag)
            End Get
            Set(value As Object)
                ForEachCell(Sub(cd) cd.Tag = value)
            End Set
        End Property

        Public Property Note As String
            Get
                Dim o = Own
                Return If(o Is Nothing, Nothing, o.Note)
            End Get
            Set(value As String)
                ForEachCell(Sub(cd) cd.Note = value)
            End Set
        End Property

        Public Property CellType As ICellType
            Get
                Dim o = Own
                Return If(o Is Nothing, Nothing, o.CellType)
            End Get
            Set(value As ICellType)
                ForEachCell(Sub(cd) cd.CellType = value)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return Sheet.EffectiveLocked(Area, R1, C1)
            End Get
            Set(value As Boolean)
                ForEachCell(Sub(cd) cd.Locked = value)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return Sheet.EffectiveBackColor(Area, R1, C1)
            End Get
            Set(value As Color)
                ForEachCell(Sub(cd) cd.BackColor = value)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return Sheet.EffectiveForeColor(Area, R1, C1)
            End Get
            Set(value As Color)
                ForEachCell(Sub(cd) cd.ForeColor = value)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return Sheet.EffectiveFont(Area, R1, C1)
            End Get
            Set(value As Font)
                ForEachCell(Sub(cd) cd.Font = value)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return Sheet.EffectiveHAlign(Area, R1, C1)
            End Get
            Set(value As CellHorizontalAlignment)
                ForEachCell(Sub(cd) cd.HAlign = value)
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return Sheet.EffectiveVAlign(Area, R1, C1)
            End Get
            Set(value As CellVerticalAlignment)
                ForEachCell(Sub(cd) cd.VAlign = value)
            End Set
        End Property

        Public Property Border As FarPoint.Win.Border
            Get
                Return Sheet.EffectiveBorder(Area, R1, C1)
            End Get
            Set(value As FarPoint.Win.Border)
                ForEachCell(Sub(cd) cd.Border = value)
            End Set
        End Property

        Public Property TextIndent As Integer
            Get
                Return Sheet.EffectiveTextIndent(Area, R1, C1)
            End Get
            Set(value As Integer)
                ForEachCell(Sub(cd) cd.TextIndent = value)
            End Set
        End Property

        Public Property ParseFormatString As String
            Get
                Dim o = Own
                Return If(o Is Nothing, Nothing, o.ParseFormatString)
            End Get
            Set(value As String)
                ForEachCell(Sub(cd) cd.ParseFormatString = value)
            End Set
        End Property

        Public Property ColumnSpan As Integer
            Get
                Dim s = Sheet.AnchoredSpan(Area, R1, C1)
                Return If(s Is Nothing, 1, s.ColumnCount)
            End Get
            Set(value As Integer)
                Dim s = Sheet.AnchoredSpan(Area, R1, C1)
                Sheet.SetSpan(Area, R1, C1, If(s Is Nothing, 1, s.RowCount), value)
            End Set
        End Property

        Public Property RowSpan As Integer
            Get
                Dim s = Sheet.AnchoredSpan(Area, R1, C1)
                Return If(s Is Nothing, 1, s.RowCount)
            End Get
            Set(value As Integer)
                Dim s = Sheet.AnchoredSpan(Area, R1, C1)
                Sheet.SetSpan(Area, R1, C1, value, If(s Is Nothing, 1, s.ColumnCount))
            End Set
        End Property

        Public ReadOnly Property Row As Row
            Get
                Return New Row(Sheet, Area, R1, R1)
            End Get
        End Property

        Public ReadOnly Property Column As Column
            Get
                Return New Column(Sheet, Area, C1, C1)
            End Get
        End Property

    End Class

    Public Class Cells
        Private ReadOnly sheet As SheetView
        Private ReadOnly area As SheetArea

        Friend Sub New(sheet As SheetView, area As SheetArea)
            Me.sheet = sheet : Me.area = area
        End Sub

        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(sheet, area, row, column, row, column)
            End Get
        End Property

        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                Return New Cell(sheet, area, row, column, row2, column2)
            End Get
        End Property

        Public Function [Get](row As Integer, column As Integer) As Cell
            Return New Cell(sheet, area, row, column, row, column)
        End Function

        Public Function [Get](row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Return New Cell(sheet, area, row, column, row2, column2)
        End Function
    End Class

    ''' <summary>One column or a run of columns (index -1 = the default column).</summary>
    Public Class Column
        Friend ReadOnly Sheet As SheetView
        Friend ReadOnly Area As SheetArea
        Friend ReadOnly I1 As Integer, I2 As Integer

        Friend Sub New(sheet As SheetView, area As SheetArea, i1 As Integer, i2 As Integer)
            Me.Sheet = sheet : Me.Area = area : Me.I1 = i1 : Me.I2 = Math.Max(i1, i2)
        End Sub

        Private ReadOnly Property Axis As AxisList
            Get
                Return Sheet.ColsOf(Area)
            End Get
        End Property

        Private Function Data(i As Integer, create As Boolean) As AxisData
            If i < 0 Then Return Axis.DefaultItem
            Return Axis.Item(i, create)
        End Function

        Private Sub Each_(act As Action(Of AxisData))
            If I1 < 0 Then
                act(Axis.DefaultItem)
            Else
                For i As Integer = I1 To Math.Min(I2, Axis.Count - 1)
                    act(Axis.Item(i, True))
                Next
            End If
            Sheet.Touch()
        End Sub

        Private Sub EachStyle(act As Action(Of StyleData))
            Each_(Sub(a) act(a.Style(Area, True)))
        End Sub

        Private ReadOnly Property OwnStyle As StyleData
            Get
                Dim a = Data(I1, False)
                Return If(a Is Nothing, Nothing, a.Styles(Area))
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return I1
            End Get
        End Property

        Public Property Width As Single
            Get
                Return If(I1 < 0, If(Axis.DefaultItem.Size >= 0, Axis.DefaultItem.Size, Axis.DefaultSize), Axis.Size(I1))
            End Get
            Set(value As Single)
                Each_(Sub(a) a.Size = value)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Dim a = Data(I1, False)
                Return a Is Nothing OrElse a.Visible
            End Get
            Set(value As Boolean)
                Each_(Sub(a) a.Visible = value)
            End Set
        End Property

        Public Property Label As String
            Get
                If I1 < 0 Then Return ""
                Return Sheet.ColumnHeaderText(Sheet.HeaderRowAxis.Count - 1, I1)
            End Get
            Set(value As String)
                Each_(Sub(a) a.Label = value)
                ' the label is the text of the header's label row
                If I1 >= 0 AndAlso Sheet.HeaderRowAxis.Count > 0 Then
                    Dim labelRow As Integer = If(Sheet.ColumnHeader.AutoTextIndex >= 0, Sheet.ColumnHeader.AutoTextIndex, Sheet.HeaderRowAxis.Count - 1)
                    For i As Integer = I1 To Math.Min(I2, Sheet.ColAxis.Count - 1)
                        Dim cd = Sheet.CellAt(SheetArea.ColumnHeader, labelRow, i, False)
                        If cd IsNot Nothing Then cd.Value = Nothing
                    Next
                End If
            End Set
        End Property

        Public Property Tag As Object
            Get
                Dim a = Data(I1, False)
                Return If(a Is Nothing, Nothing, a.Tag)
            End Get
            Set(value As Object)
                Each_(Sub(a) a.Tag = value)
            End Set
        End Property

        Public Property Resizable As Boolean
            Get
                Dim a = Data(I1, False)
                Return a Is Nothing OrElse a.Resizable
            End Get
            Set(value As Boolean)
                Each_(Sub(a) a.Resizable = value)
            End Set
        End Property

        Public Property CellType As ICellType
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing, Nothing, s.CellType)
            End Get
            Set(value As ICellType)
                EachStyle(Sub(s) s.CellType = value)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Dim s = OwnStyle
                If s IsNot Nothing AndAlso s.Locked.HasValue Then Return s.Locked.Value
                Dim ds = Sheet.AreaDefaultStyle(Area)
                Return ds IsNot Nothing AndAlso ds.Locked
            End Get
            Set(value As Boolean)
                EachStyle(Sub(s) s.Locked = value)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing, Color.Empty, s.BackColor)
            End Get
            Set(value As Color)
                EachStyle(Sub(s) s.BackColor = value)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing, Color.Empty, s.ForeColor)
            End Get
            Set(value As Color)
                EachStyle(Sub(s) s.ForeColor = value)
            End Set
        End Property

        Public Property Font As Font
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing, Nothing, s.Font)
            End Get
            Set(value As Font)
                EachStyle(Sub(s) s.Font = value)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing OrElse Not s.HAlign.HasValue, CellHorizontalAlignment.General, s.HAlign.Value)
            End Get
            Set(value As CellHorizontalAlignment)
                EachStyle(Sub(s) s.HAlign = value)
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing OrElse Not s.VAlign.HasValue, CellVerticalAlignment.General, s.VAlign.Value)
            End Get
            Set(value As CellVerticalAlignment)
                EachStyle(Sub(s) s.VAlign = value)
            End Set
        End Property

        Public Property Border As FarPoint.Win.Border
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing, Nothing, s.Border)
            End Get
            Set(value As FarPoint.Win.Border)
                EachStyle(Sub(s) s.Border = value)
            End Set
        End Property

        Public Property VisualStyles As FarPoint.Win.VisualStyles
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing, FarPoint.Win.VisualStyles.Auto, s.VisualStyles)
            End Get
            Set(value As FarPoint.Win.VisualStyles)
                EachStyle(Sub(s) s.VisualStyles = value)
            End Set
        End Property

        Public Property StyleName As String
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing, Nothing, s.StyleName)
            End Get
            Set(value As String)
                EachStyle(Sub(s) s.StyleName = value)
            End Set
        End Property

    End Class

    Public Class Columns
        Implements IEnumerable(Of Column)
        Private ReadOnly sheet As SheetView
        Private ReadOnly area As SheetArea

        Friend Sub New(sheet As SheetView, area As SheetArea)
            Me.sheet = sheet : Me.area = area
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return New Column(sheet, area, index, index)
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As Column
            Get
                Return New Column(sheet, area, index, index2)
            End Get
        End Property

        ''' <summary>The column whose Tag (else whose label) is the given text; Nothing when none.</summary>
        Default Public ReadOnly Property Item(name As String) As Column
            Get
                Return [Get](name)
            End Get
        End Property

        Public Function [Get](index As Integer) As Column
            Return New Column(sheet, area, index, index)
        End Function

        Public Function [Get](index As Integer, index2 As Integer) As Column
            Return New Column(sheet, area, index, index2)
        End Function

        Public Function [Get](name As String) As Column
            Dim ax = sheet.ColsOf(area)
            For i As Integer = 0 To ax.Count - 1
                Dim a = ax.Item(i, False)
                If a IsNot Nothing AndAlso a.Tag IsNot Nothing AndAlso String.Equals(Convert.ToString(a.Tag), name, StringComparison.Ordinal) Then Return New Column(sheet, area, i, i)
            Next
            Dim labelRow As Integer = If(sheet.ColumnHeader.AutoTextIndex >= 0, sheet.ColumnHeader.AutoTextIndex, sheet.HeaderRowAxis.Count - 1)
            For i As Integer = 0 To ax.Count - 1
                If area <> SheetArea.RowHeader AndAlso sheet.ColumnHeaderText(labelRow, i) = name Then Return New Column(sheet, area, i, i)
            Next
            Return Nothing
        End Function

        Public ReadOnly Property [Default] As Column
            Get
                Return New Column(sheet, area, -1, -1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return sheet.ColsOf(area).Count
            End Get
        End Property


        Public Function GetEnumerator() As IEnumerator(Of Column) Implements IEnumerable(Of Column).GetEnumerator
            Return Enumerable.Range(0, Count).Select(Function(i) New Column(sheet, area, i, i)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>One row or a run of rows (index -1 = the default row).</summary>
    Public Class Row
        Friend ReadOnly Sheet As SheetView
        Friend ReadOnly Area As SheetArea
        Friend ReadOnly I1 As Integer, I2 As Integer

        Friend Sub New(sheet As SheetView, area As SheetArea, i1 As Integer, i2 As Integer)
            Me.Sheet = sheet : Me.Area = area : Me.I1 = i1 : Me.I2 = Math.Max(i1, i2)
        End Sub

        Private ReadOnly Property Axis As AxisList
            Get
                Return Sheet.RowsOf(Area)
            End Get
        End Property

        Private Function Data(i As Integer, create As Boolean) As AxisData
            If i < 0 Then Return Axis.DefaultItem
            Return Axis.Item(i, create)
        End Function

        Private Sub Each_(act As Action(Of AxisData))
            If I1 < 0 Then
                act(Axis.DefaultItem)
            Else
                For i As Integer = I1 To Math.Min(I2, Axis.Count - 1)
                    act(Axis.Item(i, True))
                Next
            End If
            Sheet.Touch()
        End Sub

        Private Sub EachStyle(act As Action(Of StyleData))
            Each_(Sub(a) act(a.Style(Area, True)))
        End Sub

        Private ReadOnly Property OwnStyle As StyleData
            Get
                Dim a = Data(I1, False)
                Return If(a Is Nothing, Nothing, a.Styles(Area))
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return I1
            End Get
        End Property

        Public Property Height As Single
            Get
                Return If(I1 < 0, If(Axis.DefaultItem.Size >= 0, Axis.DefaultItem.Size, Axis.DefaultSize), Axis.Size(I1))
            End Get
            Set(value As Single)
                Each_(Sub(a) a.Size = value)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Dim a = Data(I1, False)
                Return a Is Nothing OrElse a.Visible
            End Get
            Set(value As Boolean)
                Each_(Sub(a) a.Visible = value)
            End Set
        End Property

        Public Property Tag As Object
            Get
                Dim a = Data(I1, False)
                Return If(a Is Nothing, Nothing, a.Tag)
            End Get
            Set(value As Object)
                Each_(Sub(a) a.Tag = value)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Dim s = OwnStyle
                If s IsNot Nothing AndAlso s.Locked.HasValue Then Return s.Locked.Value
                Dim ds = Sheet.AreaDefaultStyle(Area)
                Return ds IsNot Nothing AndAlso ds.Locked
            End Get
            Set(value As Boolean)
                EachStyle(Sub(s) s.Locked = value)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing, Color.Empty, s.BackColor)
            End Get
            Set(value As Color)
                EachStyle(Sub(s) s.BackColor = value)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing, Color.Empty, s.ForeColor)
            End Get
            Set(value As Color)
                EachStyle(Sub(s) s.ForeColor = value)
            End Set
        End Property

        Public Property Font As Font
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing, Nothing, s.Font)
            End Get
            Set(value As Font)
                EachStyle(Sub(s) s.Font = value)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing OrElse Not s.HAlign.HasValue, CellHorizontalAlignment.General, s.HAlign.Value)
            End Get
            Set(value As CellHorizontalAlignment)
                EachStyle(Sub(s) s.HAlign = value)
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing OrElse Not s.VAlign.HasValue, CellVerticalAlignment.General, s.VAlign.Value)
            End Get
            Set(value As CellVerticalAlignment)
                EachStyle(Sub(s) s.VAlign = value)
            End Set
        End Property

        Public Property Border As FarPoint.Win.Border
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing, Nothing, s.Border)
            End Get
            Set(value As FarPoint.Win.Border)
                EachStyle(Sub(s) s.Border = value)
            End Set
        End Property

        Public Property VisualStyles As FarPoint.Win.VisualStyles
            Get
                Dim s = OwnStyle
                Return If(s Is Nothing, FarPoint.Win.VisualStyles.Auto, s.VisualStyles)
            End Get
            Set(value As FarPoint.Win.VisualStyles)
                EachStyle(Sub(s) s.VisualStyles = value)
            End Set
        End Property

        Public Function GetPreferredHeight() As Single
            If Area <> SheetArea.Cells OrElse I1 < 0 Then Return Height
            Return Sheet.GetPreferredRowHeight(I1)
        End Function

    End Class

    Public Class Rows
        Implements IEnumerable(Of Row)
        Private ReadOnly sheet As SheetView
        Private ReadOnly area As SheetArea

        Friend Sub New(sheet As SheetView, area As SheetArea)
            Me.sheet = sheet : Me.area = area
        End Sub

        Default Public ReadOnly Property Item(index As Long) As Row
            Get
                Return New Row(sheet, area, index, index)
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As Row
            Get
                Return New Row(sheet, area, index, index2)
            End Get
        End Property

        ''' <summary>The row whose Tag is the given text; Nothing when none.</summary>
        Default Public ReadOnly Property Item(name As String) As Row
            Get
                Dim ax = sheet.RowsOf(area)
                For i As Integer = 0 To ax.Count - 1
                    Dim a = ax.Item(i, False)
                    If a IsNot Nothing AndAlso a.Tag IsNot Nothing AndAlso String.Equals(Convert.ToString(a.Tag), name, StringComparison.Ordinal) Then Return New Row(sheet, area, i, i)
                Next
                Return Nothing
            End Get
        End Property

        Public Function [Get](index As Integer) As Row
            Return New Row(sheet, area, index, index)
        End Function

        Public Function [Get](index As Integer, index2 As Integer) As Row
            Return New Row(sheet, area, index, index2)
        End Function

        Public ReadOnly Property [Default] As Row
            Get
                Return New Row(sheet, area, -1, -1)
            End Get
        End Property

        Public Property Count As Integer
            Get
                Return sheet.RowsOf(area).Count
            End Get
            Set(value As Integer)
                Select Case area
                    Case SheetArea.ColumnHeader : sheet.ColumnHeader.RowCount = value
                    Case SheetArea.ColumnFooter : sheet.ColumnFooter.RowCount = value
                    Case Else : sheet.RowCount = value
                End Select
            End Set
        End Property


        Public Function GetEnumerator() As IEnumerator(Of Row) Implements IEnumerable(Of Row).GetEnumerator
            Return Enumerable.Range(0, Count).Select(Function(i) New Row(sheet, area, i, i)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class ColumnHeader
        Private ReadOnly sheet As SheetView
        Friend Sub New(sheet As SheetView)
            Me.sheet = sheet
        End Sub
        Public Property DefaultStyle As StyleInfo
        Private _visible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : sheet.Touch()
            End Set
        End Property
        Public Property AutoText As HeaderAutoText = HeaderAutoText.Letters
        Friend AutoTextIndex As Integer = -1
        Public Property RowCount As Integer
            Get
                Return sheet.HeaderRowAxis.Count
            End Get
            Set(value As Integer)
                sheet.HeaderRowAxis.Count = Math.Max(0, value) : sheet.Touch()
            End Set
        End Property
        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(sheet, SheetArea.ColumnHeader)
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(sheet, SheetArea.ColumnHeader)
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(sheet, SheetArea.ColumnHeader)
            End Get
        End Property
    End Class

    Public Class RowHeader
        Private ReadOnly sheet As SheetView
        Friend Sub New(sheet As SheetView)
            Me.sheet = sheet
        End Sub
        Public Property DefaultStyle As StyleInfo
        Private _visible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : sheet.Touch()
            End Set
        End Property
        Public Property AutoText As HeaderAutoText = HeaderAutoText.Numbers
        Friend AutoTextIndex As Integer = -1
        Public Property ColumnCount As Integer
            Get
                Return sheet.RowHeaderColAxis.Count
            End Get
            Set(value As Integer)
                sheet.RowHeaderColAxis.Count = Math.Max(0, value) : sheet.Touch()
            End Set
        End Property
        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(sheet, SheetArea.RowHeader)
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(sheet, SheetArea.RowHeader)
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(sheet, SheetArea.RowHeader)
            End Get
        End Property
    End Class

    Public Class ColumnFooter
        Private ReadOnly sheet As SheetView
        Friend Sub New(sheet As SheetView)
            Me.sheet = sheet
        End Sub
        Public Property DefaultStyle As StyleInfo
        Private _visible As Boolean
        ''' <summary>
        ''' Visible is Friend in this stub, so only code in the same assembly can show or hide the
        ''' footer through it, unlike FarPoint Spread, where ColumnFooter.Visible is public.
        ''' </summary>
        Friend Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : sheet.Touch()
            End Set
        End Property
        ''' <summary>
        ''' RowCount is Friend in this stub, unlike FarPoint Spread, where ColumnFooter.RowCount is
        ''' public; outside code can change the footer's row count only through
        ''' ColumnFooter.Rows.Count, which forwards here.
        ''' </summary>
        Friend Property RowCount As Integer
            Get
                Return sheet.FooterRowAxis.Count
            End Get
            Set(value As Integer)
                sheet.FooterRowAxis.Count = Math.Max(0, value) : sheet.Touch()
            End Set
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(sheet, SheetArea.ColumnFooter)
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(sheet, SheetArea.ColumnFooter)
            End Get
        End Property
    End Class

    Public Class FilterBar
        Public Property DefaultStyle As StyleInfo
    End Class

    ''' <summary>The sheets of a control.</summary>
    Public Class SheetViewCollection
        Implements IEnumerable(Of SheetView)
        Private ReadOnly owner As FpSpread
        Private ReadOnly items As New List(Of SheetView)

        Friend Sub New(owner As FpSpread)
            Me.owner = owner
        End Sub

        Default Public Property Item(index As Integer) As SheetView
            Get
                Return items(index)
            End Get
            Set(value As SheetView)
                If value Is Nothing OrElse items(index) Is value Then Return
                items(index).Owner = Nothing
                items(index) = value
                value.Owner = owner
                owner.SheetsChanged()
            End Set
        End Property

        ''' <summary>The sheet whose SheetName is <paramref name="name"/> (ignoring case); Nothing when none is.</summary>
        Default Public ReadOnly Property Item(name As String) As SheetView
            Get
                Return items.FirstOrDefault(Function(s) String.Equals(s.SheetName, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property

        Public Function Add(sheet As SheetView) As Integer
            Insert(items.Count, sheet)
            Return items.Count - 1
        End Function

        Public Sub AddRange(sheets As SheetView())
            If sheets Is Nothing Then Return
            For Each s In sheets
                Add(s)
            Next
        End Sub

        Friend Sub Insert(index As Integer, sheet As SheetView)
            If sheet Is Nothing Then Return
            items.Insert(Math.Max(0, Math.Min(index, items.Count)), sheet)
            sheet.Owner = owner
            owner.SheetsChanged()
        End Sub

        Friend Function IndexOf(sheet As SheetView) As Integer
            Return items.IndexOf(sheet)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of SheetView) Implements IEnumerable(Of SheetView).GetEnumerator
            Return items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

End Namespace
