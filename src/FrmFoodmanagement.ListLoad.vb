' Loads the food-management form's business and ward lists, then on request fills the first sheet
' of sprList with per-day meal-list rows for a date range, adding a summary row after each day and
' a grand-total row after the last day. Load fills cmbSaup, then calls dongLoad to fill cmbWard.
' ListLoad reads those combos, the date pickers, txtChart and the process options, clears both
' sheets, then calls managementList once per day and managementTotalList on the final day.
' managementTotalList also rebuilds the second sheet through FrmNewBesikCount and displayOfCode.
' Both list methods query besiklist with the same business, chart, station and gubun filters.
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon

Partial Public Class FrmFoodmanagement
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' If doctor has no business rows, a message is shown and the form disposes itself. That early
    ''' return, and any exception, both leave _isLoaded False.
    ''' </summary>
    Private Sub FrmFoodmanagement_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim DtTmp As DataTable = Nothing
        Dim ImsiSql As String = ""

        cmbSaup.Items.Clear()

        Try

            ImsiSql = " SELECT DISTINCT doctor_saup FROM doctor "
            ImsiSql += " ORDER BY doctor_saup ASC "
            ' DISTINCT gives one combo entry per business value, e.g. "01 사업자"; ListLoad later
            ' reads the first two characters of this text back as the business code.
            DtTmp = My_SELECT(myCon, ImsiSql, WSREC.DBDir)

            If DtTmp.Rows.Count = 0 Then
                DtTmp = Nothing
                Msg("처방전 내용등록에 사업자를 등록하세요.!!", MessageBoxButtons.OK, 1, "")

                Me.Dispose()
                Return
            End If

            For Each r As DataRow In DtTmp.Rows
                cmbSaup.Items.Add(Trim(r("doctor_saup") & "") & " 사업자")
            Next


            DtTmp = Nothing

            ' Selects the first business by default; with a single business there is nothing to
            ' choose, so the combo is locked.
            cmbSaup.SelectedIndex = 0
            If cmbSaup.Items.Count < 2 Then cmbSaup.Enabled = False

            Call dongLoad()

        Catch ex As Exception
            Call ErrLog2(ex.Message, True)
            Return
        End Try

        _isLoaded = True
    End Sub

    ''' <summary>
    ''' Applies oneChecked to every row from 0 through the last row holding data; an empty sheet
    ''' gives -1 as the bound, so the loop does not run.
    ''' </summary>
    Private Sub allChecked(nChecked As Boolean)
        Dim i As Integer

        With sprList.Sheets(0)
            For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Call oneChecked(i, nChecked)
            Next
        End With

    End Sub

    ''' <summary>
    ''' Toggles only the rows where either the 치료식C or the 치료식내용 cell is part of the current
    ''' selection.
    ''' </summary>
    Private Sub blockChecked(nChecked As Boolean)
        Dim i As Integer

        With sprList.Sheets(0)
            For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If .IsSelected(i, .Columns("치료식C").Index) Or .IsSelected(i, .Columns("치료식내용").Index) Then
                    Call oneChecked(i, nChecked)
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' The leading "  전체" entry has no digits in its first two characters, so ListLoad reads Val as
    ''' 0 and applies no ward filter.
    ''' </summary>
    Private Sub dongLoad()
        Dim DtTmp As DataTable = Nothing
        Dim ImsiSql As String = ""

        With cmbWard.Items
            .Clear()
            .Add("  전체")
        End With

        Try

            ImsiSql = " SELECT bsb_station, bsb_stationname FROM bsbase "
            ImsiSql += " WHERE bsb_index = '1' "
            ImsiSql += " ORDER BY bsb_station ASC "
            DtTmp = My_SELECT(myCon, ImsiSql, WSREC.DBDir)

            If DtTmp.Rows.Count > 0 Then
                For Each r As DataRow In DtTmp.Rows
                    ' Each ward entry starts with bsb_station followed by its name; ListLoad takes
                    ' the first two characters as the ward code.
                    cmbWard.Items.Add(Trim(r("bsb_station") & "") & " " & Trim(r("bsb_stationname") & ""))
                Next
            End If

        Catch ex As Exception
            Call ErrLog2(ex.Message, True)
            Return
        End Try

        DtTmp = Nothing

    End Sub

    ''' <summary>
    ''' Resets a record for reuse. Erase followed by ReDim Preserve leaves fcR with indices 0 to 4,
    ''' and only indices 1 to 4 have their text fields cleared.
    ''' </summary>
    Private Sub flRecordClear(ByRef flR As foodListRecord)
        Dim i As Integer

        With flR
            Erase .fcR
            ReDim Preserve .fcR(4)

            .Auto = 0
            .Saup = ""
            .Chart = ""
            .Ymd = ""
            .Yuhyung = "" : .YuhyungName = ""
            .Suname = "" : .bsCode = "" : .bsCodeName = ""
            .Sex = "" : .Age = ""
            .yCheck = "" : .yUser = "" : .yDate = "" : .yMemo = ""
            .oyCheck = "" : .oyUser = "" : .oyDate = "" : .oyMemo = ""

            For i = 1 To 4
                .fcR(i).Chk = ""
                .fcR(i).Gubun = ""
                .fcR(i).bName = ""
                .fcR(i).bGubun = ""
                .fcR(i).bbName = ""
            Next

        End With

    End Sub

    ''' <summary>
    ''' Uses the text of 치료식내용 in the active row as the classification name passed to the late-bound
    ''' Br call with code "21".
    ''' </summary>
    Private Sub foodMemoAdd()
        Dim objRef As Object = DllReflection("cspKicho.dll", "clsKicho")
        Dim Record1 As cspVarSetup.clsVarSetup.userRecord = Nothing
        Dim bunryuMyung As String
        Dim nRow As Integer

        With sprList.Sheets(0)
            nRow = .ActiveRowIndex
            bunryuMyung = Trim(.GetText(nRow, .Columns("치료식내용").Index))
        End With

        ' The kt row is written before the permission check, so it exists even when the user lacks
        ' 분류코드등록 rights.
        Call ktTableAdd()

        Record1.ID = eUsrR.ID

        ' Br is only called when authReadFromID grants the 분류코드등록 permission for the current
        ' user's ID.
        If authReadFromID(Record1, "분류코드등록", True) = True Then
            objRef.Br(WSREC, myCon, "21", "", Record1, bunryuMyung)
            objRef = Nothing
        End If


    End Sub

    Private Sub ktTableAdd()
        Dim ImsiSql As String = ""

        Try

            ' REPLACE INTO inserts the '2021' row, or overwrites it when a row with the same key
            ' already exists, so repeated calls leave one row.
            ImsiSql = " REPLACE INTO kt "
            ImsiSql += " ( kt_code, kt_myung, kt_kita, kt_username ) "
            ImsiSql += " VALUES ( "
            ImsiSql += " '2021', '치료식영양관리참고사항', '', '' ) "

            My_EXECUTE(myCon, ImsiSql, WSREC.DBDir)

        Catch ex As Exception
            ' The failing SQL text is logged here, not the exception message.
            Call ErrLog2(ImsiSql, True)
            Return
        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the user lacks the 조회 right, no numeric business is chosen, or the start
    ''' date is after the end date; otherwise returns True even if no rows are found.
    ''' </summary>
    Private Function ListLoad() As Boolean
        Dim yuSaup As String
        Dim dayCount As Integer
        Dim stationSql As String, yvcChart As String
        Dim i As Integer
        Dim newymd As String, nProcess As String


        With eUsrR
            If Trim(.aSelect) <> "1" Then
                Msg(.Name + "님은 `조회`권한이 없습니다.!!" & vbNewLine & vbNewLine + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
        End With

        ' The business code is the first two characters of the combo text, so "01 사업자" gives "01";
        ' text without a numeric prefix stops the query.
        yuSaup = Strings.Left(cmbSaup.Text, 2)
        If Not IsNumeric(yuSaup) Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        stationSql = ""
        nProcess = "2"

        Dim strDatSYmd As String = Format(StartDatePicker.Value, "yyyyMMdd")
        Dim strDatEYmd As String = Format(EndDatePicker.Value, "yyyyMMdd")

        ' Day difference between the two picker dates with the time part ignored. Pickers two days
        ' apart give 2, so the loop runs three times.
        dayCount = DateDiff(DateInterval.Day, StartDatePicker.Value.Date, EndDatePicker.Value.Date)

        If dayCount < 0 Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If


        Dim yuWard As String = Strings.Left(cmbWard.Text, 2)

        ' Only the first space-separated word of txtChart is used, so "1234 abc" filters on chart
        ' "1234"; an empty box gives "" and no chart filter.
        yvcChart = Trim(Split(Trim(txtChart.Text), " ")(0))

        ' A ward prefix below 1, as with the "  전체" entry, becomes "00" and leaves stationSql
        ' empty; otherwise stationSeek turns the prefix into a list of station codes.
        If Val(yuWard) < 1 Then
            yuWard = "00"
        Else
            stationSql = stationSeek(yuWard)
        End If

        ' nProcess stays "2" (all rows) unless option 0 (unprocessed only) or option 1 (processed
        ' only) is checked.
        If optProcess0.Checked = True Then
            nProcess = "0"
        ElseIf optProcess1.Checked = True Then
            nProcess = "1"
        End If

        If dayCount >= 0 Then
            ' Both sheets are emptied once before the loop, so each day's rows are appended after
            ' the previous day's rows.
            Call manageClear()

            For i = 0 To dayCount
                newymd = Format(StartDatePicker.Value.AddDays(i), "yyyyMMdd")
                Call managementList(yuSaup, newymd, yvcChart, yuWard, nProcess, stationSql)

                ' The grand total is produced once, after the last day's rows, so it sits at the
                ' bottom of the first sheet.
                If i = dayCount Then
                    Call managementTotalList(yuSaup, strDatSYmd, strDatEYmd, yvcChart, yuWard, nProcess, stationSql)
                End If
            Next
        End If


        Return True

    End Function

    ''' <summary>
    ''' Counts range-wide totals for the grand-total row. Unlike managementList, the query here has
    ''' no bl_ycheck filter, so both processed and unprocessed rows are counted whatever nProcess
    ''' is.
    ''' </summary>
    Private Sub managementTotalList(Saup As String, Symd As String, Eymd As String, sChart As String, Ward As String, nProcess As String, Optional stationSql As String = "")
        Dim i As Integer, r As Integer
        Dim DtTmp As DataTable = Nothing
        Dim ImsiSql As String = "", Chart As String, Ymd As String, sYuhyung As String
        Dim yuhyungName As String = ""
        Dim ycheckY As Integer = 0, ycheckN As Integer = 0
        Dim BackColor1 As Color
        Dim todayTotalName As String = ""

        Dim headCount As Integer = 0

        ImsiSql = " SELECT * FROM besiklist "
        ImsiSql += " WHERE bl_saup = '" & Saup & "' "
        ImsiSql += " AND bl_ymd >= '" & Symd & "' "
        ImsiSql += " AND bl_ymd <= '" & Eymd & "' "

        If Trim(sChart) <> "" Then
            ' Backslashes are doubled and single quotes are doubled before the chart value is
            ' placed in the quoted SQL literal.
            ImsiSql += " AND bl_chart = '" & Replace(Replace(sChart, "\", "\\"), "'", "''") & "' "
        End If

        If Trim(stationSql) <> "" Then
            ImsiSql += " AND LEFT(bl_bscode, 3) IN ( " & stationSql & " ) "
        End If

        ' With Setup123 set to "Y", a meal slot counts only when its gubun starts with '02' or
        ' '05' and its matching chk flag is '1'; otherwise the gubun prefix alone is enough. Any
        ' one of the four slots qualifies the row.
        If UCase(WSREC.Setup123) = "Y" Then
            ImsiSql += " AND ( ( LEFT(bl_b_gubun, 2) IN ( '02', '05') AND bl_b_chk = '1' )" _
                & " OR ( LEFT(bl_l_gubun, 2) IN ( '02', '05') AND bl_l_chk = '1' )" _
                & " OR ( LEFT(bl_d_gubun, 2) IN ( '02', '05') AND bl_d_chk = '1' )" _
                & " OR ( LEFT(bl_k_gubun, 2) IN ( '02', '05') AND bl_k_chk = '1' ) ) "
        Else
            ImsiSql += " AND ( ( LEFT(bl_b_gubun, 2) IN ( '02', '05') )" _
                & " OR ( LEFT(bl_l_gubun, 2) IN ( '02', '05') )" _
                & " OR ( LEFT(bl_d_gubun, 2) IN ( '02', '05') )" _
                & " OR ( LEFT(bl_k_gubun, 2) IN ( '02', '05') ) ) "
        End If

        ImsiSql += " ORDER BY bl_ymd ASC, bl_bscode ASC, bl_chart ASC "

        DtTmp = My_SELECT(myCon, ImsiSql, WSREC.DBDir)

        If DtTmp.Rows.Count <> 0 Then

            For i = 0 To DtTmp.Rows.Count - 1
                Chart = DtTmp.Rows(i)("bl_chart")
                Ymd = DtTmp.Rows(i)("bl_ymd")

                ' The type code comes from yuhyungSeek for each chart and date, not from the
                ' besiklist row, and only the five codes listed below are counted.
                sYuhyung = Trim(yuhyungSeek(Chart, Ymd, yuhyungName))

                If sYuhyung = "04" Or sYuhyung = "06" Or sYuhyung = "07" Or sYuhyung = "08" Or sYuhyung = "09" Then

                    If Trim(DtTmp.Rows(i)("bl_ycheck") & "") = "1" Then
                        ycheckY = ycheckY + 1
                    Else
                        ycheckN = ycheckN + 1
                    End If

                    ' headCount depends on the mode: in "0" it equals the unprocessed count, in
                    ' "1" the processed count, and in "2" every counted row.
                    Select Case nProcess
                        Case "0"
                            headCount = ycheckN

                        Case "1"
                            headCount = ycheckY

                        Case "2"
                            headCount = headCount + 1
                    End Select

                End If
            Next

            With sprList.Sheets(0)

                BackColor1 = Color.FromArgb(206, 253, 212)

                '일일인원추가 시작
                If DtTmp.Rows.Count > 0 Then
                    ' The total row goes just after the last row holding data. A grand-total row
                    ' is added whenever the query returned rows, even if none passed the type
                    ' check and the counts are zero.
                    r = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

                    .RowCount += 1

                    Select Case Trim(nProcess)
                        Case "0"
                            todayTotalName = "      【 합 계 】 - 총 인원 : " & headCount & "명, 미처리건수 : " & ycheckN & "회"

                        Case "1"
                            todayTotalName = "      【 합 계 】 - 총 인원 : " & headCount & "명, 처리건수 : " & ycheckY & "회"

                        Case "2"
                            todayTotalName = "      【 합 계 】 - 총 인원 : " & headCount & "명, 처리건수 : " & ycheckY & "회, 미처리건수 : " & ycheckN & "회"

                    End Select

                    .Rows(r).Tag = "합계"

                    .Cells(r, .Columns("날짜").Index).BackColor = BackColor1
                    .Cells(r, .Columns("날짜").Index).HorizontalAlignment = CellHorizontalAlignment.Left

                    ' The label cell in 날짜 is widened across the row so the summary text is not
                    ' clipped.
                    .Cells(r, .Columns("날짜").Index).ColumnSpan = .ColumnCount - 1

                    .Cells(r, .Columns("날짜").Index).Value = todayTotalName
                    '일일인원추가 끝

                End If
            End With
        End If

        DtTmp.Dispose()
        DtTmp = Nothing

        ' The second sheet is rebuilt from the "fs" temporary table named after COMNAME, which
        ' FrmNewBesikCount creates and fills for the same business, range, chart and stations
        ' before displayOfCode shows it.
        With sprList.Sheets(1)
            Dim tmpTblCre As String = "fs" + (COMNAME)
            Dim nbccnt As New FrmNewBesikCount

            Call nbccnt.tmpTableCreate(tmpTblCre)

            Call nbccnt.foodCount_(Saup, Symd, Eymd, sChart, stationSql, True)

            Call displayOfCode()

            ' Shrinks the second sheet to its last row holding data, so trailing empty rows are
            ' dropped.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End With

    End Sub

    Private Sub manageClear()

        With sprList.Sheets(0)
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
        End With

        With sprList.Sheets(1)
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
        End With

    End Sub

    ''' <summary>
    ''' Appends one day's rows to the first sheet, followed by a daily summary row. Returns False
    ''' when the query fails or finds nothing, and True otherwise. ListLoad ignores the result.
    ''' </summary>
    Private Function managementList(Saup As String, Ymd As String, sChart As String, Ward As String, nProcess As String, Optional stationSql As String = "") As Boolean
        Dim r As DataRow
        Dim ImsiSql As String = ""
        Dim DRecord As foodListRecord
        Dim maxCount As Long, tmpCount As Long
        Dim headCount As Integer = 0
        Dim DtTmp As DataTable = Nothing
        Dim TRow As Integer = 0
        Dim todayTotalName As String = ""
        Dim yCheckCount As Integer = 0, nCheckCount As Integer = 0

        Bar.Value = 0

        Try
            ' Jinchal is taken from the latest bsh row for the same chart whose bsh_ymd and
            ' bsh_ibymd both fall on or before the list date; if there is none it comes back as
            ' NULL.
            ImsiSql = " SELECT *,
              (SELECT bsh_jinchal FROM bsh 
                             WHERE bsh_chart = bl_chart 
                             AND bsh_ymd <= bl_ymd 
                             AND bsh_ibymd <= bl_ymd 
                             ORDER BY bsh_ymd DESC LIMIT 1) Jinchal
              FROM besiklist "
            ImsiSql += " WHERE bl_saup = '" & Saup & "' "
            ImsiSql += " AND bl_ymd = '" & Ymd & "' "

            If Trim(sChart) <> "" Then
                ImsiSql += " AND bl_chart = '" & Replace(Replace(sChart, "\", "\\"), "'", "''") & "' "

            End If

            If Trim(stationSql) <> "" Then
                ImsiSql += " AND LEFT(bl_bscode, 3) IN ( " & stationSql & " ) "
            End If

            If UCase(WSREC.Setup123) = "Y" Then
                ImsiSql += " AND ( ( LEFT(bl_b_gubun, 2) IN ( '02', '05') AND bl_b_chk = '1' )" _
                    & " OR ( LEFT(bl_l_gubun, 2) IN ( '02', '05') AND bl_l_chk = '1' )" _
                    & " OR ( LEFT(bl_d_gubun, 2) IN ( '02', '05') AND bl_d_chk = '1' )" _
                    & " OR ( LEFT(bl_k_gubun, 2) IN ( '02', '05') AND bl_k_chk = '1' ) ) "
            Else
                ImsiSql += " AND ( ( LEFT(bl_b_gubun, 2) IN ( '02', '05') )" _
                    & " OR ( LEFT(bl_l_gubun, 2) IN ( '02', '05') )" _
                    & " OR ( LEFT(bl_d_gubun, 2) IN ( '02', '05') )" _
                    & " OR ( LEFT(bl_k_gubun, 2) IN ( '02', '05') ) ) "
            End If

            ' Mode "0" keeps rows whose bl_ycheck is not '1', mode "1" keeps only '1', and mode
            ' "2" adds no filter.
            Select Case Trim(nProcess)
                Case "0"
                    ImsiSql += " AND bl_ycheck <> '1' "

                Case "1"
                    ImsiSql += " AND bl_ycheck = '1' "
            End Select
            ImsiSql += " ORDER BY bl_ymd ASC, bl_bscode ASC, bl_chart ASC "

            DtTmp = My_SELECT(myCon, ImsiSql, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(ImsiSql, True)
            Return False
        End Try

        If DtTmp.Rows.Count = 0 Then
            DtTmp = Nothing

            Return False
        End If

        maxCount = DtTmp.Rows.Count
        tmpCount = 0

        With sprList.Sheets(0)
            ' Starts writing after any rows earlier days already added; on an empty sheet TRow
            ' stays 0.
            If .RowCount > 0 Then
                TRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End If

            For Each r In DtTmp.Rows
                DoEvents(10)

                tmpCount += 1
                DRecord = rsRead(r, Saup)

                ' rsRead builds the record from the row, and only the five listed type codes are
                ' written to the sheet and counted. Rows with other codes still advance the
                ' progress bar.
                Select Case Trim(DRecord.Yuhyung)
                    Case "04", "06", "07", "08", "09"
                        Call spreadInsert(TRow, DRecord)

                        TRow = TRow + 1

                        headCount = headCount + 1

                        Select Case Trim(DRecord.yCheck)
                            Case "1"
                                yCheckCount = yCheckCount + 1
                            Case Else
                                nCheckCount = nCheckCount + 1
                        End Select

                End Select

                ' Progress as a percentage of fetched rows, e.g. 3 of 4 rows gives 75.
                Bar.Value = tmpCount / maxCount * 100
            Next

            '일일인원추가 시작
            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1 = 0 Then
                DtTmp.Dispose()
                DtTmp = Nothing
                Return True
            End If

            ' A summary row is added only when this day produced at least one counted row. Every
            ' counted row adds to exactly one of the two counters, so in every mode headCount
            ' equals their sum.
            If Not (yCheckCount = 0 And nCheckCount = 0) Then
                .RowCount += 1

                Select Case Trim(nProcess)
                    Case "0"
                        ' Val turns the eight-digit yyyyMMdd string into a number, which the
                        ' format splits into 4-2-2 digit groups with 년, 월 and 일 labels.
                        todayTotalName = "      【" & Format(Val(Ymd), "0000년 00월 00일") & " 일일합계】 - 총 인원 : " & headCount & "명, 미처리건수 : " & nCheckCount & "회"
                    Case "1"
                        todayTotalName = "      【" & Format(Val(Ymd), "0000년 00월 00일") & " 일일합계】 - 총 인원 : " & headCount & "명, 처리건수 : " & yCheckCount & "회"
                    Case "2"
                        todayTotalName = "      【" & Format(Val(Ymd), "0000년 00월 00일") & " 일일합계】 - 총 인원 : " & headCount & "명, 처리건수 : " & yCheckCount & "회, 미처리건수 : " & nCheckCount & "회"
                End Select

                Dim BackColor As Color = Color.FromArgb(222, 253, 206)

                ' The "합계" tag marks the row as a summary row rather than a patient row.
                .Rows(TRow).Tag = "합계"

                .Cells(TRow, .Columns("날짜").Index).BackColor = BackColor
                .Cells(TRow, .Columns("날짜").Index).HorizontalAlignment = CellHorizontalAlignment.Left

                .Cells(TRow, .Columns("날짜").Index).ColumnSpan = .ColumnCount

                .Cells(TRow, .Columns("날짜").Index).Value = todayTotalName
                '일일인원추가 끝
            End If
        End With

        DtTmp.Dispose()
        DtTmp = Nothing

        Return True

    End Function

End Class
