''' <summary>
''' Lists the given strings in the first column of a sheet. The add button fills ListSiki with each
''' string whose second-column cell is True, then closes the form. If the form is closed any other
''' way, ListSiki stays Nothing. The form disposes itself when closed.
''' </summary>
Public Class FrmSikiList

    Friend ListSiki As List(Of String)

    Public Sub New(ListS As List(Of String))

        InitializeComponent()

        With spr.Sheets(0)
            .RowCount = 0
            .RowCount = ListS.Count
            For i As Integer = 0 To ListS.Count - 1
                .Cells(i, 0).Value = ListS(i)
            Next
        End With

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        ListSiki = New List(Of String)

        With spr.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                If .Cells(i, 1).Value = True Then
                    ListSiki.Add(.Cells(i, 0).Value)
                End If
            Next
        End With

        Me.Close()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub FrmSikiList_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
