Imports System.Text
Imports cspModCommon.modCommon
Imports cspModels
Imports cspModCommon
Imports cspModComSpread
Imports cspModComRecord.modComRecord
Imports FarPoint.Win.Spread
Imports Newtonsoft.Json
Imports System.Data.OleDb
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Drawing.Helpers

Partial Public Class frmhEMRChimGu
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "CH용"

    ''' <summary>
    ''' Builds one SELECT per calendar month from sDate to eDate over the monthly hch tables and
    ''' joins them with UNION ALL. For example, 2024-06-28 to 2024-07-02 gives a hch202406 block for
    ''' days 20240628 to 20240630 and a hch202407 block for 20240701 and 20240702. Both loops test
    ''' at the end, so at least one month and one day are always emitted.
    ''' </summary>
    Private Function chQuerySql(ByVal gdR As gdRecord, ByVal sDate As Date, ByVal eDate As Date, Optional ByVal MaxOrderday As String = "") As String
        Dim sb As StringBuilder = New StringBuilder
        Dim tmpDate As Date = sDate
        Dim endDate As Date
        Do
            ' The month's table is created if needed before it is named in the FROM clause.
            TableCreate(myCon, "hsupport", WSREC.DBDir, "hch" & Format(tmpDate, "yyyyMM"))

            ' UNION ALL goes only between month blocks, never before the first.
            If sb.ToString = "" Then
            Else
                sb.AppendLine(" UNION ALL ")
            End If

            ' Only the first month keeps the real start day. Later months arrive here as the start
            ' date plus whole months, such as 2024-07-28, and are moved back to the 1st.
            tmpDate = IIf(tmpDate = sDate, tmpDate, Format(tmpDate, "yyyy-MM-01"))
            ' The last month stops at eDate; every other month runs to its last day from
            ' DaysInMonth, e.g. 2024-02 ends on the 29th.
            endDate = IIf(Format(tmpDate, "yyyyMM") = Format(eDate, "yyyyMM"), eDate, Format(tmpDate, "yyyy-MM-" & System.DateTime.DaysInMonth(tmpDate.Year, tmpDate.Month)))

            Dim ymdList As New List(Of String)
            Dim nextDate As Date = tmpDate
            ' Lists every day of the month's range so ch_ymd can be matched with IN. The
            ' comparison uses yyyyMMdd strings, which sort like dates.
            Do
                ymdList.Add(Format(nextDate, "yyyyMMdd"))
                nextDate = nextDate.AddDays(1)
            Loop While Format(nextDate, "yyyyMMdd") <= Format(endDate, "yyyyMMdd")

            ' The Formula column is the fifth character of ys_etc3.
            sb.AppendLine(" SELECT A.ch_auto, A.ch_gdauto, A.ch_jrauto, A.ch_jyauto, A.ch_saup, A.ch_jinchal, A.ch_sebugubun, " &
                          " A.ch_ymd, A.ch_chart, A.ch_yuhyung, A.ch_weibgu, A.ch_orderday, A.ch_orderchongto, " &
                          " A.ch_chk, A.ch_dc, A.ch_yscode, A.ch_myung, A.ch_yongbup, A.ch_mcodegubun, A.ch_subcode, " &
                          " A.ch_ilto, A.ch_haesu, A.ch_chongto, A.ch_chamgo, A.ch_username, A.ch_dup1, A.ch_etc1, " &
                          " A.ch_etc3, A.ch_etc4, A.ch_etc5, A.ch_etc6, A.ch_etc7, A.ch_ordernumber, A.ch_addorder, " &
                          " A.ch_joje, A.ch_outage, A.ch_gubun, A.ch_indate, A.ch_oilto, A.ch_ohaesu, A.ch_ochongto, A.ch_etc11, " &
                          " A.ch_etc12, A.ch_etc13, A.ch_etc14, A.ch_etc15, " &
                          " B.gd_auto, B.gd_saup, B.gd_weibgu, B.gd_chart, B.gd_yuhyung, B.gd_suname, B.gd_jinchal, " &
                          " B.gd_ymd, B.gd_time, B.gd_sex, B.gd_nai, B.gd_birthday, B.gd_bscode, B.gd_chk, " &
                          " B.gd_erchk, B.gd_techk, B.gd_dc, B.gd_username, B.gd_etc11, " &
                          " C.wj_juso, C.wj_post, " &
                          " D.ys_etc2, D.ys_hmcode, D.ys_amp, MID(D.ys_etc3, 5, 1) Formula, " &
                          " E.yf_formula, E.yf_fixed , E.yf_basedose ")
            sb.AppendLine(" FROM hch" & Format(tmpDate, "yyyyMM") & " A ")
            sb.AppendLine(" LEFT JOIN hgd04 B ")
            sb.AppendLine(" ON A.ch_gdauto = B.gd_auto ")
            sb.AppendLine(" LEFT JOIN wj C ")
            sb.AppendLine(" ON A.ch_chart = C.wj_chart")
            sb.AppendLine(" LEFT JOIN hys D ")
            sb.AppendLine(" ON A.ch_yscode = D.ys_code ")
            sb.AppendLine(" LEFT JOIN ysformula E ")
            ' Only the ysformula row with index '0' is joined, so each treatment code matches at
            ' most that one formula row.
            sb.AppendLine(" ON E.yf_index = '0' AND A.ch_yscode = E.yf_yscode ")
            sb.AppendLine(" WHERE A.ch_saup = '" & gdR.Saup & "' ")
            sb.AppendLine(" AND A.ch_weibgu = '" & gdR.Weibgu & "' ")
            sb.AppendLine(" AND A.ch_chart = '" & gdR.Chart & "' ")
            sb.AppendLine(" AND A.ch_yuhyung = '" & gdR.Yuhyung & "' ")
            sb.AppendLine(" AND A.ch_ymd IN ('" & String.Join("','", ymdList.ToArray()) & "')")
            sb.AppendLine(" AND A.ch_gubun = '04' ")
            sb.AppendLine(" AND A.ch_sebugubun = '" & gdR.sebuGubun & "' ")
            ' Discontinued rows are left out unless ch_joje is '1'.
            sb.AppendLine(" AND (A.ch_dc <> '1' OR (A.ch_dc = '1' AND A.ch_joje = '1')) ")

            ' On the third tab this narrows the result to discontinued rows, which, with the line
            ' above, means DC rows with ch_joje '1'.
            Select Case sTabOrder.SelectedTabIndex
                Case 2 : sb.AppendLine(" AND A.ch_dc = '1' ")
                Case Else
            End Select

            ' In batch mode the option buttons filter on ch_chk. Select Case True takes the first
            ' checked one, and with neither checked, no filter is added.
            If Batch Then
                Select Case True
                    Case optNotOK.Checked : sb.AppendLine(" AND A.ch_chk <> '1' ")
                    Case optOK.Checked : sb.AppendLine(" AND A.ch_chk = '1' ")
                End Select
            End If

            If Trim(gdR.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
                sb.AppendLine(" AND A.ch_etc3 <> '2'")
            End If

            ' MaxOrderday is compared as a string, so it must use the same yyyyMMdd-style format
            ' as ch_orderday.
            If MaxOrderday <> "" Then
                sb.AppendLine(" AND A.ch_orderday <= '" & MaxOrderday & "' ")
            End If

            ' Moves to the same day next month; the loop condition compares only year and month.
            tmpDate = tmpDate.AddMonths(1)

        Loop While Format(tmpDate, "yyyyMM") <= Format(eDate, "yyyyMM")
        chQuerySql = sb.ToString
    End Function

    ''' <summary>
    ''' Runs chQuerySql for each loaded patient and shows each result in sheet 0 of sprHOrder. The
    ''' fifth display argument is True only for the first patient. The combined UNION ALL text is
    ''' kept in chStr.
    ''' </summary>
    Private Sub chQuery()
        Dim da As OleDbDataAdapter = New OleDbDataAdapter
        Dim table As DataTable
        Dim MaxOrderday As String = ""
        Dim orderDay As Date
        ' With no patients loaded, the sheet and chStr are left as they were.
        If ListGdData.Count = 0 Then Exit Sub

        Try
            Dim stDate As Date = dtiYmd.Value
            Dim enDate As Date = dtiEymd.Value
            Dim strQuery As String
            Dim sb As New StringBuilder
            Dim listChart As New List(Of String)

            For sIndex As Integer = 0 To ListGdData.Count - 1
                Dim GdR As gdRecord = ListGdData(sIndex)
                listChart.Add(GdR.Chart)

                ' On the second tab, Get_AllOrderDay is given orderDay and MaxOrderday. Outside
                ' batch mode the query then ends at orderDay instead of dtiEymd.
                If sTabOrder.SelectedTabIndex = 1 Then
                    Call Get_AllOrderDay(GdR, stDate, Nothing, orderDay, MaxOrderday)
                    If Not Batch Then
                        enDate = orderDay
                    End If
                End If

                strQuery = chQuerySql(GdR, stDate, enDate, MaxOrderday)

                ' Each later patient's query is joined with UNION ALL into the combined text
                ' stored in chStr.
                If sIndex > 0 And strQuery <> "" Then
                    sb.AppendLine(" UNION ALL ")
                End If

                If strQuery <> "" Then
                    sb.AppendLine(strQuery)
                End If

                ' Each patient's query is executed on its own; the combined text is only stored.
                table = My_SELECT(myCon, strQuery, WSREC.DBDir)
                chCGDisplay(sprHOrder, 0, table, Batch, IIf(sIndex = 0, True, False), False, False, "02", True)
            Next

            If sb.ToString = "" Then Return
            chStr = sb.ToString
            ' For the not-yet-checked filter in batch mode, the check box in column 1 is ticked on
            ' every displayed row.
            If Batch AndAlso optNotOK.Checked Then
                With sprHOrder.Sheets(0)
                    If .RowCount = 0 Then Exit Sub
                    .Cells(0, 1, .RowCount - 1, 1).Value = True
                End With
            End If

        Catch ex As Exception
            Msg(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills txtDayJung with that day's symptom notes for the visit. Setup60 "J" reads the monthly
    ''' jy table, and any other value reads the monthly jc table, both in the MisDir database for
    ''' the visit's Saup.
    ''' </summary>
    Private Sub Dayjung(ByVal gdR As gdRecord)
        Dim Q2 As String
        ' Jinchal may hold several rooms separated by commas. The array is used both to filter the
        ' query and to decide whether room headers are shown.
        Dim tabs() As String = Split(gdR.Jinchal, ",")
        Dim tmpStr As String

        ' With no chart number, the text box is not even cleared.
        If gdR.Chart = "" Then Exit Sub

        txtDayJung.Text = ""
        If Trim(WSREC.Setup60) = "J" Then
            Q2 = " SELECT jy_jinchal AS jinchal, jy_dup AS dup, jy_myung AS chamgo FROM jy" & Strings.Left(gdR.Ymd, 6)
            Q2 = Q2 & " WHERE jy_saup = '" & gdR.Saup & "' "
            Q2 = Q2 & " AND jy_weibgu = '" & gdR.Weibgu & "' "
            Q2 = Q2 & " AND jy_chart = '" & gdR.Chart & "' "
            Q2 = Q2 & " AND jy_yuhyung = '" & gdR.Yuhyung & "' "

            ' The room filter applies only when the site's kSetup10 is "M" or kSetup28 is "Y".
            If UCase(Trim(WKSREC(gdR.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(gdR.Saup).kSetup28)) = "Y" Then
                Q2 = Q2 & " AND jy_jinchal IN ('" & String.Join("','", tabs) & "') "
            End If

            Q2 = Q2 & " AND jy_ymd = '" & gdR.Ymd & "' "
            ' Only free-text rows are taken: no treatment code and a non-empty name.
            Q2 = Q2 & " AND jy_yscode = '' AND jy_myung <> '' "
            Q2 = Q2 & " AND jy_dc <> '1'"
            Q2 = Q2 & " AND jy_hcode = '' "
            Q2 = Q2 & " AND jy_mcode = '' "
            Q2 = Q2 & " AND jy_gu = '' "
        Else
            Q2 = " SELECT jc_jinchal AS jinchal, jc_dup AS dup, jc_chamgo AS chamgo FROM jc" & Strings.Left(gdR.Ymd, 6)
            Q2 += " WHERE jc_saup = '" & gdR.Saup & "' "
            Q2 += " AND jc_weibgu = '" & gdR.Weibgu & "' "
            Q2 += " AND jc_chart = '" & gdR.Chart & "' "
            Q2 += " AND jc_yuhyung = '" & gdR.Yuhyung & "' "

            If UCase(Trim(WKSREC(gdR.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(gdR.Saup).kSetup28)) = "Y" Then
                Q2 += " And jc_jinchal IN ('" & String.Join("','", tabs) & "') "
            End If

            Q2 += " AND jc_ymd = '" & gdR.Ymd & "' "
            Q2 += " AND jc_chgubun = '3' "
        End If
        Q2 = Q2 & " ORDER BY dup ASC "

        Dim dt As DataTable

        Try
            ' A failed query shows its message and leaves the text box cleared.
            dt = My_SELECT(myCon, Q2, WSREC.MisDir & gdR.Saup)
        Catch ex As Exception
            Msg(ex.Message)
            Exit Sub
        End Try

        tmpStr = ""
        If dt.Rows.Count > 0 Then
            Dim sb As New StringBuilder

            For Each dr As DataRow In dt.Rows
                ' Room headers appear only when Jinchal lists two or more rooms. A new header
                ' starts whenever the room changes from the previous row, with a blank line
                ' between groups.
                If UBound(tabs) > 0 Then
                    If tmpStr <> Trim(dr("jinchal") & "") Then
                        If tmpStr <> "" Then
                            sb.AppendLine("")
                        End If
                        tmpStr = Trim(dr("jinchal") & "")
                        sb.AppendLine("★ " & tmpStr & " 진료실 증상내용 ★")
                    End If
                End If
                sb.AppendLine(Trim(dr("chamgo") & ""))
            Next

            ' Removes the line break that AppendLine added after the last note, so the box does
            ' not end with an empty line.
            sb.Remove(sb.Length - 2, 2)
            txtDayJung.Text = sb.ToString
        Else
            txtDayJung.Text = ""
        End If
        dt = Nothing

    End Sub

    Private Sub ChimGuTitle()
        Me.Text = "한방침구실[" & CurrentUser.ID & "-" & CurrentUser.Name & "]"
    End Sub

    ''' <summary>
    ''' Each argument is used late-bound, so any object passed in must have a settable Text
    ''' property.
    ''' </summary>
    Private Sub TextClear(ByVal ParamArray MyCtrls() As Object)
        For Each MyCtrl In MyCtrls
            MyCtrl.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Resets gd_jinryochk from '1' to '0' for every hgd04 row on the given day, whatever the
    ''' patient.
    ''' </summary>
    Private Sub UpdateJinryoChk_0(Ymd As String)
        Dim tmpSQL As String

        tmpSQL = "  IF EXISTS ( SELECT 1 FROM hgd04 WHERE gd_ymd = '" & Ymd & "' AND gd_jinryochk = '1' ) THEN " & vbCrLf
        tmpSQL &= "  UPDATE hgd04 SET gd_jinryochk = '0' WHERE gd_ymd = '" & Ymd & "' AND gd_jinryochk = '1'; " & vbCrLf
        tmpSQL &= " END IF"

        My_EXECUTE(myCon, tmpSQL, WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' Sets gd_jinryochk to '1' only for the single visit that matches all five keys of gdR.
    ''' </summary>
    Private Sub UpdateJinryoChk_1(gdR As gdRecord)
        Dim tmpSQL As String

        tmpSQL = " UPDATE hgd04 SET "

        tmpSQL &= " gd_jinryochk='1'" & " " _
                & " WHERE gd_saup = '" & gdR.Saup & "' " & " " _
                & " AND gd_chart = '" & gdR.Chart & "' " & " " _
                & " AND gd_ymd = '" & gdR.Ymd & "' " & " " _
                & " AND gd_weibgu = '" & gdR.Weibgu & "' " & " " _
                & " AND gd_yuhyung = '" & gdR.Yuhyung & "' "

        My_EXECUTE(myCon, tmpSQL, WSREC.DBDir)

        Exit Sub
    End Sub

    ''' <summary>
    ''' Saves the checked rows of sheet 0 grouped by date and then by gdAuto. It marks each group's
    ''' jy and hch rows as done and recomputes the visit flags in hgd04. Afterwards it reloads with
    ''' chQuery in batch mode or DataLoad otherwise.
    ''' </summary>
    Public Sub Ch1Save(Optional ByVal AllCheck As Boolean = False, Optional ByVal HyangSave As Boolean = False, Optional ByVal DrugSave As Boolean = False, Optional ByVal DCOUTSave As Integer = 0)
        Dim CommandText As String
        Dim tmpDate As Date = Now()
        Dim cnt As Integer
        If ListGdData.Count > 0 Then
            Dim Gd As gdRecord = ListGdData(0)
            ' If the status check returns any message, nothing is saved.
            If PStatusData.ShowCheckMsg(CurrentUser, GdData.Saup, GdData.Chart, GdData.Weibgu, GdData.Ymd) <> "" Then Exit Sub
        End If

        With sprHOrder.Sheets(0)
            Dim GdDic As New Dictionary(Of String, String)

            Dim LoopChimguList As List(Of chimguRecord) = GetListChimguR(sprHOrder.Sheets(0), AllCheck,
                                                                              False)
            ' Dates are processed in ascending order. Each date's rows are then split per visit
            ' (gdAuto), and the first row of a visit supplies its keys.
            Dim LoopCGGroup = LoopChimguList.GroupBy(Function(t) t.Date).OrderBy(Function(t) t.Key)

            BarShow(sprHOrder, "저장 준비 중...")
            For Each rYmd In LoopCGGroup
                For Each rGd In rYmd.GroupBy(Function(t) t.gdAuto)
                    Dim uCgR As chimguRecord = rGd.ElementAtOrDefault(0)

                    Dim Istucheck As Boolean = False
                    Dim DLists As New List(Of String)
                    Dim JLists As New List(Of String)
                    DLists.Clear()
                    JLists.Clear()

                    For Each cgR As chimguRecord In rGd
                        ' With DCOUTSave = 1, only rows that are discontinued or have OutAge 2
                        ' stay selected.
                        If DCOUTSave = 1 Then
                            If Not (cgR.DcFlag = "1" Or cgR.OutAge = 2) Then
                                cgR.SelectedFlag = "0"
                            End If
                        End If
                        ' Only selected rows with a treatment code are marked. Their jyAuto and
                        ' Auto values are gathered for the two bulk updates below.
                        If cgR.SelectedFlag <> "0" Then
                            If cgR.ysCode <> "" Then
                                Istucheck = True
                                DLists.Add(cgR.jyAuto)
                                JLists.Add(cgR.Auto)
                            End If
                        End If
                    Next

                    Dim Memo As String = ""
                    Dim IsPrev As Boolean = False
                    If Not Batch Then
                        Memo = txtMemo.Text
                    End If

                    ' A visit with no markable rows is skipped, unless its date is the screen's
                    ' date. In that case its flags and memo are still written.
                    If Not Istucheck Then
                        If rYmd.Key <> Format(dtiYmd.Value, "yyyyMMdd") Then
                            Continue For
                        Else
                            IsPrev = True
                        End If
                    Else
                        If rYmd.Key = Format(dtiYmd.Value, "yyyyMMdd") Then
                            IsPrev = True
                        End If
                        If DLists.Count > 0 Then
                            ' Sends all gathered ids as one comma-joined list, so the jy rows are
                            ' marked "Y" and the hch rows "1" in one call each.
                            Call New ChkUpdateWorker With {.Owner = Me}.UpdateJyCheck("Y", uCgR, Join(DLists.ToArray(), ","))
                        End If
                        If JLists.Count > 0 Then
                            Call New ChkUpdateWorker With {.Owner = Me}.UpdateChCheck("1", uCgR, Join(JLists.ToArray(), ","))
                        End If
                    End If

                    ' Sets @chk when any active '04' row is checked and @nchk when any is
                    ' unchecked. A DC row counts only if ch_outage is '3' and ch_joje is '1'. The
                    ' flags follow: gd_chk '1' if any is checked; gd_okchk '1' for mixed, '2' for
                    ' all checked and '0' for none; gd_joje becomes '1' when any is checked.
                    CommandText = " UPDATE hgd04, "
                    CommandText &= " (SELECT @chk:= EXISTS(SELECT 1 FROM hch" & Mid(uCgR.Date, 1, 6) & " WHERE ch_gdauto = " & rGd.Key &
                             " AND ch_gubun = '04' AND (ch_dc <> '1' OR (ch_dc = '1' AND ch_outage = '3' AND ch_joje = '1')) AND ch_chk = '1') ," & vbCrLf &
                             "@nchk:=EXISTS(SELECT 1 FROM hch" & Mid(uCgR.Date, 1, 6) & " WHERE ch_gdauto = " & rGd.Key &
                             " AND ch_gubun = '04' AND (ch_dc <> '1' OR (ch_dc = '1' AND ch_outage = '3' AND ch_joje = '1')) AND ch_chk <> '1')) t"
                    CommandText = CommandText & " SET "
                    CommandText = CommandText & " gd_joje =  (CASE WHEN @chk = 1 THEN '1' ELSE gd_joje END), "
                    CommandText = CommandText & " gd_chk =   (CASE WHEN @chk = 1 THEN '1' ELSE '0' END) , "
                    CommandText = CommandText & " gd_okchk = (CASE WHEN @chk = 1 AND @nchk = 1 THEN '1' " & vbCrLf &
                                  " WHEN @chk = 1 AND @nchk = 0 THEN '2' " & vbCrLf &
                                  " ELSE '0' END ), "

                    ' Every visit saved in this call gets the same date and time, taken once at
                    ' the start.
                    CommandText = CommandText & " gd_cymd = '" & Format(tmpDate, "yyyyMMdd") & "', "
                    CommandText = CommandText & " gd_ctime = '" & Format(tmpDate, "HHmmss") & "', "

                    CommandText = CommandText & " gd_cusername = '" & CurrentUser.ID & "', "

                    If IsPrev Then
                        ' The memo goes only to the visit on the screen's date. Backslashes are
                        ' doubled before quotes, so neither ends the string literal early.
                        CommandText = CommandText & " gd_chamgo = '" & Replace(Replace(Memo & "", "\", "\\"), "'", "''") & "', "
                    End If

                    ' Each saved visit has gd_jinryochk cleared.
                    CommandText = CommandText & " gd_jinryochk = '0' "

                    CommandText = CommandText & " WHERE gd_auto = '" & rGd.Key & "'"

                    My_EXECUTE(myCon, CommandText, WSREC.DBDir)
                    BarValue(1, 1, Format(Format(Val(rYmd.Key), "0000년 00월 00일"), "") & " `" & uCgR.GdSuname & "`님의 데이터를 저장하였습니다. ")
                Next
                ' cnt counts finished dates, so the progress bar advances once per date group.
                cnt += 1
                BarValue(cnt, LoopCGGroup.Count(), Format(Val(rYmd.Key), "0000년 00월 00일 데이터 저장 완료"))
            Next

        End With
        BarDispose()
        ' Clears the session variables used by the flag updates once all visits are saved.
        CommandText = " SELECT @chk:=null, @nchk:=null"
        My_EXECUTE(myCon, CommandText, WSREC.DBDir)
        If Batch Then
            chQuery()
        Else
            DataLoad()
        End If

    End Sub

    ''' <summary>
    ''' Resets the screen for a new patient: sheets, text fields, status cells and past memo. It
    ''' then rebuilds the calendar and the head counts for dtiYmd.
    ''' </summary>
    Private Sub Init()
        sprHOrder.ActiveSheetIndex = 0
        sprHOrder.Sheets(0).RowCount = 0
        sprHOrder.Sheets(1).RowCount = 0
        sprSk.Sheets(0).RowCount = 0

        TextClear(lblJumin, txtChartNum, txtSuname, txtNai, txtSex, txtTel, txtHpTel, txtJuso, txtMemo, _
                  txtTki, txtJujung, txtDayJung, txtWardMemo, cmbYuhyung, cmbJinchal)
        ltxtBsCode.Text = Nothing

        btnSave.Enabled = True
        btnNext.Enabled = True

        InfoSet(sprPState.Sheets(0), "환자정보") = ""
        InfoSet(sprPState.Sheets(0), "낙상") = ""
        InfoSet(sprPState.Sheets(0), "욕창") = ""
        InfoSet(sprPState.Sheets(0), "통증") = ""
        InfoSet(sprPState.Sheets(0), "MMSE") = ""
        InfoSet(sprPState.Sheets(0), "GDS") = ""
        InfoSet(sprPState.Sheets(0), "CDR") = ""

        Call BtnPastMemo1.Clear()

        Call Makecal_Dic(sprCal.Sheets(0), dtiYmd.Value)

        Call InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "hgd04", Me.dtiYmd.Value, "")

        ' The third character of Setup109 picks the count box index. Values 1 to 4 map to indexes
        ' 0 to 3, so "xx3" selects index 2. Anything else, including a non-digit, which Val reads
        ' as 0, selects index 0.
        cmbMaesu.SelectedIndex = IIf(Val(Mid(WSREC.Setup109, 3, 1)) <= 0 Or Val(Mid(WSREC.Setup109, 3, 1)) >= 5, 0, Val(Mid(WSREC.Setup109, 3, 1)) - 1)

        ' Clears gd_jinryochk for every visit on the screen's date before the patient info window
        ' is closed.
        Call UpdateJinryoChk_0(Format(dtiYmd.Value, "yyyyMMdd"))

        Call PatientInfoFormClose()

    End Sub

#End Region
End Class
