' Tallies lab test counts for a chosen date range into a scratch table in the test database, then
' lays the totals out in a Spread grid by day or by month, with optional grouping by jinchal. A
' run starts in ListLoad, which checks the user's rights and dates, turns the option buttons into
' code strings and calls LabCount. LabCount rebuilds the scratch table and walks the range one
' calendar month at a time. For each month it adds rows from that month's la table and, unless
' only outsourced (위탁) tests are wanted, from the monthly jinryo table through JinryoCount.
' DataDisplay or OutDataDisplay then reads the scratch table back into the grid, which spreadPrint
' can send to the printer.
Imports cspModCommon
Imports cspModComSpread
Imports MySql.Data.MySqlClient

Public Class FrmLabCount
    ''' <summary>
    ''' Set True in Load; only OptGubunSearch reads it, and that method does nothing until it is
    ''' set.
    ''' </summary>
    Dim Chk As Boolean = False
    ''' <summary>
    ''' Stays False until Load has finished, so CheckedChanged events raised while the form sets up
    ''' its controls do not start a query.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    Private Sub FrmLabCount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)

        Chk = True

        ' Both pickers start on today's date, so the default range covers a single day.
        dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Date.Now, "yyyy-MM-dd")

        ' Fills cmbJinchal for the end date; ListLoad later takes the first two characters of the
        ' chosen entry as the jinchal code, and "00" turns the jinchal filter off in LabCount and
        ' JinryoCount.
        Call JinchalLoad(Format(dtpEymd.Value, "yyyyMMdd"), cmbJinchal, "")
        Me.Text = "검사별 집계【 " & LUsrR.ID & "-" & LUsrR.Name & " 】"
        FormLoadChk = True
    End Sub
    ''' <summary>
    ''' Escapes a value for use inside a single-quoted MySQL literal; concatenating "" first turns
    ''' Nothing into an empty string before EscapeString sees it.
    ''' </summary>
    Private Function SqlValue(ByVal Value As String) As String
        Return MySqlHelper.EscapeString(Value & "")
    End Function
    ''' <summary>
    ''' Used for the all and in-house modes: reads the scratch table summed per jinchal (when
    ''' JinCheck is set), midcode, statcode and period, and draws bands of rows: a jinchal header, a
    ''' group row per midcode name, then one row per statcode with period counts and a running
    ''' total, closed by a grand-total row. Nothing is drawn when the scratch table is missing.
    ''' </summary>
    Private Sub DataDisplay(ByVal Gubun As String, ByVal JinCheck As Boolean)
        Dim AdoData As DataTable = Nothing
        Dim SQL As String = ""
        Dim ldate As String
        Dim strCode As String
        Dim strStat As String
        Dim strChojil As String = ""
        Dim strMidMyung As String = ""
        Dim intData As Integer
        Dim intCol As Integer
        Dim intLblCols As Integer
        Dim StrBFJin As String = ""
        Dim strJinchal As String
        Dim JinchalMyung As String = ""

        ' Same name expression as in LabCount, TmpTableCreate and OutDataDisplay, so all of them
        ' read and write one table per COMNAME value.
        Dim TmpTable As String = "labcount" & COMNAME
        'Tmp Table Check
        If TableExist(myCon, "", "test", TmpTable, False) Then
            With sprLabCount.ActiveSheet
                ' Clears old rows and makes room; HeadingDisplay then cuts ColumnCount to 34 or
                ' 15, and the row count is trimmed to the used rows at the end.
                If .RowCount > 0 Then .RemoveRows(0, .RowCount)
                .ColumnCount = 50
                .RowCount = 500
            End With

            '해더 생성....
            Call HeadingDisplay(Gubun)

            Try
                If Trim(Gubun) = "1" Then
                    '일자별...
                    SQL = " SELECT lc_jinchal AS jinchal, lc_midcode AS midcode, lc_statcode AS statcode, "
                    ' MID(lc_ymd, 7, 2) takes the dd part of the yyyyMMdd key, so the same day
                    ' number from every month in the range lands in one day column.
                    SQL = SQL & " lc_jinchalmyung AS jinchalmyung, MID(lc_ymd, 7, 2) AS laymd, SUM(lc_count) AS cnt "
                ElseIf Trim(Gubun) = "2" Then
                    '월별...
                    SQL = " SELECT lc_jinchal AS jinchal, lc_midcode AS midcode, lc_statcode AS statcode, "
                    ' MID(lc_ymd, 5, 2) takes the MM part, so the same month from different years
                    ' is summed into one column.
                    SQL = SQL & " lc_jinchalmyung AS jinchalmyung, MID(lc_ymd, 5, 2) AS laymd, SUM(lc_count) AS cnt "
                End If
                ' The group name comes from the labbase entry with index 'A' whose code equals the
                ' midcode; without one midmyung is NULL and the group row shows 미등록.
                SQL = SQL & String.Format(",(SELECT lb_myung FROM {0}.labbase WHERE lb_index = 'A' AND lb_code = lc_midcode LIMIT 1) midmyung  ", WSREC.DBDir)
                SQL = SQL & String.Format(" FROM {0} ", TmpTable)
                ' With JinCheck off, jinchal leaves the GROUP BY, so counts from every jinchal are
                ' merged per midcode, statcode and period.
                If JinCheck = True Then
                    SQL = SQL & " GROUP BY jinchal, midcode, statcode, laymd "
                    SQL = SQL & " ORDER BY jinchal ASC, midcode ASC, statcode ASC, laymd ASC "
                Else
                    SQL = SQL & " GROUP BY midcode, statcode, laymd "
                    SQL = SQL & " ORDER BY midcode ASC, statcode ASC, laymd ASC "
                End If
                AdoData = My_SELECT(myCon, SQL, "test")
            Catch ex As Exception
                ' A failed query is logged and the grid keeps only the fresh headings.
                Call ErrLog2(SQL, True)
                Exit Sub
            End Try
            ' intCol holds the current grid row, not a column; starting at -1 makes the first
            ' increment land on row 0.
            intCol = -1
            If AdoData.Rows.Count > 0 Then
                With sprLabCount.ActiveSheet
                    Dim arrColSum() As Integer = Nothing
                    ' One slot per grid column (0 to ColumnCount - 1), indexed by the same column
                    ' number the counts are written to.
                    ReDim Preserve arrColSum(.ColumnCount - 1)
                    Dim intSum As Integer = 0
                    ' "^" serves as a sentinel for the first row, so that row opens a group row.
                    Dim strBFMidMyung As String = "^"
                    For Each lDr As DataRow In AdoData.Rows
                        Application.DoEvents()
                        strJinchal = Trim(lDr("Jinchal") & "")
                        JinchalMyung = Trim(lDr("JinchalMyung") & "")
                        ' Blanking both values keeps strJinchal equal to StrBFJin's starting "",
                        ' so with JinCheck off no jinchal header row is ever drawn.
                        If JinCheck = False Then
                            strJinchal = ""
                            JinchalMyung = ""
                        End If
                        strCode = Trim(lDr("midCode") & "")
                        strStat = Trim(lDr("StatCode") & "")
                        strMidMyung = Trim(lDr("midmyung") & "")
                        ldate = Trim(lDr("Laymd") & "")
                        ' Cnt is a SUM over the DOUBLE lc_count column and is narrowed to Integer
                        ' here.
                        intData = lDr("Cnt")

                        If Trim(strCode) = "" Then strCode = "미등록"

                        ' Rows arrive ordered by jinchal, so a changed code starts the next block;
                        ' resetting strChojil and strBFMidMyung forces a new group row and
                        ' statcode row under the new header even when the names repeat.
                        If Trim(StrBFJin) <> Trim(strJinchal) Then
                            '진료실이 변경되면 이전의 자료를 인쇄하고 제목을 다시 인쇄한다.
                            intCol = intCol + 1
                            .Cells(intCol, 0).Value = Trim(JinchalMyung)
                            .Cells(intCol, 0, intCol, .ColumnCount - 1).BackColor = Color.SteelBlue
                            .Cells(intCol, 0, intCol, .ColumnCount - 1).ForeColor = Color.White
                            StrBFJin = Trim(strJinchal)
                            strChojil = ""
                            strBFMidMyung = "^"
                        End If

                        '점이 변경되면 점을 다시 인쇄한다.
                        If strBFMidMyung <> strMidMyung Then
                            intCol = intCol + 1
                            .Cells(intCol, 1).Value = IIf(strMidMyung = "", "미등록", strMidMyung)
                            .Cells(intCol, 1, intCol, .ColumnCount - 1).BackColor = Color.FromArgb(192, 255, 255)
                            ' Clearing strChojil makes the first statcode of each group open its
                            ' own row, even if it equals the last statcode of the previous group.
                            strChojil = ""
                        End If
                        strBFMidMyung = strMidMyung

                        ' A new statcode opens a new row and resets intSum, so the running total
                        ' in the last column restarts for each row.
                        If Trim(strChojil) <> Trim(strStat) Then
                            '명칭이 변경되면 명칭을 변경한다.
                            intCol = intCol + 1
                            .Cells(intCol, 1).Value = Trim(strStat)
                            intSum = 0
                            strChojil = Trim(strStat)
                        End If

                        '데이터 입력......
                        If IsNumeric(ldate) Then
                            ' Matches HeadingDisplay's layout: period n goes to column n + 1, e.g.
                            ' day 1 to column 2, day 31 to column 32, month 12 to column 13; the
                            ' total column is ColumnCount - 1 (33 or 14).
                            intLblCols = CInt(ldate) + 1
                            .Cells(intCol, intLblCols).Value = vbFormat(CStr(intData), "#,###,###,##0")
                            intSum = intSum + intData
                            ' The total cell is rewritten after each period, so when the row is
                            ' finished it holds that row's sum.
                            .Cells(intCol, .ColumnCount - 1).Value = vbFormat(CStr(intSum), "#,###,###,##0")

                            ' Per-column totals over every statcode row feed the grand-total row.
                            arrColSum(intLblCols) = arrColSum(intLblCols) + intData
                        End If
                    Next
                    intCol = intCol + 1
                    .Cells(intCol, 1).Value = "총합계"
                    intSum = 0
                    ' Covers columns 2 to ColumnCount - 1; the last slot never receives data, so
                    ' it adds zero and its cell is overwritten with the overall sum just after the
                    ' loop.
                    For intLblCols = 2 To UBound(arrColSum)
                        .Cells(intCol, intLblCols).Value = vbFormat(CStr(arrColSum(intLblCols)), "#,###,###,###")
                        intSum = intSum + arrColSum(intLblCols)
                    Next intLblCols
                    .Cells(intCol, .ColumnCount - 1).Value = vbFormat(CStr(intSum), "#,###,###,###")

                    .Cells(intCol, 0, intCol, .ColumnCount - 1).BackColor = Color.FromArgb(0, 0, 128)
                    .Cells(intCol, 0, intCol, .ColumnCount - 1).ForeColor = Color.White
                    ' Drops the spare rows added at the start, leaving only the drawn rows.
                    .RowCount = intCol + 1
                End With
            End If
            AdoData = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Sets column count, captions, widths and right alignment for the period layout: columns 0 and
    ''' 1 stay for jinchal and names, columns 2 onward carry days 1 to 31 or months 1 to 12, and the
    ''' last column is the total. Any other Gubun leaves the columns as they were.
    ''' </summary>
    Private Sub HeadingDisplay(ByVal Gubun As String)
        Dim cCol As Integer

        With sprLabCount.ActiveSheet
            Select Case Gubun
                Case "1"
                    .ColumnCount = 34    '1일~31일, 계....
                    For cCol = 1 To 31
                        .ColumnHeader.Cells(0, cCol + 1).Value = CStr(cCol) & "일"
                        .Columns(cCol + 1).Width = 40
                        .Columns(cCol + 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
                    Next
                    .ColumnHeader.Cells(0, 33).Value = "계" '합계제목...
                    ' The loop leaves cCol at 32, so cCol + 1 addresses total column 33 captioned
                    ' just above.
                    .Columns(cCol + 1).Width = 40
                    .Columns(cCol + 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
                Case "2"
                    .ColumnCount = 15    '1월~12월, 계....
                    For cCol = 1 To 12
                        .ColumnHeader.Cells(0, cCol + 1).Value = CStr(cCol) & "월"
                        .Columns(cCol + 1).Width = 60
                        .Columns(cCol + 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
                    Next cCol
                    .ColumnHeader.Cells(0, 14).Value = "계"     '합계제목...
                    ' The loop leaves cCol at 13, so cCol + 1 is total column 14.
                    .Columns(cCol + 1).Width = 60
                    .Columns(cCol + 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Adds one month's counts from the jinryo table to the scratch table for the codes found by
    ''' JinryoCountCheck. Ym is the YYYYMM period, Codes is 1-based, Fymd and Lymd bound the days
    ''' inside that month, and DataExist is raised once any row comes back.
    ''' </summary>
    Private Sub JinryoCount(ByVal Ym As String, ByVal Codes() As String, _
                            ByVal Weibgu As String, ByVal Fymd As String, ByVal Lymd As String, _
                            ByVal SJinchal As String, ByRef DataExist As Boolean)


        Dim AdoJinryo As DataTable = Nothing
        Dim SQL As String = ""
        Dim JinDB As String
        Dim intCodes As Integer
        Dim Ci As Integer
        Dim intCnt As Integer
        Dim AdoLab As DataTable = Nothing
        Dim SQL2 As String = ""
        Dim Symd As String
        Dim StatCode As String
        Dim Ilsu As String
        Dim SQLa As String = ""
        Dim strJinchal As String = ""
        Dim BFJinchal As String = ""
        Dim JinchalMyung As String = ""


        Dim TmpTable As String = "labcount" & COMNAME

        ' Per-month table in the jinryo01 schema, named jy plus YYYYMM.
        JinDB = "jinryo01.jy" & Strings.Left(Ym, 6)

        ' Codes(0) is an empty placeholder, so UBound equals the number of codes; LabCount calls
        ' this only with at least one, which guarantees the opening "(" from the first code.
        intCodes = UBound(Codes)

        Try
            ' Each row contributes jy_ilto * jy_chongto, summed per jinchal, day, midcode and
            ' statcode taken from kgs.
            SQL = " SELECT jy_jinchal, jy_dd AS col0, gs_midcode AS col1, gs_statcode AS col2, SUM(jy_ilto * jy_chongto) AS cnt FROM kgs, " & JinDB & " "
            SQL &= " WHERE jy_yscode = gs_code "
            If Trim(Weibgu) <> "3" Then SQL &= " AND jy_weibgu = '" & Weibgu & "' "
            ' The table already holds a single month, so only the dd part of each bound is
            ' compared with jy_dd as two-digit text; bounds ending in 15 and 30 keep days 15 to
            ' 30.
            SQL &= " AND jy_dd >= '" & Mid(Fymd, 7, 2) & "' "
            SQL &= " AND jy_dd <= '" & Mid(Lymd, 7, 2) & "' "
            For Ci = 1 To intCodes
                If Ci = 1 Then
                    SQL = SQL & " AND ( jy_yscode = '" & SqlValue(Codes(Ci)) & "' "
                Else
                    SQL = SQL & " OR jy_yscode = '" & SqlValue(Codes(Ci)) & "' "
                End If
            Next Ci
            SQL &= " ) "
            If Trim(SJinchal) <> "00" Then SQL &= " AND jy_jinchal = '" & SqlValue(SJinchal) & "' "
            SQL &= " AND jy_dc <> '1' "
            SQL &= " GROUP BY jy_jinchal, col0, col1, col2 "
            SQL &= " ORDER BY jy_jinchal, col0, col1, col2 "
            AdoJinryo = My_SELECT(myCon, SQL, WSREC.DBDir)

        Catch ex As Exception
            Call ErrLog2(SQL, True)
            Exit Sub
        End Try
        If AdoJinryo.Rows.Count = 0 Then
            AdoJinryo = Nothing
            Exit Sub
        End If
        For Each jryRow As DataRow In AdoJinryo.Rows
            Application.DoEvents()


            ' Raised for every fetched row, including rows dropped below for empty codes.
            DataExist = True
            ' Ym plus the two-digit day rebuilds the yyyyMMdd key stored in lc_ymd, e.g. the
            ' period YYYYMM and day "07" give YYYYMM07.
            Symd = Ym & Trim(jryRow("col0") & "")
            strJinchal = Trim(jryRow("jy_jinchal") & "")
            ' Rows are sorted by jinchal, so the name lookup runs once per jinchal rather than
            ' once per row.
            If Trim(BFJinchal) <> Trim(strJinchal) Then
                JinchalMyung = jinchalMyungSeek(strJinchal, Symd, "")
                BFJinchal = Trim(strJinchal)

            End If

            StatCode = Trim(jryRow("Col1") & "")
            Ilsu = Trim(jryRow("Col2") & "")
            intCnt = jryRow("Cnt")

            If Trim(StatCode) = "" Or Trim(Ilsu) = "" Then Continue For
            Try
                ' The four conditions match the scratch table's primary key, so at most one row
                ' matches; a key already stored by LabCount from the la table gets these counts
                ' added to it.
                SQL2 = String.Format(" SELECT lc_midcode FROM {0} ", TmpTable)
                SQL2 &= " WHERE lc_ymd = '" & SqlValue(Symd) & "' "
                SQL2 &= " AND lc_jinchal = '" & SqlValue(strJinchal) & "' "
                SQL2 &= " AND lc_midcode = '" & SqlValue(StatCode) & "' "
                SQL2 &= " AND lc_statcode = '" & SqlValue(Ilsu) & "' "
                AdoLab = My_SELECT(myCon, SQL2, "test")
            Catch ex As Exception
                Call ErrLog2(SQL2, True)
                Exit Sub
            End Try
            If AdoLab.Rows.Count = 0 Then
                Try
                    ' REPLACE INTO acts as a plain insert here because the lookup found no row
                    ' with this key; the values follow the column order of TmpTableCreate.
                    SQLa = String.Format(" REPLACE INTO {0} VALUES ( ", TmpTable)
                    SQLa = SQLa & " '" & SqlValue(Symd) & "', " & _
                                  " '" & SqlValue(strJinchal) & "', " & _
                                  " '" & SqlValue(StatCode) & "', " & _
                                  " '" & SqlValue(Ilsu) & "', " & intCnt & ", " & _
                                  " '" & SqlValue(JinchalMyung) & "' ) "
                    My_EXECUTE(myCon, SQLa, "test")
                Catch ex As Exception
                    Call ErrLog2(SQLa, True)
                    Exit Sub
                End Try
            Else
                Try
                    SQLa = String.Format(" UPDATE {0} SET ", TmpTable)
                    SQLa = SQLa & " lc_count = lc_count + " & intCnt & " "
                    SQLa = SQLa & " WHERE lc_ymd = '" & SqlValue(Symd) & "' "
                    SQLa = SQLa & " AND lc_jinchal = '" & SqlValue(strJinchal) & "' "
                    SQLa = SQLa & " AND lc_midcode = '" & SqlValue(StatCode) & "' "
                    SQLa = SQLa & " AND lc_statcode = '" & SqlValue(Ilsu) & "' "
                    My_EXECUTE(myCon, SQLa, "test")
                Catch ex As Exception
                    Call ErrLog2(SQLa, True)
                    Exit Sub
                End Try
            End If
            AdoLab = Nothing
        Next
        AdoJinryo = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds Codes as a 1-based list of kgs codes whose gs_statcode is an enabled labbase entry
    ''' with index 'G', sorted by code. When the query fails or finds nothing, only the empty slot 0
    ''' remains, UBound is 0 and LabCount skips JinryoCount.
    ''' </summary>
    Private Sub JinryoCountCheck(ByRef Codes() As String)
        Dim AdoStat As DataTable = Nothing
        Dim SQL As String = ""

        Erase Codes
        ' After Erase this leaves one empty element at index 0; real codes start at index 1.
        ReDim Preserve Codes(0)

        Try
            SQL = " SELECT gs_code FROM kgs, labbase "
            SQL = SQL & " WHERE lb_index = 'G' "
            SQL = SQL & " AND lb_enable = '1' "
            SQL = SQL & " AND gs_statcode = lb_code "
            SQL = SQL & " ORDER BY gs_code ASC "
            AdoStat = My_SELECT(myCon, SQL, WSREC.DBDir)

        Catch ex As Exception
            Call ErrLog2(SQL, True)
            Exit Sub
        End Try
        If AdoStat.Rows.Count = 0 Then
            AdoStat = Nothing
            Exit Sub
        End If

        Dim intCodes As Integer = 0
        For Each lDr As DataRow In AdoStat.Rows
            intCodes = intCodes + 1
            ReDim Preserve Codes(intCodes)
            Codes(intCodes) = Trim(lDr("gs_code") & "")
        Next
        AdoStat = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds the scratch table and fills it for Symd to Eymd (yyyyMMdd), one calendar month per
    ''' pass, returning True when any source row was found and False when none was found or a query
    ''' failed. Weibgu "3" drops the MID(la_key, 4, 1) filter, SJinchal "00" drops the jinchal
    ''' filter, and InOut "0", "1" and "2" select all, outsourced-only and in-house-only rows.
    ''' </summary>
    Private Function LabCount(ByVal Symd As String, ByVal Eymd As String, _
                              ByVal Weibgu As String, ByVal InOut As String, _
                              ByVal SJinchal As String) As Boolean
        Dim AdoLabData As DataTable = Nothing
        Dim SQL As String = ""
        Dim AdoLab As DataTable = Nothing
        Dim SQL2 As String = ""
        Dim LabDB As String
        Dim jYear As Integer
        Dim jMonth As Integer
        Dim jPeriod As String
        Dim jFymd As String
        Dim jLymd As String
        Dim SQLa As String = ""
        Dim StatCode As String
        Dim GyeCode As String
        Dim intCnt As Integer
        Dim strJinchal As String
        Dim strBFJinchal As String = ""
        Dim JinchalMyung As String = ""

        Dim TmpTable As String = "labcount" & COMNAME

        '임시 집계 테이블 생성....
        TmpTableCreate()

        Dim arrCodes() As String = Nothing
        '집계 대상 검사 코드 설정...
        Call JinryoCountCheck(arrCodes)

        Dim DataExist As Boolean = False

        jPeriod = Strings.Left(Symd, 6)
        ' Fixed-width yyyyMM strings compare in calendar order, so the loop runs from the start
        ' month through the end month inclusive.
        Do While Trim(jPeriod) <= Strings.Left(Eymd, 6)
            jYear = Strings.Left(jPeriod, 4)
            jMonth = Mid(jPeriod, 5, 2)

            ' A range from day 15 of one month to day 10 two months later gives three passes: day
            ' 15 up to the day from NalsuGaesan2, then a whole month, then day 01 to day 10; a
            ' single-month range uses Symd and Eymd directly.
            If Trim(jPeriod) = Strings.Left(Symd, 6) Then
                jFymd = Trim(Symd)
                If Trim(jPeriod) = Strings.Left(Eymd, 6) Then
                    jLymd = Trim(Eymd)
                Else
                    jLymd = Trim(jPeriod) & NalsuGaesan2(CInt(Strings.Left(jPeriod, 4)), CInt(Mid(jPeriod, 5, 2)))
                End If
            ElseIf Trim(jPeriod) = Strings.Left(Eymd, 6) Then
                jFymd = Trim(jPeriod) & "01"
                jLymd = Trim(Eymd)
            Else
                jFymd = Trim(jPeriod) & "01"
                jLymd = Trim(jPeriod) & NalsuGaesan2(CInt(Strings.Left(jPeriod, 4)), CInt(Mid(jPeriod, 5, 2)))
            End If

            ' A month without its la table is skipped, but the period still advances.
            LabDB = "la" & Trim(jPeriod)
            ' jFymd is overwritten with each row's date inside the row loop, so the month's own
            ' start is kept here for JinryoCount.
            Dim jMonthFymd As String = jFymd
            If TableExist(myCon, "support", WSREC.DBDir, LabDB, False) Then
                Bar.Value = 0
                Dim clMax As Integer
                Dim cclCount As Integer
                clMax = 0   '진행바 참조 변수 설정...
                Try
                    If Trim(InOut) = "1" Then
                        ' Outsourced mode counts distinct la_key values, the other modes distinct
                        ' la_barno; MID(la_key, 21, 8) gives the yyyyMMdd compared with the bounds
                        ' and MID(la_key, 18, 2) the jinchal.
                        SQL = " SELECT MID(la_key, 21, 8) AS laymd, MID(la_key, 18, 2) AS jinchal, la_yscode AS col1, la_submyung AS col2, COUNT(DISTINCT la_key) AS cnt FROM " & LabDB & " "
                    Else
                        Dim xColCode As String
                        Dim xColMyung As String
                        If InOut = "0" Then
                            '원내의 경우 위탁검사의 경우 코드와 명칭이 변경되므로...
                            xColCode = "CASE WHEN la_etc2 = '1' THEN la_yscode ELSE la_midcode END col1"
                            xColMyung = "CASE WHEN la_etc2 = '1' THEN la_submyung ELSE la_etc1 END col2"
                        Else
                            '위탁의 경우 검사코드와 명칭을 사용..
                            xColCode = "la_midcode AS col1"
                            ' In in-house mode ("2") code and name come from la_midcode and
                            ' la_etc1 regardless of la_etc2.
                            xColMyung = "la_etc1 AS col2"
                        End If
                        SQL = String.Format(" SELECT MID(la_key, 21, 8) AS laymd, MID(la_key, 18, 2) AS jinchal, {0}, {1}, COUNT(DISTINCT la_barno) AS cnt FROM ", xColCode, xColMyung) & LabDB & " "
                    End If
                    SQL = SQL & " WHERE MID(la_key, 21, 8) >= '" & jFymd & "' "
                    SQL = SQL & " AND MID(la_key, 21, 8) <= '" & jLymd & "' "
                    If Trim(Weibgu) <> "3" Then SQL = SQL & " AND MID(la_key, 4, 1) = '" & Weibgu & "' "
                    If Trim(InOut) <> "0" Then
                        If InOut = "1" Then
                            SQL = SQL & " AND la_etc2 = '1' "
                        Else
                            SQL = SQL & " AND la_etc2 <> '1' "
                        End If
                    End If
                    If Trim(SJinchal) <> "00" Then SQL &= " AND MID(la_key, 18, 2) = '" & SqlValue(SJinchal) & "' "
                    SQL = SQL & " AND la_dc <> '1' "
                    SQL = SQL & " GROUP BY jinchal, laymd, col1, col2 "
                    SQL = SQL & " ORDER BY jinchal ASC, laymd ASC, col1 ASC, col2 ASC "
                    AdoLabData = My_SELECT(myCon, SQL, WSREC.DBDir)
                Catch ex As Exception
                    Call ErrLog2(SQL, True)
                    Return False
                End Try
                If AdoLabData.Rows.Count > 0 Then
                    DataExist = True
                    ' The bar shows cclCount / clMax * 100 and is updated on every path through
                    ' the loop, skipped rows included, so it reaches 100 on the last row; 50 of
                    ' 200 rows shows 25.
                    clMax = AdoLabData.Rows.Count  '진행바 참조 변수...
                    cclCount = 0   '진행바 참조 변수 설정...

                    For Each r As DataRow In AdoLabData.Rows
                        cclCount = cclCount + 1   '진행바 참조 변수 증가...
                        jFymd = Trim(r("Laymd") & "")
                        strJinchal = Trim(r("Jinchal") & "")
                        If Trim(strBFJinchal) <> Trim(strJinchal) Then
                            JinchalMyung = jinchalMyungSeek(strJinchal, jFymd, "")
                            strBFJinchal = Trim(strJinchal)
                        End If
                        GyeCode = Trim(r("col1") & "")
                        StatCode = Trim(r("Col2") & "")
                        ' StatJinryoCheck is False when col2 equals an enabled 'G' labbase code or
                        ' its query fails, and those rows are skipped; the same enabled 'G'
                        ' entries decide which codes JinryoCountCheck hands to JinryoCount.
                        If StatJinryoCheck(StatCode) = False Then
                            Bar.Value = (cclCount / clMax) * 100 '진행바 값 설정....
                            Continue For
                        End If
                        intCnt = r("Cnt")

                        If Trim(GyeCode) = "" Or Trim(StatCode) = "" Then
                            Bar.Value = (cclCount / clMax) * 100 '진행바 값 설정....
                            Continue For
                        End If

                        Try
                            ' Without the statcode condition in outsourced mode, any stored row
                            ' with the same day, jinchal and midcode counts as a match.
                            SQL2 = String.Format(" SELECT lc_midcode FROM {0} ", TmpTable)
                            SQL2 = SQL2 & " WHERE lc_ymd = '" & SqlValue(jFymd) & "' "
                            SQL2 = SQL2 & " AND lc_jinchal = '" & SqlValue(strJinchal) & "' "
                            SQL2 = SQL2 & " AND lc_midcode = '" & SqlValue(GyeCode) & "' "
                            '위탁의 경우 상태코드 조건 제거...
                            If Trim(InOut) <> "1" Then SQL2 = SQL2 & " AND lc_statcode = '" & SqlValue(StatCode) & "' "
                            AdoLab = My_SELECT(myCon, SQL2, "test")
                        Catch ex As Exception
                            Call ErrLog2(SQL2, True)
                            Return False
                        End Try
                        If AdoLab.Rows.Count = 0 Then
                            Try
                                SQLa = String.Format(" REPLACE INTO {0} VALUES ( ", TmpTable)
                                SQLa = SQLa & " '" & SqlValue(jFymd) & "', " & _
                                              " '" & SqlValue(strJinchal) & "', " & _
                                              " '" & SqlValue(GyeCode) & "', " & _
                                              " '" & SqlValue(StatCode) & "', " & intCnt & ", " & _
                                              " '" & SqlValue(JinchalMyung) & "' ) "
                                My_EXECUTE(myCon, SQLa, "test")
                            Catch ex As Exception
                                Call ErrLog2(SQLa, True)
                                Return False
                            End Try
                        Else
                            Try
                                ' In outsourced mode the statcode condition is left out, so the
                                ' increment applies to every row sharing the day, jinchal and
                                ' midcode.
                                SQLa = String.Format(" UPDATE {0} SET ", TmpTable)
                                SQLa = SQLa & " lc_count = lc_count + " & intCnt & " "
                                SQLa = SQLa & " WHERE lc_ymd = '" & SqlValue(jFymd) & "' "
                                SQLa = SQLa & " AND lc_jinchal = '" & SqlValue(strJinchal) & "' "
                                SQLa = SQLa & " AND lc_midcode = '" & SqlValue(GyeCode) & "' "
                                '위탁이 아닌경우 상태코드 첨가...
                                If Trim(InOut) <> "1" Then SQLa = SQLa & " AND lc_statcode = '" & SqlValue(StatCode) & "' "
                                My_EXECUTE(myCon, SQLa, "test")
                            Catch ex As Exception
                                Call ErrLog2(SQLa, True)
                                Return False
                            End Try
                        End If
                        AdoLab = Nothing
                        Bar.Value = (cclCount / clMax) * 100 '진행바 값 설정....
                    Next
                End If
                AdoLabData = Nothing

                If Trim(InOut) <> "1" Then
                    ' Runs with the month's own bounds from jMonthFymd and jLymd, only outside
                    ' outsourced mode and only when codes exist.
                    If UBound(arrCodes) > 0 Then Call JinryoCount(jPeriod, arrCodes, Weibgu, jMonthFymd, jLymd, SJinchal, DataExist)
                End If
            End If

            ' Month 12 rolls over to month 1 of the next year before jPeriod is rebuilt.
            jMonth = jMonth + 1
            If jMonth > 12 Then
                jYear = jYear + 1
                jMonth = 1
            End If
            jPeriod = vbFormat(CStr(jYear), "0000") & vbFormat(CStr(jMonth), "00")
        Loop

        ' DataExist may also have been raised by JinryoCount through its ByRef parameter.
        LabCount = DataExist
    End Function
    ''' <summary>
    ''' Used for outsourced mode: reads the scratch table grouped by midcode and period (plus
    ''' jinchal when JinCheck is set) and draws one row per midcode with its statcode text in column
    ''' 1, period counts, a running total and a closing grand-total row.
    ''' </summary>
    Private Sub OutDataDisplay(ByVal Gubun As String, ByVal JinCheck As Boolean)
        Dim AdoData As DataTable = Nothing
        Dim SQL As String = ""
        Dim ldate As String
        Dim strCode As String
        Dim strStat As String
        Dim strChojil As String = ""
        Dim intData As Integer
        Dim intCol As Integer
        Dim intLblCols As Integer
        Dim StrBFJin As String = ""
        Dim strJinchal As String = ""
        Dim JinchalMyung As String = ""

        Dim TmpTable As String = "labcount" & COMNAME
        'Tmp Table Check
        If TableExist(myCon, "", "test", TmpTable, False) Then
            With sprLabCount.ActiveSheet
                .ColumnCount = 50
                ' Setting RowCount to 0 and then to a large number discards old rows; the count is
                ' trimmed to the used rows at the end.
                .RowCount = 0
                .RowCount = 99999
            End With

            '해더 생성....
            Call HeadingDisplay(Gubun)
            Try
                If Trim(Gubun) = "1" Then
                    '일자별...
                    SQL = " SELECT lc_jinchal AS jinchal, lc_midcode AS midcode, lc_statcode AS statcode, "
                    SQL = SQL & " lc_jinchalmyung AS jinchalmyung, MID(lc_ymd, 7, 2) AS laymd, SUM(lc_count) AS cnt "
                    SQL = SQL & String.Format(" FROM {0} ", TmpTable)

                ElseIf Trim(Gubun) = "2" Then
                    '월별...
                    SQL = " SELECT lc_jinchal AS jinchal, lc_midcode AS midcode, lc_statcode AS statcode, "
                    SQL = SQL & " lc_jinchalmyung AS jinchalmyung, MID(lc_ymd, 5, 2) AS laymd, SUM(lc_count) AS cnt "
                    SQL = SQL & String.Format(" FROM {0} ", TmpTable)
                End If
                If JinCheck = True Then
                    ' statcode is not in the GROUP BY, so counts for one midcode (and jinchal when
                    ' grouped) are summed into one grid row whatever their statcode.
                    SQL = SQL & " GROUP BY jinchal, midcode, laymd "
                    SQL = SQL & " ORDER BY jinchal ASC, midcode ASC, statcode ASC, laymd ASC "
                Else
                    SQL = SQL & " GROUP BY midcode, laymd "
                    SQL = SQL & " ORDER BY midcode ASC, statcode ASC, laymd ASC "
                End If

                AdoData = My_SELECT(myCon, SQL, "test")
            Catch ex As Exception
                Call ErrLog2(SQL, True)
                Exit Sub
            End Try

            intCol = -1
            If AdoData.Rows.Count > 0 Then
                With sprLabCount.ActiveSheet
                    ' Declared with upper bound ColumnCount (34 or 15 after HeadingDisplay), one
                    ' slot more than the grid has columns, because each sum is stored one index to
                    ' the right of the column it is shown in.
                    Dim arrColSum(.ColumnCount) As Integer
                    Dim intSum As Integer = 0
                    For Each lDr As DataRow In AdoData.Rows
                        strJinchal = Trim(lDr("Jinchal"))
                        JinchalMyung = Trim(lDr("JinchalMyung"))
                        strCode = Trim(lDr("midCode") & "")
                        strStat = Trim(lDr("StatCode") & "")
                        ldate = Trim(lDr("Laymd") & "")
                        intData = lDr("Cnt")

                        If Trim(strCode) = "" Then strCode = "미등록"

                        ' A new jinchal always starts a new row; its name is written only when
                        ' JinCheck is set.
                        If Trim(StrBFJin) <> Trim(strJinchal) Then
                            '진료실이 변경되면 이전의 자료를 인쇄하고 제목을 다시 인쇄한다.
                            intCol = intCol + 1
                            If JinCheck = True Then .Cells(intCol, 0).Value = JinchalMyung
                            StrBFJin = Trim(strJinchal)
                            strChojil = ""
                        End If

                        If Trim(strChojil) <> Trim(strCode) Then
                            '코드가 변경되면 코드를 다시 인쇄하고 명칭은 변경한다.
                            If Trim(strChojil) <> "" Then intCol = intCol + 1
                            .Cells(intCol, 1).Value = strStat
                            intSum = 0
                            strChojil = Trim(strCode)
                        End If

                        '데이터 입력......
                        If IsNumeric(ldate) Then
                            ' Day 1 gives intLblCols 3: the count goes to column 2 and its sum to
                            ' arrColSum(3), which the grand-total loop writes back to column 2.
                            intLblCols = CInt(ldate) + 2
                            .Cells(intCol, intLblCols - 1).Value = vbFormat(CStr(intData), "#,##0")
                            intSum = intSum + intData
                            .Cells(intCol, .ColumnCount - 1).Value = vbFormat(CStr(intSum), "#,##0")

                            arrColSum(intLblCols) = arrColSum(intLblCols) + intData
                        End If
                    Next
                    intCol = intCol + 1
                    ' Here the grand-total label goes in column 0, whereas DataDisplay uses column
                    ' 1.
                    .Cells(intCol, 0).Value = "총합계"
                    intSum = 0
                    ' Writing to intLblCols - 1 undoes the one-step shift; the top index maps to
                    ' the total column, which is overwritten right after the loop.
                    For intLblCols = 3 To UBound(arrColSum)
                        .Cells(intCol, intLblCols - 1).Value = vbFormat(CStr(arrColSum(intLblCols)), "#,##0")
                        intSum = intSum + arrColSum(intLblCols)
                    Next intLblCols
                    .Cells(intCol, .ColumnCount - 1).Value = vbFormat(CStr(intSum), "#,###")

                    .Cells(intCol, 0, intCol, .ColumnCount - 1).BackColor = Color.FromArgb(0, 0, 128)
                    .Cells(intCol, 0, intCol, .ColumnCount - 1).ForeColor = Color.White
                    .RowCount = intCol + 1
                End With
            End If
            AdoData = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Prints the sheet in landscape with a header built from the current options, after checking
    ''' the user's print right; prtDialog decides whether the printer dialog appears, which
    ''' cmdPrinter asks for and cmdPrint does not.
    ''' </summary>
    Private Sub spreadPrint(Optional ByVal prtDialog As Boolean = False)
        Dim Title1 As String, Title2 As String, Title3 As String, Title4 As String
        Dim strWeib As String
        Dim strGubun As String
        Dim strJinchal As String
        Dim prtTitle As String

        If Trim(LUsrR.aPrint) <> "1" Then
            Msg("" & LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' An empty grid prints nothing.
        If sprLabCount.ActiveSheet.RowCount = 0 Then Exit Sub

        If optWeibgu1.Checked = True Then
            strWeib = "입원"
        ElseIf optWeibgu2.Checked = True Then
            strWeib = "외래"
        Else
            strWeib = "전체"
        End If

        If optGubun1.Checked = True Then
            strGubun = "일자별"
        ElseIf optGubun2.Checked = True Then
            strGubun = "월  별"
        Else
            ' Any state other than the first two Gubun options is labelled 연도별.
            strGubun = "연도별"
        End If

        strJinchal = Trim(cmbJinchal.Text)

        Title1 = Format(Date.Now, "yyyy-MM-dd")
        Title2 = Format(dtpSymd.Value, "yyyy-MM-dd") & " ~ " & Format(dtpEymd.Value, "yyyy-MM-dd")

        prtTitle = strGubun & " 검사 집계(" & strWeib & ")"
        ' The slash codes are Spread header formatting for alignment and font; Title3 is the
        ' centred title and Title4 places the print date left, the period and jinchal in the
        ' centre and the page number right.
        Title3 = _
                "/c/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1" & prtTitle & _
                "/n /n "

        Title4 = "/l/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2" & " 출력일자 : " & Title1 & _
                 "/c/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2" & " 기간 : " & Title2 & _
                 "                             진료실 : " & strJinchal & _
                 "/r/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2" & " Page: /p" & _
                 "///pc/n "

        With sprLabCount.ActiveSheet.PrintInfo
            .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
            .ShowBorder = True
            .ShowGrid = True
            .ShowColor = True
            .ShowShadows = False
            .UseMax = True
            .Header = Title3 & Title4

            'Adds a rule that scales the sheet down to 30% of its normal size
            Dim rules As New FarPoint.Win.Spread.SmartPrintRulesCollection
            rules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.3F, 0.01F))

            .SmartPrintRules = rules

            'Sets the smart printing fit to page properties
            .SmartPrintRules = rules
            ' With the scale rule stepping down by 0.01, the sheet is shrunk until it fits one
            ' page wide, with up to 1000 pages allowed in height.
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True

            .PrintType = FarPoint.Win.Spread.PrintType.All
            .Centering = FarPoint.Win.Spread.Centering.Horizontal
            .ShowPrintDialog = prtDialog
            sprLabCount.PrintSheet(0)
        End With
    End Sub
    ''' <summary>
    ''' Returns True when StatCode is not an enabled labbase code with index 'G', and False when it
    ''' is or when the query fails; LabCount keeps only rows for which this is True, running one
    ''' query per row.
    ''' </summary>
    Private Function StatJinryoCheck(ByVal StatCode As String) As Boolean
        Dim AdoTmp As DataTable = Nothing
        Dim SQL As String = ""

        Try
            SQL = " SELECT * FROM labbase "
            SQL = SQL & " WHERE lb_index = 'G' "
            SQL = SQL & " AND lb_code = '" & SqlValue(StatCode) & "' "
            SQL = SQL & " AND lb_enable = '1' "
            AdoTmp = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(SQL, True)
            Return False
        End Try
        If AdoTmp.Rows.Count = 0 Then
            StatJinryoCheck = True
        Else
            StatJinryoCheck = False
        End If
        AdoTmp = Nothing
    End Function
    ''' <summary>
    ''' Drops and recreates the scratch table so each run starts empty; a failed drop returns
    ''' without creating. The primary key over day, jinchal, midcode and statcode gives one row per
    ''' combination for the lookups in LabCount and JinryoCount.
    ''' </summary>
    Private Sub TmpTableCreate()
        Dim SQL As String = ""

        Dim TmpTable As String = "labcount" & COMNAME

        If TableExist(myCon, "", "test", TmpTable, False) Then
            Try
                SQL = String.Format(" DROP TABLE {0} ", TmpTable)
                My_EXECUTE(myCon, SQL, "test")
            Catch ex As Exception
                Call ErrLog2(SQL, True)
                Exit Sub
            End Try
        End If

        Try
            SQL = String.Format(" CREATE TABLE {0} ( ", TmpTable)
            SQL = SQL & " lc_ymd VARCHAR(8) NOT NULL, "
            SQL = SQL & " lc_jinchal CHAR(2) NOT NULL, "
            SQL = SQL & " lc_midcode VARCHAR(20) NOT NULL, "
            SQL = SQL & " lc_statcode VARCHAR(100) NOT NULL, "
            ' Counts are stored as DOUBLE; both display methods narrow the sums to Integer when
            ' reading them.
            SQL = SQL & " lc_count DOUBLE DEFAULT 0, "
            SQL = SQL & " lc_jinchalmyung VARCHAR(30) DEFAULT ' ', "
            SQL = SQL & " PRIMARY KEY ( lc_ymd, lc_jinchal, lc_midcode, lc_statcode )) "
            My_EXECUTE(myCon, SQL, "test")
        Catch ex As Exception
            Call ErrLog2(SQL, True)
        End Try

    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call spreadPrint()
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        Call spreadPrint(True)
    End Sub

    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        Call ListLoad()
    End Sub
    ''' <summary>
    ''' Validates rights and dates, maps the options to codes, runs LabCount and draws the result
    ''' with DataDisplay, or with OutDataDisplay for outsourced mode.
    ''' </summary>
    Private Sub ListLoad()
        Dim Symd As String, Eymd As String, Weibgu As String, Gubun As String
        Dim InOut As String = Nothing
        Dim SJinchal As String
        Dim JinCheck As Boolean

        If Trim(LUsrR.aSelect) <> "1" Then
            Msg("" & LUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Clears the grid first, so a run that finds nothing or fails leaves it empty.
        With sprLabCount.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .ColumnCount = 50
            .RowCount = 0
        End With

        Symd = Format(dtpSymd.Value, "yyyyMMdd")
        Eymd = Format(dtpEymd.Value, "yyyyMMdd")

        ' The pickers give yyyyMMdd; reformatting as 0000-00-00 lets IsDate test them.
        If Not IsDate(vbFormat(Symd, "0000-00-00")) Then
            Msg("시작일자 형식이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpSymd.Focus() : Exit Sub
        End If

        If Not IsDate(vbFormat(Eymd, "0000-00-00")) Then
            Msg("종료일자 형식이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus() : Exit Sub
        End If

        ' Fixed-width yyyyMMdd strings compare in date order.
        If Trim(Symd) > Trim(Eymd) Then
            Msg("시작일자가 종료일자보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus() : Exit Sub
        End If

        SJinchal = Strings.Left(cmbJinchal.Text, 2)

        ' The loops call Application.DoEvents, so buttons and the option panel are disabled to
        ' keep clicks from starting another run; every path after this point re-enables them.
        cmdStart.Enabled = False
        cmdPrint.Enabled = False
        cmdPrinter.Enabled = False
        pnlGubun.Enabled = False

        If optWeibgu1.Checked = True Then
            Weibgu = "1"
        ElseIf optWeibgu2.Checked = True Then
            Weibgu = "2"
        Else
            Weibgu = "3"
        End If

        ' Mapping: 전체 gives "0", 원내 gives "2", 위탁 gives "1"; LabCount and the display choice
        ' depend on these values.
        Select Case True
            Case opt전체.Checked
                InOut = "0"
            Case opt원내.Checked
                InOut = "2"
            Case opt위탁.Checked
                InOut = "1"
        End Select


        If optGubun1.Checked = True Then
            Gubun = "1"
        ElseIf optGubun2.Checked = True Then
            Gubun = "2"
        Else
            Gubun = "3"
        End If

        If chkJinchal.Checked = True Then
            JinCheck = True
        Else
            JinCheck = False
        End If
        ' False covers both an empty result and a failed query, and both get the same message.
        If LabCount(Symd, Eymd, Weibgu, InOut, SJinchal) = True Then
            If Trim(InOut) <> "1" Then
                Call DataDisplay(Gubun, JinCheck)
            Else
                Call OutDataDisplay(Gubun, JinCheck)
            End If
        Else
            Msg("집계할 검사데이터가 없습니다.!!", MessageBoxButtons.OK, 1, "")
        End If

        cmdStart.Enabled = True
        cmdPrint.Enabled = True
        cmdPrinter.Enabled = True
        pnlGubun.Enabled = True
    End Sub

    Private Sub dtpEymd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpEymd.ValueChanged
        ' The jinchal list depends on the end date, so it is reloaded whenever that date changes.
        Call JinchalLoad(Format(dtpEymd.Value, "yyyyMMdd"), cmbJinchal, "")
    End Sub

    ''' <summary>
    ''' Radio buttons raise CheckedChanged both on the one losing its check and on the one gaining
    ''' it; testing sender.checked reruns ListLoad once per switch, while chkJinchal reruns it in
    ''' both states.
    ''' </summary>
    Private Sub optGubun1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGubun1.CheckedChanged, chkJinchal.CheckedChanged, optGubun3.CheckedChanged, optGubun2.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        If sender.checked = True Or sender.name = chkJinchal.Name Then Call ListLoad()
    End Sub
    ''' <summary>
    ''' Redraws from the current scratch table without recounting, using the same option mapping as
    ''' ListLoad.
    ''' </summary>
    Private Sub OptGubunSearch()
        Dim Gubun As String = ""
        Dim InOut As String = ""

        If Chk = False Then Exit Sub
        Dim JinCheck As Boolean
        If chkJinchal.Checked = True Then
            JinCheck = True
        Else
            JinCheck = False
        End If

        If optGubun1.Checked = True Then
            Gubun = "1"
        ElseIf optGubun2.Checked = True Then
            Gubun = "2"
        ElseIf optGubun3.Checked = True Then
            Gubun = "3"
        End If

        Select Case True
            Case opt전체.Checked
                InOut = "0"
            Case opt원내.Checked
                InOut = "2"
            Case opt위탁.Checked
                InOut = "1"
        End Select


        If Trim(InOut) <> "1" Then
            Call DataDisplay(Gubun, JinCheck)
        Else
            Call OutDataDisplay(Gubun, JinCheck)
        End If

    End Sub
End Class
