' Maintains an initial-stock table for drugs: the left grid (sprList) shows each code's stored
' quantity and the right grid (sprYs) lists candidate drugs to add. The constructor fills both
' grids, and double-clicking a sprYs row appends that drug to sprList with quantity 0. Saving
' rewrites the table rows for every code in sprList and then reloads sprList. The narcotics
' checkbox filters both grids to ys_etc2 values '1' and '2'.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread

Public Class frm초기재고등록
    ''' <summary>
    ''' Set only in the Load handler, so checkbox changes raised before the form has loaded do not
    ''' trigger a second reload.
    ''' </summary>
    Dim FormloadChk As Boolean

    Private Class initjego
        Friend ysCode As String
        Friend ysMyung As String
        Friend su As Double

        Sub New(ysCode As String, ysMyung As String, su As Double)
            Me.ysCode = ysCode
            Me.ysMyung = ysMyung
            Me.su = su
        End Sub
    End Class

    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        SpreadSetCursor(Me)

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        ListLoad()
        ListLoad_Ys()
    End Sub

    Private Sub ListLoad()
        sprList.Sheets(0).RowCount = 0

        ' Only the first row's ij_ymd is used as the displayed base date; if the table is empty
        ' the picker keeps its current value.
        Dim sSql As String = " SELECT ij_ymd FROM initjego "
        Dim dt As DataTable = MY_SELECT(myCon, sSql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            dtiYmd.Value = sFormat(dt.Rows(0)("ij_ymd"), "0000-00-00")
        End If
        dt.Dispose()

        ' Each druginlist code contributes a row with quantity 0, so SUM(su) yields the stored
        ' initjego quantity or 0 when none is stored. The INNER JOIN drops codes that have no ys
        ' record.
        sSql = String.Format(" SELECT yscode, ysmyung, SUM(su) su, ys_etc2 FROM 
                (
                    SELECT dil_yscode yscode, dil_ysmyung ysmyung, 0 su FROM druginlist
                    GROUP BY dil_yscode 
                    UNION ALL 
                    SELECT ij_yscode yscode, ij_ysmyung ysmyung, ij_su su FROM initjego
                ) tbl 
                  INNER JOIN ys
                  ON yscode = ys_code {0}
                GROUP BY yscode ", If(chk향정마약.Checked, " AND ys_etc2 IN ('1', '2') ", ""))

        dt = MY_SELECT(myCon, sSql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            With sprList.Sheets(0)
                Dim i As Integer = -1
                .RowCount = dt.Rows.Count
                For Each dr As DataRow In dt.Rows
                    i += 1
                    Dim hyang As String = Trim(dr("ys_etc2") & "")
                    SetSprList(i, dr("yscode"), dr("ysmyung"), dr("su"), hyang)
                Next
            End With
        End If
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' A row of -1 appends after the last row holding data. Categories other than "1" or "2" leave
    ''' the 구분 cell untouched.
    ''' </summary>
    Private Sub SetSprList(row As Integer, ysCode As String, myung As String, su As Double, hyang As String)
        With sprList.Sheets(0)
            If row = -1 Then
                row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                .RowCount = row + 1
            End If
            .Cells(row, .Columns("코드").Index).Value = ysCode
            .Cells(row, .Columns("명칭").Index).Value = myung
            .Cells(row, .Columns("수량").Index).Value = su

            Select Case hyang
                Case "1"
                    .Cells(row, .Columns("구분").Index).Value = "향정"
                    .Cells(row, .Columns("구분").Index).BackColor = ClickColor.HyangJung
                Case "2"
                    .Cells(row, .Columns("구분").Index).Value = "마약"
                    .Cells(row, .Columns("구분").Index).BackColor = ClickColor.MaYak
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Compares codes case-insensitively, so "ab1" matches "AB1", which keeps double-click from
    ''' adding the same drug twice.
    ''' </summary>
    Private Function IsYsCodeExists_SprList(ysCode As String)
        With sprList.Sheets(0)
            For i = 0 To .RowCount - 1
                Dim mCode As String = .Cells(i, .Columns("코드").Index).Value
                If ysCode?.ToLower = mCode?.ToLower Then
                    Return True
                End If
            Next
        End With
        Return False
    End Function

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Because yyyyMMdd strings have a fixed width of digits, the string comparison below
        ' orders them the same way as the dates.
        Dim ymd As String = Format(dtiYmd.Value, "yyyyMMdd")
        If ymd < "20200701" Then
            Msg("기준일자를 확인하세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim listSql As New List(Of String)
        Dim listYs As New List(Of String)

        With sprList.Sheets(0)
            For i = 0 To .RowCount - 1
                Dim ysCode As String = Trim(.Cells(i, .Columns("코드").Index).Value)
                If ysCode <> "" Then
                    Dim ysMyung As String = Trim(.Cells(i, .Columns("명칭").Index).Value)
                    Dim su As Double = .Cells(i, .Columns("수량").Index).Value

                    listYs.Add(SqlString(ysCode))
                    ' Every non-blank code is queued for deletion, but only non-zero quantities
                    ' are re-inserted. For rows A=5 and B=0, both A and B are deleted and only A
                    ' is written back, so setting a quantity to 0 removes the stored row.
                    If su <> 0 Then
                        listSql.Add(String.Format("('{0}', '{1}', '{2}', {3})",
                                                  SqlString(ysCode),
                                                  SqlString(ysMyung),
                                                  ymd,
                                                  su))
                    End If
                End If
            Next

            '기개재코드만 삭제
            Dim sSql As String = String.Format("
DELETE FROM initjego 
WHERE ij_yscode IN ('{0}');", Join(listYs.ToArray, "','"))
            ' The delete runs before the insert, which drops stored rows that would otherwise
            ' remain for zero quantities.
            MY_EXECUTE(myCon, sSql, WSREC.DBDir)

            ' The success message and the reload only happen when at least one non-zero row was
            ' written.
            If listSql.Count > 0 Then
                sSql = String.Format(" 
REPLACE INTO initjego 
(ij_yscode, ij_ysmyung, ij_ymd, ij_su) 
VALUES {0};", Join(listSql.ToArray, ","))

                MY_EXECUTE(myCon, sSql, WSREC.DBDir)
                Msg("저장되었습니다.", MessageBoxButtons.OK, 1, "")
                ListLoad()
            End If
        End With
    End Sub

    Private Sub chk향정마약_CheckedChanged(sender As Object, e As EventArgs) Handles chk향정마약.CheckedChanged
        If FormloadChk = True Then
            ListLoad()
            ListLoad_Ys()
        End If
    End Sub

    Private Sub frm초기재고등록_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormloadChk = True
    End Sub

    ''' <summary>
    ''' Shared by both grids: a left click on a column header sorts by that column, and a right
    ''' click opens a search on it.
    ''' </summary>
    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick, sprYs.CellClick
        If e.ColumnHeader Then
            Select Case e.Button
                Case MouseButtons.Left
                    '소트를 한다.
                    SpreadSort(sender, e)
                Case MouseButtons.Right
                    SprSearchShow(sender, sender.ActiveSheetIndex, e.Column, 0)
            End Select
        End If
    End Sub

    Private Sub ListLoad_Ys()
        With sprYs.Sheets(0)
            Dim today As String = Now.ToString("yyyyMMdd")

            ' Candidates are drugs whose ys_hmcode starts with 03 or 04 and whose ys_yakgu is '3',
            ' ordered by ys_etc2 and then by code.
            Dim listYs As List(Of YsModel) = YsData.GetList(
"ys_code, ys_jungji, ys_etc2",
$"
AND LEFT(ys_hmcode, 2) IN ('03', '04')
AND ys_yakgu = '3'
{ If(chk향정마약.Checked, "AND ys_etc2 IN ('1', '2')", "") } 
ORDER BY ys_etc2, ys_code ", False)

            ' Resetting the row count to 0 first clears the previous rows' values and colours
            ' before resizing.
            .RowCount = 0
            .RowCount = listYs.Count
            If listYs.Count = 0 Then Exit Sub

            Dim row As Integer = -1
            For Each modYs As YsModel In listYs
                row += 1
                ' Takes the Korean name from the jk record with the latest jk_ymd on or before
                ' today, so a name change dated in the future is not shown yet.
                Dim jkMyung As String = JkData.GetModel("jk_kormyung", $"AND jk_code = '{SqlString(modYs.code)}' AND jk_ymd <= '{today}' ORDER BY jk_ymd DESC", False).kormyung

                ' The model is kept in the first cell's Tag, where the double-click handler reads
                ' it back.
                .Cells(row, 0).Tag = modYs
                .Cells(row, .Columns("코드").Index).Value = modYs.code
                .Cells(row, .Columns("명칭").Index).Value = jkMyung

                Dim clolor As Color = Nothing
                Select Case modYs.etc2
                    Case "1"
                        clolor = ClickColor.HyangJung
                    Case "2"
                        clolor = ClickColor.MaYak
                End Select
                .Cells(row, .Columns("코드").Index).BackColor = clolor

                ' A non-empty ys_jungji that compares at or before today's yyyyMMdd string marks
                ' the whole row red.
                If modYs.jungji <> "" AndAlso modYs.jungji <= today Then
                    .Cells(row, 0, row, .ColumnCount - 1).ForeColor = Color.Red
                End If
            Next
        End With
    End Sub

    Private Sub sprYs_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprYs.CellDoubleClick
        If e.ColumnHeader = True Then Exit Sub

        With sprYs.Sheets(0)
            Dim modYs As YsModel = CType(.Cells(e.Row, 0).Tag, YsModel)
            Dim myung As String = .Cells(e.Row, .Columns("명칭").Index).Value
            ' New rows start at quantity 0 and take their category colour from ys_etc2.
            If Not IsYsCodeExists_SprList(modYs.code) Then
                SetSprList(-1, modYs.code, myung, 0.0, modYs.etc2)
            End If
        End With
    End Sub
End Class
