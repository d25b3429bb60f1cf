
''' <summary>
''' The TAT tab of the lab-code screen: the kind combo filters the code list (sprTAT), codes are added
''' to the TAT list (sprTatList) by double-click, by the 선택추가 menu or by typing the code, and the
''' TAT list takes the times that TATSave writes to kgs.
''' </summary>
Partial Public Class FrmGumsaCode

    ''' <summary>Shows the code list of the chosen lab kind (all kinds when none is chosen).</summary>
    Private Sub cmbTATKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTATKind.SelectedIndexChanged
        If Not FormLoadChk Then Exit Sub
        If _kgsList Is Nothing Then _kgsList = KgsRepository.Find()
        Dim kind = Trim(TATmidcode & "")
        TATSpread(If(kind = "", _kgsList, _kgsList.Where(Function(k) Trim(k.midcode & "") = kind).ToList()))
    End Sub

    ''' <summary>A right click on the code list offers 선택추가 for the selected rows.</summary>
    Private Sub sprTAT_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprTAT.CellClick
        If e.ColumnHeader OrElse e.Button <> MouseButtons.Right Then Exit Sub
        With sprTAT.ActiveSheet
            If e.Row < 0 OrElse e.Row >= .RowCount Then Exit Sub
            If Not .IsSelected(e.Row, e.Column) Then .SetActiveCell(e.Row, e.Column)
        End With
        CMSTAT.Show(Cursor.Position)
    End Sub

    ''' <summary>Adds every selected row of the code list (or the active row) to the TAT list.</summary>
    Private Sub 선택추가_Click(sender As Object, e As EventArgs) Handles 선택추가.Click
        With sprTAT.ActiveSheet
            Dim rows As New List(Of Integer)
            For r = 0 To .RowCount - 1
                For c = 0 To .ColumnCount - 1
                    If .IsSelected(r, c) Then rows.Add(r) : Exit For
                Next
            Next
            If rows.Count = 0 AndAlso .ActiveRowIndex >= 0 Then rows.Add(.ActiveRowIndex)
            For Each r In rows
                SendTATCode(r)
            Next
        End With
    End Sub

    ''' <summary>A click on a row of the TAT list puts the cursor on its TAT cell.</summary>
    Private Sub sprTatList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprTatList.CellClick
        If e.ColumnHeader Then Exit Sub
        With sprTatList.ActiveSheet
            If e.Row < 0 OrElse e.Row >= .RowCount Then Exit Sub
            If e.Column <> .Columns("TAT").Index Then .SetActiveCell(e.Row, .Columns("TAT").Index)
        End With
    End Sub

    ''' <summary>Delete takes the active row out of the TAT list; Enter goes to the next row's TAT.</summary>
    Private Sub sprTatList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprTatList.KeyDown
        With sprTatList.ActiveSheet
            Dim r = .ActiveRowIndex
            If r < 0 OrElse r >= .RowCount Then Exit Sub
            Select Case e.KeyCode
                Case Keys.Delete
                    .RemoveRows(r, 1)
                    e.Handled = True
                Case Keys.Enter
                    If r + 1 < .RowCount Then .SetActiveCell(r + 1, .Columns("TAT").Index)
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>Enter adds the code typed (all its sub codes) to the TAT list.</summary>
    Private Sub txtTATCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTATCode.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Dim code = UCase(Trim(txtTATCode.Text))
        If code = "" Then Exit Sub
        If _kgsList Is Nothing Then _kgsList = KgsRepository.Find()
        Dim found = _kgsList.Where(Function(k) UCase(Trim(k.Code & "")) = code).ToList()
        If found.Count = 0 Then
            modCommon.Msg(code & " 검사코드가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        For Each k In found
            If VaildateDupCheck(k) Then SetTATspread(k, -1)
        Next
        txtTATCode.Text = ""
    End Sub

    ''' <summary>Makes the given column of the grid's last row the active cell and scrolls to it.</summary>
    Private Shared Sub FocusOnLastRow(spread As FarPoint.Win.Spread.FpSpread, columnName As String)
        With spread.ActiveSheet
            Dim last = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            If last < 0 Then Exit Sub
            .SetActiveCell(last, .Columns(columnName).Index)
            spread.ShowRow(0, last, FarPoint.Win.Spread.VerticalPosition.Nearest)
        End With
        spread.Focus()
    End Sub

End Class
