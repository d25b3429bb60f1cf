''' <summary>Reads the columns of one query row as text; a column the query did not return reads as "".</summary>
Friend Class RowValueReader
    Public Property Row As DataRow

    Public Function GetColumnValue(column As String) As String
        If Row Is Nothing OrElse Row.Table Is Nothing OrElse Not Row.Table.Columns.Contains(column) Then Return ""
        Return Row(column) & ""
    End Function
End Class
