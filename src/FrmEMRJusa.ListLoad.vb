Imports ComPublic.Glossary
Imports cspModels.CommonModel.nsEMR
Imports System.Data
Imports GrapeCity.Win.PluginInputMan
Imports CefSharp.WinForms
Imports System.Windows
Imports FarPoint.Win.Spread.FpSpread
Imports DevExpress.CodeParser
Imports System.ServiceModel.Security
Imports Newtonsoft.Json
Imports System.Windows.Forms
Imports cspModCommon
Imports cspModCommon.cls열람
Imports cspModComRecord

Imports DevExpress.XtraEditors

Partial Public Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Fills sprSk with one row per record from the monthly js tables that cover the order's
    ''' period. The query is a single UNION ALL across every month from FromYmd to ToYmd, but only
    ''' months whose table exists in the list from SetTableList. A blank chart exits before the
    ''' sheet is cleared, so the previous patient's rows stay. No existing table or no rows leaves
    ''' the sheet empty.
    ''' </summary>
    Private Sub SkQuery(gdR As modComRecord.gdRecord, Ymd As String)
        ''
        '' 검사결과
        ''
        Dim newQuery As String = ""
        Dim FromYmd As String, ToYmd As String
        Dim sPart As String
        Dim ePart As String
        Dim TmpFrYmd As String = "", fRYmd As String = "", tmpToYmd As String = ""
        Dim dr As DataRow()
        Dim newDrCode2 As Integer = 0

        If Trim(gdR.Chart) = "" Then Exit Sub

        sprSk.Sheets(0).RowCount = 0

        '' 입원
        If Trim(gdR.Weibgu) = "1" Then
            ' Inpatient range comes from ItRead. Each of the three values falls back to the order
            ' date gdR.Ymd when ItRead leaves it empty.
            Call ItRead(gdR.Chart, gdR.Ymd, TmpFrYmd, fRYmd, tmpToYmd, "1")

            ' Setup42 starting with "Y" chooses fRYmd as the start instead of TmpFrYmd.
            If UCase(Microsoft.VisualBasic.Left(Trim(cspModCommon.modCommon.WSREC.Setup42), 1)) = "Y" Then
                FromYmd = IIf(fRYmd = "", gdR.Ymd, fRYmd)
            Else
                FromYmd = IIf(TmpFrYmd = "", gdR.Ymd, TmpFrYmd)
            End If

            ToYmd = IIf(tmpToYmd = "", gdR.Ymd, tmpToYmd)
        Else
            '' 외래
            FromYmd = Microsoft.VisualBasic.Left(gdR.Ymd, 6) & "01"

            ' Outpatients get the whole order month, always ending on day 31; the clamp below
            ' corrects short months.
            ToYmd = Microsoft.VisualBasic.Left(gdR.Ymd, 6) & "31"
        End If

        ' A day past the month's end is cut to its last day, so day 31 in a 28-day month becomes
        ' 28. Both IIf branches are evaluated, so FromYmd must hold a valid year and month.
        FromYmd = IIf(Mid(FromYmd, 7, 2) > Date.DaysInMonth(Mid(FromYmd, 1, 4), Mid(FromYmd, 5, 2)),
                      Mid(FromYmd, 1, 6) & Date.DaysInMonth(Mid(FromYmd, 1, 4), Mid(FromYmd, 5, 2)), FromYmd)

        ToYmd = IIf(Mid(ToYmd, 7, 2) > Date.DaysInMonth(Mid(ToYmd, 1, 4), Mid(ToYmd, 5, 2)),
                    Mid(ToYmd, 1, 6) & Date.DaysInMonth(Mid(ToYmd, 1, 4), Mid(ToYmd, 5, 2)), ToYmd)

        ' Val and the 0000-00-00 mask turn the eight digits into a 4-2-2 dashed string, which VB
        ' then converts to a Date.
        Dim fDate As Date = Format(Val(FromYmd), "0000-00-00")
        Dim tDate As Date = Format(Val(ToYmd), "0000-00-00")
        Dim vDate As Date = fDate

        Dim txt2 As String = ""

        '
        ' 날짜에 해당하는 테이블 리스트 만들기...시작
        '
        Dim arrTableList As List(Of String) = SetTableList(cspModCommon.modCommon.WSREC.JinryoDir & gdR.Saup, "js")
        '
        ' 날짜에 해당하는 테이블 리스트 만들기...종료
        '

        Do While Format(vDate, "yyyyMM") <= Format(tDate, "yyyyMM")

            ' Only vDate's year and month are used. AddMonths clamping the day (the 31st to the
            ' 30th) doesn't change which tables are read, and the fixed-width yyyyMM strings
            ' compare correctly as text.
            Dim tableName As String = "js" & Format(vDate, "yyyyMM")
            Dim tableFullName As String = cspModCommon.modCommon.WSREC.JinryoDir & gdR.Saup & "." & tableName

            '
            ' 테이블이 존재할 경우에만 조회.......................
            '
            If arrTableList.Contains(tableName, StringComparer.CurrentCultureIgnoreCase) Then

                ' The separator goes only between queries, so the first existing month starts the
                ' text.
                If newQuery <> "" Then newQuery += vbCrLf & " UNION ALL " & vbCrLf

                ' The first month starts at the range's start day and the last month ends at its
                ' end day; middle months take 01 to 31. A one-month range uses both ends.
                sPart = IIf(Format(vDate, "yyyyMM") = Format(fDate, "yyyyMM"), Format(fDate, "dd"), "01")
                ePart = IIf(Format(vDate, "yyyyMM") = Format(tDate, "yyyyMM"), Format(tDate, "dd"), "31")

                txt2 = " SELECT js_skcode, js_part, js_kwamok, js_ymd, js_result, js_sanghae, js_specialcode, js_username, js_jinchal, js_dup, "

                ' The test name is the newest sk row dated on or before Ymd, or an empty string
                ' when none exists.
                txt2 += " IFNULL((SELECT sk_kormyung FROM sk WHERE sk_code = js_skcode AND sk_ymd <= '" & Ymd &
                        "' ORDER BY sk_ymd DESC LIMIT 1), '') AS skkormyung "

                txt2 += " FROM " & tableFullName & " "

                txt2 += " WHERE js_jrauto >= 0 "
                txt2 += " AND js_saup = '" & gdR.Saup & "' "
                txt2 += " AND js_weibgu = '" & gdR.Weibgu & "' "
                txt2 += " AND js_chart = '" & gdR.Chart & "' "
                txt2 += " AND js_yuhyung = '" & gdR.Yuhyung & "' "
                txt2 += " AND js_dd >= '" & sPart & "' "
                txt2 += " AND js_dd <= '" & ePart & "' "

                newQuery += txt2

            End If

            vDate = vDate.AddMonths(1)

        Loop

        If Trim(newQuery) = "" Then Exit Sub

        ' The empty filter keeps every row; only the sort applies, newest date first, then jinchal
        ' and dup.
        dr = My_SELECT(cspModCommon.modCommon.myCon, newQuery, cspModCommon.modCommon.WSREC.DBDir).Select("", " js_ymd DESC, js_jinchal ASC, js_dup ASC ")

        If dr.Length <= 0 Then Exit Sub

        With sprSk.Sheets(0)
            .RowCount = dr.Length

            ' Item indexes follow the SELECT column order, with item 10 being skkormyung.
            ' Reordering that column list shifts every cell below.
            For i As Integer = 0 To UBound(dr)
                .Cells(newDrCode2, 0).Value = Trim(dr(i).Item(0) & "") ''검사코드
                ' An empty skkormyung, meaning no sk row was found, is shown as "미등록".
                .Cells(newDrCode2, 1).Value = IIf(dr(i).Item(10) = "", "미등록", dr(i).Item(10))
                .Cells(newDrCode2, 2).Value = Trim(dr(i).Item(1) & "")
                .Cells(newDrCode2, 3).Value = Trim(dr(i).Item(2) & "")
                .Cells(newDrCode2, 4).Value = Format(Val(dr(i).Item(3)), "0000-00-00")    ''오더일자
                .Cells(newDrCode2, 5).Value = Trim(dr(i).Item(4) & "")    ''결과사항
                .Cells(newDrCode2, 6).Value = Trim(dr(i).Item(5) & "")    ''상해부위
                .Cells(newDrCode2, 7).Value = Trim(dr(i).Item(6) & "")
                .Cells(newDrCode2, 8).Value = Trim(dr(i).Item(7) & "")    ''확인자

                newDrCode2 += 1

            Next i

        End With

    End Sub

    Private Sub YakGukTitle()
        Me.Text = "주사실[" & jUsrR.Id & "-" & jUsrR.Name & "]"
    End Sub

    Private Sub TextClear(ByVal ParamArray MyCtrls() As Object)

        For Each MyCtrl As Object In MyCtrls
            MyCtrl.Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds both list sheets for the screen date. The timer calls it every tick and the list
    ''' button calls it on demand. Checked charts, the active cell and the scroll position are
    ''' captured first and restored after the refill, so a reload doesn't lose the user's place.
    ''' </summary>
    Public Sub ListLoad()
        Dim wardStations = modEMRYakGuk.SetWardStation_Dictionary()
        Dim sql As String
        Dim dt As DataTable
        Dim activeRow As Integer = sprList.ActiveSheet.ActiveRowIndex
        Dim activeCol As Integer = sprList.ActiveSheet.ActiveColumnIndex
        Dim checkedCharts As New List(Of String)
        Dim topRow As Integer = sprList.GetViewportTopRow(0)
        Dim waitCount As Integer, doneCount As Integer
        Dim ymd As String
        Dim sortOrder As Object
        Dim rows As DataRow()

        With sprList.ActiveSheet
            For row As Integer = 0 To .RowCount - 1
                ' Only rows whose check cell is True and whose Tag holds a gdRecord count. Their
                ' charts go to ListLoadState as CheckedCharts.
                If .Cells(row, 0).Value = True AndAlso TypeOf .Cells(row, 0).Tag Is modComRecord.gdRecord Then
                    checkedCharts.Add(CType(.Cells(row, 0).Tag, modComRecord.gdRecord).Chart)
                End If
            Next
        End With

        sprClear(New Object() {sprList}, False)

        sprList.ActiveSheet.RowCount = 0
        sprList.ActiveSheet.RowCount = 500

        ymd = Format(DateYmdInput.Value, "yyyyMMdd")

        ' Rows are grouped per chart and yuhyung. MIN of gd_okchk and ch_chk takes the lowest
        ' status in each group, so one order still at 0 keeps the whole group waiting.
        sql = " SELECT GROUP_CONCAT(DISTINCT(gd_jinchal) ORDER BY gd_time) AS gdjinchal,  gd_chart, gd_suname, gd_yuhyung, gd_sex, gd_nai, gd_time, gd_jinchal,  gd_bscode, gd_weibgu, gd_gubun, gd_sebugubun, gd_ymd, gd_chamgo, gd_auto,  gd_saup, gd_jrauto, gd_username, gd_dc, gd_time, gd_chk, MIN(gd_okchk) gd_okchk,  gd_snchk, gd_erchk, gd_spchk, gd_techk, gd_juptime, gd_joje, MIN(ch_chk) ch_chk , GROUP_CONCAT(DISTINCT(ch_orderday)) AS Orderday, ch_addorder "
        sql += " FROM gd02 "
        ' The ch table is chosen by the screen date's year and month, so each month reads its own
        ' table.
        sql += " INNER JOIN ch" & Mid(ymd, 1, 6)
        sql += " ON gd_auto = ch_gdauto "
        sql += " LEFT JOIN ys "
        sql += " ON ch_yscode = ys_code "
        sql += " WHERE gd_gubun = '02' "
        sql += " AND gd_ymd = '" & ymd & "' "
        ' No ward filter under btnAll. Otherwise btnWe gives "2" and anything else "1", the same
        ' codes as WardCode.
        If Not btnAll.Checked Then
            sql += " AND gd_weibgu = '" & If(btnWe.Checked, "2", "1") & "' "
        End If
        sql += " AND gd_saup IN ('01', '02', '03', '04') "

        ' Both settings must match to hide inpatient rows whose gd_etc1 is "0".
        If UCase(cspModCommon.modCommon.WSREC.Setup206) = "Y" And Trim(cspModCommon.modCommon.WSREC.Setup177) = "P" Then
            sql += " AND NOT ( gd_weibgu = '1' AND gd_etc1 = '0' ) "
        End If

        ' Tab 2 keeps only added orders, and tab 3 only discontinued ones.
        If sTabOrder.SelectedTabIndex = 2 Then
            sql += " AND ch_addorder = '1' "
        ElseIf sTabOrder.SelectedTabIndex = 3 Then
            sql += " AND ch_dc = '1'  "
        End If

        sql += " AND gd_dc <> '1' "
        ' Discontinued orders stay only when ch_joje is "1". Tab 3 therefore shows just those.
        sql += " AND (ch_dc <> '1' OR (ch_dc = '1' AND ch_joje = '1')) "

        ' optAll matches no case and adds no filter. Under the other three, an order with no
        ' matching ys row drops out, because a NULL ys_etc2 fails both = and NOT IN.
        Select Case True
            Case optNormal.Checked
                sql += " AND ys_etc2 NOT IN ('1', '2') "
            Case optHyang.Checked
                sql += " AND ys_etc2 = '1' "
            Case optMa.Checked
                sql += " AND ys_etc2 = '2' "
        End Select

        If cmbJin.SelectedValue <> "" Then
            sql += " AND gd_jinchal = '" & cmbJin.SelectedValue & "' "
        End If

        If cmbBD.SelectedValue <> "" Then
            ' The ward is the first three characters of the patient's latest bsh code dated on or
            ' before the order date. It must belong to the chosen station among bsbase rows with
            ' index "2".
            sql += " AND (SELECT LEFT(bsh_bscode, 3) FROM bsh WHERE bsh_chart = gd_chart AND bsh_ymd <= gd_ymd ORDER BY bsh_ymd DESC LIMIT 1) IN (SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = '" & cmbBD.SelectedValue & "') "
        End If

        If chkOrderDay.Checked Then
            sql += " AND ch_orderday = '" & ymd & "' "
        End If

        sql += " GROUP BY gd_chart , gd_yuhyung "
        ' ORDER BY NULL stops MySQL sorting the GROUP BY result. The order is set by dt.Select
        ' below.
        sql += " ORDER BY NULL "

        dt = My_SELECT(cspModCommon.modCommon.myCon, sql, cspModCommon.modCommon.WSREC.DBDir)

        Dim loadState As New ListLoadState(Nothing) With {.CheckedCharts = checkedCharts, .WardStations = wardStations, .Owner = Me}
        Dim sheetFill = Sub(sheetRows As DataRow(), sheetIndex As Integer, sheetName As String) loadState.FillSheet(sheetRows, sheetIndex, sheetName)

        ' Outpatient mode sorts by time. Otherwise rows sort by gd_spchk, gd_techk, gd_bscode and
        ' then juptime.
        sortOrder = IIf(btnWe.Checked, "gd_time", "gd_spchk, gd_techk, gd_bscode, gd_juptime")

        ' Tab 3 splits by ch_chk. Other tabs split by gd_okchk, and a group whose gd_okchk is "1"
        ' appears on both sheets, so it is counted in both totals.
        If sTabOrder.SelectedTabIndex = 3 Then
            rows = dt.Select(" ch_chk = '0' ", sortOrder)
            waitCount = rows.Length
            sheetFill(rows, 0, "대기")

            rows = dt.Select(" ch_chk = '1' ", sortOrder)
            doneCount = rows.Length
            sheetFill(rows, 1, "완료")
        Else
            rows = dt.Select(" gd_okchk = '0' OR gd_okchk = '1' ", sortOrder)
            sheetFill(rows, 0, "대기")
            waitCount = rows.Length

            rows = dt.Select(" gd_okchk = '1' OR gd_okchk = '2' ", sortOrder)
            sheetFill(rows, 1, "완료")
            doneCount = rows.Length
        End If

        ListLoad_Bu(waitCount, doneCount, wardStations)

        ' A count of 0 shows the bare name. Three waiting rows give "대기(3)".
        sprList.Sheets(0).SheetName = If(waitCount = 0, "대기", String.Format("대기({0})", waitCount))
        sprList.Sheets(1).SheetName = If(doneCount = 0, "완료", String.Format("완료({0})", doneCount))

        With sprList.ActiveSheet
            Try
                ' The saved cell is restored on whichever sheet is active. Any exception from that
                ' call is ignored.
                .SetActiveCell(activeRow, activeCol)
            Catch ex As Exception
            End Try
        End With

        dt = Nothing

        ' Restoring the top row keeps each 10-second timer reload from scrolling the list back to
        ' the start.
        sprList.SetViewportTopRow(0, topRow)

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Loads every panel for ListGdData(0) when the list isn't empty and Batch is False. A user
    ''' whose aSelect isn't "1" gets a message and nothing loads.
    ''' </summary>
    Private Sub DataLoad()

        If Trim(jUsrR.aSelect) <> "1" Then
            Msg(jUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If ListGdData.Count <> 0 AndAlso Not Batch Then
            Dim gdR As modComRecord.gdRecord = ListGdData(0)

            ' If reading isn't allowed, the selection is cleared and Init runs. Callers then see
            ' an empty ListGdData.
            If Not cspModCommon.cls열람.CanReading(jUsrR, gdR.Chart, gdR.Weibgu, gdR.Ymd) Then
                ListGdData.Clear()
                Init()
                Exit Sub
            End If

            ' Going through ToShortDateString drops the time of day, so ymdDate is the bare screen
            ' date.
            Dim ymdDate As Date = DateYmdInput.Value.ToShortDateString()
            dtiEymd.Value = ymdDate

            ' The record's date is replaced by the screen date before any lookup below uses it.
            gdR.Ymd = Format(DateYmdInput.Value, "yyyyMMdd")

            ChartInfoDisplay(gdR)

            ' Patient status is skipped in outpatient mode.
            If Not btnWe.Checked Then
                It_PatientStatus(sprPState.Sheets(0), gdR.Chart, gdR.Ymd)
            End If

            Jujung(gdR.Chart, txtJujung, txtWardMemo, False, True)
            Dayjung(gdR)
            PaintCalendarChecks(gdR.Chart, ymdDate)

            MemoDisplay(txtMemo, btnPastMemo, txtPastMemo, lbxPastMemo, "gd02", gdR.Chart, Format(DateYmdInput.Value, "yyyyMMdd"), "")

            ' Reset runs before Set, so the previous patient's checks don't carry over.
            ResetJinryoCheck(Format(ymdDate, "yyyyMMdd"))
            SetJinryoCheck(gdR)

            modEMRGallevel.SkQuery(sprSk, gdR, Format(ymdDate, "yyyyMMdd"), False)
            chQuery()

            CheckedClaim(New List(Of Control) From {btnSave, btnNext}, jUsrR, gdR.Ymd, gdR.Chart, gdR.Saup, gdR.Weibgu)
        End If
    End Sub

    Private Sub lbxDayMemo_ItemClick(sender As Object, e As EventArgs) Handles lbxPastMemo.ItemClick
        txtPastMemo.Text = lbxPastMemo.SelectedItem.Tag
    End Sub

    ''' <summary>
    ''' ByRef lets the Chamgo, Jumin and birthDay read here reach the caller's record. The jumin
    ''' column is decrypted in the SQL and then again with the row's enctype through DecryptValue.
    ''' </summary>
    Private Sub ChartInfoDisplay(ByRef gdR As modComRecord.gdRecord)
        Dim sql As String
        Dim tel As String
        Dim hptel As String = ""
        Dim juso As String

        Dim tmpRTF As String
        Dim tempDt As DataTable
        '
        ' 차트정보
        '
        sql = " SELECT wj_bunji, wj_tel, wj_hptel, wj_chamgo, " &
            cspModCommon.modCommon.Decryptsql("wj_jumin", "wj_jumin") &
            ", wj_juso, wj_enctype, wj_birthday, wj_rtf FROM wj  " &
                " WHERE wj_chart = '" & gdR.Chart & "' "
        tempDt = My_SELECT(cspModCommon.modCommon.myCon, sql, cspModCommon.modCommon.WSREC.DBDir)

        '
        ' 환자정보...
        '
        If tempDt.Rows.Count > 0 Then
            tel = Trim(tempDt.Rows(0).Item("wj_tel") & "")
            hptel = Trim(tempDt.Rows(0).Item("wj_hptel") & "")
            juso = Trim(tempDt.Rows(0).Item("wj_juso") & "")
            gdR.Chamgo = Trim(tempDt.Rows(0).Item("wj_chamgo") & "")
            gdR.Jumin = DecryptValue(Trim(tempDt.Rows(0).Item("wj_jumin") & ""),
                                     Trim(tempDt.Rows(0).Item("wj_enctype") & ""))
            gdR.birthDay = Trim(tempDt.Rows(0).Item("wj_birthday") & "")

            tmpRTF = Trim(tempDt.Rows(0).Item("wj_rtf") & "")
        Else
            ' With no wj row every field is blanked; hptel is already "" from its declaration.
            tel = ""
            juso = ""
            gdR.Chamgo = ""
            gdR.Jumin = ""
            gdR.birthDay = ""

            tmpRTF = ""
        End If
        tempDt.Dispose()


        DirectCast(Me.txtChartNum, Control).Text = gdR.Chart
        DirectCast(Me.txtSuname, Control).Text = gdR.Suname

        DirectCast(Me.txtTel, Control).Text = tel
        DirectCast(Me.txtHpTel, Control).Text = hptel
        DirectCast(Me.txtJuso, Control).Text = juso

        ' The birthday shows only when it is exactly eight characters, so 12345678 becomes "(
        ' 1234-56-78 )".
        lblJumin.Text = IIf(Len(gdR.birthDay) = 8,
                           "( " & Format(Val(gdR.birthDay), "0000-00-00") & " )", "")

        DirectCast(Me.txtSex, TextBox).Text = gdR.Sex
        DirectCast(Me.txtNai, TextBox).Text = gdR.Nai

        cmbJinchal.Text = gdR.Jinchal & " " & doctorNameSeek(gdR.Jinchal, Format(DateYmdInput.Value, "yyyyMMdd"))

        TkiSetting(txtTki, gdR.Chamgo, tmpRTF)

        ' Only codes 4 to 9 set the text. Any other yuhyung leaves the combo showing its previous
        ' value.
        Dim tmpYuhyung2 As Double = Val(gdR.Yuhyung)
        If tmpYuhyung2 = 4 Then
            cmbYuhyung.Text = "04  보 험"
        ElseIf tmpYuhyung2 = 5 Then
            cmbYuhyung.Text = "05  급 여"
        ElseIf tmpYuhyung2 = 6 Then
            cmbYuhyung.Text = "06  일 반"
        ElseIf tmpYuhyung2 = 7 Then
            cmbYuhyung.Text = "07  자 보"
        ElseIf tmpYuhyung2 = 8 Then
            cmbYuhyung.Text = "08  산 재"
        ElseIf tmpYuhyung2 = 9 Then
            cmbYuhyung.Text = "09  100%"
        End If

        ltxtBsCode.Text = CodeUtility.GetBsCodeStr(gdR.bsCode)

    End Sub

    Private Sub sprList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprList.KeyDown
        If e.KeyCode = Keys.Enter Then ListDblClickEvent()
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) _
        Handles sprList.CellDoubleClick
        ListDblClickEvent()
    End Sub

    ''' <summary>
    ''' Selects the active list row and loads it. Enter and double-click both call this with
    ''' OrderListSet False, so each opens the viewer and the classification popup.
    ''' </summary>
    Private Sub ListDblClickEvent(Optional OrderListSet As Boolean = False)

        If Trim(jUsrR.aSelect) <> "1" Then
            Msg(jUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With sprList.ActiveSheet

            ' An empty list exits before ListGdData is touched, so the current selection stays.
            If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) < 0 Then Exit Sub

            ListGdData.Clear()


            ' A row without a gdRecord Tag leaves ListGdData empty, and DataLoad then loads
            ' nothing.
            If TypeOf .Cells(.ActiveRowIndex, 0).Tag Is modComRecord.gdRecord Then _
                ListGdData.Add(CType(.Cells(.ActiveRowIndex, 0).Tag, modComRecord.gdRecord))

        End With

        If OrderListSet Then
            sTabOrder.SelectedTabIndex = 1
        End If

        ' Batch must be False for DataLoad to load the single record.
        Batch = False

        DataLoad()

        ' The count is checked after DataLoad because DataLoad clears ListGdData when reading
        ' isn't allowed, and the viewer must not open then.
        If OrderListSet = False AndAlso ListGdData.Count > 0 Then
            Dim gdR As modComRecord.gdRecord =
                    ListGdData _
                        .FirstOrDefault
            EMRViewerLoad(jUsrR, gdR.Chart, Nothing, True, Nothing, gdR.Ymd, Nothing, gdR.Weibgu)


            cspModCommon.modCommon.PopUp_WjBunryu(ListGdData(0).Chart, ListGdData(0).Ymd)
        End If
    End Sub

End Class
