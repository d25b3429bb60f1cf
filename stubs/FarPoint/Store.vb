' Stand-in for FarPoint Spread: the cell store behind a sheet. Each cell, row and column keeps its own value and
' appearance; unset appearance falls through cell -> row -> column -> default row/column -> area default style.
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ''' <summary>The parts of a sheet that hold cells.</summary>
    Public Enum SheetArea
        Cells = 0
        ColumnHeader = 1
        RowHeader = 2
        ColumnFooter = 3
        Corner = 4
    End Enum

    ''' <summary>Appearance kept by a cell, a row or a column (Nothing / Empty = inherit).</summary>
    Friend Class StyleData
        Public CellType As ICellType
        Public Locked As Boolean?
        Public BackColor As Color = Color.Empty
        Public ForeColor As Color = Color.Empty
        Public Font As Font
        Public HAlign As CellHorizontalAlignment?
        Public VAlign As CellVerticalAlignment?
        Public Border As FarPoint.Win.Border
        Public TextIndent As Integer?
        Public VisualStyles As FarPoint.Win.VisualStyles
        Public StyleName As String
        Public ParseFormatString As String

        Public Sub CopyStyleTo(t As StyleData)
            t.CellType = CellType : t.Locked = Locked : t.BackColor = BackColor : t.ForeColor = ForeColor : t.Font = Font
            t.HAlign = HAlign : t.VAlign = VAlign : t.Border = Border : t.TextIndent = TextIndent : t.VisualStyles = VisualStyles
            t.StyleName = StyleName : t.ParseFormatString = ParseFormatString
        End Sub

        Public Overridable Sub ClearStyle()
            CellType = Nothing : Locked = Nothing : BackColor = Color.Empty : ForeColor = Color.Empty : Font = Nothing
            HAlign = Nothing : VAlign = Nothing : Border = Nothing : TextIndent = Nothing : StyleName = Nothing : ParseFormatString = Nothing
        End Sub

        Public Function HasStyle() As Boolean
            Return CellType IsNot Nothing OrElse Locked.HasValue OrElse Not BackColor.IsEmpty OrElse Not ForeColor.IsEmpty OrElse Font IsNot Nothing OrElse HAlign.HasValue OrElse VAlign.HasValue OrElse Border IsNot Nothing
        End Function
    End Class

    Friend Class CellData
        Inherits StyleData
        Public Value As Object
        Public Tag As Object
        Public Note As String
        ''' <summary>
        ''' Formula is kept only as text beside Value, and nothing in this class updates Value from
        ''' it, whereas in Spread a cell's formula computes that cell's value.
        ''' </summary>
        Public Formula As String

        Public Function Clone() As CellData
            Dim c As New CellData With {.Value = Value, .Tag = Tag, .Note = Note, .Formula = Formula}
            CopyStyleTo(c)
            Return c
        End Function
    End Class

    ''' <summary>One row or column: its size, visibility, label, tag and the cells it owns.</summary>
    Friend Class AxisData
        Public Size As Single = -1
        Public Visible As Boolean = True
        Public Tag As Object
        Public Label As String
        Public Resizable As Boolean = True
        Public PageBreak As Boolean
        Public MergePolicy As FarPoint.Win.Spread.Model.MergePolicy
        ''' <summary>Style of this row/column inside each area (index = SheetArea).</summary>
        Public Styles(4) As StyleData
        ''' <summary>Cells owned: data row -> data cells by column; column -> header cells by header row, etc.</summary>
        Public CellsByArea(4) As Dictionary(Of Integer, CellData)

        Public Function Style(area As SheetArea, create As Boolean) As StyleData
            If Styles(area) Is Nothing AndAlso create Then Styles(area) = New StyleData()
            Return Styles(area)
        End Function

        Public Function Cells(area As SheetArea, create As Boolean) As Dictionary(Of Integer, CellData)
            If CellsByArea(area) Is Nothing AndAlso create Then CellsByArea(area) = New Dictionary(Of Integer, CellData)()
            Return CellsByArea(area)
        End Function
    End Class

    ''' <summary>A list of rows or columns that grows and shrinks; entries are made when first touched.</summary>
    Friend Class AxisList
        Private ReadOnly items As New List(Of AxisData)
        Public ReadOnly DefaultItem As New AxisData()
        Public DefaultSize As Single

        Public Sub New(defaultSize As Single)
            Me.DefaultSize = defaultSize
        End Sub

        Public Property Count As Integer
            Get
                Return items.Count
            End Get
            Set(value As Integer)
                If value < 0 Then value = 0
                If value < items.Count Then
                    items.RemoveRange(value, items.Count - value)
                ElseIf value > items.Count Then
                    items.AddRange(Enumerable.Repeat(Of AxisData)(Nothing, value - items.Count))
                End If
            End Set
        End Property

        Public Function Item(i As Integer, create As Boolean) As AxisData
            If i < 0 OrElse i >= items.Count Then Return Nothing
            Dim a As AxisData = items(i)
            If a Is Nothing AndAlso create Then
                a = New AxisData()
                items(i) = a
            End If
            Return a
        End Function

        Public Sub Insert(index As Integer, n As Integer)
            index = Math.Max(0, Math.Min(index, items.Count))
            items.InsertRange(index, Enumerable.Repeat(Of AxisData)(Nothing, n))
        End Sub

        Public Sub Remove(index As Integer, n As Integer)
            If index < 0 OrElse index >= items.Count Then Return
            n = Math.Min(n, items.Count - index)
            If n > 0 Then items.RemoveRange(index, n)
        End Sub

        Public Function Raw(i As Integer) As AxisData
            Return items(i)
        End Function

        Public Sub SetRaw(i As Integer, a As AxisData)
            items(i) = a
        End Sub

        Public Function Size(i As Integer) As Single
            Dim a As AxisData = Item(i, False)
            If a IsNot Nothing AndAlso a.Size >= 0 Then Return a.Size
            If DefaultItem.Size >= 0 Then Return DefaultItem.Size
            Return DefaultSize
        End Function

        Public Function IsVisible(i As Integer) As Boolean
            Dim a As AxisData = Item(i, False)
            If a IsNot Nothing Then Return a.Visible AndAlso DefaultItem.Visible
            Return DefaultItem.Visible
        End Function

        ''' <summary>Pixel size a row/column takes on screen (0 when hidden).</summary>
        Public Function ShownSize(i As Integer) As Integer
            If Not IsVisible(i) Then Return 0
            Return CInt(Math.Round(Size(i)))
        End Function

        Public Iterator Function Existing() As IEnumerable(Of AxisData)
            For Each a In items
                If a IsNot Nothing Then Yield a
            Next
        End Function
    End Class

End Namespace
