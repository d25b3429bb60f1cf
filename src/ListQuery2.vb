''' <summary>The sort of the meal count list, taken from the sheet shown: 0 by date, 1 by chart, 2 by ward.</summary>
Friend Class ListQuery2
    Public Property SortIndex As Integer

    Public Function ResolveSort() As 영양실.Controller.ViewSort
        Select Case SortIndex
            Case 1 : Return 영양실.Controller.ViewSort.chart
            Case 2 : Return 영양실.Controller.ViewSort.bscode
            Case Else : Return 영양실.Controller.ViewSort.ymd
        End Select
    End Function
End Class
