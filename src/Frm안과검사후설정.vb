' Lets a user edit an ordered list of text entries stored under the fixed category in gubun, shown
' in the sheet's "내용" column. Construction and the search button load the entries ordered by code.
' Saving collects the non-blank cells from top to bottom, deletes every stored entry for the
' category, writes the kept cells back with codes 1, 2, 3 and so on, then reloads. The row order
' on screen therefore becomes the stored order.
Imports System.ComponentModel

Public Class Frm안과검사후설정

    Public Const gubun As String = "검안실_검사후"
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return spr.Sheets(0)
        End Get
    End Property

    Public Sub New()

        InitializeComponent()

        Call ListLoad()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Call ListLoad()
    End Sub
    Private Sub ListLoad()
        ' Ordering by bl_code returns entries in the sequence that Save numbered them.
        Dim dataList As List(Of cspModCommon.BaseListModel) = cspModCommon.BaseListData.GetList("bl_code, bl_myung", $"AND bl_gubun = '{gubun}' ORDER BY bl_code ")

        With Sv
            ' Dropping to zero rows first clears the old cell values before 30 blank editable rows
            ' are restored.
            .RowCount = 0
            .RowCount = 30

            If dataList.Count = 0 Then Return

            Dim i = -1
            For Each item In dataList
                i += 1
                ' Rows grow ten at a time past the initial 30; for example, the 31st item (i = 30)
                ' raises RowCount to 40.
                If i >= .RowCount Then .RowCount += 10
                .Cells(i, .Columns("내용").Index).Value = item.myung
            Next
        End With
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Call Save()
    End Sub
    Private Sub Save()

        '----저장
        Dim vList As List(Of String) = New List(Of String)
        With Sv
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                Dim text = Trim(.Cells(i, .Columns("내용").Index).Value)
                ' Blank or whitespace-only rows are skipped, so gaps close up: text in rows 0 and
                ' 2 is saved with codes 1 and 2.
                If text = "" Then Continue For
                vList.Add(text)
            Next
        End With

        '---기존자료 삭제
        Call Delete()

        For i = 0 To vList.Count - 1
            cspModCommon.clsBaseList.Replace(gubun, (i + 1), vList(i))
        Next


        '--리로드
        Call ListLoad()

    End Sub
    Private Sub Delete()
        cspModCommon.clsBaseList.Delete(gubun)
    End Sub

    Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles btnUp.Click
        cspModComSpread.modComSpread.SpreadRow_UPandDown(Sv, True)
    End Sub
    Private Sub btnDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click
        cspModComSpread.modComSpread.SpreadRow_UPandDown(Sv, False)
    End Sub

    Private Sub spr_KeyDown(sender As Object, e As KeyEventArgs) Handles spr.KeyDown

        Dim Row = Sv.ActiveRowIndex
        ' With no active row, index 0 is used, so Insert adds a row at the top.
        If Row < 0 Then Row = 0


        Select Case e.KeyCode
            Case Keys.Insert
                Sv.AddRows(Row, 1)
            Case Keys.Delete
                If Sv.RowCount = 0 Then Exit Sub
                Sv.RemoveRows(Row, 1)
        End Select
    End Sub

End Class
