' Builds and acts on the injection-room worklist for one chosen date. ListLoad_Bu reads the
' monthly "ch" table, puts one row per order group on the active tab of sprList, and adds to the
' waiting and completed counts it is given. 취소_Click resets the checked orders selected in
' sprOrder, either by direct SQL or by chBuUpdate, and then reloads both grids through ListLoad
' and chQuery. The other handlers print barcodes, send rows to the dispensing report, open viewers
' and drug information, and save print options as comma-separated client setup strings that are
' also updated in memory.
Imports miteNo
Imports CefSharp
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports EmrDrugList.DbConnect
Imports miteNo.modEMRGallevel
Imports cspModCommon.CodeUtility
Imports cspModComRecord.modComRecord
Imports Newtonsoft.Json
Imports System.IO
Imports System.Net.Http
Imports System.Runtime.Caching
Imports cspModCommon
Imports miteNo.modEMRYakGuk
Imports GrapeCity.Win.Editors
Imports ComPublic.Glossary
Imports cspModels

Partial Public Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Adds to DaegiCnt and CompleteCnt rather than resetting them, so the caller must zero them
    ''' first. Rows are appended after the sheet's last data row, so calls repeat onto the same
    ''' sheet.
    ''' </summary>
    Private Sub ListLoad_Bu(ByRef DaegiCnt As Integer, ByRef CompleteCnt As Integer, DicWard As Dictionary(Of String, String))
        Dim stYmd As String = Format(DateYmdInput.Value, "yyyyMMdd")
        ' The table name is "ch" plus the year and month part of yyyyMMdd, so each month's orders
        ' live in their own table.
        Dim stTran As String = "ch" & Microsoft.VisualBasic.Left(stYmd, 6)


        ' ch_buchk '1' counts toward chkcount and '0' toward chknotcount, so any other value is
        ' counted in neither. bscode is looked up only when ch_weibgu is '1': it is the latest bsh
        ' row dated on or before the chosen date.
        Dim strQuery As String = $"
        SELECT ch_gubun, ch_saup, ch_chart, ch_weibgu, ch_yuhyung, ch_jinchal, 
               SUM(CASE WHEN ch_buchk = '1' THEN 1 ELSE 0 END) chkcount,
               SUM(CASE WHEN ch_buchk = '0' THEN 1 ELSE 0 END) chknotcount,
               (SELECT CONCAT(wj_suname, '|', wj_sex, '|', wj_birthday) FROM wj WHERE wj_chart = ch_chart LIMIT 1) wjdata,
               CASE WHEN ch_weibgu = '1' 
               THEN (SELECT bsh_bscode FROM bsh WHERE bsh_chart = ch_chart AND bsh_ibymd <= '{stYmd}' AND bsh_ymd <= '{stYmd}' ORDER BY bsh_ymd DESC LIMIT 1)
               ELSE ''
               END bscode
        FROM {stTran}
        INNER JOIN ys
        ON ch_yscode = ys_code 
        WHERE ch_gubun IN ('01', '03', '04', '05', '20')
        AND ch_ymd = '{stYmd}'
        AND ch_bubcode = '02'
        AND ch_dc <> '1' "

        ' When All is off, the We button picks ch_weibgu '2' and otherwise '1'.
        If btnAll.Checked = False Then
            strQuery &= $"
        AND ch_weibgu = '{If(btnWe.Checked = True, "2", "1")}' "
        End If

        ' The first checked option wins. If none is checked, no ys_etc2 filter is added. The
        ' normal option keeps every value except '1' and '2'.
        Select Case True
            Case optNormal.Checked = True
                strQuery &= " AND ys_etc2 NOT IN ('1', '2') "
            Case optHyang.Checked = True
                strQuery &= " AND ys_etc2 = '1' "
            Case optMa.Checked = True
                strQuery &= " AND ys_etc2 = '2' "
        End Select

        If cmbJin.SelectedValue <> "" Then
            strQuery &= $"
        AND ch_jinchal = '{cmbJin.SelectedValue}' "
        End If

        ' Yields one result row per ch_gdauto. The two SUMs count every order line inside that
        ' group.
        strQuery &= " 
        GROUP BY ch_gdauto"

        ' HAVING runs after grouping on the bscode alias. A row stays only if the first three
        ' characters of its bscode match a ward of the chosen station in bsbase.
        If cmbBD.SelectedValue <> "" Then
            strQuery &= $"
        HAVING LEFT(bscode, 3) IN (SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = '{cmbBD.SelectedValue}')"
        End If

        Dim dt = My_SELECT(myCon, strQuery, WSREC.DBDir)

        If dt.Rows.Count > 0 Then

            Dim records As DataRow()

            Dim sheet = sprList.ActiveSheet


            ' Tab 0 lists groups that still have unchecked lines, and tab 1 lists groups with
            ' checked lines. Both counters are updated either way. A group with 2 checked lines
            ' and 1 unchecked line adds 1 to each count and appears on both tabs.
            If sprList.ActiveSheetIndex = 0 Then
                '완료
                CompleteCnt += dt.Select("chkcount > 0").Length
                '대기
                records = dt.Select("chknotcount > 0")
                DaegiCnt += records.Length
            Else
                '대기
                DaegiCnt += dt.Select("chknotcount > 0").Length
                '완료
                records = dt.Select("chkcount > 0")
                CompleteCnt += records.Length
            End If

            ' GetLastNonEmptyRow gives -1 on an empty sheet, so the first NRow += 1 writes row 0.
            Dim NRow = sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

            For Each row In records
                Dim gdDatas As New gdRecord
                ' With no wj match, CONCAT yields NULL, which formats as "". The split then gives
                ' one empty element, so the UBound checks below leave Sex and birthDay empty.
                Dim tmpData = Trim($"{row("wjdata")}").Split("|")

                With gdDatas
                    .Gubun = Trim($"{row("ch_gubun")}")
                    .Saup = Trim($"{row("ch_saup")}")
                    .Chart = Trim($"{row("ch_chart")}")
                    .Suname = tmpData(0)
                    .Weibgu = Trim($"{row("ch_weibgu")}")
                    .Ymd = stYmd
                    .Yuhyung = Trim($"{row("ch_yuhyung")}")
                    .Sex = If(UBound(tmpData) >= 1, tmpData(1), "")
                    .birthDay = If(UBound(tmpData) >= 2, tmpData(2), "")
                    ' Only the first three characters of the AgeCalculate result are parsed. Val
                    ' reads their leading digits and gives 0 when there are none.
                    .Nai = Val(Microsoft.VisualBasic.Left(AgeCalculate(stYmd, .birthDay), 3))
                    .Jinchal = Trim($"{row("ch_jinchal")}")
                    .bsCode = Trim($"{row("bscode")}")
                End With

                NRow += 1
                ' The sheet grows in blocks of 100 rows only when the next row would fall past
                ' RowCount.
                If NRow >= sheet.RowCount Then
                    sheet.RowCount += 100
                End If

                'import에서 tag사용
                sheet.Cells(NRow, 0).Tag = gdDatas

                ' As a Static local, one EmptyCellType instance is created per form instance and
                ' reused for column C of every row.
                Static stCellType As New EmptyCellType

                sheet.Cells(NRow, sheet.Columns("C").Index).BackColor = Color.MediumVioletRed
                sheet.Cells(NRow, sheet.Columns("C").Index).CellType = stCellType
                sheet.Cells(NRow, sheet.Columns("C").Index).Locked = True
                sheet.Cells(NRow, sheet.Columns("차트번호").Index).Value = gdDatas.Chart
                sheet.Cells(NRow, sheet.Columns("수진자").Index).Value = gdDatas.Suname
                sheet.Cells(NRow, sheet.Columns("유형").Index).Value = gdDatas.Yuhyung
                sheet.Cells(NRow, sheet.Columns("성").Index).Value = gdDatas.Sex
                sheet.Cells(NRow, sheet.Columns("나이").Index).Value = gdDatas.Nai
                sheet.Cells(NRow, sheet.Columns("진").Index).Value = gdDatas.Jinchal
                ' The ward text comes from WardStationSeek, which gets the bsCode and DicWard.
                ' bsCode is empty for rows whose ch_weibgu is not '1'.
                sheet.Cells(NRow, sheet.Columns("병실").Index).Value = WardStationSeek(gdDatas.bsCode, DicWard)

                ' These are the SUM results from the query, read for this group.
                Dim have_chk As Integer = row("chkcount")
                Dim have_not_chk As Integer = row("chknotcount")

                '혼용여부
                If have_chk > 0 AndAlso have_not_chk > 0 Then
                    ' The blue row text marks a group that holds both checked and unchecked lines,
                    ' on whichever tab it is shown.
                    sheet.Cells(NRow, 0, NRow, sheet.ColumnCount - 1).ForeColor = Color.Blue
                End If

            Next
        End If
        ' Counts stay unchanged when the query returns no rows.
        dt.Dispose()

    End Sub
    ''' <summary>
    ''' Collects rows of sprOrder sheet 0 whose column 1 is ticked and whose tag is a
    ''' chYakgukRecord. When isBuBCodeSelected is set, each is reset through chBuUpdate. Otherwise
    ''' the ch, jy and gd02 flags are reset by direct SQL, followed by dispensing-report DC
    ''' handling. Both grids are reloaded afterwards.
    ''' </summary>
    Private Sub 취소_Click(sender As Object, e As EventArgs) Handles 취소.Click

        Dim chkYakgukRecord As New List(Of chYakgukRecord)
        Dim dcItems As New List(Of String)
        Dim ojsinItems As New List(Of String)
        Dim isBuBcode = isBuBCodeSelected

        Dim sheet01 = sprOrder.Sheets(0)

        For i As Integer = 0 To sheet01.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            If sheet01.Cells(i, 1).Value = True AndAlso TypeOf sheet01.Cells(i, 1).Tag Is chYakgukRecord Then
                Dim rcdChYakguk As chYakgukRecord = sheet01.Cells(i, 1).Tag
                chkYakgukRecord.Add(rcdChYakguk)

                ' Only records with positive Ilto and Haesu are passed to
                ' DrugJojeList_AutoSetting, which receives dcItems and ojsinItems to fill for the
                ' later DC update.
                If isBuBcode = False AndAlso (rcdChYakguk.Ilto > 0 And rcdChYakguk.Haesu > 0) Then
                    DrugJojeList_AutoSetting(rcdChYakguk.gdAuto, rcdChYakguk.Auto, dcItems, ojsinItems, "02")
                End If
            End If
        Next

        ' With nothing ticked, no update runs.
        If chkYakgukRecord.Count < 1 Then
            Msg("항목을 선택해주세요.")
            Exit Sub
        End If

        If isBuBcode = False Then
            ' A No at either prompt exits before any database change.
            If Msg("선택한 주사를 취소하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
            If ojsinItems.Count > 0 Then
                If Msg("선택항목 중 마약류통합관리시스템에 조제보고된 항목이 존재합니다. 계속 진행하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            Dim sbQuery As String

            For i As Integer = 0 To chkYakgukRecord.Count - 1
                sbQuery = ""

                With chkYakgukRecord(i)
                    ' First clears ch_chk for the exact order line, matched on auto, gdauto, date,
                    ' chart and drug code.
                    sbQuery = " UPDATE ch" & Mid(.Date, 1, 6) & " SET ch_chk = '0' "
                    sbQuery = sbQuery & " WHERE ch_auto = " & .Auto
                    sbQuery = sbQuery & " AND ch_gdauto = " & .gdAuto
                    sbQuery = sbQuery & " AND ch_ymd = '" & .Date & "' "
                    sbQuery = sbQuery & " ANd ch_chart = '" & .Chart & "' "
                    sbQuery = sbQuery & " AND ch_yscode  ='" & .ysCode & "' "
                    My_EXECUTE(myCon, sbQuery, WSREC.DBDir)

                    sbQuery = " UPDATE jy" & Mid(.Date, 1, 6) & " SET jy_gschk = '' "
                    ' Reaches the linked jy row through ch_jyauto. The ch table is qualified with
                    ' DBDir because this statement runs against the Jinryo database for the
                    ' record's Saup.
                    sbQuery = sbQuery & " WHERE jy_auto = (SELECT ch_jyauto FROM " & WSREC.DBDir & ".ch" & Mid(.Date, 1, 6) & " WHERE ch_auto = " & .Auto & ") "
                    My_EXECUTE(myCon, sbQuery, WSREC.JinryoDir & .Saup)

                    '주사우측처방 해제
                    If UCase(WSREC.Setup204) = "Y" And Trim(.WriteGroup) = "1" Then
                        sbQuery = " UPDATE jy" & Mid(.Date, 1, 6) & " SET jy_gschk = '' "
                        sbQuery = sbQuery & " WHERE jy_oauto = (SELECT ch_jyauto FROM " & WSREC.DBDir & ".ch" & Mid(.Date, 1, 6) & " WHERE ch_auto = " & .Auto & ") "
                        My_EXECUTE(myCon, sbQuery, WSREC.JinryoDir & .Saup)
                    End If

                    ' Recomputes the gd02 header from its non-DC '02' lines after the ch reset
                    ' above, so the reset line counts as unchecked. Any checked line sets gd_chk
                    ' '1'. gd_okchk is '1' when checked and unchecked lines are mixed, '2' when
                    ' all are checked, and '0' when none are. For example, 3 lines with 2 still
                    ' checked give gd_chk '1' and gd_okchk '1'.
                    sbQuery = " UPDATE gd02, "
                    sbQuery &= " (SELECT @chk:= EXISTS(SELECT 1 FROM ch" & Mid(.Date, 1, 6) & " WHERE ch_gdauto = " & .gdAuto & " AND ch_gubun = '02' AND ch_dc <> '1' AND ch_chk = '1') ,
@nchk:=EXISTS(SELECT 1 FROM ch" & Mid(.Date, 1, 6) & " WHERE ch_gdauto = " & .gdAuto & " AND ch_gubun = '02' AND ch_dc <> '1' AND ch_chk <> '1' )) t"
                    sbQuery &= " SET "
                    sbQuery &= " gd_chk =   (CASE WHEN @chk = 1 THEN '1' ELSE '0' END), "
                    sbQuery &= " gd_okchk = (CASE WHEN @chk = 1 AND @nchk = 1 THEN '1' 
 WHEN @chk = 1 AND @nchk = 0 THEN '2' 
 ELSE '0' END ) "
                    sbQuery &= " WHERE gd_auto = '" & .gdAuto & "'"
                    sbQuery &= " AND gd_dc <> '1'  "
                    My_EXECUTE(myCon, sbQuery, WSREC.DBDir)
                End With
            Next
            ' The label stays empty when no selected item was reported to the narcotics system.
            ' Otherwise choice 1 gives 반납, choice 2 gives 폐기, and any other answer gives "DC".
            Dim addValue As String = ""
            If ojsinItems.Count > 0 Then
                Select Case MyMsg("마약류통합관리시스템에 표시할 DC처리 구분을 선택하세요.", "반납", "폐기", "선택안함", 1, "예 시 의 료 (주)")
                    Case 1
                        addValue = "반납"
                    Case 2
                        addValue = "폐기"
                    Case Else
                        addValue = "DC"
                End Select
            End If
            ' Runs once after all database updates, even when both lists are empty.
            DrugJojelist_DCUpdate(dcItems, ojsinItems, addValue)
        Else
            ' This path has no confirmation prompt and no narcotics DC handling. Each record is
            ' reset with the current user's ID.
            For Each item In chkYakgukRecord
                chBuUpdate("0", item.Date, jUsrR.ID, item.Auto)
            Next
        End If

        ' Both grids are reloaded so they show the reset flags.
        ListLoad()
        chQuery()
    End Sub

    ''' <summary>
    ''' Tips come only from sheet 0. The text is the column 2 tag of the hovered row, and an empty
    ''' tag hides the tip.
    ''' </summary>
    Private Sub sprOrder_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles sprOrder.TextTipFetch
        If sprOrder.ActiveSheetIndex = 0 Then
            Dim sheet = sprOrder.Sheets(0)

            ' e.Row + 1 <= RowCount keeps the row inside the sheet.
            If e.Row >= 0 AndAlso e.Row + 1 <= sheet.RowCount Then
                Dim tmpTipText As String = Trim(CStr(sheet.Cells(e.Row, 2).Tag))
                e.TipText = tmpTipText

                If tmpTipText = "" Then
                    e.ShowTip = False
                Else
                    e.ShowTip = True
                End If
            End If
        End If
    End Sub

    Private Sub 조제보고에데이터전송_Click(sender As Object, e As EventArgs) Handles 조제보고에데이터전송.Click
        ' Sends sheet 0 with the chosen date and gubun "02", the same gubun the cancel logic
        ' filters on. The message follows whatever the call does.
        DrugJojelist_Setting(sprOrder.Sheets(0), $"{Format(DateYmdInput.Value, "yyyyMMdd")}", True, "02")
        Msg("선택항목들이 조제보고에 전송되었습니다.")
    End Sub

    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click
        Dim rcdGD As New gdRecord
        ' Only the first record of ListGdData is passed. The chart falls back to empty when the
        ' list has no items.
        rcdGD = Me.ListGdData.FirstOrDefault
        Dim chart = If(ListGdData.Count > 0, rcdGD.Chart, "")
        cspModCommon.cls열람.EMRViewerLoad(jUsrR, chart, Nothing, False, Nothing, rcdGD.Ymd, Nothing, rcdGD.Weibgu)
    End Sub

    Private Sub btnBarcode_Click(sender As Object, e As EventArgs) Handles btnBarcode.Click
        ' An empty chart means BarcodePrint sends no date.
        BarcodePrint("", "2")
    End Sub

    Private Sub BarcodePrint(Optional Chart As String = "", Optional WeibGubun As String = "")

        Dim strYmd As String = ""

        ' The date is sent only together with a specific chart.
        If Chart <> "" Then strYmd = Format(DateYmdInput.Value, "yyyyMMdd")

        modCommon.Ref.CspEMRWardRecord.MixPrint(jUsrR, Chart, WardCode, "주사실", False, EMRSIGN, EMRSignAuto, EMRSignFile, strYmd)

    End Sub

    Private Sub chkPrintSetting_YaksaSign_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintSetting_YaksaSign.CheckedChanged
        ' Changes made while FormLoadChk is False are not saved.
        If FormLoadChk = False Then Exit Sub
        SetBaseListSetting(chkPrintSetting_YaksaSign, "JW", "j_yaksasign")
    End Sub

    Private Sub 외래바코드출력_Click(sender As Object, e As EventArgs) Handles 외래바코드출력.Click
        With sprList.ActiveSheet
            ' Appending "" turns an empty cell value into an empty string before Trim.
            Dim chart As String = Trim(.Cells(.ActiveRowIndex, .Columns("차트번호").Index).Value & "")

            If chart <> "" Then
                BarcodePrint(chart, "2")
            End If
        End With
    End Sub

    Private Sub btnMeditong_Click(sender As Object, e As EventArgs) Handles btnMeditong.Click

        ' Uses the first record of ListGdData. An empty chart stops here with a message.
        Dim rcd As gdRecord = Me.ListGdData(0)

        If rcd.Chart = "" Then
            Msg("환자를 먼저 선택하세요.!!")
            Exit Sub
        End If


        Dim rcdIt As Itch = GetIbwonData(rcd.Chart, rcd.Ymd, $"it_ibymd, it_teymd")
        Dim skMyung As String = GetJooSkMyung(sprSk.Sheets(0))
        ' If birthDay is blank, the dash-stripped text of lblJumin is used instead.
        Dim jumin = If(Trim($"{rcd.birthDay}") = "", Replace(lblJumin.Text, "-", ""), rcd.birthDay)


        MediTongNavi.Create(jUsrR) _
            .Qpis(rcd.Chart, rcd.Suname, rcd.Ymd, jumin, rcd.Sex, rcd.Jinchal, rcdIt.ibYmd, skMyung)

    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        ' Passes the list's tab names along with the save callback to PreprocessingSaveLayout.
        PreprocessingSaveLayout(sprList, New String() {"대기", "완료"}, Sub() SaveLayout(Me, LAYOUT_KEY))
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub sprCal_Resize(sender As Object, e As EventArgs) Handles CalendarSheet.Resize
        CalendarResize(CalendarSheet, 65, 35)
    End Sub

    Private Sub btnPrintSave_Click(sender As Object, e As EventArgs) Handles btnPrintSave.Click
        SettingClientSetupSave()
    End Sub

    ''' <summary>
    ''' Each setting is a comma-separated string with fixed positions. Positions are overwritten,
    ''' any later fields are kept, and the result is saved under group "0002" and copied into WSREC
    ''' so the open session uses it. JusasilPrt needs at least 4 fields, Setup109 at least 2, and
    ''' Setup165 and Setup233 at least 5, or the array assignment fails.
    ''' </summary>
    Private Sub SettingClientSetupSave()
        Dim jusasilPrt = modCommon.WSREC.JusasilPrt
        Dim setup109 = Val(cmbMaesu.Text)
        Dim setup40Weib = Val(cmbPrintWeibgu.Text)
        Dim setup43 = Trim(cmbWonnae.Text)

        ' For example, "Y,A,B,1,X" with printing unticked becomes ",<InForm>,<wonnae>,<weibgu>,X",
        ' keeping the fifth field.
        Dim arrJusasilPrt = jusasilPrt.Split(",")
        arrJusasilPrt(0) = If(chkInPrint.Checked, "Y", "")
        arrJusasilPrt(1) = modCommon.WSREC.JusaPrint_InForm
        arrJusasilPrt(2) = setup43
        arrJusasilPrt(3) = setup40Weib

        Dim strJusasilPrt As String = String.Join(",", arrJusasilPrt)
        modCommon.clientSetupSave("0002", "42", strJusasilPrt)
        modCommon.WSREC.JusasilPrt = strJusasilPrt


        Dim arrSetup109 = modCommon.WSREC.Setup109.Split(",")
        arrSetup109(1) = setup109

        Dim strSetup109 = String.Join(",", arrSetup109)
        modCommon.clientSetupSave("0002", "40", strSetup109)
        modCommon.WSREC.Setup109 = strSetup109

        Dim lastSetup165 = modCommon.WSREC.Setup165
        Dim setup165 = If(chkHyangjung.Checked, "Y", "")
        Dim setup167 = Val(cmbPMaesu.Text)
        Dim setup168 = Trim(cmbHangJeong.Text)
        Dim setupP40Weib = Val(cmbPPrintWeibgu.Text)
        ' The same five-position layout serves both the 향정 option set and the drug option set.
        Dim value165 = GetClientSetup(lastSetup165, setup165, modCommon.WSREC.HyPrint_InForm, setup167, setup168, setupP40Weib)
        modCommon.clientSetupSave("0002", "39", value165)
        modCommon.WSREC.Setup165 = value165

        Dim lastSetup233 = modCommon.WSREC.Setup233
        Dim setup233 = If(chkDrug.Checked, "Y", "")
        Dim setup235 = Val(cmbDMaesu.Text)
        Dim setup236 = Trim(cmbMayag.Text)
        Dim setupD40Weib = Val(cmbDPrintWeibgu.Text)
        Dim value233 = GetClientSetup(lastSetup233, setup233, modCommon.WSREC.DrugPrint_InForm, setup235, setup236, setupD40Weib)
        modCommon.clientSetupSave("0002", "122", value233)
        modCommon.WSREC.Setup233 = value233

        ToastNotification.Show(pnlPrintOption_1, "출력 설정이 저장되었습니다.", eToastPosition.MiddleCenter)
    End Sub

    ''' <summary>
    ''' Replaces positions 0 to 4 and joins the array back, so the field count never shrinks.
    ''' Numeric Val results passed here become strings such as "2".
    ''' </summary>
    Private Function GetClientSetup(value As String, chk As String, inForm As String, maesu As String, printName As String, weibgu As String) As String
        Dim arr = value.Split(",")
        arr(0) = chk
        arr(1) = inForm
        arr(2) = maesu
        arr(3) = printName
        arr(4) = weibgu

        Return String.Join(",", arr)
    End Function

    Private Async Sub 의약품정보조회_Click(sender As Object, e As EventArgs) Handles 의약품정보조회.Click
        Dim code = ""
        Dim bubcode = ""
        Dim sheet01 = sprOrder.Sheets(0)

        ' When the active row's column 0 tag starts with "Node", the drug record is taken from the
        ' row below it.
        Dim nRow As Integer = If(Mid(CStr(sheet01.Cells(sheet01.ActiveRowIndex, 0).Tag), 1, 4) = "Node", sheet01.ActiveRowIndex + 1, sheet01.ActiveRowIndex)
        Dim row As chYakgukRecord

        If TypeOf sheet01.Cells(nRow, 1).Tag Is chYakgukRecord Then
            row = sheet01.Cells(nRow, 1).Tag
        Else
            cspModCommon.modCommon.Msg("약을 선택해 주세요.")
            Exit Sub
        End If

        code = YCodeSearch(row.ysCode, row.Date, bubcode)

        ' bubcode is compared as a string. "3" through "9" pass, but "10" fails because "1" sorts
        ' before "3".
        If Trim(code) <> "" And (row.HCode = "03" Or row.HCode = "04") And Trim(bubcode) >= "3" Then '수가코드 3, 4
            ' The 요양번호 comes from WKSREC at the numeric value of the record's Saup.
            Await cspModCommon.modCommon.Ref.CspSeek.MediInfo(code, BasePath, WKSREC(Val(row.Saup)).Yoyangno)
        End If
    End Sub

End Class
