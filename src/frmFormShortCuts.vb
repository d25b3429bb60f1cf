' Lets the user build an ordered list of form shortcuts from the form catalog. The left grid
' (sprList) is filled from mrform. Double-clicking one of its rows appends that form's code and
' name to the right grid (sprShortCuts), unless the code is already there. The right grid is
' loaded from the baselist rows whose bl_gubun is 'OPS'. The user types a shortcut name in each
' row, reorders rows with the up/down buttons and removes them with Delete. Saving replaces every
' stored OPS row with the grid's current rows, then reloads the grid.
Imports cspModCommon
Imports cspModComSpread
Imports FarPoint.Win.Spread

Public Class frmFormShortCuts

    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call modComSpread.SpreadSetCursor(Me)
        ' Both grids start empty, so no rows from the designer show before the loads in the Load
        ' event run.
        sprList.Sheets(0).RowCount = 0
        sprShortCuts.Sheets(0).RowCount = 0

    End Sub

    Private Sub frmFormShortCuts_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call ListLoad()
        Call ListLoad_Shortcuts()

    End Sub

    Private Sub ListLoad()

        Dim mSQL As String

        sprList.Sheets(0).RowCount = 0

        mSQL = " SELECT mrf_code, mrf_name FROM mrform "
        mSQL = mSQL & " ORDER BY mrf_code "
        ' Unlike the shortcut queries, which pass WSREC.DBDir, this one passes the fixed "emr" as
        ' the third argument to My_SELECT.
        Dim dt As DataTable = modCommon.My_SELECT(myCon, mSQL, "emr")

        If dt.Rows.Count > 0 Then
            With sprList.Sheets(0)
                ' Starts at -1 and is incremented before use, so the first record lands on row 0.
                Dim row As Integer = -1
                .RowCount = dt.Rows.Count
                For Each dtrow As DataRow In dt.Rows
                    row = row + 1
                    ' Appending "" turns a DBNull field into an empty string before Trim.
                    .Cells(row, .Columns("서식코드").Index).Value = Trim(dtrow.Item("mrf_code") & "")
                    .Cells(row, .Columns("서식명칭").Index).Value = Trim(dtrow.Item("mrf_name") & "")
                Next
            End With
        End If

        dt.Dispose()
        dt = Nothing

    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick

        If e.ColumnHeader = True Then Exit Sub

        With sprList.Sheets(0)

            If .RowCount = 0 Then Exit Sub

            Dim tmrfCode As String = Trim(.Cells(e.Row, .Columns("서식코드").Index).Value)
            Dim tmrfMyung As String = Trim(.Cells(e.Row, .Columns("서식명칭").Index).Value)

            ' Matching is on the trimmed code, so double-clicking the same form twice adds only
            ' one row. The new row has an empty shortcut name, which Save rejects until the user
            ' fills it in.
            If ShortCuts_CodeExists(tmrfCode) = False Then
                ShortCuts_Add(tmrfCode, tmrfMyung)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Scans every row of the right grid and compares its trimmed code cell with the given code.
    ''' </summary>
    Private Function ShortCuts_CodeExists(tmrfCode As String) As Boolean

        With sprShortCuts.Sheets(0)

            For nRow As Integer = 0 To .RowCount - 1
                Dim tmrfCode_ As String = Trim(.Cells(nRow, .Columns("서식코드").Index).Value)
                If tmrfCode = tmrfCode_ Then
                    Return True
                End If
            Next

        End With

        Return False

    End Function

    Private Sub ShortCuts_Add(mrfCode As String, mrfMyung As String)

        With sprShortCuts.Sheets(0)
            ' The new row's index equals the old count, so the entry is appended at the bottom.
            Dim nRow As Integer = .RowCount
            .RowCount = nRow + 1

            .Cells(nRow, .Columns("서식코드").Index).Value = mrfCode
            .Cells(nRow, .Columns("서식명칭").Index).Value = mrfMyung
        End With

    End Sub

    Private Sub ListLoad_Shortcuts()

        Dim mSQL As String

        sprShortCuts.Sheets(0).RowCount = 0

        mSQL = " SELECT * FROM baselist "
        mSQL += " WHERE bl_gubun = 'OPS' "
        ' bl_etc2 holds the position that Save wrote, so rows come back in their saved order.
        mSQL += " ORDER BY bl_etc2 "
        Dim dt As DataTable = modCommon.My_SELECT(myCon, mSQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            Dim row As Integer = -1
            With sprShortCuts.Sheets(0)
                .RowCount = dt.Rows.Count
                For Each dtrow As DataRow In dt.Rows
                    row = row + 1
                    .Cells(row, .Columns("바로가기명칭").Index).Value = Trim(dtrow.Item("bl_etc1") & "")
                    .Cells(row, .Columns("서식코드").Index).Value = Trim(dtrow.Item("bl_code") & "")
                    .Cells(row, .Columns("서식명칭").Index).Value = Trim(dtrow.Item("bl_myung") & "")
                Next
            End With
        End If

        dt.Dispose()
        dt = Nothing

    End Sub

    Private Function Save() As Boolean

        Dim list As New List(Of Tuple(Of String, String, String)) '--> 바로가기명칭, 서식코드, 서식명칭

        With sprShortCuts.Sheets(0)

            For nRow As Integer = 0 To .RowCount - 1
                Dim mEt1 As String = Trim(.Cells(nRow, .Columns("바로가기명칭").Index).Value)
                Dim mCode As String = Trim(.Cells(nRow, .Columns("서식코드").Index).Value)
                ' Rows with an empty code are skipped silently. A row with a code but no shortcut
                ' name stops the whole save before the database is touched. The message gives the
                ' 1-based row, for example "3" for grid row 2.
                If mCode <> "" Then
                    Dim mMyung As String = Trim(.Cells(nRow, .Columns("서식명칭").Index).Value)
                    If mEt1 = "" Then
                        Call modCommon.Msg(nRow + 1 & "번째 줄 바로가기 명칭을 입력하세요.", MessageBoxButtons.OK, 1, "")
                        Return False
                    Else
                        Dim tup As Tuple(Of String, String, String) = Tuple.Create(mEt1, mCode, mMyung)
                        list.Add(tup)
                    End If
                End If
            Next

        End With

        Dim mSQL As String

        ' All existing OPS rows are removed first, so rows deleted from the grid do not survive
        ' the save.
        mSQL = " DELETE FROM baselist "
        mSQL += " WHERE bl_gubun = 'OPS' "
        Call modCommon.My_EXECUTE(myCon, mSQL, WSREC.DBDir)

        If list.Count > 0 Then
            ' Counts only the rows that are saved, so skipped rows leave no gap in the positions.
            ' If grid rows 1 and 3 hold codes and row 2 does not, they are stored as 1 and 2.
            Dim nSort As Integer = 0
            For Each tup As Tuple(Of String, String, String) In list
                'bl_etc1: 바로가기명칭
                'bl_code: 서식코드
                'bl_myung: 서식명칭
                'bl_etc2: 순번
                nSort = nSort + 1
                ' Text values go through MySqlHelper.EscapeString. nSort is an integer, so it is
                ' inserted as text without escaping.
                mSQL = " REPLACE baselist SET "
                mSQL += " bl_gubun = 'OPS', "
                mSQL += " bl_code = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(tup.Item2) & "', "
                mSQL += " bl_myung = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(tup.Item3) & "', "
                mSQL += " bl_etc1 = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(tup.Item1) & "',  "
                mSQL += " bl_etc2 = '" & CStr(nSort) & "' "
                Call modCommon.My_EXECUTE(myCon, mSQL, WSREC.DBDir)
            Next
        End If

        Return True

    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        If Save() = True Then
            ' Reloads after saving so the grid shows exactly what was stored.
            Call ListLoad_Shortcuts()
            Call modCommon.Msg("저장되었습니다.", MessageBoxButtons.OK, 1, "")
        End If

    End Sub

    Private Sub sprShortCuts_KeyDown(sender As Object, e As KeyEventArgs) Handles sprShortCuts.KeyDown

        With sprShortCuts.Sheets(0)
            Select Case e.KeyCode
                Case Keys.Delete
                    ' Removes the active row. The guard stops RemoveRows from being called on an
                    ' empty sheet.
                    If .RowCount = 0 Then Exit Sub
                    .RemoveRows(.ActiveRowIndex, 1)
            End Select
        End With

    End Sub

    Private Sub btnFieldUp_Click(sender As Object, e As EventArgs) Handles btnFieldUp.Click, btnFieldDown.Click

        With sprShortCuts.Sheets(0)

            ' One handler serves both buttons; the direction comes from comparing the sender's
            ' name with btnFieldUp.
            Dim UpDown As Boolean = IIf(sender.Name = btnFieldUp.Name, True, False)

            Dim nRow As Integer = .ActiveRowIndex
            ' The downward limit is the last row holding data, not RowCount - 1.
            Dim mLastRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            If UpDown = True Then
                If nRow <= 0 Then Exit Sub
            Else
                If nRow >= mLastRow Then Exit Sub
            End If

            Dim topLst As New List(Of String)
            Dim botoLst As New List(Of String)

            ' The neighbour row to swap with: the row above when moving up, the row below when
            ' moving down.
            Dim mTopRow As Integer = IIf(UpDown = True, nRow - 1, nRow + 1)

            ' Copies every column of both rows before writing, so neither row is overwritten
            ' mid-swap.
            For nCol As Integer = 0 To .ColumnCount - 1
                topLst.Add(.Cells(mTopRow, nCol).Value)
                botoLst.Add(.Cells(nRow, nCol).Value)
            Next

            For nCol As Integer = 0 To .ColumnCount - 1
                .Cells(mTopRow, nCol).Value = botoLst(nCol)
                .Cells(nRow, nCol).Value = topLst(nCol)
            Next
            ' The active cell follows the moved row. Moving row 2 up swaps rows 1 and 2 and leaves
            ' row 1 active, so repeated clicks keep moving the same entry.
            .SetActiveCell(mTopRow, .ActiveColumnIndex)

        End With

    End Sub

    ''' <summary>
    ''' Shared by both grids. Right-clicking a column header opens SprSearchShow for that column,
    ''' using the header's text.
    ''' </summary>
    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick, sprShortCuts.CellClick

        Dim fp As FarPoint.Win.Spread.FpSpread = CType(sender, FarPoint.Win.Spread.FpSpread)

        With fp.Sheets(0)
            If .RowCount = 0 Then Exit Sub

            If e.ColumnHeader = True And e.Button = Windows.Forms.MouseButtons.Right Then
                Call modCommon.SprSearchShow(fp, 0, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
            End If
        End With

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class
