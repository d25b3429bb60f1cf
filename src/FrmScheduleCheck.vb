' Lists grouped schedule entries from the ptschedule table for a date range and checks each
' against rows in monthly "jy" tables held in a per-business database, marking each found row "O"
' when its jy_auto is among the schedule group's ps_jyauto values and "X" otherwise. The search
' writes the business code, raw date and jy_auto into hidden grid cells. DataDC reads those cells
' back to flag the checked rows in both the jy and sy monthly tables, then reruns the search.
' Checkboxes appear only on unmatched rows, and clicking the "C" header toggles every one of them
' at once.
Imports FarPoint.Win.Spread
Imports System.Windows.Forms
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports System
Imports cspModCommon
Imports cspModComSpread

Public Class FrmScheduleCheck

    ''' <summary>
    ''' Supplies the ID written into the _dcuser column when rows are DC-flagged.
    ''' </summary>
    Friend CurrentUser As cspVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' Builds the database name for a business code. It takes MisDir when
    ''' WKSREC(Val(Saup)).kSetup11 is "Y", otherwise JinryoDir, and appends Saup itself.
    ''' </summary>
    Default Public ReadOnly Property JinDB(ByVal Saup As String) As String
        Get
            Return IIf(IIf(WKSREC(Val(Saup)).kSetup11 = "Y", True, False), WSREC.MisDir, WSREC.JinryoDir) & Saup
        End Get
    End Property

    Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SpreadSetCursor(Me)

        ' Both range ends default to today, so the first search covers a single day.
        dtiSymd.Value = Date.Now
        dtiEymd.Value = Date.Now

        sprList.Sheets(0).RowCount = 0

    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Call Schedule_MatchingCheck()
    End Sub

    Private Sub Schedule_MatchingCheck()
        sprList.Sheets(0).RowCount = 0

        Dim Sql As String
        Dim dt As DataTable

        Dim jYmd As Date = dtiSymd.Value
        Dim jEYmd As Date = dtiEymd.Value
        ' Output row index; it starts at -1 because each written row increments it first, making
        ' the first row 0.
        Dim k As Integer = -1

        Dim Saup As String = ""
        Dim sYmd As String = ""
        Dim Chart As String = ""
        Dim Wei As String = ""
        Dim Yuh As String = ""
        Dim Jin As String = ""
        Dim BS As String = ""

        Dim tbl As String
        Dim idx As Integer

        Dim chkDC As Boolean = chkpsDC.Checked

        Bar.Value = 0
        Bar.Text = ""
        Bar.Visible = True

        ' GROUP_CONCAT collapses the ps_jyauto values of each group into one comma-separated list,
        ' which is later tested for membership. The subquery adds one wj_suname per chart.
        Sql = " SELECT *, GROUP_CONCAT(DISTINCT(ps_jyauto)) jyautolist, (SELECT wj_suname FROM wj WHERE wj_chart = ps_chart GROUP BY wj_chart) wj_suname FROM ptschedule "
        Sql += " WHERE ps_ymd >= '" & Format(jYmd, "yyyyMMdd") & "' "
        Sql += " AND ps_ymd <= '" & Format(jEYmd, "yyyyMMdd") & "' "
        ' DC mode lists only entries that are both DC-flagged and marked added; normal mode lists
        ' only entries that are not DC-flagged.
        If chkDC Then
            Sql += " AND ps_dc = '1' "
            Sql += " AND ps_added = '1' "
        Else
            Sql += " AND ps_dc <> '1' "
        End If
        Sql += " GROUP BY ps_ymd, ps_chart, ps_weibgu, ps_yuhyung, ps_jinchal, ps_yscode "
        Sql += " ORDER BY ps_ymd, ps_chart, ps_weibgu, ps_yuhyung, ps_jinchal, ps_yscode "
        dt = My_SELECT(myCon, Sql, WSREC.DBDir)


        With sprList.Sheets(0)

            Dim tCnt As Integer = dt.Rows.Count
            Dim tVal As Integer = 0

            If tCnt > 0 Then

                ' The loop keeps enumerating the schedule rows even after dt is reassigned below,
                ' because For Each has already taken hold of this Rows collection.
                For Each r As DataRow In dt.Rows

                    tVal += 1
                    Saup = Trim(r("ps_saup") & "")
                    Dim Ymd As String = Trim(r("ps_ymd") & "")
                    Dim Ychart As String = Trim(r("ps_Chart") & "")
                    Dim Yhyung As String = Trim(r("ps_yuhyung") & "")
                    Dim Wgbn As String = Trim(r("ps_weibgu") & "")
                    Dim Jchal As String = Trim(r("ps_jinchal") & "")
                    Dim Bs1 As String = Trim(r("ps_bscode") & "")
                    Dim Ys As String = Trim(r("ps_yscode") & "")

                    ' Detail rows live in monthly tables named "jy" plus the first six characters
                    ' (year and month) of the yyyyMMdd date; a missing table skips the group
                    ' silently.
                    tbl = "jy" & Strings.Left(Ymd, 6)

                    Dim jyAuto As String() = Split(r("jyautolist"), ",")
                    Dim sName As String = Trim(r("wj_suname") & "")

                    If TableExist(myCon, "", JinDB(Saup), tbl, False) Then

                        Sql = " SELECT * FROM " & tbl
                        Sql += " WHERE jy_saup = '" & MySqlHelper.EscapeString(Saup) & "' "
                        Sql += " AND jy_ymd = '" & MySqlHelper.EscapeString(Ymd) & "' "
                        Sql += " AND jy_chart = '" & MySqlHelper.EscapeString(Ychart) & "' "
                        Sql += " AND jy_yuhyung = '" & MySqlHelper.EscapeString(Yhyung) & "' "
                        Sql += " AND jy_weibgu = '" & MySqlHelper.EscapeString(Wgbn) & "' "
                        Sql += " AND jy_jinchal = '" & MySqlHelper.EscapeString(Jchal) & "' "
                        Sql += " AND jy_yscode = '" & MySqlHelper.EscapeString(Ys) & "' "
                        Sql += " AND jy_dc <> '1' "

                        dt = My_SELECT(myCon, Sql, JinDB(Saup))

                        If dt.Rows.Count > 0 Then

                            For Each r1 As DataRow In dt.Rows

                                idx = r1("jy_auto")
                                Dim YMyung As String = Trim(r1("jy_myung") & "")

                                Dim YIlto As Double = r1("jy_ilto")
                                Dim YHaesu As Integer = r1("jy_haesu")
                                Dim YChongT As Integer = r1("jy_chongto")

                                ' idx is converted to a string through Trim, so the membership
                                ' test compares text against the split list.
                                If jyAuto.Contains(Trim(idx)) Then
                                    ' When optNot is on, matched rows are skipped entirely,
                                    ' leaving only the unmatched ones.
                                    If optNot.Checked Then Continue For
                                    k += 1
                                    ' The grid grows in blocks of 100 rows to avoid resizing on
                                    ' every row; the surplus is trimmed after the loop.
                                    If k >= .RowCount Then .RowCount += 100
                                    .Cells(k, .Columns("매칭").Index).Value = "O"
                                    .Cells(k, .Columns("매칭").Index).ForeColor = Color.Blue

                                Else
                                    k += 1
                                    If k >= .RowCount Then .RowCount += 100
                                    ' Only unmatched rows in normal mode get a checkbox. DataDC
                                    ' and the header toggle act only on cells of that type, so
                                    ' matched rows can never be flagged.
                                    If Not chkDC Then
                                        .Cells(k, .Columns("C").Index).CellType = New CheckBoxCellType()
                                    End If

                                    .Cells(k, .Columns("매칭").Index).Value = "X"
                                    .Cells(k, .Columns("매칭").Index).ForeColor = Color.Red
                                End If

                                ' Group-break display: a value is written only when it differs
                                ' from the previous row. Clearing Chart on a date change forces
                                ' the chart and patient name to reprint, and a chart change in
                                ' turn forces the remaining columns to reprint.
                                If sYmd <> Ymd Then
                                    .Cells(k, .Columns("일자").Index).Value = Format(Val(Ymd), "0000-00-00")
                                    Chart = ""
                                End If

                                If Chart <> Ychart Then
                                    .Cells(k, .Columns("차트번호").Index).Value = Ychart
                                    .Cells(k, .Columns("수진자명").Index).Value = sName
                                    Wei = ""
                                    Yuh = ""
                                    Jin = ""
                                    BS = ""
                                End If

                                If Wei <> Wgbn Then
                                    .Cells(k, .Columns("외/입").Index).Value = IIf(Wgbn = "1", "입원", "외래")
                                End If

                                If Yuh <> Yhyung Then .Cells(k, .Columns("유형").Index).Value = Yhyung
                                If Jin <> Jchal Then .Cells(k, .Columns("진료실").Index).Value = Jchal
                                If BS <> Bs1 Then
                                    ' Splits the bed code into 3, 4 and 2 characters, e.g.
                                    ' "123456789" becomes "123/4567/89".
                                    .Cells(k, .Columns("병실").Index).Value = _
                                    Strings.Left(Bs1, 3) & "/" & Mid(Bs1, 4, 4) & "/" & Mid(Bs1, 8, 2)
                                End If

                                sYmd = Ymd
                                Chart = Ychart

                                Wei = Wgbn
                                Yuh = Yhyung
                                Jin = Jchal
                                BS = Bs1

                                ' The raw yyyyMMdd is kept in the Tag because the visible value is
                                ' reformatted with dashes, and DataDC needs the raw form to name
                                ' the monthly tables.
                                .Cells(k, .Columns("일자").Index).Tag = Ymd

                                .Cells(k, .Columns("약수가코드").Index).Value = Ys
                                .Cells(k, .Columns("약수가명칭").Index).Value = YMyung
                                .Cells(k, .Columns("일투").Index).Value = YIlto
                                .Cells(k, .Columns("D").Index).Value = YHaesu
                                .Cells(k, .Columns("총투").Index).Value = YChongT
                                .Cells(k, .Columns("매칭").Index).Font = New Font(sprList.Font, FontStyle.Bold)
                                ' The business code and jy_auto are stored on each row so DataDC
                                ' can find the database and the record without querying again.
                                .Cells(k, .Columns("사업").Index).Value = Saup
                                .Cells(k, .Columns("jyAuto").Index).Value = idx

                            Next

                            ' Lets the progress bar repaint; it runs once per schedule group that
                            ' produced detail rows.
                            Application.DoEvents()

                            ' Percent of schedule groups processed, e.g. group 3 of 12 gives
                            ' Int(25) = 25.
                            Bar.Value = Int(tVal / tCnt * 100)

                            Bar.Text = Bar.Value & "% (" & Format(Val(Ymd), "0000-00-00") & ")"
                        End If

                        dt = Nothing

                    End If

                Next

            End If

            ' Shrinks the grid to the last row holding data, dropping the unused rows added in
            ' blocks of 100.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        End With

        dt = Nothing

        Bar.Visible = False

    End Sub

    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick

        With sprList.Sheets(0)

            If .RowCount = 0 Then Exit Sub

            ' The header cell's Tag holds the toggle state, "1" meaning all checked; each click
            ' flips it and applies the new state to every checkbox cell.
            If e.ColumnHeader AndAlso e.Column = .Columns("C").Index Then


                Dim C As String = Trim(.ColumnHeader.Cells(0, .Columns("C").Index).Tag)

                C = IIf(C = "1", "", "1")

                .ColumnHeader.Cells(0, .Columns("C").Index).Tag = C

                For i = 0 To .RowCount - 1

                    ' Cells without a checkbox (matched rows, or any row in DC mode) are left
                    ' untouched.
                    If TypeOf .Cells(i, .Columns("C").Index).CellType Is CheckBoxCellType Then
                        .Cells(i, .Columns("C").Index).Value = IIf(C = "1", True, False)
                    End If

                Next

            End If

        End With

    End Sub

    Private Sub DataDC()

        If Msg("선택된 항목을 DC처리하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Exit Sub
        End If

        Dim Sql As String = ""
        ' One timestamp is taken before the loop, so every row flagged in this run gets the same
        ' _dcdate.
        Dim curDT As String = Format(Date.Now, "yyyyMMddHHmmss")


        With sprList.Sheets(0)


            For i = 0 To .RowCount - 1

                ' A row qualifies only if it has a checkbox and that box is checked.
                If TypeOf .Cells(i, .Columns("C").Index).CellType Is CheckBoxCellType AndAlso .Cells(i, .Columns("C").Index).Value Then

                    Dim iSaup As String = Trim(.Cells(i, .Columns("사업").Index).Value & "")
                    Dim iYmd As String = Trim(.Cells(i, .Columns("일자").Index).Tag & "")
                    Dim jyAuto As Integer = Val(.Cells(i, .Columns("jyAuto").Index).Value & "")


                    ' Rows with an empty or non-numeric jyAuto give 0 through Val and are skipped.
                    If jyAuto > 0 Then

                        Dim iDB As String = JinDB(iSaup)

                        ' Flags one family of tables: it builds the monthly table name from the
                        ' prefix and the row's date, and skips the update if that table does not
                        ' exist in the row's business database.
                        Dim DC_Proc = Sub(Ftbl As String)

                                          Dim Ft As String = Ftbl & Strings.Left(iYmd, 6)

                                          If TableExist(myCon, "", iDB, Ft, False) Then

                                              Sql = " UPDATE " & Ft & " SET "
                                              Sql += Ftbl & "_dc = '1', "
                                              Sql += Ftbl & "_dcdate = '" & curDT & "', "
                                              Sql += Ftbl & "_dcuser = '" & MySqlHelper.EscapeString(CurrentUser.ID & "") & "' "

                                              ' jy rows are matched by their own _auto key, while
                                              ' sy rows are matched through their _jyauto column,
                                              ' which points to that jy record.
                                              If Ftbl = "jy" Then
                                                  Sql += " WHERE " & Ftbl & "_auto = " & jyAuto
                                              Else
                                                  Sql += " WHERE " & Ftbl & "_jyauto = " & jyAuto
                                              End If

                                              Call My_EXECUTE(myCon, Sql, iDB)

                                          End If

                                      End Sub

                        ' jy is updated before sy; each update runs separately, so a missing sy
                        ' table does not undo the jy flag.
                        DC_Proc("jy")
                        DC_Proc("sy")

                    End If

                End If

            Next
        End With

        Msg("처리 완료되었습니다.", MessageBoxButtons.OK, 1, "")

        ' Reruns the search so the grid reflects the new flags; in normal mode the flagged rows
        ' drop out because they now have dc = '1'.
        Call Schedule_MatchingCheck()

    End Sub

    Private Sub btnDC_Click(sender As Object, e As EventArgs) Handles btnDC.Click

        Call DataDC()

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
