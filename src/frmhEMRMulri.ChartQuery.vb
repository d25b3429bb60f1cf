Imports cspVarSetup
Imports cspControls.VariableExtender
Imports cspModComRecord
Imports cspModCommon
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frmhEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub PTlistInsert(ByVal Chart As String, ByVal Ymd As String)

        Dim dt As DataTable = Nothing
        Dim SQL As String
        Dim i As Integer

        ' When Ymd is blank it is passed to JupYmd together with the date picker, and Ymd then
        ' decides which monthly hch table is read below.
        If Trim(Ymd) = "" Then modEMRGallevel.JupYmd(dtpTDBDate, Ymd)
        ' TableChk hands TableCreate the yyyyMM table name before the SELECT reads from that
        ' table.
        TableChk(Ymd)
        If Trim(Chart) = "" Then Chart = txtChartNum.Text

        If Trim(CurrentRecord.birthDay) <> "" Then
            ' Val turns the stored digits into a number, and the "0000-00-00" format adds dashes
            ' after the fourth and sixth digits, so an eight-digit birthday is shown as yyyy-MM-dd
            ' inside brackets.
            lblJumin.Text = "( " & Format(Val(CurrentRecord.birthDay), "0000-00-00") & " )"
        End If

        ' The order lines sit in one table per month, named hch plus the first six characters
        ' (yyyyMM) of Ymd. Apart from that table name, the filter takes every value from
        ' CurrentRecord and not from the Chart argument.
        SQL = " SELECT a.*, b.gd_cusername FROM hch" & Microsoft.VisualBasic.Left(Ymd, 6) & " a, hgd02 b"
        SQL = SQL & " WHERE a.ch_gdauto = b.gd_auto "
        SQL = SQL & " AND a.ch_saup = '" & CurrentRecord.Saup & "' "
        SQL = SQL & " AND a.ch_weibgu = '" & CurrentRecord.Weibgu & "' "
        SQL = SQL & " AND a.ch_chart = '" & CurrentRecord.Chart & "' "
        SQL = SQL & " AND a.ch_yuhyung = '" & CurrentRecord.Yuhyung & "' "
        SQL = SQL & " AND a.ch_jinchal = '" & CurrentRecord.Jinchal & "' "
        SQL = SQL & " AND a.ch_ymd = '" & CurrentRecord.Ymd & "' "
        SQL = SQL & " AND a.ch_gubun = '02' "
        SQL = SQL & " AND a.ch_sebugubun = '" & CurrentRecord.SebuGubun & "' "
        SQL = SQL & " AND a.ch_dc <> '1' "
        ' Order lines are processed in ch_dup1 and then ch_dup order. This is the same order the
        ' history grid uses for detail rows.
        SQL = SQL & " ORDER BY ch_dup1 ASC, ch_dup ASC "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' With no live order lines there is nothing to mirror, so no hptlist rows are added or
        ' retired.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        For Each Dr As DataRow In dt.Rows

            Dim rRecord As chRecord
            rRecord = New chRecord
            With rRecord
                ' A NULL ch_ilto becomes "" and Val gives 0. For such a line no session rows are
                ' inserted, and every existing row is retired below.
                .Ilto = Val(Dr("ch_ilto") & "")
                .Ymd = Dr("ch_ymd") & ""
                .ysCode = Trim(Dr("ch_yscode") & "")
                .Myung = Trim(Dr("ch_myung") & "")
                .Auto = Dr("ch_auto")
                .Values = Trim(Dr("ch_values") & "")
            End With

            '처방적용시작일, 종료일 대입
            Dim stDate As String = ""   '처방적용시작일
            Dim edDate As String = ""   '처방적용종료일

            ' ch_values holds the start time "HH:mm" in its first five characters and the end time
            ' after them. For example, "09:3010:00" gives stDate = Ymd & "0930" and edDate = Ymd &
            ' "1000". These 12-character stamps are what Chquery later cuts at character 9.
            If rRecord.Values <> "" Then
                stDate = rRecord.Ymd & Replace(Microsoft.VisualBasic.Left(rRecord.Values, 5), ":", "")
                edDate = rRecord.Ymd & Replace(Mid(rRecord.Values, 6), ":", "")
            End If

            '처방차수 저장
            Dim numPL As Long
            Dim numUP As Long = 0
            '처방정보가 있는지 체크 
            SQL = " SELECT * FROM hptlist "
            SQL = SQL & " WHERE pl_yscode = '" & rRecord.ysCode & "' "
            SQL = SQL & " AND pl_chauto = " & rRecord.Auto & " "
            SQL = SQL & " AND pl_ymd = '" & CurrentRecord.Ymd & "' "
            SQL = SQL & " AND pl_dc <> '1' "
            SQL = SQL & " ORDER BY pl_dup ASC "

            Dim tdt As DataTable
            tdt = My_SELECT(myCon, SQL, WSREC.DBDir)
            ' No sessions exist yet, so one row per day count is created, with pl_dup running from
            ' 1 to Ilto.
            If tdt.Rows.Count = 0 Then
                '처방차수 페이지의 일수가 증가하면
                For i = 1 To rRecord.Ilto

                    ' Each new row starts with pl_chk '0' (not done), takes pl_dup from the loop
                    ' counter, and copies the order line's code, name and default times.
                    SQL = " REPLACE INTO hptlist "
                    SQL = SQL & " ( pl_auto, pl_ymd, pl_chauto, pl_psauto, pl_dup, pl_dc, pl_chk, pl_yscode, pl_myung, pl_stime, pl_etime, pl_pchk, pl_progress, pl_progressrtf, "
                    SQL = SQL & " pl_opdate, pl_opuser, pl_opsign, pl_opcert, pl_etc1, pl_etc2, pl_etc3, pl_etc4, pl_etc5 ) "
                    SQL = SQL & " VALUES ( "
                    SQL = SQL & " NULL, '" & rRecord.Ymd & "', " & rRecord.Auto & ", 0, " & i & ", '0', '0', "
                    SQL = SQL & " '" & rRecord.ysCode & "', '" & SqlLiteralText(rRecord.Myung) & "', '" & stDate & "', '" & edDate & "', '0', '', '', '', "
                    SQL = SQL & " '', '', '', '', '', '', '', '' ) "

                    My_EXECUTE(myCon, SQL, WSREC.DBDir)

                Next

            Else
                ' numPL counts only rows whose pl_dc is not '1', so retired rows are not counted.
                numPL = tdt.Rows.Count
                '처방차수 페이지의 일수가 증가하면
                If rRecord.Ilto > numPL Then
                    For i = numPL + 1 To rRecord.Ilto
                        SQL = " REPLACE INTO hptlist "
                        SQL = SQL & " ( pl_auto, pl_ymd, pl_chauto, pl_psauto, pl_dup, pl_dc, pl_chk, pl_yscode, pl_myung, pl_stime, pl_etime, pl_pchk, pl_progress, pl_progressrtf, "
                        SQL = SQL & " pl_opdate, pl_opuser, pl_opsign, pl_opcert, pl_etc1, pl_etc2, pl_etc3, pl_etc4, pl_etc5 ) "
                        SQL = SQL & " VALUES ( "
                        SQL = SQL & " NULL, '" & rRecord.Ymd & "', " & rRecord.Auto & ", 0, " & i & ", '0', '0', "
                        SQL = SQL & " '" & rRecord.ysCode & "', '" & SqlLiteralText(rRecord.Myung) & "', '" & stDate & "', '" & edDate & "', '0', '', '', '', "
                        SQL = SQL & " '', '', '', '', '', '', '', '' ) "

                        My_EXECUTE(myCon, SQL, WSREC.DBDir)

                    Next
                ElseIf rRecord.Ilto < numPL Then
                    '처방차수 페이지의 일수가 감소하면
                    Dim auto As Double

                    ' Rows are walked in pl_dup order, and each one past the Ilto-th is retired by
                    ' setting pl_dc '1' rather than being deleted. For example, Ilto 2 with 4 live
                    ' rows retires the third and fourth, which later queries skip through their
                    ' pl_dc <> '1' filter.
                    For Each Dr2 As DataRow In tdt.Rows

                        auto = Dr2("pl_auto")
                        numUP = numUP + 1
                        If numUP > rRecord.Ilto Then
                            SQL = " UPDATE hptlist SET "
                            SQL = SQL & " pl_dc = '1' "
                            SQL = SQL & " WHERE pl_auto = " & auto & " "
                            My_EXECUTE(myCon, SQL, WSREC.DBDir)
                        End If
                    Next

                End If

            End If
        Next

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Sheet 2 holds the memo history filled by ChamgoQuery. A double-click copies the clicked
    ''' row's memo (column 1) into txtMemo, and Gdchksave later stores that text as gd_chamgo.
    ''' </summary>
    Private Sub sprHis_CellDoubleClick(ByVal sender As Object, ByVal e As CellClickEventArgs) Handles HistorySpread.CellDoubleClick
        If HistorySpread.ActiveSheetIndex = 2 Then
            Dim sp As SheetView
            sp = HistorySpread.Sheets(2)
            If sp.RowCount > 0 Then
                txtMemo.Text = sp.GetValue(sp.ActiveRowIndex, 1)
            End If
            sp = Nothing
        End If


    End Sub

    ''' <summary>
    ''' Nothing runs until FormLoadChk is True. The order matters: ChangeM clears sprSk and
    ''' HistorySpread and reloads the patient list before SkQuery and Chquery refill those grids for
    ''' the new date.
    ''' </summary>
    Private Sub dtpTDBDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTDBDate.ValueChanged
        If FormLoadChk = True Then
            Dim Chart As String
            Dim Ymd As String
            Chart = txtChartNum.Text
            Ymd = Format(dtpTDBDate.Value, "yyyyMMdd")
            TableChk(Ymd)
            modEMRYakGuk.Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)
            ChangeM(Ymd)
            JinryoChkQuery()
            modEMRGallevel.SkQuery(sprSk, CurrentRecord, Ymd, True)
            Chquery(Chart, Ymd)

            Dayjung()
            Jujung()
            ChamgoQuery()
        End If
    End Sub

    ''' <summary>
    ''' Only the first six characters of tYmd are used. With the default empty tYmd, the table name
    ''' passed on is just "hch".
    ''' </summary>
    Public Sub TableChk(Optional ByVal tYmd As String = "")
        Dim Ymd As String
        Ymd = Microsoft.VisualBasic.Left(tYmd, 6)
        TableCreate(myCon, "hsupport", WSREC.DBDir, "hch" & Ymd)
    End Sub

    ''' <summary>
    ''' The patient list and both grids are emptied first, so data from the previous date cannot
    ''' remain when the reload finds fewer rows.
    ''' </summary>
    Private Sub ChangeM(ByVal Value As String)

        PatientList1.Clear()
        sprClear(New Object() {sprSk, HistorySpread}, False)
        ListLoad(Value)
    End Sub

    ''' <summary>
    ''' Sets gd_jinryochk '1' on the live queue rows for this chart and date. The table name is hgd
    ''' plus CurrentRecord.Gubun, so Gubun "02" targets hgd02. A failure is logged through ErrLog2
    ''' and not rethrown.
    ''' </summary>
    Private Sub JinryoChkQuery()
        Dim SQL As String
        Dim Chart As String

        Chart = txtChartNum.Text
        JinryochkSeek(CurrentRecord.Ymd, CurrentRecord.SebuGubun)
        SQL = " UPDATE hgd" & CurrentRecord.Gubun & " SET "
        SQL = SQL & " gd_jinryochk='1' "
        SQL = SQL & " WHERE gd_chart = '" & SqlLiteralText(Chart) & "'   "
        SQL = SQL & " AND gd_gubun = '" & CurrentRecord.Gubun & "'   "
        ' A blank SebuGubun adds no filter, so rows of every sebugubun for the chart and date are
        ' flagged.
        If CurrentRecord.SebuGubun <> "" Then
            SQL = SQL & " AND gd_sebugubun = '" & CurrentRecord.SebuGubun & "' "
        End If

        SQL = SQL & " AND gd_ymd =  '" & CurrentRecord.Ymd & "'  "
        SQL = SQL & " AND gd_dc <> '1' "

        Try
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' Joins live order lines with their live session rows for the same date. Each hptlist row
    ''' becomes one grid row on sheet 0, ordered by ch_auto and then pl_dup. The row index i starts
    ''' at 0, and RowCount is not set here.
    ''' </summary>
    Private Sub Chquery(ByVal Chart As String, ByVal Ymd As String)
        Dim SQL As String
        Dim dt As DataTable = Nothing
        Dim i As Integer
        Dim Chk1 As String
        Dim STime As String
        Dim ETime As String
        Dim Dump1 As Double
        Dim ojintem As String = ""

        If Trim(Ymd) = "" Then modEMRGallevel.JupYmd(dtpTDBDate, Ymd)
        TableChk(Ymd)
        If Trim(Chart) = "" Then Chart = txtChartNum.Text

        If Trim(CurrentRecord.birthDay) <> "" Then
            lblJumin.Text = "( " & Format(Val(CurrentRecord.birthDay), "0000-00-00") & " )"
        End If

        Try
            SQL = " SELECT * FROM hch" & Microsoft.VisualBasic.Left(Ymd, 6) & " a, hptlist b "
            SQL = SQL & " WHERE a.ch_auto = b.pl_chauto  "
            SQL = SQL & " AND a.ch_saup = '" & CurrentRecord.Saup & "' "
            SQL = SQL & " AND a.ch_weibgu = '" & CurrentRecord.Weibgu & "' "
            SQL = SQL & " AND a.ch_chart = '" & SqlLiteralText(Chart) & "' "
            SQL = SQL & " AND a.ch_yuhyung = '" & CurrentRecord.Yuhyung & "' "
            SQL = SQL & " AND a.ch_jinchal = '" & CurrentRecord.Jinchal & "' "
            SQL = SQL & " AND a.ch_ymd = '" & Ymd & "' "
            SQL = SQL & " AND b.pl_ymd = '" & Ymd & "' "
            SQL = SQL & " AND a.ch_gubun = '02' "
            SQL = SQL & " AND a.ch_sebugubun = '" & CurrentRecord.SebuGubun & "' "
            SQL = SQL & " AND a.ch_dc <> '1' "
            SQL = SQL & " AND b.pl_dc <> '1' "

            SQL = SQL & " ORDER BY ch_auto, pl_dup "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)

            With HistorySpread.Sheets(0)
                ' With no rows the sheet is left as it is; callers such as the date handler have
                ' already cleared it through ChangeM.
                If dt.Rows.Count = 0 Then
                    dt = Nothing
                    Exit Sub
                Else
                    For Each Dr As DataRow In dt.Rows

                        Dim tysCode = Trim(Dr("pl_yscode") & "")
                        Dump1 = Dr("pl_auto")
                        ' Only a pl_chk of 1 ticks the done box in column 0; any other value
                        ' leaves it unticked.
                        If Trim(Dr("pl_chk") & "") = 1 Then
                            Chk1 = 1
                        Else
                            Chk1 = 0
                        End If
                        If Chk1 = 1 Then
                            .Cells(i, 0).Value = True
                        Else
                            .Cells(i, 0).Value = False
                        End If

                        ' The code, usage, name, day and count columns are written only on the
                        ' first row of a run with the same ys code, or when ch_ilto is "1".
                        ' ojintem starts as "", so the first row always shows them. For example,
                        ' an order with Ilto 3 gives sessions 1 to 3, and only session 1 shows
                        ' those columns.
                        If tysCode <> ojintem Or ojintem = "" Or Trim(Dr("ch_ilto") & "") = "1" Then
                            .Cells(i, 1).Value = Trim(Dr("pl_yscode") & "")
                            .Cells(i, 2).Value = Trim(Dr("ch_yongbup") & "")
                            .Cells(i, 3).Value = Trim(Dr("pl_myung") & "")

                            If IsDBNull(Dr("ch_ilto")) = False Then
                                .Cells(i, 4).Value = Trim(Dr("ch_ilto") & "")
                            End If

                            If IsDBNull(Dr("ch_haesu")) = False Then
                                .Cells(i, 5).Value = Trim(Dr("ch_haesu") & "")
                            End If
                        End If

                        ' Column 6 shows the session number pl_dup.
                        .Cells(i, 6).Value = Trim(Dr("pl_dup") & "")

                        If IsDBNull(Dr("pl_stime")) = False Then
                            If Trim(Dr("pl_stime")) <> "" Then
                                ' Stored stamps are yyyyMMdd followed by HHmm, so Mid(…, 9, 4)
                                ' takes the HHmm part. Val drops a leading zero and the "00:00"
                                ' format puts it back, so "0930" becomes 930 and then "09:30".
                                STime = Mid(Trim(Dr("pl_stime") & ""), 9, 4)
                                If Trim(STime) <> "" Then
                                    .Cells(i, 7).Value = Format(Val(STime), "00:00")
                                End If
                            End If
                        End If

                        If IsDBNull(Dr("pl_etime")) = False Then
                            If Trim(Dr("pl_etime")) <> "" Then
                                ETime = Mid(Trim(Dr("pl_etime") & ""), 9, 4)
                                If Trim(ETime) <> "" Then
                                    .Cells(i, 8).Value = Format(Val(ETime), "00:00")
                                End If
                            End If
                        End If

                        .Cells(i, 9).Value = Trim(Dr("ch_chamgo") & "")
                        .Cells(i, 10).Value = Trim(Dr("pl_opuser") & "")
                        ' Columns 11 to 13 and 16 hold keys rather than display text. Ch1Save
                        ' reads ch_auto from column 12 and pl_auto from column 16 to update the
                        ' tables.
                        .Cells(i, 11).Value = Dr("ch_dup1")
                        .Cells(i, 12).Value = Dr("ch_auto")
                        .Cells(i, 13).Value = Dr("ch_jyauto")

                        Dim scode As String
                        scode = Dr("ch_mcodegubun") & ""
                        ' For "M" lines the time columns are blanked even if they were filled
                        ' above. The code kind ("M", "J" or "gd") is passed to ColorFont for row i
                        ' of sheet 0.
                        If UCase(scode) = "M" Then
                            .Cells(i, 7).Value = ""
                            .Cells(i, 8).Value = ""
                            ColorFont(0, i, "M", 1)
                        ElseIf UCase(scode) = "J" Then
                            ColorFont(0, i, "J", 1)
                        Else
                            ColorFont(0, i, "gd", 1)
                        End If

                        '<----추가
                        .Cells(i, 14).Value = Trim(Dr("ch_oyongbup") & "")
                        .Cells(i, 15).Value = Trim(Dr("ch_oilto") & "")
                        .Cells(i, 16).Value = Dump1

                        ' And binds tighter than Or, so the row turns purple when the original
                        ' days are not "0" and differ from the current days, or when an original
                        ' usage exists and differs from the current usage. A blank ch_oilto is not
                        ' "0", so any non-blank ch_ilto also colors the row.
                        If Trim(Dr("ch_oilto") & "") <> "0" And Trim(Dr("ch_ilto") & "") <> Trim(Dr("ch_oilto") & "") Or
                           Trim(Dr("ch_oyongbup") & "") <> "" And Trim(Dr("ch_yongbup") & "") <> Trim(Dr("ch_oyongbup") & "") Then
                            .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Purple
                        End If
                        '---->

                        ojintem = tysCode
                        i = i + 1
                    Next
                End If
            End With
            dt = Nothing
        Catch ex As Exception
            dt = Nothing
            ErrLog2(ex.ToString, True)
        End Try


    End Sub

    ''' <summary>
    ''' Reads day notes from the monthly jc table in the database at WSREC.MisDir plus the Saup
    ''' code, always for the date picker's day. All matching jc_chamgo values are joined without a
    ''' separator. txtDayJung is cleared first, so an empty result leaves it blank.
    ''' </summary>
    Private Sub Dayjung()
        Dim SQL As String
        Dim dt As DataTable = Nothing
        Dim item As String
        Dim ymd As String = ""
        Dim Chart As String

        Chart = txtChartNum.Text
        If Chart <> "" Then
            txtDayJung.Text = ""
            modEMRGallevel.JupYmd(dtpTDBDate, ymd)
            Try
                SQL = " SELECT jc_chamgo FROM jc" & Microsoft.VisualBasic.Left(ymd, 6) & " "
                SQL = SQL & "where jc_chart = '" & SqlLiteralText(Chart) & "' AND jc_chgubun = '3'"
                ' Mid(ymd, 7) is the two-digit day of a yyyyMMdd value.
                SQL = SQL & " AND jc_dd = '" & Mid(ymd, 7) & "'"
                SQL = SQL & " AND jc_chgubun = '3' "
                dt = My_SELECT(myCon, SQL, WSREC.MisDir & CurrentRecord.Saup)
                If dt.Rows.Count = 0 Then
                    dt = Nothing
                    Exit Sub
                Else
                    item = ""
                    For Each Dr As DataRow In dt.Rows
                        item = item & Trim(Dr("jc_chamgo") & "")
                    Next
                    txtDayJung.Text = item
                    dt = Nothing
                End If
            Catch ex As Exception
                dt = Nothing
                ErrLog2(ex.ToString, True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Only the first sjc row is shown. With no row, or on an error, txtJujung keeps its previous
    ''' text because it is not cleared first.
    ''' </summary>
    Private Sub Jujung()
        Dim SQL As String
        Dim dt As DataTable = Nothing
        Dim itme As String
        Dim Chart As String

        Chart = txtChartNum.Text
        If Chart <> "" Then
            Try
                SQL = " SELECT sjc_jc FROM sjc "
                SQL = SQL & " WHERE sjc_chart = '" & SqlLiteralText(Chart) & "' "
                dt = My_SELECT(myCon, SQL, WSREC.DBDir)
                If dt.Rows.Count = 0 Then
                    dt = Nothing
                    Exit Sub
                Else
                    itme = Trim(dt.Rows(0).Item("sjc_jc") & "")
                    txtJujung.Text = itme
                    dt = Nothing
                End If
            Catch ex As Exception
                dt = Nothing
                ErrLog2(ex.ToString, True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Lists every non-empty visit memo for the chart across all dates, newest first, on sheet 2.
    ''' RowCount is reset to 0 before the query, so an empty result or an error leaves the sheet
    ''' empty.
    ''' </summary>
    Private Sub ChamgoQuery()
        Dim SQL As String
        Dim dt As DataTable = Nothing
        Dim i As Integer
        Dim Chart As String

        Chart = txtChartNum.Text
        If Chart <> "" Then
            With HistorySpread.Sheets(2)
                .RowCount = 0
                Try
                    SQL = " SELECT gd_ymd, gd_chamgo, gd_cusername FROM hgd02 "
                    SQL = SQL & " WHERE gd_chart = '" & SqlLiteralText(Chart) & "' "
                    SQL = SQL & " AND gd_gubun = '02' AND gd_chamgo <> '' "
                    If CurrentRecord.SebuGubun <> "" Then
                        SQL = SQL & " AND gd_sebugubun = '" & CurrentRecord.SebuGubun & "' "
                    End If
                    SQL = SQL & " AND gd_dc <> '1' "
                    SQL = SQL & " ORDER BY gd_ymd DESC  "
                    dt = My_SELECT(myCon, SQL, WSREC.DBDir)
                    If dt.Rows.Count > 0 Then
                        .RowCount = dt.Rows.Count
                        For Each Dr As DataRow In dt.Rows
                            ' Val turns gd_ymd into a number, and "####-##-##" puts dashes after
                            ' the fourth and sixth digits.
                            .Cells(i, 0).Value = Format(Val(Dr("gd_ymd")), "####-##-##")
                            .Cells(i, 1).Value = Trim(Dr("gd_chamgo") & "")
                            .Cells(i, 2).Value = Trim(Dr("gd_cusername") & "")
                            ' Each row is resized to its preferred height, so a memo that wraps is
                            ' fully visible.
                            .Rows(i).Height = .Rows(i).GetPreferredHeight
                            i = i + 1
                        Next
                    End If
                    dt = Nothing
                Catch ex As Exception
                    dt = Nothing
                    ErrLog2(ex.ToString, True)
                End Try
            End With
        End If
    End Sub

    Public Sub ListLoad(Optional ymd As String = Nothing)
        '환자 리스트 로드 
        PatientList1.ListLoad(ymd, "00", Nothing)
    End Sub

    ''' <summary>
    ''' Nothing becomes "" before escaping, so callers may pass an empty control value. Quotes in
    ''' the text are escaped by MySqlHelper so they do not end the SQL literal.
    ''' </summary>
    Private Shared Function SqlLiteralText(ByVal value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

End Class
