Imports cspModCommon
Imports cspModComSpread
Imports FarPoint.Win.Spread

Partial Public Class frmGallevelResultList
    Inherits DevComponents.DotNetBar.OfficeForm

    '======================================================================================================================   
    Private Sub xrayResult(ByVal tJinchal As String, ByVal Station As String, ByVal Symd As String, ByVal Eymd As String, ByVal stationSql As String, ByVal Chart As String)

        '한의사 수진 영상검사
        Dim DtSetX As DataTable = New DataTable
        ' Holds one visit's detail rows from the monthly table and is replaced for each visit row
        ' in the loop below.
        Dim DtSet1 As DataTable
        Dim sSql As String

        ' oRow is the index of the sheet row just added. iOldRow is the first row of the group
        ' still open for merging, and sOldYmd holds the gd_auto of the previous detail row.
        Dim oRow As Integer = 0
        Dim sChYmd As String = ""
        Dim sNewChart As String = ""
        Dim sOldYmd As String = ""
        Dim iOldRow As Integer = 0

        ' Clearing the sheet before the query means a search with no matches leaves an empty grid,
        ' not the previous results.
        spr_BangsaResult.Sheets(0).RowCount = 0

        sSql = ""
        ' Header rows come from gd05. The CASE maps type codes 04 to 09 to display labels, so any
        ' other code gives a null yuhyung.
        sSql = sSql & vbLf & "SELECT gd_auto, gd_saup, gd_weibgu, gd_chart, gd_suname, gd_sex, gd_nai, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_bscode,gd_chamgo"
        sSql = sSql & vbLf & "     ,(case when gd_yuhyung = '04' then '보험'"
        sSql = sSql & vbLf & "            when gd_yuhyung = '05' then '의급'"
        sSql = sSql & vbLf & "            when gd_yuhyung = '06' then '일반'"
        sSql = sSql & vbLf & "            when gd_yuhyung = '07' then '자보'"
        sSql = sSql & vbLf & "            when gd_yuhyung = '08' then '산재'"
        sSql = sSql & vbLf & "            when gd_yuhyung = '09' then '100%'end) as yuhyung"

        sSql = sSql & vbLf & "     , IFNULL(doctor_myung, '') AS doctor_myung "

        sSql = sSql & vbLf & "FROM gd05"

        ' Only doctor records in force on Symd are joined: those whose start date is on or before
        ' Symd and that either have no stop date or stop on or after Symd. The LEFT join keeps
        ' visits with no such doctor, and IFNULL then gives an empty name.
        sSql = sSql & vbLf & "     LEFT OUTER JOIN doctor  on gd_jinchal = doctor_code AND (( doctor_jungji = '' AND doctor_ymd <= '" & Symd & "' ) "
        sSql = sSql & vbLf & "                                                           OR ( doctor_jungji <> '' AND doctor_ymd <= '" & Symd & "' AND doctor_jungji >= '" & Symd & "' ))"

        sSql = sSql & vbLf & "WHERE gd_weibgu = '" & InOutDivision & "' "
        sSql = sSql & vbLf & "  AND gd_ymd >= '" & Symd & "' "
        sSql = sSql & vbLf & "  AND gd_ymd <= '" & Eymd & "' "
        ' A doctor code of "00" adds no doctor condition, so visits of every doctor are listed.
        If Trim(tJinchal) <> "00" Then
            sSql = sSql & vbLf & "  AND gd_jinchal = '" & tJinchal & "' "
        End If

        ' stationSql is inserted as written, so it must already be a comma-separated list of
        ' quoted values. It is compared with the first three characters of gd_bscode.
        If Trim(stationSql) <> "" Then sSql = sSql + vbLf + "  AND LEFT(gd_bscode, 3) IN ( " + stationSql + " ) "

        ' This condition starts with a space, not vbLf, which is enough to keep it apart from the
        ' previous line of SQL.
        If Chart <> "" Then sSql = sSql & String.Format(" AND gd_chart = '{0}'", SqlText(Chart))

        ' Rows with gd_dc = '1' are left out.
        sSql = sSql & vbLf & "  AND gd_dc <> '1' "
        ' Sorting by date first keeps each date's visits together. Each visit's detail rows are
        ' then appended one after another, which is what the span merging below depends on.
        sSql = sSql & vbLf & "ORDER BY gd_ymd ASC, gd_bscode ASC, gd_chart ASC, gd_yuhyung ASC, gd_weibgu ASC, gd_jinchal ASC "
        DtSetX = My_SELECT(myCon, sSql, WSREC.DBDir)
        If DtSetX.Rows.Count > 0 Then
            spr_BangsaResult.Sheets(0).RowCount = 0
            For ii As Integer = 0 To DtSetX.Rows.Count - 1
                ' Details live in one table per month, named from the first six characters of the
                ' visit date. For example, a gd_ymd of the form YYYYMMDD selects table chYYYYMM.
                sChYmd = DtSetX.Rows(ii).Item("gd_ymd")
                sNewChart = "ch" & Mid(sChYmd, 1, 6)
                ' The monthly table name is passed to TableExist before the detail query reads
                ' from that table.
                TableExist(myCon, "support", WSREC.DBDir, sNewChart, True)

                ' The query picks only detail rows with ch_gubun '05' and ch_dc '0' that are
                ' linked to this visit through ch_gdauto, in ch_dup1 order.
                sSql = "" &
                       vbCrLf & "SELECT ch_auto, ch_dup1, ch_yscode, ch_myung, ch_chk, ch_savechk, ch_gumymd, ch_ilto, ch_Chongto, ch_username, ch_submyung, ch_mcodegubun" &
                       vbCrLf & "FROM " & sNewChart & " " &
                       vbCrLf & "WHERE ch_gubun = '05' AND ch_dc = '0' " &
                       vbCrLf & "AND ch_gdauto = '" & DtSetX.Rows(ii).Item("gd_auto") & "'" &
                       vbCrLf & "ORDER BY ch_dup1 ASC "
                DtSet1 = My_SELECT(myCon, sSql, WSREC.DBDir)
                ' A visit with no matching detail rows adds nothing to the sheet.
                If DtSet1.Rows.Count > 0 Then
                    For ij As Integer = 0 To DtSet1.Rows.Count - 1
                        ' Each detail row is appended at the end of the sheet, so oRow is always
                        ' the index of the newest row.
                        spr_BangsaResult.Sheets(0).AddRows(spr_BangsaResult.Sheets(0).RowCount, 1)
                        oRow = spr_BangsaResult.Sheets(0).RowCount - 1

                        Dim sGdEtc1 As String = Dtrim(DtSetX.Rows(ii).Item("gd_ymd"))
                        Dim sGdTelno As String = DtSetX.Rows(ii).Item("gd_chart")
                        Dim sBscode As String = DtSetX.Rows(ii).Item("gd_bscode")
                        ' The chart number is passed as GetBscode's chart argument, which is used
                        ' only when the visit has no gd_bscode.
                        Dim sSuname As String = sGdTelno
                        ' The lookup uses today's date, not the visit date.
                        Dim sBsName As String = Bstrim(GetBscode(sBscode, sSuname, Date.Now.ToString("yyyyMMdd")), 1)

                        ' Columns 0 to 6 repeat the visit data on every detail row. The spans
                        ' added below then merge these repeats into one cell per visit.
                        spr_BangsaResult.Sheets(0).Cells(oRow, 0).Value = sGdEtc1
                        spr_BangsaResult.Sheets(0).Cells(oRow, 1).Value = sBsName
                        spr_BangsaResult.Sheets(0).Cells(oRow, 2).Value = sGdTelno
                        spr_BangsaResult.Sheets(0).Cells(oRow, 3).Value = DtSetX.Rows(ii).Item("yuhyung")
                        spr_BangsaResult.Sheets(0).Cells(oRow, 4).Value = DtSetX.Rows(ii).Item("gd_suname")
                        spr_BangsaResult.Sheets(0).Cells(oRow, 5).Value = If(DtSetX.Rows(ii).Item("gd_weibgu") = "1", "입원", "외래")
                        spr_BangsaResult.Sheets(0).Cells(oRow, 6).Value = DtSetX.Rows(ii).Item("doctor_myung")

                        spr_BangsaResult.Sheets(0).Cells(oRow, 7).Value = Dtrim(DtSet1.Rows(ij).Item("ch_gumymd")) '검사일자
                        ' Only the exact trimmed text "1" ticks the box, and any other value
                        ' leaves it unticked.
                        If Trim(DtSet1.Rows(ij).Item("ch_chk")) = "1" Then
                            spr_BangsaResult.Sheets(0).Cells(oRow, 8).Value = True
                        Else
                            spr_BangsaResult.Sheets(0).Cells(oRow, 8).Value = False
                        End If
                        If Trim(DtSet1.Rows(ij).Item("ch_savechk")) = "1" Then
                            spr_BangsaResult.Sheets(0).Cells(oRow, 9).Value = True
                        Else
                            spr_BangsaResult.Sheets(0).Cells(oRow, 9).Value = False
                        End If

                        spr_BangsaResult.Sheets(0).Cells(oRow, 10).Value = DtSet1.Rows(ij).Item("ch_yscode")
                        spr_BangsaResult.Sheets(0).Cells(oRow, 11).Value = DtSet1.Rows(ij).Item("ch_myung")

                        ' Appending "" turns a null into empty text, so a null or non-numeric
                        ' count shows as 1.
                        If IsNumeric(Trim(DtSet1.Rows(ij).Item("ch_ilto") & "")) Then
                            spr_BangsaResult.Sheets(0).Cells(oRow, 12).Value = CSng(DtSet1.Rows(ij).Item("ch_ilto"))
                        Else
                            spr_BangsaResult.Sheets(0).Cells(oRow, 12).Value = 1
                        End If

                        ' CLng rounds a fractional total to the nearest whole number.
                        If IsNumeric(Trim(DtSet1.Rows(ij).Item("ch_Chongto") & "")) Then
                            spr_BangsaResult.Sheets(0).Cells(oRow, 13).Value = CLng(DtSet1.Rows(ij).Item("ch_Chongto"))
                        Else
                            spr_BangsaResult.Sheets(0).Cells(oRow, 13).Value = 1
                        End If

                        ' The completed label is shown only for numeric text exactly ten
                        ' characters long. In every other case column 14 stays empty.
                        If IsNumeric(DtSet1.Rows(ij).Item("ch_submyung")) And Len(DtSet1.Rows(ij).Item("ch_submyung")) = 10 Then
                            spr_BangsaResult.Sheets(0).Cells(oRow, 14).Value = "판독완료(연번호 :" & DtSet1.Rows(ij).Item("ch_submyung") & ")"        '판독완료 체크
                        End If

                        spr_BangsaResult.Sheets(0).Cells(oRow, 15).Value = DtSet1.Rows(ij).Item("ch_username")

                        ' The colour is applied to the detail columns 7 to 15 only. Codes other
                        ' than M, J and G leave the default colour.
                        Select Case UCase(DtSet1.Rows(ij).Item("ch_mcodegubun"))
                            Case "M"
                                spr_BangsaResult.Sheets(0).Cells(oRow, 7, oRow, 15).ForeColor = Color.Red
                            Case "J"
                                spr_BangsaResult.Sheets(0).Cells(oRow, 7, oRow, 15).ForeColor = Color.Blue
                            Case "G"
                                spr_BangsaResult.Sheets(0).Cells(oRow, 7, oRow, 15).ForeColor = Color.Black
                        End Select

                        ' When a row belongs to a new visit, the previous visit's rows iOldRow to
                        ' oRow-1 are merged in columns 0 to 6. For example, if visit A fills rows
                        ' 0 to 2 and visit B starts at row 3, each column gets a span of 3 rows
                        ' from row 0, and iOldRow becomes 3.
                        If sOldYmd <> String.Empty AndAlso sOldYmd <> CStr(DtSetX.Rows(ii).Item("gd_auto")) Then
                            spr_BangsaResult.Sheets(0).AddSpanCell(iOldRow, 0, oRow - iOldRow, 1)
                            spr_BangsaResult.Sheets(0).AddSpanCell(iOldRow, 1, oRow - iOldRow, 1)
                            spr_BangsaResult.Sheets(0).AddSpanCell(iOldRow, 2, oRow - iOldRow, 1)
                            spr_BangsaResult.Sheets(0).AddSpanCell(iOldRow, 3, oRow - iOldRow, 1)
                            spr_BangsaResult.Sheets(0).AddSpanCell(iOldRow, 4, oRow - iOldRow, 1)
                            spr_BangsaResult.Sheets(0).AddSpanCell(iOldRow, 5, oRow - iOldRow, 1)
                            spr_BangsaResult.Sheets(0).AddSpanCell(iOldRow, 6, oRow - iOldRow, 1)
                            iOldRow = oRow
                        End If

                        ' Set after the check, so the comparison above always sees the previous
                        ' row's visit.
                        sOldYmd = CStr(DtSetX.Rows(ii).Item("gd_auto"))
                    Next
                End If
                DtSet1 = Nothing
            Next
            ' The last group is never closed inside the loop, so it is merged here over rows
            ' iOldRow to oRow inclusive, hence the +1. For example, rows 3 and 4 give a span of 2.
            ' A final group of one row has oRow equal to iOldRow and needs no span.
            If sOldYmd <> String.Empty AndAlso oRow > iOldRow Then
                For iCol As Integer = 0 To 6
                    spr_BangsaResult.Sheets(0).AddSpanCell(iOldRow, iCol, oRow - iOldRow + 1, 1)
                Next
            End If
            ' RowCount is cut back to just past the last row that holds data.
            spr_BangsaResult.Sheets(0).RowCount = spr_BangsaResult.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End If
        DtSetX = Nothing
    End Sub
    '======================================================================================================================   
    Private Sub pandokResult(ByVal tJinchal As String, ByVal Station As String, ByVal Symd As String, ByVal Eymd As String, ByVal stationSql As String, ByVal Chart As String)

        '한의사 판독
        Dim DtSetX As DataTable = New DataTable
        Dim DtSet1 As DataTable
        Dim sSql As String

        ' Unlike xrayResult, groups here are keyed by chart number, not by gd_auto.
        Dim oRow As Integer = 0
        Dim sOldChart As String = ""
        Dim iOldRow As Integer = 0

        sSql = ""
        sSql = sSql & vbLf & "SELECT gd_auto, gd_saup, gd_weibgu, gd_chart, gd_suname, gd_sex, gd_nai, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_bscode,gd_chamgo"
        sSql = sSql & vbLf & "     ,(case when gd_yuhyung = '04' then '보험'"
        sSql = sSql & vbLf & "            when gd_yuhyung = '05' then '의급'"
        sSql = sSql & vbLf & "            when gd_yuhyung = '06' then '일반'"
        sSql = sSql & vbLf & "            when gd_yuhyung = '07' then '자보'"
        sSql = sSql & vbLf & "            when gd_yuhyung = '08' then '산재'"
        sSql = sSql & vbLf & "            when gd_yuhyung = '09' then '100%'end) as yuhyung"

        sSql = sSql & vbLf & "     , IFNULL(doctor_myung, '') AS doctor_myung "

        ' Header rows come from gd09. The filters and ordering are the same as in xrayResult.
        sSql = sSql & vbLf & "FROM gd09 "

        sSql = sSql & vbLf & "     LEFT OUTER JOIN doctor  on gd_jinchal = doctor_code AND (( doctor_jungji = '' AND doctor_ymd <= '" & Symd & "' ) "
        sSql = sSql & vbLf & "                                                           OR ( doctor_jungji <> '' AND doctor_ymd <= '" & Symd & "' AND doctor_jungji >= '" & Symd & "' ))"

        sSql = sSql & vbLf & "WHERE gd_weibgu = '" & InOutDivision & "' "
        sSql = sSql & vbLf & "  AND gd_ymd >= '" & Symd & "' "
        sSql = sSql & vbLf & "  AND gd_ymd <= '" & Eymd & "' "
        If Trim(tJinchal) <> "00" Then
            sSql = sSql & vbLf & "  AND gd_jinchal = '" & tJinchal & "' "
        End If

        If Trim(stationSql) <> "" Then sSql = sSql + vbLf + "  AND LEFT(gd_bscode, 3) IN ( " + stationSql + " ) "

        If Chart <> "" Then sSql = sSql & String.Format(" AND gd_chart = '{0}'", SqlText(Chart))

        sSql = sSql & vbLf & "  AND gd_dc <> '1' "                                '삭제 스위치 on
        sSql = sSql & vbLf & "ORDER BY gd_ymd ASC, gd_bscode ASC, gd_chart ASC, gd_yuhyung ASC, gd_weibgu ASC, gd_jinchal ASC "
        DtSetX = My_SELECT(myCon, sSql, WSREC.DBDir)
        ' Cleared before the row check, so an empty result also leaves an empty grid.
        spr_PanDokResult.Sheets(0).RowCount = 0
        If DtSetX.Rows.Count > 0 Then
            spr_PanDokResult.Sheets(0).RowCount = 0
            For ii As Integer = 0 To DtSetX.Rows.Count - 1
                sSql = ""
                ' Report rows are matched to the visit by bre_gdauto, exclude bre_dc = '1', and
                ' are ordered by bre_num and then bre_dup.
                sSql = sSql & vbLf & "SELECT bre_num, bre_yscode, bre_myung, bre_balhangymd, bre_result, bre_docname"
                sSql = sSql & vbLf & "FROM breport "
                sSql = sSql & vbLf & "WHERE bre_gdauto = '" & DtSetX.Rows(ii).Item("gd_auto") & "'"
                sSql = sSql & vbLf & "  AND bre_dc <> '1' "
                sSql = sSql & vbLf & "ORDER BY bre_num ASC, bre_dup ASC "
                DtSet1 = My_SELECT(myCon, sSql, WSREC.DBDir)
                ' Visits without reports are skipped, so the If that follows always finds rows.
                If DtSet1.Rows.Count = 0 Then Continue For
                If DtSet1.Rows.Count > 0 Then
                    For ij As Integer = 0 To DtSet1.Rows.Count - 1
                        spr_PanDokResult.Sheets(0).AddRows(spr_PanDokResult.Sheets(0).RowCount, 1)
                        oRow = spr_PanDokResult.Sheets(0).RowCount - 1

                        Dim sDate As String = Dtrim(DtSetX.Rows(ii).Item("gd_ymd"))
                        Dim sChart As String = DtSetX.Rows(ii).Item("gd_chart")
                        Dim sChartNo As String = DtSetX.Rows(ii).Item("gd_chart")
                        ' As in xrayResult, a missing ward code is looked up through the chart
                        ' number with today's date.
                        Dim sBscode As String = Bstrim(GetBscode(DtSetX.Rows(ii).Item("gd_bscode"), sChartNo, Date.Now.ToString("yyyyMMdd")), 1)

                        spr_PanDokResult.Sheets(0).Cells(oRow, 0).Value = sDate
                        spr_PanDokResult.Sheets(0).Cells(oRow, 1).Value = sBscode
                        spr_PanDokResult.Sheets(0).Cells(oRow, 2).Value = sChartNo
                        spr_PanDokResult.Sheets(0).Cells(oRow, 3).Value = DtSetX.Rows(ii).Item("yuhyung")
                        spr_PanDokResult.Sheets(0).Cells(oRow, 4).Value = DtSetX.Rows(ii).Item("gd_suname")
                        spr_PanDokResult.Sheets(0).Cells(oRow, 5).Value = If(DtSetX.Rows(ii).Item("gd_weibgu") = "1", "입원", "외래")
                        spr_PanDokResult.Sheets(0).Cells(oRow, 6).Value = DtSetX.Rows(ii).Item("doctor_myung")
                        spr_PanDokResult.Sheets(0).Cells(oRow, 7).Value = Dtrim(DtSet1.Rows(ij).Item("bre_balhangymd"))     '판독일자
                        spr_PanDokResult.Sheets(0).Cells(oRow, 8).Value = DtSet1.Rows(ij).Item("bre_yscode")
                        spr_PanDokResult.Sheets(0).Cells(oRow, 9).Value = DtSet1.Rows(ij).Item("bre_myung")
                        spr_PanDokResult.Sheets(0).Cells(oRow, 10).Value = DtSet1.Rows(ij).Item("bre_num")                  '연번호
                        spr_PanDokResult.Sheets(0).Cells(oRow, 11).Value = DtSet1.Rows(ij).Item("bre_result")               '판독결과
                        spr_PanDokResult.Sheets(0).Cells(oRow, 12).Value = DtSet1.Rows(ij).Item("bre_docname")             '판독자
                        ' The group breaks only when the chart number changes. Adjacent rows of
                        ' the same chart, even from different dates or visits, therefore fall into
                        ' one merged block in columns 0 to 6.
                        If sOldChart <> String.Empty AndAlso sOldChart <> sChart Then
                            spr_PanDokResult.Sheets(0).AddSpanCell(iOldRow, 0, oRow - iOldRow, 1)
                            spr_PanDokResult.Sheets(0).AddSpanCell(iOldRow, 1, oRow - iOldRow, 1)
                            spr_PanDokResult.Sheets(0).AddSpanCell(iOldRow, 2, oRow - iOldRow, 1)
                            spr_PanDokResult.Sheets(0).AddSpanCell(iOldRow, 3, oRow - iOldRow, 1)
                            spr_PanDokResult.Sheets(0).AddSpanCell(iOldRow, 4, oRow - iOldRow, 1)
                            spr_PanDokResult.Sheets(0).AddSpanCell(iOldRow, 5, oRow - iOldRow, 1)
                            spr_PanDokResult.Sheets(0).AddSpanCell(iOldRow, 6, oRow - iOldRow, 1)
                            iOldRow = oRow
                        End If

                        sOldChart = sChart
                    Next
                End If
                DtSet1 = Nothing
            Next
            ' This closes the last chart group, counting its rows inclusively as in xrayResult.
            If sOldChart <> String.Empty AndAlso oRow > iOldRow Then
                For iCol As Integer = 0 To 6
                    spr_PanDokResult.Sheets(0).AddSpanCell(iOldRow, iCol, oRow - iOldRow + 1, 1)
                Next
            End If
        End If
        DtSetX = Nothing
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------------
    Private Function GetBscode(bscode As String, chart As String, ymd As String) As String

        ' Returns bscode unchanged when it is not empty. Otherwise it asks CodeUtility.GetBsCode
        ' with the chart and date.
        Dim sbscode As String = ""

        ' In Visual Basic a Nothing string compares equal to "", so a missing bscode also takes
        ' the lookup path.
        If bscode = "" Then
            sbscode = CodeUtility.GetBsCode(chart, ymd, "")
        Else
            sbscode = bscode
        End If

        Return sbscode
    End Function
    '======================================================================================================================
    Private Sub bloodList(ByVal tJinchal As String, ByVal Station As String, ByVal Symd As String, ByVal Eymd As String, ByVal stationSql As String, ByVal Chart As String)

        Dim DtSetX As DataTable = New DataTable
        Dim sSql As String

        ' sOldKey holds the previous row's issue date, which is the grouping key in this grid.
        Dim sOldKey As String = ""
        Dim iOldRow As Integer = 0

        sSql = ""
        ' Several values are read by position from bo_key: the in/out flag at 4, the chart at 6
        ' for 8 characters, the type code at 15 for 2, the doctor at 18 for 2, and the date at 21
        ' for 8.
        sSql = sSql & vbLf & "SELECT bo_key, bo_byungsil, bo_suname, bo_outymd, bo_barno, bo_yscode, bo_myung, bo_abotype, bo_tester, bo_accepter, bo_etc1, bi_testymd, bi_inymd,bi_validymd"
        sSql = sSql & vbLf & "     ,(case when MID(bo_key, 15, 2) = '04' then '보험'"
        sSql = sSql & vbLf & "            when MID(bo_key, 15, 2) = '05' then '의급'"
        sSql = sSql & vbLf & "            when MID(bo_key, 15, 2) = '06' then '일반'"
        sSql = sSql & vbLf & "            when MID(bo_key, 15, 2) = '07' then '자보'"
        sSql = sSql & vbLf & "            when MID(bo_key, 15, 2) = '08' then '산재'"
        sSql = sSql & vbLf & "            when MID(bo_key, 15, 2) = '09' then '100%'end) as yuhyung"


        ' Listing both tables with the WHERE match is an inner join. An outgoing row with no
        ' incoming row for the same bo_barno is not listed.
        sSql = sSql & vbLf & "FROM bloodout, bloodin "
        sSql = sSql & vbLf & "WHERE bo_barno = bi_barno "
        sSql = sSql & vbLf & "  AND MID(bo_key, 4, 1) = '" & InOutDivision & "' "                       '외래, 입원 2번째 입력조건에 따라
        ' The date range is a text comparison of the eight characters at position 21 against Symd
        ' and Eymd.
        sSql = sSql & vbLf & "  AND MID(bo_key, 21, 8 ) >= '" & Symd & "' "
        sSql = sSql & vbLf & "  AND MID(bo_key, 21, 8 ) <= '" & Eymd & "' "
        If Trim(tJinchal) <> "00" Then                                                            '한의사
            sSql = sSql & vbLf & "  AND MID(bo_key, 18, 2 ) = '" & tJinchal & "' "
        End If

        ' 과 선택
        If Trim(stationSql) <> "" Then sSql = sSql + vbLf + "  AND LEFT(bo_byungsil, 3) IN ( " + stationSql + " ) "

        ' The chart is compared with exactly eight characters of bo_key, so chart text of any
        ' other length finds no rows.
        If Chart <> "" Then sSql = sSql & String.Format(" AND MID(bo_key, 6, 8) = '{0}'", SqlText(Chart))

        sSql = sSql & vbLf & "  AND bo_dc <> '1' "
        ' The date comes first in the ordering, so rows of the same date are consecutive, which
        ' the date grouping below relies on.
        sSql = sSql & vbLf & "ORDER BY MID(bo_key, 21, 8 ) ASC, bo_byungsil ASC, MID(bo_key, 6, 8) ASC, "
        sSql = sSql & vbLf & "         MID(bo_key, 15, 2) ASC, MID(bo_key, 4, 1) ASC, MID(bo_key, 18, 2) ASC, "
        sSql = sSql & vbLf & "         MID(bo_key, 30) ASC, bo_dup ASC  "
        spr_BloodResult.Sheets(0).RowCount = 0

        DtSetX = My_SELECT(myCon, sSql, WSREC.DBDir)
        If DtSetX.Rows.Count > 0 Then

            spr_BloodResult.Sheets(0).RowCount = 0
            ' The sheet is sized once to the result count, and result row ii is written to sheet
            ' row ii. The other two grids instead append a row for each detail.
            spr_BloodResult.Sheets(0).RowCount = DtSetX.Rows.Count

            For ii As Integer = 0 To DtSetX.Rows.Count - 1
                ' This trimmed date is both shown in the first column and used as the key for
                ' grouping.
                Dim sDate As String = Dtrim(Mid(DtSetX.Rows(ii).Item("bo_key"), 21, 8))                        ' 일자

                ' 일자
                CellX(spr_BloodResult.Sheets(0), ii, "출고일자").Value = sDate

                ' 병동
                CellX(spr_BloodResult.Sheets(0), ii, "병동").Value = Bstrim(DtSetX.Rows(ii).Item("bo_byungsil"), 1)

                ' 차트번호
                CellX(spr_BloodResult.Sheets(0), ii, "차트번호").Value = Mid(DtSetX.Rows(ii).Item("bo_key"), 6, 8)

                ' 유형
                CellX(spr_BloodResult.Sheets(0), ii, "유형").Value = DtSetX.Rows(ii).Item("yuhyung")

                ' 수진자
                CellX(spr_BloodResult.Sheets(0), ii, "수진자").Value = DtSetX.Rows(ii).Item("bo_suname")

                ' 외입
                CellX(spr_BloodResult.Sheets(0), ii, "외입").Value = If(Mid(DtSetX.Rows(ii).Item("bo_key"), 4, 1) = "1", "입원", "외래")

                ' 진료실
                CellX(spr_BloodResult.Sheets(0), ii, "진료실").Value = Mid(DtSetX.Rows(ii).Item("bo_key"), 18, 2)

                ' 코드
                CellX(spr_BloodResult.Sheets(0), ii, "코드").Value = DtSetX.Rows(ii).Item("bo_yscode")

                ' 명칭
                CellX(spr_BloodResult.Sheets(0), ii, "명칭").Value = DtSetX.Rows(ii).Item("bo_myung")

                ' 혈액번호
                CellX(spr_BloodResult.Sheets(0), ii, "혈액번호").Value = DtSetX.Rows(ii).Item("bo_barno")

                ' 혈액형
                CellX(spr_BloodResult.Sheets(0), ii, "혈액형").Value = DtSetX.Rows(ii).Item("bo_abotype")

                ' 검사일자
                CellX(spr_BloodResult.Sheets(0), ii, "검사일자").Value = Dtrim(DtSetX.Rows(ii).Item("bi_testymd"))

                ' 검사자
                CellX(spr_BloodResult.Sheets(0), ii, "검사자").Value = DtSetX.Rows(ii).Item("bo_tester")

                ' 출고자
                CellX(spr_BloodResult.Sheets(0), ii, "출고자").Value = DtSetX.Rows(ii).Item("bo_etc1")

                ' 수령인
                CellX(spr_BloodResult.Sheets(0), ii, "수령인").Value = DtSetX.Rows(ii).Item("bo_accepter")

                ' 입고일자
                CellX(spr_BloodResult.Sheets(0), ii, "입고일자").Value = Dtrim(DtSetX.Rows(ii).Item("bi_inymd"))

                ' 유효기간
                CellX(spr_BloodResult.Sheets(0), ii, "유효기간").Value = Dtrim(DtSetX.Rows(ii).Item("bi_validymd"))


                ' When the date changes, rows iOldRow to ii-1 are merged in columns 0 to 6 by
                ' index. For example, dates on rows 0 and 1 followed by a new date on row 2 give
                ' 2-row spans starting at row 0.
                If sOldKey <> String.Empty AndAlso sOldKey <> sDate Then
                    spr_BloodResult.Sheets(0).AddSpanCell(iOldRow, 0, ii - iOldRow, 1)
                    spr_BloodResult.Sheets(0).AddSpanCell(iOldRow, 1, ii - iOldRow, 1)
                    spr_BloodResult.Sheets(0).AddSpanCell(iOldRow, 2, ii - iOldRow, 1)
                    spr_BloodResult.Sheets(0).AddSpanCell(iOldRow, 3, ii - iOldRow, 1)
                    spr_BloodResult.Sheets(0).AddSpanCell(iOldRow, 4, ii - iOldRow, 1)
                    spr_BloodResult.Sheets(0).AddSpanCell(iOldRow, 5, ii - iOldRow, 1)
                    spr_BloodResult.Sheets(0).AddSpanCell(iOldRow, 6, ii - iOldRow, 1)
                    iOldRow = ii
                End If

                ' Updated after the check, so the comparison always sees the previous row's date.
                sOldKey = sDate
            Next

        End If

        DtSetX = Nothing

    End Sub

End Class
