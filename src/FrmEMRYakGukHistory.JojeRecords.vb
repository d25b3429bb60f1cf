' Loads dispensing records for the 조제기록 sheet and maps query rows to PhamRecord values; it also
' offers a per-month variant that returns typed PhamPl joins and a handler for the search button's
' cancel state. ListLoad_조제기록 builds one UNION ALL branch for each phamsub{year} table that
' exists, wraps the branches in an aggregating outer query, and passes each result row through
' PhRReadFromDR (default index 0) before DataDisplay. ProcessYearData instead runs a query for
' each month date it is given and adds up the mapped rows. Both rely on the form's _selectInfo
' StartYmd/EndYmd strings in yyyyMMdd form and compare them as strings.
Option Explicit On
Imports System.Threading
Imports cspModels.Cs2002
Imports ComPublic
Imports cspModCommon.modCommon
Imports cspModComSpread.modComsprMain

Partial Public Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Every month in yearSearchDates reads the same phamsub table, named by the year argument
    ''' rather than y.Year. Because yyyyMMdd strings sort the same way as dates, the window checks
    ''' are plain string comparisons.
    ''' </summary>
    Private Function ProcessYearData(year As Integer, yearSearchDates As List(Of Date), sChart As String, jinchal As String, changeAmountBool As Boolean) As List(Of PhamPl)
        Dim yearJoins As List(Of PhamPl) = New List(Of PhamPl)()

        For Each y As Date In yearSearchDates
            Dim tableName As String = $"phamsub{year}"

            ' For example, y = 2024-02-15 gives index "20240201" and Index2 "20240229", so the
            ' month window is that whole month, clamped to the selected range.
            Dim index As String = $"{y:yyyyMM01}"

            Dim Index2 As String = $"{y:yyyyMM}{DateTime.DaysInMonth(y.Year, y.Month)}"

            Dim monthSearchStmpYmd As String = If(index < _selectInfo.StartYmd, _selectInfo.StartYmd, index)
            Dim monthSearchEmdYmd As String = If(Index2 > _selectInfo.EndYmd, _selectInfo.EndYmd, Index2)

            Dim isJanuary As Boolean = y.Month = 1
            Dim isDecember As Boolean = y.Month = 12

            ' A January month starts the window two months earlier, using y's own day. For y =
            ' 2024-01-10 that gives "20231110", and then it is clamped back to StartYmd if that is
            ' later.
            If isJanuary Then
                monthSearchStmpYmd = $"{y.AddMonths(-2):yyyyMMdd}"
                If monthSearchStmpYmd < _selectInfo.StartYmd Then
                    monthSearchStmpYmd = _selectInfo.StartYmd
                End If
            End If

            ' A December month likewise ends the window two months later, capped at EndYmd.
            If isDecember Then
                monthSearchEmdYmd = $"{y.AddMonths(2):yyyyMMdd}"
                If monthSearchEmdYmd > _selectInfo.EndYmd Then
                    monthSearchEmdYmd = _selectInfo.EndYmd
                End If
            End If

            ' When changeAmountBool is set, normal rows must have pl_dc = '0'. Otherwise any row
            ' that is returned (pl_dc = '1') or has pl_outage = 2 is excluded from the normal-row
            ' branch.
            Dim changeAmountStmp As String = If(changeAmountBool, " pl_dc = '0' ", " NOT(pl_dc = '1' OR pl_outage = 2) ")

            ' The WHERE clause matches two kinds of rows. The first is normal rows (pl_gubun '0')
            ' dated in the window by pham_jojeymd when opt조제일기준 is checked, or by pl_ymd
            ' otherwise. The second is returned or outage-2 rows with pl_gubun 2 to 5, dated in
            ' the window by pl_dcdate.
            Dim query As String = $" SELECT pham_auto, pham_jojeymd, pl_auto, pl_gubun, pl_chart, pl_suname,
                                                    pl_yscode, pl_ysmyung, pl_ymd, pl_dcdate, pl_outage,
                                                    pl_ilto, pl_chongto, pl_oilto, pl_ochongto, ys_danwi
                                              FROM pham A
                                              INNER JOIN {tableName} B
                                              ON A.pham_auto = B.pl_phamauto
                                              LEFT JOIN ys C
                                              ON B.pl_yscode = C.ys_code AND C.ys_yakgu = '3'
                                              WHERE pl_saup IN ('01', '02', '03', '04')
                                              AND pl_weibgu IN ('1', '2')
                                              AND pl_chk = '0'
                                              AND (({changeAmountStmp} AND pl_gubun = '0' AND {If(opt조제일기준.Checked, "pham_jojeymd", "pl_ymd")} >= '{monthSearchStmpYmd}' AND {If(opt조제일기준.Checked, "pham_jojeymd", "pl_ymd")} <= '{monthSearchEmdYmd}') OR ((pl_dc = '1' OR pl_outage = 2) AND pl_gubun IN ('2', '3', '4', '5') AND pl_dcdate >= '{monthSearchStmpYmd}' AND pl_dcdate <= '{monthSearchEmdYmd}') )
                                              AND pl_del <> 'D' "

            ' An empty ysCodes or hyList adds no filter, so every drug or ys_etc2 value is
            ' included.
            If Me.jegoCalc.ysCodes.Count > 0 Then
                query &= $" AND pl_yscode IN ('{Join(Me.jegoCalc.ysCodes.ToArray, "','")}') "
            End If
            If Not sChart = "" Then
                query &= $" AND pl_chart = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(sChart)}' "
            End If
            If Not jinchal = "" Then
                query &= $" AND pl_jinchal = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(jinchal)}' "
            End If
            If Me.jegoCalc.hyList.Count > 0 Then
                query &= $"AND ys_etc2 IN ('{Join(Me.jegoCalc.hyList.ToArray, "','")}')  "
            End If
            If Me.chk주사.Checked Then
                query &= "AND ys_hmcode LIKE '04%'"
            End If

            ' The lambda joins the pham, phamsub and ys objects from each row into one PhamPl. The
            ' last argument names the columns where each following object's columns begin.
            Dim models = DpQuery(Of Pham, PhamSub, Ys, PhamPl)(
                    myCon,
                    query,
                        Function(pham, pl, ys)
                            Return New PhamPl() With {
                            .Pham = pham,
                            .SubRecord = pl,
                            .YsRecord = ys
                        }
                        End Function,
                        Nothing,
                      "cs2002", "pl_auto, ys_danwi")

            yearJoins.AddRange(models)

        Next

        Return yearJoins
    End Function

    ''' <summary>
    ''' The chart filter comes from TxtChartH1 rather than from a parameter. The sheet is cleared
    ''' first, so when no year table exists the method exits with an empty sheet.
    ''' </summary>
    Private Sub ListLoad_조제기록(jinchal As String)
        sprJoje.ActiveSheet = sprJoje.Sheets("조제기록")

        sprJoje.Sheets(0).RowCount = 0

        Dim firstYear As Integer = Val(Mid(_selectInfo.StartYmd, 1, 4))
        Dim lastYear As Integer = Val(Mid(_selectInfo.EndYmd, 1, 4))

        ' When filtering by pham_jojeymd, the table scan is widened by a year so that rows stored
        ' in the next or previous year's table can still match. For example, 20240115 to 20240320
        ' scans phamsub2023 through phamsub2025.
        If chkJejoymd.Checked AndAlso firstYear = lastYear Then lastYear += 1
        If chkJejoymd.Checked AndAlso Val(Mid(_selectInfo.StartYmd, 5, 2)) = 1 Then firstYear -= 1


        Dim sql As String = Nothing

        Dim tempSql As String = "
SELECT pham_auto, pham_num, pham_inuser, pham_indate, GROUP_CONCAT(pl_auto) pl_auto, pl_chart, pl_suname, 
       pl_saup, pl_jinchal, pl_weibgu, pl_yuhyung, pl_bscode, pl_yscode, pl_ysmyung, 
       MIN(pl_ymd) as symd, MAX(pl_ymd) as eymd, SUM(pl_chongto) as Chong, 
       pl_ilto ilto, pl_haesu haesu, pl_oilto, pl_ohaesu, pl_ochongto, 
       pl_yongbup, pl_gubun, pl_jegogubun, pl_dcdate, pl_dcuser, 
       pl_dcsayu, pl_dc, pl_tewon, pl_dcgubun, pl_chetc7, pl_chk, IFNULL(SUM(pl_somo), 0) somo, pl_outage, ys_etc2, ys_hmcode, ys_danwi
FROM ("

        For year As Integer = firstYear To lastYear
            Dim tableName As String = $"phamsub{year}"

            If TableExist(myCon, "", WSREC.DBDir, tableName, False) = True Then

                Call TableCreate(myCon, "pham", WSREC.DBDir, tableName)

                ' The separator is added only once a branch already exists, so the first table
                ' that exists starts the union without a leading UNION ALL.
                sql &= IIf(sql = "", "", vbCrLf & " UNION ALL " & vbCrLf)
                ' pl_bscode is looked up as the most recent bsh_bscode for the chart whose bsh_ymd
                ' is on or before the line's pl_ymd.
                sql &= " 
SELECT pham_auto, pham_num, pham_inuser, pham_indate, pl_auto, pl_chart, pl_suname, 
pl_saup, pl_jinchal, pl_weibgu, pl_yuhyung, 
(SELECT bsh_bscode FROM bsh WHERE bsh_chart = pl_chart AND bsh_ymd <= pl_ymd ORDER BY bsh_ymd DESC LIMIT 1)  pl_bscode,
pl_yscode, pl_ysmyung, pl_ymd, pl_chongto, pl_ilto, pl_haesu, pl_oilto, pl_ohaesu, pl_ochongto,
pl_yongbup, pl_gubun, pl_jegogubun ,pl_dcdate, pl_dcuser, pl_dcsayu, pl_dc, pl_tewon,
pl_dcgubun, pl_chetc7, pl_chk, pl_somo, pl_outage, ys_etc2, ys_hmcode, ys_danwi 
FROM pham A 
JOIN phamsub" & year & " B 
ON A.pham_auto = B.pl_phamauto 
LEFT JOIN ys C 
ON B.pl_yscode = C.ys_code AND C.ys_yakgu = '3' 
WHERE pl_saup IN ('01', '02', '03', '04') 
AND pl_weibgu IN ('1', '2') "

                '조제일자 또는 처방일자
                If chkJejoymd.Checked = True Then
                    sql &= vbCrLf & $"AND pham_jojeymd >= '{_selectInfo.StartYmd}' {vbCrLf}AND pham_jojeymd <= '{_selectInfo.EndYmd}' "
                Else
                    sql &= " " & vbCrLf & $"AND pl_ymd >= '{_selectInfo.StartYmd}' {vbCrLf}AND pl_ymd <= '{_selectInfo.EndYmd}' "
                End If

                '차트가 null이 아닐때
                If Not TxtChartH1.GetChart = "" Then
                    sql &= vbCrLf & $"AND pl_chart = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(TxtChartH1.GetChart)}' "
                End If
                '진료과 null이 아닐때
                If Not jinchal = "" Then
                    sql &= " " & vbCrLf & $"AND pl_jinchal = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(jinchal)}'"
                End If

                ' Unless chkJojeList is checked, only pl_chk '0' normal rows are kept. The 약품별
                ' view also keeps pl_outage = 2 rows.
                If Not chkJojeList.Checked Then
                    sql &= " " & vbCrLf & "AND pl_chk = '0' "
                    If Me.opt약품별.Checked Then
                        sql &= " " & vbCrLf & "AND (pl_gubun = '0' " & vbCrLf & "     OR pl_outage = 2) "
                    Else
                        sql &= " " & vbCrLf & "AND pl_gubun = '0'  "
                    End If

                End If

                If chkOnlyDrug.Checked Then
                    sql &= vbCrLf & "AND ys_etc2 IN ('1', '2')  "
                End If

                If chk주사.Checked Then
                    sql &= vbCrLf & "AND ys_hmcode LIKE '04%'"
                End If

                '반납포함 체크가 되 있고
                If UCase(Mid(WSREC.Setup133, 3, 1)) = "Y" And chkDCsearch.Checked = True Then
                    '반납처리가 되 있으면
                    sql &= " " & vbCrLf & "AND pl_dc  ='1'  "
                    If Not chkJojeList.Checked Then
                        sql &= " " & vbCrLf & "AND pl_dcgubun  ='0'  "
                    End If
                End If

                sql &= " " & vbCrLf & "AND pl_del <> 'D' "
            End If

        Next

        If sql = "" Then Exit Sub

        ' The outer query names the union as the derived table pstable. It totals pl_chongto and
        ' pl_somo, takes MIN/MAX of pl_ymd as symd/eymd, and joins the merged line ids with
        ' GROUP_CONCAT into pl_auto.
        sql &= " ) pstable"

        sql = tempSql & sql

        ' Lines that share the grouped values merge into one row. The CASE yields pl_auto only for
        ' pl_outage = 2, so each such line keeps its own row, while all other lines group on NULL.
        sql &= " GROUP BY pham_auto, pl_chart, pl_yscode, pl_chk, pl_ilto, pl_haesu, pl_yongbup, pl_dc, pl_tewon, pl_gubun, pl_chetc7, CASE WHEN pl_outage = 2 THEN pl_auto END  "

        ' chkFlat adds pl_auto to the grouping, so every line stays separate.
        If chkFlat.Checked Then
            sql &= " , pl_auto "
        End If

        ' Each sort option sets the ORDER BY and which of columns 1 to 3 are visible on the first
        ' sheet.
        If optBDSearch.Checked Then
            sql &= " ORDER BY pl_bscode, pham_auto desc, pl_chart, pl_ymd, pl_tewon, pl_yscode, pl_dc, pl_gubun "

            sprJoje.Sheets(0).Columns(1).Visible = True
            sprJoje.Sheets(0).Columns(2).Visible = False
            sprJoje.Sheets(0).Columns(3).Visible = True

        ElseIf optJojeSearch.Checked Then
            sql &= " ORDER BY pham_auto desc, pl_bscode, pl_chart,  pl_ymd, pl_tewon,  pl_yscode, pl_dc, pl_gubun "
            sprJoje.Sheets(0).Columns(1).Visible = False
            sprJoje.Sheets(0).Columns(2).Visible = True
            sprJoje.Sheets(0).Columns(3).Visible = True
        ElseIf opt약품별.Checked Then
            sql &= " ORDER BY pl_yscode, pl_ymd, pl_dc, pl_gubun "
            sprJoje.Sheets(0).Columns(1).Visible = False
            sprJoje.Sheets(0).Columns(2).Visible = True
            sprJoje.Sheets(0).Columns(3).Visible = True
        Else
            sql &= " ORDER BY pl_chart, pham_auto desc, pl_bscode, pl_ymd, pl_tewon, pl_yscode, pl_dc, pl_gubun "
            sprJoje.Sheets(0).Columns(1).Visible = True
            sprJoje.Sheets(0).Columns(2).Visible = True
            sprJoje.Sheets(0).Columns(3).Visible = False
        End If

        BarShow(Me.sprJoje, "조회 준비 중 입니다.")

        Dim DRc As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)

        If DRc.Rows.Count > 0 Then

            Dim list As New List(Of PhamRecord)

            For Each dr As DataRow In DRc.Rows
                ' DoEvents runs once per row, so the form keeps handling messages while a large
                ' result is mapped.
                Application.DoEvents()
                ' The default index 0 reads the aggregated aliases that this outer query produces.
                list.Add(PhRReadFromDR(dr))
            Next

            DataDisplay(Me.sprJoje.Sheets(0), list)
        End If


        DRc.Dispose()

        BarDispose()

    End Sub
    ''' <summary>
    ''' Returns False when a search in progress was cancelled through cts and the progress bar and
    ''' button were reset. Returns True when the button shows "조회", meaning no search is running.
    ''' </summary>
    Private Function CancelButtonEvent() As Boolean
        If btnSearch.Text = "취소" Then
            '조회클릭 후 취소했을 때
            If Not cts Is Nothing Then
                cts.Cancel()
            End If

            PBar.Visible = False
            btnSearch.Text = "조회"
            PBar.Text = ""

            Return False
        Else
            Return True
        End If
    End Function

    Private Function PhRReadFromDR(dRc As DataRow, Optional index As Integer = 0) As PhamRecord
        ' Appending "" turns DBNull into an empty string before Trim. Fields read without it, such
        ' as pham_auto, pl_oilto, pl_outage and somo, are assigned as they come.
        Dim GetField = Function(columnName As String) dRc(columnName)
        Dim PhRd As PhamRecord

        PhRd = Nothing
        PhRd.Chart = Trim(GetField("pl_chart") & "")
        PhRd.ysCode = Trim(GetField("pl_yscode") & "")
        PhRd.PhAuto = GetField("pham_auto")

        PhRd.plAuto = GetField("pl_auto")
        PhRd.Dc = Trim(GetField("pl_dc") & "")
        PhRd.Gubun = Trim(GetField("pl_gubun") & "")
        PhRd.dcGubun = Trim(GetField("pl_dcgubun") & "")
        PhRd.InDate = Trim(GetField("pham_indate") & "")
        PhRd.Chk = Trim(GetField("pl_chk") & "")
        PhRd.bsCode = Trim(GetField("pl_bscode") & "")
        PhRd.Num = Trim(GetField("pham_num") & "")
        PhRd.Suname = Trim(GetField("pl_suname") & "")
        PhRd.Hyang = Trim(GetField("ys_etc2") & "")
        ' hCode keeps only the first two characters of the trimmed ys_hmcode.
        PhRd.hCode = Mid(Trim(GetField("ys_hmcode") & ""), 1, 2)
        PhRd.YsMyung = Trim(GetField("pl_ysmyung") & "")
        PhRd.oIlto = GetField("pl_oilto")
        PhRd.oHaesu = Val(GetField("pl_ohaesu") & "")
        PhRd.oChongto = Val(GetField("pl_ochongto") & "")
        PhRd.Yongbup = Trim(GetField("pl_yongbup") & "")
        PhRd.JegoGubun = Trim(GetField("pl_jegogubun") & "")
        PhRd.InUser = Trim(GetField("pham_inuser") & "")
        PhRd.DCDate = Trim(GetField("pl_dcdate") & "")
        PhRd.DCSayu = Trim(GetField("pl_dcsayu") & "")
        PhRd.DCUser = Trim(GetField("pl_dcuser") & "")
        PhRd.Saup = Trim(GetField("pl_saup") & "")
        PhRd.Jinchal = Trim(GetField("pl_jinchal") & "")
        PhRd.Yuhyung = Trim(GetField("pl_yuhyung") & "")
        PhRd.Weibgu = Trim(GetField("pl_weibgu") & "")
        PhRd.OutAge = GetField("pl_outage")
        PhRd.Somo = GetField("somo")

        ' index 1 reads raw per-line columns (pham_jojeymd, pl_ymd, pl_ilto, pl_haesu, pl_chongto)
        ' and leaves SYmd/EYmd unset. Any other index reads the grouped aliases symd, eymd, ilto,
        ' haesu and chong, and leaves JojeYmd/Ymd unset.
        If index = 1 Then
            PhRd.JojeYmd = Trim(GetField("pham_jojeymd"))
            PhRd.Ymd = Trim(GetField("pl_ymd"))
            PhRd.Ilto = GetField("pl_ilto")
            PhRd.Haesu = GetField("pl_haesu")
            PhRd.Chongto = GetField("pl_chongto")
        Else
            PhRd.SYmd = Trim(GetField("Symd") & "")
            PhRd.EYmd = Trim(GetField("Eymd") & "")
            PhRd.Ilto = GetField("ilto")
            PhRd.Haesu = Val(GetField("haesu") & "")
            PhRd.Chongto = Val(GetField("chong") & "")
        End If

        PhRd.YsDanwi = Trim(GetField("ys_danwi") & "")

        Return PhRd

    End Function
End Class
