' Builds and runs per-patient queries over monthly "ch" tables for the two Gubun codes "01" and
' "02", shows the results in sprOrder, then prints them and flags what was printed. A double-click
' in sprList or a filter change fills ListGdData and calls chQuery, which calls
' chHyangPrintQuerySql for each record and each code, runs the SQL through My_SELECT and passes
' each table to modEMRYakGuk.chDisplay. inAllPrint reads sprOrder back, stages the rows in a
' per-computer table, builds one print record per chart for each code and calls hyPrinting. It
' then sets jy_etc12 to '1' on the printed rows and calls chQuery again. The event handlers do
' nothing until FormLoadchk is true.
Imports System.Data.OleDb
Imports FarPoint.Win.Spread
Imports System.Text
Imports cspModCommon.modCommon
Imports cspModCommon
Imports cspModCommon.clsBaseList
Imports cspModComRecord.modComRecord
Imports FarPoint.Win.Spread.CellType
Imports cspVarSetup.clsVarSetup
Imports DevComponents.DotNetBar
Imports miteNo.modEMRYakGuk
Imports System.Data.SqlClient
Imports DevExpress.Utils

Partial Public Class FrmEMRWardPrint
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Returns one SELECT for each month table ch&lt;yyyyMM&gt; from sDate to eDate that exists,
    ''' joined by UNION ALL, or an empty string if none exists. Example: a range from the 20th of
    ''' month M to the 5th of month M+2 yields day lists 20..month end, 1..month end, and 1..5.
    ''' </summary>
    Private Function chHyangPrintQuerySql(ByVal gdR As gdRecord, ByVal sDate As Date, ByVal eDate As Date, ByVal Gubun As String) As String

        ' 인       수 : 조회시작일자-Date, 조회종료일자-Date, 구분값 (01=향정, 02=마약)

        Dim sQuery As New StringBuilder()
        Dim sDateString As Date
        Dim eDateString As Date
        Dim j As Integer
        ' When ChkActingTime is checked, each month gives six SELECTs, one for each
        ' md_chk1..md_chk6 slot, and each keeps only rows whose slot is '1'.
        Dim ActingTimeTnt As Integer = IIf(ChkActingTime.Checked, 6, 1)
        ' A month is queried only if its table is both in this list and passes ChTblExists; other
        ' months are skipped.
        Dim tables As List(Of String) = modEMRYakGuk.SetTableList(WSREC.DBDir, "ch")


        sDateString = sDate

        ' The test sits at the bottom and compares yyyyMM strings, so the body runs at least once
        ' even when eDate is in an earlier month than sDate.
        Do
            Dim tableName As String = "ch" & Format(sDateString, "yyyyMM")
            If tables.Contains(tableName, StringComparer.CurrentCultureIgnoreCase) AndAlso ChTblExists(tableName) Then

                For j = 1 To ActingTimeTnt
                    ' The builder is empty only before the first SELECT, so UNION ALL goes between
                    ' parts and never in front of the first one.
                    If sQuery.ToString <> "" Then
                        sQuery.AppendLine(" UNION ALL ")
                    End If

                    '시작 날짜 : 첫 달은 조회시작일자, 다른 달은 1일
                    sDateString = IIf(DateTime.Compare(sDateString, sDate) = 0, sDateString, Format(sDateString, "yyyy-MM-01"))

                    ' Builds a "yyyy-MM-<days in month>" string and converts it to a Date, so a
                    ' 30-day month ends on day 30.
                    Dim endofmonthday As Date = Format(sDateString, "yyyy-MM-" & DateTime.DaysInMonth(sDateString.Year, sDateString.Month))
                    '마지막 날짜 : 같은 달이면 조회종료일자, 다른 달은 말일
                    eDateString = IIf(Format(sDateString, "yyyyMM") = Format(eDate, "yyyyMM"), eDate, endofmonthday)
                    ' Lists every day from sDateString to eDateString as yyyyMMdd to match ch_ymd.
                    ' Days 20..31 give 12 entries.
                    Dim aList_Date As New List(Of String)
                    Dim dayDate As Date = sDateString

                    ' The test sits at the bottom, so at least one day is listed even if the end
                    ' date is earlier than the start.
                    Do
                        aList_Date.Add(Format(dayDate, "yyyyMMdd"))
                        dayDate = dayDate.AddDays(1)
                    Loop While dayDate <= eDateString

                    ' Formula is the fifth character of ys_etc3. This column list must be the same
                    ' in every UNION ALL part.
                    sQuery.AppendLine(" SELECT A.ch_auto, A.ch_gdauto, A.ch_jrauto, A.ch_jyauto, A.ch_saup, A.ch_jinchal, A.ch_sebugubun, " &
                                      " A.ch_ymd, A.ch_chart, A.ch_yuhyung, A.ch_weibgu, A.ch_orderday, A.ch_orderchongto, " &
                                      " A.ch_chk, A.ch_dc, A.ch_yscode, A.ch_myung, A.ch_yongbup, A.ch_mcodegubun, A.ch_subcode, " &
                                      " A.ch_ilto, A.ch_haesu, A.ch_chongto, A.ch_chamgo, A.ch_username, A.ch_dup1, A.ch_etc1, " &
                                      " A.ch_etc3, A.ch_etc4, A.ch_etc5, A.ch_etc6, A.ch_etc7, A.ch_etc16, A.ch_ordernumber, A.ch_addorder, " &
                                      " A.ch_joje, A.ch_outage, A.ch_gubun, A.ch_indate, A.ch_oilto, A.ch_ochongto, A.ch_ohaesu, A.ch_etc11, A.ch_jgubun, " &
                                      " B.gd_auto, B.gd_saup, B.gd_weibgu, B.gd_chart, B.gd_yuhyung, B.gd_suname, B.gd_jinchal, " &
                                      " B.gd_ymd, B.gd_time, B.gd_sex, B.gd_nai, B.gd_birthday, B.gd_bscode, B.gd_chk, " &
                                      " B.gd_erchk, B.gd_techk, B.gd_dc, B.gd_username, B.gd_etc11, " &
                                      " C.wj_juso, C.wj_post, " &
                                      " D.ys_etc2, D.ys_hmcode, D.ys_amp, MID(D.ys_etc3, 5, 1) Formula, " &
                                      " E.jy_etc12 ")

                    ' All six parts alias md_chkN, md_timeN and md_userN as mdchk, mdtime and
                    ' mduser, so the UNION ALL columns line up whichever slot N is.
                    If ActingTimeTnt = 6 Then
                        sQuery.AppendLine(", F.md_chk" & j & " mdchk, F.md_time" & j & " mdtime, F.md_user" & j & " mduser, F.md_ymd ")
                    End If

                    sQuery.AppendLine(" FROM ch" & Format(sDateString, "yyyyMM") & " A ")
                    sQuery.AppendLine(" LEFT JOIN gd" & Gubun & " B ")
                    sQuery.AppendLine(" ON A.ch_gdauto = B.gd_auto ")
                    sQuery.AppendLine(" LEFT JOIN wj C ")
                    sQuery.AppendLine(" ON A.ch_chart = C.wj_chart")
                    sQuery.AppendLine(" LEFT JOIN ys D ")
                    sQuery.AppendLine(" ON A.ch_yscode = D.ys_code ")
                    ' E comes from the same-month jy table in the database named "jinryo" plus
                    ' Saup.
                    sQuery.AppendLine(" LEFT JOIN " & "jinryo" & gdR.Saup & ".jy" & Format(sDateString, "yyyyMM") & " E")
                    sQuery.AppendLine(" ON A.ch_jyauto = E.jy_auto ")

                    If ActingTimeTnt = 6 Then
                        sQuery.AppendLine(" LEFT JOIN md F")
                        sQuery.AppendLine(" ON A.ch_jyauto = F.md_jyauto AND A.ch_chart = F.md_chart AND A.ch_ymd = F.md_ymd AND A.ch_saup = F.md_saup ")
                    End If

                    ' Single quotes in the values are doubled so each one stays inside its SQL
                    ' literal.
                    sQuery.AppendLine(" WHERE A.ch_saup = '" & Strings.Replace(gdR.Saup, "'", "''") & "' ")
                    sQuery.AppendLine(" AND A.ch_weibgu = '" & Strings.Replace(gdR.Weibgu, "'", "''") & "' ")
                    sQuery.AppendLine(" AND A.ch_chart = '" & Strings.Replace(gdR.Chart, "'", "''") & "' ")
                    sQuery.AppendLine(" AND A.ch_yuhyung = '" & Strings.Replace(gdR.Yuhyung, "'", "''") & "' ")
                    sQuery.AppendLine(" AND A.ch_ymd IN ('" & String.Join("','", aList_Date.ToArray) & "')")

                    sQuery.AppendLine(" AND A.ch_gubun = '" & Gubun & "' ")

                    ' "수술" filters on 'op', "투석" on 'di' and "일반" on an empty ch_jgubun. Any other
                    ' value adds no filter.
                    Select Case JGubunSearch
                        Case "수술"
                            sQuery.AppendLine(" AND A.ch_jgubun = 'op'")
                        Case "투석"
                            sQuery.AppendLine(" AND A.ch_jgubun = 'di'")
                        Case "일반"
                            '공백
                            sQuery.AppendLine(" AND A.ch_jgubun = '' ")
                    End Select

                    sQuery.AppendLine(" AND A.ch_mcodegubun = 'J' ")

                    ' This test on D, like the later tests on E.jy_etc12, E.jy_bs and F.md_chkN,
                    ' drops rows that have no matching joined row. Those LEFT JOINs then behave
                    ' like inner joins.
                    sQuery.AppendLine(" AND D.ys_etc2 IN ('1', '2') ")

                    ' With chkDCOut checked, code "01" keeps rows with ch_outage > 0, or rows with
                    ' ch_dc '1', zero ch_joje and zero ch_outage. Other codes keep only ch_dc '1'.
                    If chkDCOut.Checked Then
                        If Gubun = "01" Then
                            sQuery.AppendLine(" AND (A.ch_outage > 0 OR (A.ch_joje = 0 AND A.ch_outage = 0 AND A.ch_dc = '1')) ")
                        Else
                            sQuery.AppendLine(" AND A.ch_dc = '1' ")
                        End If

                    Else
                        ' Unchecked, it keeps rows without ch_dc '1', plus ch_dc '1' rows that
                        ' have ch_joje '1'. For code "01" those rows also need ch_outage '3'.
                        ' jy_bs = '1' is also required unless Were is true.
                        sQuery.AppendLine(" AND (A.ch_dc <> '1' OR (A.ch_dc = '1' " & IIf(Gubun = "01", " AND A.ch_outage = '3' ", "") & " AND A.ch_joje = '1')) ")
                        If Were = False Then
                            sQuery.AppendLine(" AND E.jy_bs = '1' ")
                        End If
                    End If

                    ' "미출력" keeps rows whose jy_etc12 is not '1', and a NULL value fails this test
                    ' too. "출력" keeps rows that inAllPrint has set to '1'. Any other value adds no
                    ' filter.
                    Select Case rgPrint.EditValue
                        Case "미출력"
                            sQuery.AppendLine(" AND E.jy_etc12 <> '1' ")
                        Case "출력"
                            sQuery.AppendLine(" AND E.jy_etc12 = '1' ")
                    End Select

                    ' Applies only when Weibgu is "1", Setup206 is "Y" in any case and Setup177 is
                    ' "P".
                    If ((Trim(gdR.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P")) Then
                        sQuery.AppendLine(" AND A.ch_etc3 <> '2'")
                    End If

                    '간호 수행
                    If ActingTimeTnt = 6 Then
                        ' Acting-time mode keeps only ch_hcode '04' rows whose md_chkN slot for
                        ' this part is '1'.
                        sQuery.AppendLine(" AND A.ch_hcode = '04' ")
                        sQuery.AppendLine(" AND F.md_chk" & j & " = '1' ")
                    End If
                Next
            End If

            sDateString = sDateString.AddMonths(1)
        Loop While Format(sDateString, "yyyyMM") <= Format(eDate, "yyyyMM")

        Return sQuery.ToString()

    End Function

    ''' <summary>
    ''' Does nothing when ListGdData is empty. When Were is true the range shrinks to the single day
    ''' dtiYmd.
    ''' </summary>
    Private Sub chQuery()
        Dim dAdapter As New OleDb.OleDbDataAdapter
        Dim ds As System.Data.DataTable
        Dim ssSql As String
        Dim sDate As Date
        Dim eDate As Date
        Dim cflag As Boolean

        If ListGdData.Count = 0 Then Exit Sub

        With Me
            sDate = .dtiYmd.Value
            eDate = If(Were, sDate, .dtiEymd.Value)
            ' cflag is true only for the first chDisplay call of the whole run. bFlag starts true
            ' for each patient and turns false once either code returns rows.
            cflag = True

            bar_Show(Me, pnlBar, "조회 중입니다.")
            For i As Integer = 0 To ListGdData.Count - 1
                Dim gdR As gdRecord = ListGdData.Item(i)
                Dim bFlag As Boolean = True
                ' Each patient is queried twice, first for "01" and then for "02", and both
                ' results go to the same sprOrder grid.
                For Each gubun As String In {"01", "02"}
                    ssSql = chHyangPrintQuerySql(gdR, sDate, eDate, gubun)
                    bar_Loading(pnlBar, "`" & gdR.Suname & "`님 데이터 조회중...")

                    ds = My_SELECT(myCon, ssSql, WSREC.DBDir)

                    modEMRYakGuk.chDisplay(sprOrder, 0, ds, True, cflag, True, ChkActingTime.Checked, gubun, bFlag, Nothing, False)
                    If ds.Rows.Count > 0 Then bFlag = False

                    cflag = False

                Next gubun
            Next i

            Call bar_Hide(pnlBar)

        End With

    End Sub

    ''' <summary>
    ''' Replaces ListGdData with the gdRecord held in the Tag of column 0 of the clicked row, then
    ''' requeries. If that Tag is not a gdRecord, the previous list is queried again.
    ''' </summary>
    Private Sub sprList_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        Dim sp As SheetView = Me.sprList.ActiveSheet

        ' An empty sheet has no record to pick, so nothing happens.
        If sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Exit Sub

        With Me
            If TypeOf sp.Cells(e.Row, 0).Tag Is gdRecord Then
                Me.ListGdData.Clear()
                Me.ListGdData.Add(CType(sp.Cells(e.Row, 0).Tag, gdRecord))
            End If
        End With

        sp = Nothing
        chQuery()
    End Sub

    ''' <summary>
    ''' Reloads the patient list first and then requeries sprOrder with the same ListGdData.
    ''' </summary>
    Private Sub rgPrint_SelectedIndexChanged(sender As Object, e As EventArgs)
        If FormLoadchk = True Then
            ListLoad("")
            chQuery()
        End If
    End Sub

    ''' <summary>
    ''' A date change reloads only the patient list. sprOrder keeps its rows until the next chQuery.
    ''' </summary>
    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged
        If FormLoadchk = True Then ListLoad("")
    End Sub


    Private Sub cmbBDJin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBD.SelectedIndexChanged, cmbJin.SelectedIndexChanged
        If FormLoadchk = True Then ListLoad("")
    End Sub

    ''' <summary>
    ''' Setting cmbDCOut.SelectedIndex to a new value raises cmbDCOut_SelectedIndexChanged, which
    ''' also calls chQuery and ListLoad. Both can therefore run twice on one toggle.
    ''' </summary>
    Private Sub chkDcOut_CheckedChanged(sender As Object, e As EventArgs) Handles chkDCOut.CheckedChanged
        If FormLoadchk = True Then
            If chkDCOut.Checked = True Then
                cmbDCOut.Enabled = True
                cmbDCOut.SelectedIndex = 0
            Else
                cmbDCOut.Enabled = False
                cmbDCOut.SelectedIndex = -1
            End If

            chQuery()
            ListLoad("")
        End If
    End Sub

    Private Sub cmbDCOut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDCOut.SelectedIndexChanged
        If FormLoadchk = True Then
            chQuery()
            ListLoad("")
        End If
    End Sub

    ''' <summary>
    ''' Exits with a message when sprOrder has no data, and also exits silently if the temporary
    ''' table insert fails.
    ''' </summary>
    Sub inAllPrint(Optional tMsg As Boolean = False)
        Dim msgStr As String
        ' Both arrays have indices 0 to 2, and only 1 and 2 are used. Slot 1 is read with "1" and
        ' labelled "향정", and slot 2 is read with "2" and labelled "마약".
        Dim PrintOption(2) As PrintOptionRecord
        Dim yakgukList As List(Of chYakgukRecord)
        Dim sSql As String
        Dim tableName As String
        Dim dr As gdPrtRecord
        Dim printFlag(2) As Boolean
        Dim EMR_SignImage As Image = Nothing
        Dim hyP As Boolean
        Dim maP As Boolean

        If sprOrder.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
            Msg("출력할 원내투약이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        yakgukList = GetListChR(Me.sprOrder.Sheets(0), False, False)
        msgStr = ""
        ' The staging table is named per computer, with hyphens replaced by underscores, so
        ' "WARD-PC1" becomes chprtWARD_PC1.
        tableName = "chprt" & My.Computer.Name.Replace("-", "_")
        If Not TempInsert(yakgukList, tableName, True) Then Exit Sub

        '원내 조제 사인
        If wUsrR.Bu <> "06" Then
            ' A sign image is loaded only when wUsrR.Bu is not "06" and the JW list entry exists.
            ' Setup30 "Y" takes the user's member image, and any other value uses EMRSignAuto.
            If clsBaseList.Exists("JW", "y_마약향정간호사사인") Then
                If WSREC.Setup30 = "Y" Then
                    EMR_SignImage = cspModCommon.MemberData.GetUserSignImage(wUsrR.ID)
                Else
                    EMR_SignImage = getEMRSignImage(Me.EMRSignAuto)
                End If
            End If
        End If

        For k As Integer = 1 To 2
            PrintOption(k) = YakPrintOption("", "", "")

            ' Both option slots read the same checkboxes, so hyP below is true exactly when
            ' chkHyangjung2 is checked, and maP when chkDrug2 is checked.
            PrintOption(k).HyTrue = If(chkHyangjung2.Checked, "Y", "")
            PrintOption(k).DrugTrue = If(chkDrug2.Checked, "Y", "")

            With PrintOption(k)
                .의사명진료기준 = chk의사명진료기준.Checked
                .DC유저기준 = chkDC유저기준.Checked
                .PrintState = "마약/향정출력"
                .EMRSignImage = EMR_SignImage
                .User = wUsrR.ID
                .UName = wUsrR.Name
                .ActingTime = IIf(ChkActingTime.Checked, 1, 0)
                .DcOutPrint = IIf(chkDCOut.Checked, 1, 0)
                ' Val turns the combo text into a count, so "2" gives 2 and non-numeric text gives
                ' 0.
                .HyMaesu = Val(cmbPMaesu.Text)
                .DrugMaesu = Val(cmbDMaesu.Text)

                .HyangPrint = IIf(chkHyangjung2.Checked, 1, 0)
                .DrugPrint = IIf(chkDrug2.Checked, 1, 0)
                .ChartPrint = IIf(chkChartPrint.Checked, 1, 0)
                .YakPrint = IIf(chkYakPrint.Checked, 1, 0)
                .YakPrint_Sort = chkYakPrint_Sort.Checked
                .Change_ilto_Toyak = chkPrintSetting_Changeilto.Checked
                .Show_Toyak = chkPrintSetting_ShowToyak.Checked
                .Toyak_ilto_Show = chkPrintSetting_ToyakiltoShow.Checked
                .printDisplayAmpDisposal = chkAmpDisposal.Checked

                .설정_조제전후 = chk조제전후.Checked
            End With
        Next k

        hyP = IIf(UCase(PrintOption(1).HyTrue) = "Y" And Trim(PrintOption(1).HyangPrint) = 1, True, False)
        maP = IIf(UCase(PrintOption(2).DrugTrue) = "Y" And Trim(PrintOption(2).DrugPrint) = 1, True, False)

        printFlag(1) = False
        printFlag(2) = False

        Dim allSp As SheetView = sprOrder.Sheets(0)

        Application.DoEvents()

        '환자별로 Loop
        For Each yakGrp In yakgukList.GroupBy(Function(t) t.Chart)

            ' A new gdPrtRecord is created before each read, so the two arrays never hold the same
            ' object.
            dr = New gdPrtRecord
            If hyP Then
                '향정
                If gdRecordRead(tableName, yakGrp.Key, dr, "1", PrintOption(1).DcOutPrint, False, Me.ChkActingTime.Checked, True, PrintOption(1),
                                 (Me.JGubunSearch = "수술")) = True Then
                    ' Grows gdpR by one and stores at Inx. The third chart read goes to index 2
                    ' after the array grows to upper bound 2.
                    ReDim Preserve PrintOption(1).gdpR(PrintOption(1).Inx)
                    PrintOption(1).gdpR(PrintOption(1).Inx) = dr
                    PrintOption(1).Inx += 1
                End If
            End If
            dr = New gdPrtRecord
            If maP Then
                '마약
                If gdRecordRead(tableName, yakGrp.Key, dr, "2", PrintOption(2).DcOutPrint, False, Me.ChkActingTime.Checked, True, PrintOption(2),
                                 (Me.JGubunSearch = "수술")) = True Then
                    ReDim Preserve PrintOption(2).gdpR(PrintOption(2).Inx)
                    PrintOption(2).gdpR(PrintOption(2).Inx) = dr
                    PrintOption(2).Inx += 1
                End If
            End If

        Next yakGrp

        ' Inx is set back to 0 after the arrays are filled and before hyPrinting runs.
        For k = 1 To 2
            PrintOption(k).Inx = 0
        Next k

        ' gdpR stays Nothing when no chart was read, and then that print is skipped.
        If PrintOption(1).gdpR IsNot Nothing Then

            ' With exactly one patient, ChartPrint is forced to 1 whatever chkChartPrint says.
            If UBound(PrintOption(1).gdpR) = 0 Then
                PrintOption(1).ChartPrint = 1
            End If
            printFlag(1) = hyPrinting(PrintOption(1), "향정")
        End If

        If PrintOption(2).gdpR IsNot Nothing Then
            If UBound(PrintOption(2).gdpR) = 0 Then
                PrintOption(2).ChartPrint = 1
            End If

            printFlag(2) = hyPrinting(PrintOption(2), "마약")
        End If

        ' Printed rows are flagged only if at least one hyPrinting call returned true.
        If printFlag(1) Or printFlag(2) Then
            '일자별, 처방별로 Loop
            For Each YakMjYmd In yakgukList.GroupBy(Function(t) t.Date).OrderBy(Function(t) t.Key)

                For Each YakMjNum In YakMjYmd.GroupBy(Function(t) t.gdAuto)

                    Dim tableList As New List(Of String)
                    tableList.Clear()
                    '해당 처방의 처방내역 건수만큼 Loop
                    For Each yakgukR As chYakgukRecord In YakMjNum
                        '향정 마약 출력 체크
                        Select Case yakgukR.psyMedi
                            ' Rows whose code printed keep their MyCheck. Rows of a code that
                            ' failed, and rows of any other code, get "0" and are not flagged.
                            Case "1"
                                If printFlag(1) = False Then
                                    yakgukR.MyCheck = "0"
                                End If
                            Case "2"
                                If printFlag(2) = False Then
                                    yakgukR.MyCheck = "0"
                                End If
                            Case Else
                                yakgukR.MyCheck = "0"
                        End Select

                        ' Only rows that still have a check and a drug code add their jyAuto to
                        ' the update.
                        If yakgukR.MyCheck <> "0" AndAlso yakgukR.ysCode <> "" Then
                            tableList.Add(yakgukR.jyAuto)
                        End If
                    Next

                    If tableList.Count > 0 Then
                        ' The target is jy plus the first six characters of the group's Date, in
                        ' the database JinryoDir plus Saup, both taken from the group's first row.
                        ' Setting jy_etc12 to '1' makes these rows match the "출력" filter in the
                        ' next query.
                        sSql = "UPDATE jy" & Mid(YakMjNum.ElementAtOrDefault(0).Date, 1, 6) & " SET "
                        sSql &= " jy_etc12 = '1' "
                        sSql &= " WHERE jy_auto IN (" & Join(tableList.ToArray, ",") & ") "
                        My_EXECUTE(myCon, sSql, WSREC.JinryoDir & YakMjNum.ElementAtOrDefault(0).Saup)
                    End If
                Next YakMjNum

            Next YakMjYmd

        End If

        '조회
        chQuery()

    End Sub

    ''' <summary>
    ''' Prints with tMsg false.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        inAllPrint(False)
    End Sub

    ''' <summary>
    ''' Cancel clears the patient list and grid through Init.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Init()
    End Sub

    Private Sub Init()

        ' Empties both the patient list and the order grid before the print settings are restored.
        ListGdData.Clear()
        sprOrder.Sheets(0).RowCount = 0

        ' Setup165 holds comma-separated fields. With two fields, "a,b" becomes "a,b,1". With
        ' three, "a,b,c" becomes "a,b,1,c". Any value with fewer than four fields is written back
        ' to suClient.ini under "0002" / "39".
        Dim setToyak As String() = Split(WSREC.Setup165, ",")
        If UBound(setToyak) < 3 Then
            Select Case UBound(setToyak)
                Case 1, 2
                    WSREC.Setup165 = setToyak(0) & "," & setToyak(1) & ",1"

                    If UBound(setToyak) = 2 Then
                        WSREC.Setup165 = WSREC.Setup165 & "," & setToyak(2)
                    End If
            End Select
            IniFile_Write(BasePath & "\suClient.ini", "0002", "39", WSREC.Setup165)
        End If

        ' Uses the fifth character of Setup165. A value of 1 to 4 selects index 0 to 3, and
        ' anything else selects 0. For "1,2,1", the fifth character is "1", giving index 0.
        cmbPMaesu.SelectedIndex = IIf(Val(Mid(WSREC.Setup165, 5, 1)) <= 0 Or Val(Mid(WSREC.Setup165, 5, 1)) >= 5, 0, Val(Mid(WSREC.Setup165, 5, 1)) - 1)
        ' Applies the same rule to Setup233 for cmbDMaesu.
        cmbDMaesu.SelectedIndex = IIf(Val(Mid(WSREC.Setup233, 5, 1)) <= 0 Or Val(Mid(WSREC.Setup233, 5, 1)) >= 5, 0, Val(Mid(WSREC.Setup233, 5, 1)) - 1)
    End Sub
End Class
