' Builds an X-ray count table from the gd05 header records and the monthly ch detail tables for a
' date range, fills the body-part combo box, and picks which result sheet to show. DataAdd walks
' the range one month at a time, matches each gd05 row to its month's ch line items, and looks up
' each item's extra fields in exammc or mc. It then inserts or increments rows in xraycount in the
' "test" database and calls JaeryoAdd for each item it writes. DataDisplay shows one of three
' sheets and fills it only when xraycount exists, and DayChk validates a year/month/day string
' triple.
Imports System
Imports System.Data
Imports System.Linq
Imports System.Windows.Forms
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports MySql.Data.MySqlClient
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspLogs.Logs_form

Partial Public Class FrmBangCount
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Refills cmbBuwi from kt rows whose code starts with "43", excluding codes whose third and
    ''' fourth characters are "00". Each entry is the code's third and fourth characters, a space,
    ''' then the trimmed name, so code "4312" named "X" becomes "12 X".
    ''' </summary>
    Private Sub BuwiLoad()

        Dim SqlErr As Boolean = False
        Dim SqlStr As String = ""
        Dim dt As DataTable = Nothing

        cmbBuwi.Items.Clear()

        Try

            SqlStr = " SELECT kt_code, kt_myung FROM kt "
            SqlStr = SqlStr & " WHERE LEFT(kt_code, 2) = '43' "
            SqlStr = SqlStr & " AND MID(kt_code, 3, 2) <> '00' "
            SqlStr = SqlStr & " ORDER BY kt_code ASC   "

            dt = modCommon.My_SELECT(modCommon.myCon, SqlStr, WSREC.DBDir)

        Catch ex As Exception
            ' On a query failure the SQL text is logged and the combo is left empty, because Items
            ' was cleared before the Try.
            modCommon.ErrLog2(SqlStr, True)
            Exit Sub
        End Try

        ' No matching kt rows also leaves the combo empty.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        If dt.Rows.Count > 0 Then

            With cmbBuwi.Items
                For Each DR As DataRow In dt.Rows
                    .Add(Mid(DR.Item("kt_code") & "", 3, 2) & " " & Trim(CStr(DR.Item("kt_myung") & "")))
                Next
            End With

        End If

        dt = Nothing

    End Sub

    ''' <summary>
    ''' Escapes a value for use inside single-quoted MySQL literals. Appending "" first turns
    ''' Nothing into an empty string, so every query here can pass raw field values without null
    ''' checks.
    ''' </summary>
    Private Shared Function SqlValue(ByVal value As String) As String
        Return MySqlHelper.EscapeString(value & "")
    End Function


    ''' <summary>
    ''' Returns True only when at least one ch line item matched some gd05 row in the range. It
    ''' returns False when gd05 is missing, when any query or write fails (after logging the SQL),
    ''' or when nothing matched. Symd and Eymd are expected as yyyymmdd strings, because their first
    ''' six characters drive the month loop. "9", "00" and "00" in sWeibgu, sSebugubun and SJInchal
    ''' mean no filter, and an empty sBuwi or sJangbi means the same.
    ''' </summary>
    Private Function DataAdd(ByVal Symd As String, ByVal Eymd As String, ByVal sWeibgu As String, ByVal sSebugubun As String, ByVal sBuwi As String,
                             ByVal sJangbi As String, ByVal sSebuJangbi As String, ByVal Codes() As String, ByVal SJInchal As String) As Boolean

        Dim SqlErr As Boolean = False
        Dim SqlStr As String = ""
        Dim SqlStr1 As String = ""
        Dim SqlStr3 As String = ""
        Dim SqlStr4 As String = ""
        Dim Ci As Integer = 0
        Dim ilsu As Integer = 0
        Dim dt As DataTable = Nothing
        Dim dt1 As DataTable = Nothing
        Dim dt3 As DataTable = Nothing
        Dim dt4 As DataTable = Nothing

        Dim i As Integer = 0
        Dim tmpSaup As String = ""
        Dim tmpWeibGu As String = ""
        Dim tmpChart As String = ""
        Dim tmpYuhyung As String = ""
        Dim TmpJinChal As String = ""
        Dim TmpYmd As String = ""
        Dim tmpGubun As String = ""
        Dim TmpSebuGubun As String = ""
        Dim TmpSuname As String = ""
        Dim TmpSex As String = ""
        Dim TmpNai As String = ""
        Dim TmpBuwi As String = ""
        Dim TmpMaesu As Integer = 0
        Dim TmpJangbi As String = ""
        Dim TmpSJangbi As String = ""

        Dim TmpIrsu As Long = 0
        Dim TmpCount As Long = 0
        Dim TmpYongbup As String = ""
        Dim tmpChk As Boolean = False
        Dim DrNum As Long = 0
        Dim TabName As String = ""
        Dim TmpGDYmd As String = ""
        Dim TmpMyung As String = ""
        Dim TmpIlto As Single = 0
        Dim TmpChongto As Integer = 0
        Dim TmpXray As String = ""
        Dim TmpMcYmd As String = ""
        Dim jTmpCode As String = ""
        Dim TmpOldMcCode As String = ""

        Dim ii As Integer = 0
        Dim tmpMcCode As String = ""
        Dim tmpWhere As String = ""
        Dim tmpCode As String = ""

        Dim gdSymd As String = ""
        Dim gdEymd As String = ""
        Dim tmpYY As String = ""
        Dim tmpMM As Integer = 0
        Dim tmpYYMM As String = ""

        '테이블 확인
        If modCommon.TableExist(myCon, "", WSREC.DBDir, "gd05", False) = False Then
            DataAdd = False
            Exit Function
        End If

        ' TmpTableCreate runs only after the gd05 check passes and before any month is read or any
        ' xraycount row is written.
        TmpTableCreate()

        tmpWhere = ""
        tmpCode = ""
        Dim strMyung As String = ""
        Dim iCount As Integer = 0

        ' With codes "A1" and "B2" this builds " AND ( ch_yscode = 'A1'  OR ch_yscode = 'B2'  ) ",
        ' which is appended to every ch query. With chkAll checked, or an empty array, tmpCode
        ' stays empty and no code filter applies.
        If chkAll.Checked = False And Codes.Length > 0 Then

            tmpCode = ""

            For ii = 0 To UBound(Codes)
                If Trim(tmpCode) = "" Then
                    tmpCode = " AND ( ch_yscode = '" & SqlValue(Codes(ii)) & "' "
                Else
                    tmpCode = tmpCode & " OR ch_yscode = '" & SqlValue(Codes(ii)) & "' "
                End If
            Next ii

            tmpCode = tmpCode & " ) "

        End If

        ' tmpChk becomes True at the first matched ch line item, even if the exammc/mc lookup
        ' later filters that item out.
        tmpChk = False

        'gd05에서 고대로 가져온다.
        tmpYY = Strings.Left(Symd, 6)

        ' Comparing the six-character yyyymm strings orders them correctly because both sides have
        ' the same fixed width, so the loop runs once per calendar month from Symd's month to
        ' Eymd's month inclusive.
        While Trim(tmpYY) <= Strings.Left(Eymd, 6)

            ' Despite its name, tmpMM holds the four-digit year, and iCount holds the month
            ' number.
            tmpMM = CInt(Strings.Left(tmpYY, 4))
            iCount = CInt(Mid(tmpYY, 5, 2))

            ' The range is clipped per month. For Symd 20240115 and Eymd 20240310, January covers
            ' 20240115 to its month-end, February covers 20240201 to its month-end, and March
            ' covers 20240301 to 20240310. The month-end is the day string NalsuGaesan returns,
            ' the same bound DayChk uses.
            If Trim(tmpYY) = Strings.Left(Symd, 6) Then
                gdSymd = Trim(Symd)
                If Trim(tmpYY) = Strings.Left(Eymd, 6) Then
                    gdEymd = Trim(Eymd)
                Else
                    gdEymd = Trim(tmpYY) & NalsuGaesan(Strings.Left(tmpYY, 4), Mid(tmpYY, 5, 2))
                End If
            Else
                If Trim(tmpYY) = Strings.Left(Eymd, 6) Then
                    gdSymd = Trim(tmpYY) & "01"
                    gdEymd = Trim(Eymd)
                Else
                    gdSymd = Trim(tmpYY) & "01"
                    gdEymd = Trim(tmpYY) & NalsuGaesan(Strings.Left(tmpYY, 4), Mid(tmpYY, 5, 2))
                End If
            End If

            ' Detail rows live in one table per month, named "ch" plus yyyymm, for example
            ' ch202402.
            TabName = "ch" & Trim(tmpYY)

            ' A month whose ch table is not reported by TableExist is skipped entirely, but the
            ' loop still advances to the next month.
            If modCommon.TableExist(myCon, "support", WSREC.DBDir, TabName, False) = True Then

                ' The progress bar restarts at zero for each month that has a detail table.
                Bar.Value = 0
                DrNum = 0
                jTmpCode = ""

                Try

                    SqlStr = " SELECT * FROM gd05 "
                    SqlStr = SqlStr & " WHERE gd_ymd >= '" & SqlValue(gdSymd) & "' "
                    SqlStr = SqlStr & " AND gd_ymd <= '" & SqlValue(gdEymd) & "' "
                    ' Each filter is added only when its argument is not the "all" sentinel. Rows
                    ' with gd_dc = '1' are always excluded.
                    If Trim(sWeibgu) <> "9" Then
                        SqlStr = SqlStr & " AND gd_weibgu = '" & SqlValue(sWeibgu) & "' "
                    End If
                    If Trim(sSebugubun) <> "00" Then
                        SqlStr = SqlStr & " AND gd_sebugubun = '" & SqlValue(sSebugubun) & "' "
                    End If
                    If Trim(SJInchal) <> "00" Then
                        SqlStr = SqlStr & " AND gd_jinchal = '" & SqlValue(SJInchal) & "' "
                    End If
                    SqlStr = SqlStr & " AND gd_dc <> '1' "
                    ' This ordering groups rows by jinchal and then by chart, which is what lets
                    ' the two single-entry caches below skip repeated JinchalMyung and XrayNOSeek
                    ' calls.
                    SqlStr = SqlStr & " ORDER BY gd_jinchal ASC, gd_chart ASC, gd_ymd ASC, gd_yuhyung ASC, gd_sebugubun ASC "

                    dt = modCommon.My_SELECT(modCommon.myCon, SqlStr, WSREC.DBDir)

                Catch ex As Exception
                    modCommon.ErrLog2(SqlStr, True)
                    DataAdd = False
                    Exit Function
                End Try

                If dt.Rows.Count = 0 Then
                    dt = Nothing
                End If

                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

                    DrNum = dt.Rows.Count
                    TmpCount = 0

                    For Each DR As DataRow In dt.Rows

                        ' Pumps the message loop once per gd05 row so the form stays responsive
                        ' and the progress bar repaints during a long run.
                        Application.DoEvents()

                        TmpCount = TmpCount + 1

                        TmpSaup = Trim(CStr(DR.Item("gd_saup") & ""))

                        tmpWeibGu = Trim(CStr(DR.Item("gd_weibgu") & ""))

                        tmpChart = Trim(CStr(DR.Item("gd_chart") & ""))
                        tmpYuhyung = Trim(CStr(DR.Item("gd_yuhyung") & ""))
                        TmpJinChal = Trim(CStr(DR.Item("gd_jinchal") & ""))
                        TmpYmd = Trim(CStr(DR.Item("gd_ymd") & ""))
                        tmpGubun = Trim(CStr(DR.Item("gd_gubun") & ""))
                        TmpSebuGubun = Trim(CStr(DR.Item("gd_sebugubun") & ""))
                        TmpSuname = GetStr(Trim(CStr(DR.Item("gd_suname") & "")), 0)
                        TmpSex = Trim(CStr(DR.Item("gd_sex") & ""))
                        TmpNai = Trim(CStr(DR.Item("gd_nai") & ""))

                        ' JinchalMyung is called with strMyung only when the jinchal code differs
                        ' from the previous row's. TmpOldMcCode is not reset between months, so
                        ' the cache carries over. Changing jinchal also clears the chart cache,
                        ' forcing a fresh XrayNOSeek.
                        If Trim(TmpOldMcCode) <> Trim(TmpJinChal) Then
                            modCommon.JinchalMyung(modCommon.myCon, TmpJinChal, strMyung, TmpYmd)
                            TmpOldMcCode = Trim(TmpJinChal)
                            TmpMcYmd = ""
                        End If

                        ' TmpMcYmd actually caches the last chart number, so XrayNOSeek runs once
                        ' per chart within a jinchal run.
                        If Trim(TmpMcYmd) <> Trim(tmpChart) Then
                            jTmpCode = XrayNOSeek(tmpChart)
                            TmpMcYmd = Trim(tmpChart)
                        End If

                        Try

                            ' This query finds the line items for this exact gd05 row by matching
                            ' all eight key fields, limited to ch_mcodegubun 'M', to the optional
                            ' code list, and to rows whose ch_dc is not '1'.
                            SqlStr1 = " SELECT ch_yscode, ch_myung, ch_ilto, ch_chongto, ch_yongbup FROM " & TabName & " "
                            SqlStr1 = SqlStr1 & " WHERE ch_saup = '" & SqlValue(TmpSaup) & "' "
                            SqlStr1 = SqlStr1 & " AND ch_weibgu = '" & SqlValue(tmpWeibGu) & "' "
                            SqlStr1 = SqlStr1 & " AND ch_chart = '" & SqlValue(tmpChart) & "' "
                            SqlStr1 = SqlStr1 & " AND ch_yuhyung = '" & SqlValue(tmpYuhyung) & "' "
                            SqlStr1 = SqlStr1 & " AND ch_jinchal = '" & SqlValue(TmpJinChal) & "' "
                            SqlStr1 = SqlStr1 & " AND ch_ymd = '" & SqlValue(TmpYmd) & "' "
                            SqlStr1 = SqlStr1 & " AND ch_gubun = '" & SqlValue(tmpGubun) & "' "
                            SqlStr1 = SqlStr1 & " AND ch_sebugubun = '" & SqlValue(TmpSebuGubun) & "' "
                            SqlStr1 = SqlStr1 & " AND ch_mcodegubun = 'M' "
                            If chkAll.Checked = False And Trim(tmpCode) <> "" Then
                                SqlStr1 = SqlStr1 + tmpCode
                            End If
                            SqlStr1 = SqlStr1 & " AND ch_dc <> '1' "

                            dt1 = modCommon.My_SELECT(modCommon.myCon, SqlStr1, WSREC.DBDir)

                        Catch ex As Exception
                            modCommon.ErrLog2(SqlStr1, True)
                            DataAdd = False
                            Exit Function
                        End Try

                        If dt1.Rows.Count = 0 Then
                            dt1 = Nothing
                        Else

                            For Each DR1 As DataRow In dt1.Rows
                                tmpChk = True
                                TmpGDYmd = UCase(Trim(CStr(DR1.Item("ch_yscode") & "")))
                                TmpMyung = Trim(CStr(DR1.Item("ch_myung") & ""))
                                ' A non-numeric or empty ch_ilto counts as 1.
                                If IsNumeric(Trim(CStr(DR1.Item("ch_ilto") & ""))) = True Then
                                    TmpIlto = Trim(CStr(DR1.Item("ch_ilto") & ""))
                                Else
                                    TmpIlto = 1
                                End If
                                If IsNumeric(Trim(CStr(DR1.Item("ch_chongto") & ""))) = True Then
                                    ' Going through CSng lets decimal text convert. CInt then
                                    ' rounds to even, so "2.5" gives 2 and "3.5" gives 4.
                                    ' Non-numeric text gives 1.
                                    TmpChongto = CInt(CSng(Trim(CStr(DR1.Item("ch_chongto") & ""))))
                                Else
                                    TmpChongto = 1
                                End If
                                TmpYongbup = Trim(CStr(DR1.Item("ch_yongbup") & ""))

                                ' The side code is mapped to a display label. Any value other than
                                ' L, R or B, including empty, becomes an empty string.
                                Select Case UCase(TmpYongbup)
                                    Case "L" : TmpYongbup = "Lt."
                                    Case "R" : TmpYongbup = "Rt."
                                    Case "B" : TmpYongbup = "Both."
                                    Case Else : TmpYongbup = ""
                                End Select

                                ' These fields are reset for every line item, so values from a
                                ' previous item never leak into this one.
                                TmpXray = ""
                                TmpBuwi = ""
                                TmpMaesu = 1
                                TmpJangbi = ""
                                TmpSJangbi = ""

                                Try

                                    ' Jinchal "99" items take their fields from exammc's em_etc
                                    ' columns. All others are parsed out of mc, and both queries
                                    ' alias their columns to the same names so the code below
                                    ' reads either result alike.
                                    If Trim(TmpJinChal) = "99" Then
                                        SqlStr3 = " SELECT em_etc2 AS xray, em_etc3 AS buwi, em_etc4 AS maesu, "
                                        SqlStr3 = SqlStr3 & " em_etc5 AS jangbi, em_etc6 AS sjangbi "
                                        SqlStr3 = SqlStr3 & " FROM exammc "
                                        SqlStr3 = SqlStr3 & " WHERE em_mccode = '" & SqlValue(TmpGDYmd) & "' "
                                        If Trim(sBuwi) <> "" Then
                                            SqlStr3 = SqlStr3 & " AND em_etc3 = '" & SqlValue(sBuwi) & "' "
                                        End If
                                        If Trim(sJangbi) <> "" Then
                                            SqlStr3 = SqlStr3 & " AND em_etc5 = '" & SqlValue(sJangbi) & "' "
                                            ' The sub-equipment filter applies only together with
                                            ' an equipment filter.
                                            If Trim(sSebuJangbi) <> "" Then
                                                SqlStr3 = SqlStr3 & " AND em_etc6 = '" & SqlValue(sSebuJangbi) & "' "
                                            End If
                                        End If
                                        SqlStr3 = SqlStr3 & " LIMIT 1 "
                                    Else
                                        ' mc packs two fields per column. For example, mc_etc2
                                        ' "0503" gives buwi "05" and maesu "03", and mc_etc3
                                        ' "1207" gives jangbi "12" and sjangbi "07".
                                        SqlStr3 = " SELECT mc_bu AS xray, LEFT(mc_etc2, 2) AS buwi, MID(mc_etc2, 3) AS maesu, "
                                        SqlStr3 = SqlStr3 & " LEFT(mc_etc3, 2) AS jangbi, MID(mc_etc3, 3, 2) AS sjangbi "
                                        SqlStr3 = SqlStr3 & " FROM mc "
                                        SqlStr3 = SqlStr3 & " WHERE mc_code = '" & SqlValue(TmpGDYmd) & "' "
                                        If Trim(sBuwi) <> "" Then
                                            SqlStr3 = SqlStr3 & " AND LEFT(mc_etc2, 2) = '" & SqlValue(sBuwi) & "' "
                                        End If
                                        If Trim(sJangbi) <> "" Then
                                            SqlStr3 = SqlStr3 & " AND LEFT(mc_etc3, 2) = '" & SqlValue(sJangbi) & "' "
                                            If Trim(sSebuJangbi) <> "" Then
                                                SqlStr3 = SqlStr3 & " AND MID(mc_etc3, 3, 2) = '" & SqlValue(sSebuJangbi) & "' "
                                            End If
                                        End If
                                        SqlStr3 = SqlStr3 & " LIMIT 1 "
                                    End If

                                    dt3 = modCommon.My_SELECT(modCommon.myCon, SqlStr3, WSREC.DBDir)

                                Catch ex As Exception
                                    modCommon.ErrLog2(SqlStr3, True)
                                    DataAdd = False
                                    Exit Function
                                End Try

                                ' When no exammc/mc row matches, including when the body-part or
                                ' equipment filter rejects the code, the item is skipped and
                                ' nothing is written for it.
                                If dt3.Rows.Count = 0 Then
                                    dt3 = Nothing
                                Else

                                    With dt3.Rows(0)

                                        TmpXray = Trim(CStr(.Item("Xray") & ""))
                                        TmpBuwi = Trim(CStr(.Item("Buwi") & ""))
                                        ' A non-numeric or zero maesu counts as 1, so the product
                                        ' below is never zeroed by this factor.
                                        If IsNumeric(Trim(CStr(.Item("Maesu") & ""))) = True Then
                                            TmpMaesu = Trim(CStr(.Item("Maesu") & ""))
                                        Else
                                            TmpMaesu = 1
                                        End If
                                        If TmpMaesu = 0 Then
                                            TmpMaesu = 1
                                        End If
                                        TmpJangbi = Trim(CStr(.Item("Jangbi") & ""))
                                        TmpSJangbi = Trim(CStr(.Item("sJangbi") & ""))

                                        dt3 = Nothing

                                        '총건수
                                        TmpIrsu = TmpIlto * TmpChongto * TmpMaesu

                                        ' The total just computed is ilto × chongto × maesu. For
                                        ' example, 0.5 × 3 × 2 = 3, or 1 × 5 × 1 = 5. This total
                                        ' is stored as a Long. The lookup checks whether an
                                        ' xraycount row already exists for the five-field key
                                        ' jinchal, chart, yuhyung, date and code.
                                        Try

                                            SqlStr3 = " SELECT * FROM xraycount "
                                            SqlStr3 = SqlStr3 & " WHERE xc_jinchal = '" & SqlValue(TmpJinChal) & "' "
                                            SqlStr3 = SqlStr3 & " AND xc_chart = '" & SqlValue(tmpChart) & "' "
                                            SqlStr3 = SqlStr3 & " AND xc_yuhyung = '" & SqlValue(tmpYuhyung) & "' "
                                            SqlStr3 = SqlStr3 & " AND xc_ymd = '" & SqlValue(TmpYmd) & "' "
                                            SqlStr3 = SqlStr3 & " AND xc_code = '" & SqlValue(TmpGDYmd) & "' "

                                            ' xraycount is read and written in the "test"
                                            ' database, not in WSREC.DBDir.
                                            dt3 = modCommon.My_SELECT(modCommon.myCon, SqlStr3, "test")

                                        Catch ex As Exception
                                            modCommon.ErrLog2(SqlStr3, True)
                                            DataAdd = False
                                            Exit Function
                                        End Try

                                        ' The first occurrence of a key inserts a row. A later ch
                                        ' item with the same key, in the same run or an earlier
                                        ' one, is added onto that row's xc_count instead of
                                        ' creating a second row.
                                        If dt3.Rows.Count = 0 Then

                                            Try

                                                ' Values are positional, so their order must match
                                                ' xraycount's column order: the five key fields,
                                                ' '0', item name, patient fields, the XrayNOSeek
                                                ' result, side, X-ray, body part, equipment,
                                                ' sub-equipment, '1', the total, and strMyung.
                                                SqlStr = " REPLACE INTO xraycount VALUES ( "
                                                SqlStr = SqlStr & " '" & SqlValue(TmpJinChal) & "', '" & SqlValue(tmpChart) & "', '" & SqlValue(tmpYuhyung) & "', '" & SqlValue(TmpYmd) & "', "
                                                SqlStr = SqlStr & " '" & SqlValue(TmpGDYmd) & "', '0', '" & SqlValue(TmpMyung) & "', '" & SqlValue(TmpSuname) & "', '" & SqlValue(TmpSex) & "', "
                                                SqlStr = SqlStr & " '" & SqlValue(TmpNai) & "', '" & SqlValue(jTmpCode) & "', '" & SqlValue(TmpYongbup) & "', '" & SqlValue(TmpXray) & "', "
                                                SqlStr = SqlStr & " '" & SqlValue(TmpBuwi) & "', '" & SqlValue(TmpJangbi) & "', '" & SqlValue(TmpSJangbi) & "', '1', " & TmpIrsu & ", "
                                                SqlStr = SqlStr & " '" & SqlValue(strMyung) & "' ) "

                                                modCommon.My_EXECUTE(modCommon.myCon, SqlStr, "test")

                                            Catch ex As Exception
                                                modCommon.ErrLog2(SqlStr, True)
                                                DataAdd = False
                                                Exit Function
                                            End Try

                                        Else

                                            Try

                                                ' The count is increased by this item's total rather
                                                ' than overwritten.
                                                SqlStr = " UPDATE xraycount SET "
                                                SqlStr = SqlStr & " xc_count = xc_count + " & TmpIrsu & " "
                                                SqlStr = SqlStr & " WHERE xc_jinchal = '" & SqlValue(TmpJinChal) & "' "
                                                SqlStr = SqlStr & " AND xc_chart = '" & SqlValue(tmpChart) & "' "
                                                SqlStr = SqlStr & " AND xc_yuhyung = '" & SqlValue(tmpYuhyung) & "' "
                                                SqlStr = SqlStr & " AND xc_ymd = '" & SqlValue(TmpYmd) & "' "
                                                SqlStr = SqlStr & " AND xc_code = '" & SqlValue(TmpGDYmd) & "' "

                                                modCommon.My_EXECUTE(modCommon.myCon, SqlStr, "test")

                                            Catch ex As Exception
                                                modCommon.ErrLog2(SqlStr, True)
                                                DataAdd = False
                                                Exit Function
                                            End Try

                                        End If

                                        dt3 = Nothing

                                        ' JaeryoAdd is called once for each item that reached
                                        ' xraycount, with the same key, patient and equipment
                                        ' values.
                                        JaeryoAdd(tmpChart, tmpYuhyung, TmpJinChal, TmpYmd, TmpGDYmd, TmpSuname, TmpSex, TmpNai, jTmpCode,
                                                  TmpBuwi, TmpJangbi, TmpSJangbi, strMyung)

                                    End With

                                End If

                            Next

                            dt1 = Nothing

                        End If

                        ' Progress is the share of this month's gd05 rows processed. For example,
                        ' row 3 of 8 gives 37.5, which CLng rounds to 38.
                        Bar.Value = CLng(TmpCount / DrNum * 100)

                    Next

                End If

                dt = Nothing

            End If

            ' The month advances and rolls over at 12, so 202312 becomes 202401. Formatting
            ' restores the fixed-width yyyymm the loop comparison relies on.
            iCount = iCount + 1
            If iCount > 12 Then
                tmpMM = tmpMM + 1
                iCount = 1
            End If

            tmpYY = Format(Val(tmpMM), "0000") & Format(Val(iCount), "00")

        End While

        ' The result reflects whether any line item matched, not whether any xraycount row was
        ' written.
        DataAdd = tmpChk

    End Function

    ''' <summary>
    ''' optIndex 0, 1 and 2 show the list, day and month sheets respectively and hide the other two.
    ''' Any other value changes nothing.
    ''' </summary>
    Private Sub DataDisplay(ByVal optIndex As Integer)

        Dim SqlErr As Boolean = False
        Dim SqlStr As String = ""
        Dim TabName As String = ""

        ' TabName receives TableExist's Boolean as the string "True" or "False", and the
        ' comparisons with True convert it back. Each sheet is filled only when xraycount exists
        ' in "test"; otherwise it is shown unchanged.
        TabName = modCommon.TableExist(myCon, "", "test", "xraycount", False)

        Select Case optIndex

            Case 0
                ListSpread.Sheets(0).Visible = True
                ListSpread.Sheets(1).Visible = False
                ListSpread.Sheets(2).Visible = False
                If TabName = True Then
                    ListDisplay()
                End If

            Case 1
                ListSpread.Sheets(0).Visible = False
                ListSpread.Sheets(1).Visible = True
                ListSpread.Sheets(2).Visible = False
                If TabName = True Then
                    DayDisplay()
                End If

            Case 2
                ListSpread.Sheets(0).Visible = False
                ListSpread.Sheets(1).Visible = False
                ListSpread.Sheets(2).Visible = True
                If TabName = True Then
                    MonthDisplay()
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Days are checked only when MonthChk accepts Mm. Otherwise ChkCode keeps its initial True.
    ''' </summary>
    Public Function DayChk(ByVal YY As String, ByVal Mm As String, ByVal Dd As String) As Boolean

        Dim ChkCode As Boolean = True
        Dim TmpDay As String = ""

        If MonthChk(Mm) = True Then

            TmpDay = NalsuGaesan(YY, Mm)

            ' Dd must be exactly two characters, and it is then compared as text against "01" and
            ' NalsuGaesan's value. With a bound of "30", Dd "31" fails, and Dd "1" fails the
            ' length check.
            If Len(Dd) <> 2 Then
                ChkCode = False
            ElseIf Dd < "01" Or Dd > TmpDay Then
                ChkCode = False
            End If

        End If

        DayChk = ChkCode

    End Function

End Class
