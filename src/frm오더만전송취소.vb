' Lists order rows of category '04' from the monthly ch tables joined to gd04, and lets the user
' cancel the rows they check. ListLoad rebuilds the grid from the date range and chart filter, and
' stores each row's chRecord in the Tag of column 0. The cancel button reads those tags back,
' flags the ch row, then either recomputes or cancels the linked gd04 row, and also flags the
' matching jy row in the per-saup directory. The list is reloaded after every cancel pass, and
' because the query skips ch_dc = '1', cancelled rows drop out.
Imports System.Text
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread

Public Class frm오더만전송취소

    Public Sub New()

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        spr.Sheets(0).RowCount = 0
        ' Both ends of the range start at today, so the first search covers only the current
        ' month's table.
        dtiSymd.Value = Date.Now
        dtiEymd.Value = Date.Now
    End Sub

    ''' <summary>
    ''' Builds one UNION ALL query over every existing monthly ch table in the chosen range, then
    ''' fills the grid with one row per result.
    ''' </summary>
    Private Sub ListLoad()
        spr.Sheets(0).RowCount = 0
        Dim sChart As String = TxtChartH1.GetChart

        Dim viewSql As New StringBuilder
        Dim st As Date = dtiSymd.Value
        Dim et As Date = dtiEymd.Value
        Dim viewDt As Date = st
        Dim JinryoTableName As String = $"gd04"
        ' Every month part joins gd04, so if gd04 is missing nothing is queried and the grid stays
        ' empty from the reset above.
        If TableExists(WSREC.DBDir, JinryoTableName) Then

            ' The loop always runs at least once. The yyyyMM strings have a fixed width, so
            ' comparing them as text follows calendar order. A range that spans three calendar
            ' months visits three table names, and month tables that do not exist are skipped.
            Do
                Dim 진료테이블 = "ch" & Format(viewDt, "yyyyMM")

                If TableExists(WSREC.DBDir, 진료테이블) Then
                    ' UNION ALL is inserted only between month parts, never before the first one.
                    If viewSql.ToString <> "" Then
                        viewSql.AppendLine(" UNION ALL ")
                    End If

                    viewSql.AppendLine($"SELECT ch_auto, ch_jyauto, ch_ymd, ch_saup, ch_chart, ch_yscode, ch_myung, gd_auto, gd_suname, gd_sex, gd_nai FROM {진료테이블}")
                    viewSql.AppendLine($"INNER JOIN {JinryoTableName}")
                    viewSql.AppendLine($"ON ch_gdauto = gd_auto AND ch_gubun = '04' ")
                    viewSql.AppendLine($" WHERE ch_gubun = '04'")
                    ' The day bounds are repeated in every month part, which trims the first and
                    ' last months to the exact days chosen.
                    viewSql.AppendLine($" AND ch_ymd >= '{Format(st, "yyyyMMdd")}'")
                    viewSql.AppendLine($" AND ch_ymd <= '{Format(et, "yyyyMMdd")}'")
                    viewSql.AppendLine($" AND ch_chk <> '1' ")
                    viewSql.AppendLine($" AND ch_dc <> '1' ")
                    viewSql.AppendLine($" AND ch_joje = '1' ")
                    If sChart <> "" Then
                        ' Backslashes and single quotes in the chart number are doubled so the
                        ' value stays inside its quoted literal.
                        viewSql.AppendLine($" AND ch_chart = '{sChart.Replace("\", "\\").Replace("'", "''")}'")
                    End If

                End If


                ' AddMonths clamps the day to the end of a shorter month, but the loop only uses
                ' the month, so no month is skipped.
                viewDt = viewDt.AddMonths(1)
            Loop Until Format(viewDt, "yyyyMM") > Format(et, "yyyyMM")


            ' When none of the month tables exist there is nothing to query, and the grid stays
            ' cleared.
            If viewSql.ToString = "" Then Exit Sub
            ' The union is wrapped in a derived table so that the ORDER BY sorts across all months
            ' at once: newest date first, then chart.
            Dim strQuery = $" SELECT * FROM ({viewSql.ToString}) tbl ORDER BY ch_ymd DESC, ch_chart "

            Dim myDt = My_SELECT(myCon, strQuery, WSREC.DBDir)

            If myDt.Rows.Count > 0 Then
                Dim CurR As Integer = -1
                With spr.Sheets(0)

                    ' The row count is set once up front, and CurR then fills the rows in result
                    ' order from 0.
                    .RowCount = myDt.Rows.Count

                    For Each rr As DataRow In myDt.Rows
                        Dim myRData As chRecord
                        myRData = New chRecord

                        myRData.Auto = rr.Item("ch_auto")
                        myRData.jyAuto = rr?.Item("ch_jyauto")
                        myRData.gdAuto = rr.Item("gd_auto")
                        myRData.Ymd = Trim(rr("ch_ymd") & "")
                        myRData.Saup = Trim(rr?.Item("ch_saup"))
                        myRData.Chart = Trim(rr?.Item("ch_chart"))
                        myRData.ysCode = Trim(rr?.Item("ch_yscode"))
                        myRData.Myung = Trim(rr?.Item("ch_myung"))


                        Dim sName = Trim(rr?.Item("gd_suname"))
                        Dim sS = Trim(rr?.Item("gd_sex"))
                        Dim snai = Trim(rr?.Item("gd_nai"))

                        CurR += 1

                        ' The cancel handler uses this Tag as its only source for the row's keys,
                        ' table month and saup.
                        .Cells(CurR, 0).Tag = myRData

                        .Cells(CurR, .Columns("일자").Index).Value = sFormat(myRData.Ymd, "0000-00-00")
                        .Cells(CurR, .Columns("차트번호").Index).Value = myRData.Chart
                        .Cells(CurR, .Columns("수진자명").Index).Value = sName
                        .Cells(CurR, .Columns("성").Index).Value = sS
                        .Cells(CurR, .Columns("나이").Index).Value = snai
                        .Cells(CurR, .Columns("코드").Index).Value = myRData.ysCode
                        .Cells(CurR, .Columns("명칭").Index).Value = myRData.Myung
                    Next
                End With
            End If
            myDt.Dispose()
        End If

    End Sub

    Private Sub btn조회_Click(sender As Object, e As EventArgs) Handles btn조회.Click
        Call ListLoad()
    End Sub

    ''' <summary>
    ''' For each checked row, cancels the ch row, updates or cancels its gd04 row, and cancels its
    ''' jy row.
    ''' </summary>
    Private Sub btn취소하기_Click(sender As Object, e As EventArgs) Handles btn취소하기.Click
        Dim sql As String
        With spr.Sheets(0)
            For i = 0 To .RowCount - 1
                ' Unchecked cells are skipped, and so are empty ones, because Nothing compares
                ' equal to False.
                If .Cells(i, .Columns("C").Index).Value = False Then Continue For

                If TypeOf .Cells(i, 0).Tag Is chRecord Then
                    Dim myRData = CType(.Cells(i, 0).Tag, chRecord)

                    ' The first six characters of Ymd (yyyyMM) select the same monthly tables the
                    ' row was loaded from.
                    Dim sJinTable = $"ch{Strings.Left(myRData.Ymd, 6)}"
                    Dim sJyTable = $"jy{Strings.Left(myRData.Ymd, 6)}"
                    Dim sJyDir = $"{WSREC.JinryoDir}{myRData.Saup}"

                    If TableExists(WSREC.DBDir, sJinTable) Then
                        ' The ch row must be flagged before the aggregate below runs; otherwise it
                        ' would still count as one of the gd04 row's live rows.
                        sql = $" UPDATE {sJinTable} Set "
                        sql &= " ch_dc = '1' "
                        sql &= $" WHERE ch_auto = {myRData.Auto}"

                        Call My_EXECUTE(myCon, sql, WSREC.DBDir)

                        ' Looks only at the same month's table. It reports whether any remaining
                        ' live row has ch_chk '1' and whether any has ch_chk '0'.
                        sql = $" SELECT MAX(CASE WHEN ch_chk = '1' THEN '1' ELSE '0' END) chkexists,
                                   MAX(CASE WHEN ch_chk = '0' THEN '1' ELSE '0' END) chknotexists FROM gd04 "
                        sql &= $" INNER JOIN {sJinTable}"
                        sql &= $" ON gd_auto = ch_gdauto AND ch_gubun = '04' "
                        sql &= $" WHERE gd_auto = {myRData.gdAuto}"
                        sql &= $"  AND ch_dc <> '1' "
                        sql &= $"  GROUP BY gd_auto "

                        Dim gd04DT = My_SELECT(myCon, sql, WSREC.DBDir)
                        If gd04DT.Rows.Count > 0 Then
                            Dim rr As DataRow = gd04DT.Rows(0)

                            Dim chkexists = rr.Item("chkexists") = "1"
                            Dim chknotexists = rr.Item("chknotexists") = "1"

                            Dim g04chk As String = "0"
                            Dim g04okchk As String = "0"

                            ' If both kinds remain, the result is gd_chk 0 and gd_okchk 1. If only
                            ' checked rows remain, it is 1 and 2. Any other mix resets both to 0.
                            If chkexists AndAlso chknotexists Then
                                g04okchk = "1"

                            ElseIf chkexists Then
                                g04chk = "1"
                                g04okchk = "2"
                            End If

                            sql = $" UPDATE gd04 SET "
                            sql &= $" gd_chk = '{g04chk}'"
                            sql &= $",gd_okchk = '{g04okchk}'"
                            sql &= $" WHERE gd_auto = {myRData.gdAuto}"

                            Call My_EXECUTE(myCon, sql, WSREC.DBDir)
                        Else
                            ' No live ch rows are left for this gd_auto in that month, so the gd04
                            ' row itself is marked cancelled.
                            sql = $" UPDATE gd04 SET "
                            sql &= $"  gd_dc = '1' "
                            sql &= $" WHERE gd_auto = {myRData.gdAuto}"

                            Call My_EXECUTE(myCon, sql, WSREC.DBDir)
                        End If


                        gd04DT.Dispose()

                    End If

                    ' The jy table is read from a directory built from JinryoDir plus the row's
                    ' saup. It is updated even when the ch table is missing.
                    If TableExists(sJyDir, sJyTable) Then
                        sql = $" UPDATE {sJyTable} Set "
                        sql &= " jy_dc = '1' "
                        sql &= $",jy_dcuser = '{mUsrR.ID}' "
                        sql &= $",jy_dcdate = DATE_FORMAT(now(), '%Y%m%d%H%i%s') "
                        sql &= $" WHERE jy_auto = {myRData.jyAuto}"

                        Call My_EXECUTE(myCon, sql, sJyDir)
                    End If


                End If
            Next
        End With

        Call Msg("완료되었습니다.", MessageBoxButtons.OK, 1, "")

        ' Reloading refreshes the grid and clears the check marks.
        Call ListLoad()
    End Sub

    Private Sub spr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr.CellClick
        With spr.Sheets(0)
            ' Only a header click on the check column is passed to CheckAll_SpreadHeader.
            If e.ColumnHeader AndAlso e.Column = .Columns("C").Index Then
                Call CheckAll_SpreadHeader(spr, e)
            End If
        End With
    End Sub

    Private Sub btn종료_Click(sender As Object, e As EventArgs) Handles btn종료.Click
        Me.Close()
    End Sub
End Class
