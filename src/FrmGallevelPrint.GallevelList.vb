' Builds a grouped listing in the sprShow sheet: one query selects header rows from the gd table
' in a date and chart range, and a second query per header pulls its detail rows from a monthly ch
' table. Each header's first six date characters choose that ch table, and ChartYyyymm caches the
' month so table existence is checked again only when the month changes. Detail rows are laid out
' one way for gubun "03" (sub-code, value, normal range) and another for the other gubuns
' (quantities and usage), and CJH fills the elapsed-time columns. A progress bar counts headers,
' and the quoted comparison values pass through EscapeLiteral.
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class FrmGallevelPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The filter strings "00" (sSaup, sJinchal) and "0" (sWeibgu, InProcess, sSutak) switch their
    ''' filter off. gdTbl and chTbl are table-name prefixes: with gdTbl "gd" and Gd.Gubun "03" the
    ''' header table is gd03, and the detail table is chTbl followed by the first six characters of
    ''' gd_ymd.
    ''' </summary>
    Private Sub GallevelList(sSaup As String, sWeibgu As String, sJinchal As String, Symd As String, Eymd As String, InProcess As String, sSutak As String, sChart As String, eChart As String, Gubun As String, Bschk As Boolean, Sbs As String, Ebs As String,
                           Optional orderDays As Boolean = False,
                           Optional gdTbl As String = "gd",
                          Optional chTbl As String = "ch")

        Dim Gds As DataTable = Nothing
        Dim gdSql As String = ""
        Dim Rs As DataTable = Nothing
        Dim Sql As String = ""

        Dim jl As GallevelListRecord
        Dim jlc As GallevelCodeListRecord
        ' CJH turns two date strings into elapsed "hours:minutes", counting days into hours. For
        ' example, 1 day 2 h 5 min gives "26:05", and 42 days 16 h gives "1,024:00". If either
        ' string fails IsDate it returns "", which leaves the time cell blank.
        Dim CJH As New System.Func(Of String, String, String)(
            Function(sDateStr As String, eDateStr As String) As String

                Dim timeDiff As TimeSpan

                If IsDate(sDateStr) AndAlso IsDate(eDateStr) Then
                    timeDiff = CDate(eDateStr) - CDate(sDateStr)
                    Return String.Format("{0:#,##0}:{1:00}", timeDiff.Days * 24 + timeDiff.Hours, timeDiff.Minutes)
                Else
                    Return ""
                End If

            End Function)
        ' Starts empty so the first header always differs and triggers the table check.
        Dim ChartYyyymm As String = ""
        Dim chTblReal As String = ""
        ' The sheet row index passed to spreadInsertFromGd and advanced once per detail row, and
        ' RowCount is kept at mok + 1 before each write.
        Dim mok As Integer
        ' The codes chosen in ccExceptSebu are excluded from every detail query, and an empty
        ' selection adds no clause.
        Dim sebugubunList() As String = ccExceptSebu.SelectedArr(0, False)

        ' The sheet layout for this gubun must be in place before the cells are written by their
        ' column names below.
        spreadSetting(Gd.Gubun)

        gdSql = " SELECT * FROM " & gdTbl & Gd.Gubun & ""
        gdSql = gdSql & " WHERE gd_ymd >= '" & EscapeLiteral(Symd) & "' "
        gdSql = gdSql & " AND gd_ymd <='" & EscapeLiteral(Eymd) & "' "
        gdSql = gdSql & " AND gd_gubun = '" & EscapeLiteral(Trim(Gd.Gubun)) & "' "
        If Trim(sSaup) <> "00" Then
            gdSql = gdSql & " AND gd_saup = '" & EscapeLiteral(sSaup) & "' "
        End If
        If Trim(sWeibgu) <> "0" Then
            gdSql = gdSql & " AND gd_weibgu = '" & EscapeLiteral(sWeibgu) & "' "
        End If
        ' The chart bounds are compared as strings and include both ends.
        gdSql = gdSql & " AND gd_chart >= '" & EscapeLiteral(sChart) & "' "
        gdSql = gdSql & " AND gd_chart <= '" & EscapeLiteral(eChart) & "' "

        If Trim(sJinchal) <> "00" Then
            gdSql = gdSql & " AND gd_jinchal = '" & EscapeLiteral(sJinchal) & "' "
        End If
        ' Padding widens the prefixes into full code ranges: with Sbs "12" and Ebs "15" the filter
        ' keeps gd_bscode from "1201" through "1599".
        If Bschk Then
            gdSql = gdSql & " AND gd_bscode >= '" & EscapeLiteral(Sbs) & "01' "
            gdSql = gdSql & " AND gd_bscode <= '" & EscapeLiteral(Ebs) & "99' "
        End If

        ' With chkDC unchecked, rows with dc '1' are dropped here and again in the detail query.
        If chkDC.Checked = False Then
            gdSql = gdSql & " AND gd_dc <> '1' "
        End If
        ' Gubun "03" sorts without gd_auto. For other gubuns, optChart chooses a chart-first order
        ' or a bscode-first order within each date.
        If Gd.Gubun = "03" Then
            gdSql = gdSql & " ORDER BY gd_ymd ASC, gd_chart ASC, gd_jinchal ASC, gd_yuhyung ASC, gd_saup ASC, gd_weibgu ASC "
        Else
            If optChart.Checked Then
                gdSql = gdSql & " ORDER BY gd_ymd ASC, gd_chart ASC, gd_jinchal ASC, gd_yuhyung ASC, gd_saup ASC, gd_weibgu ASC, gd_auto ASC "
            Else
                gdSql = gdSql & " ORDER BY gd_ymd ASC, gd_bscode ASC, gd_chart ASC, gd_jinchal ASC, gd_yuhyung ASC, gd_saup ASC, gd_weibgu ASC, gd_auto ASC "
            End If
        End If

        ' With no headers the method returns before the progress bar is ever shown.
        Gds = My_SELECT(myCon, gdSql, WSREC.DBDir)
        If Gds.Rows.Count = 0 Then
            Rs = Nothing
            Exit Sub
        End If
        Bar.Visible = True
        Bar.Value = 0

        Dim nTot As Integer = Gds.Rows.Count
        Dim nCnt As Integer = 0
        mok = -1
        For Each GRow As DataRow In Gds.Rows

            ' Pumps the message loop so the form and progress bar repaint during the per-header
            ' queries.
            Application.DoEvents()

            ' Resets jl so fields from the previous header cannot leak into this one.
            jlRecordClear(jl)

            jl.gdAuto = CDbl(GRow("gd_auto"))

            jl.Saup = Trim$(GRow("gd_saup") & "")
            jl.Weibgu = Trim$(GRow("gd_weibgu") & "")
            jl.Chart = Trim$(GRow("gd_chart") & "")
            jl.Yuhyung = Trim$(GRow("gd_yuhyung") & "")
            jl.Jinchal = Trim$(GRow("gd_jinchal") & "")
            jl.Ymd = Trim$(GRow("gd_ymd") & "")
            jl.Gubun = Trim$(GRow("gd_gubun") & "")
            jl.sebuGubun = Trim$(GRow("gd_sebugubun") & "")
            jl.Suname = Trim$(GRow("gd_suname") & "")
            jl.bsCode = Trim$(GRow("gd_bscode") & "")
            ' These two lookups run once per header, adding database round trips inside the loop.
            jl.Kwamok = KwamokSeek(myCon, jl.Jinchal, jl.Ymd)
            jl.kwamokName = KwamokNameSeek(myCon, jl.Kwamok)
            jl.birthDay = Trim$(GRow("gd_birthday") & "")
            jl.Sex = Trim$(GRow("gd_sex") & "")
            ' Val reads the leading number from up to three characters, so "45세" becomes 45 and an
            ' empty value becomes 0.
            jl.Age = Val(Strings.Left(Trim$(GRow("gd_nai") & ""), 3))

            ' When the month changes, the header is skipped if that month's table is missing.
            ' ChartYyyymm is then left unchanged, so the next header of the same month checks the
            ' table again.
            If Trim(ChartYyyymm) <> Strings.Left(jl.Ymd, 6) Then
                chTblReal = chTbl & Strings.Left(jl.Ymd, 6)
                If TableExist(myCon, "support", WSREC.DBDir, chTblReal, False) = False Then
                    GoTo NextGRow
                End If
                ChartYyyymm = Strings.Left(jl.Ymd, 6)
            End If

            ' Details are tied to their header by gd_auto plus chart, date and gubun.
            Sql = " SELECT * FROM " & chTblReal & " "
            Sql = Sql & " WHERE ch_gdauto = " & jl.gdAuto & " "
            Sql = Sql & " AND ch_chart = '" & EscapeLiteral(jl.Chart) & "' "
            Sql = Sql & " AND ch_ymd = '" & EscapeLiteral(jl.Ymd) & "' "
            Sql = Sql & " AND ch_gubun = '" & EscapeLiteral(jl.Gubun) & "' "

            If orderDays Then
                Sql = Sql & " AND ch_orderday = '" & EscapeLiteral(jl.Ymd) & "' "
            End If

            ' The completion filter is ignored when Hanbang is set or the gubun is "04". Otherwise
            ' "1" keeps only ch_chk '1', and any other non-"0" value excludes those rows.
            If Hanbang Or Trim(Gd.Gubun) = "04" Then
            ElseIf Trim$(InProcess) <> "0" Then
                If Trim$(InProcess) = "1" Then
                    Sql = Sql & " AND ch_chk = '1' "
                Else
                    Sql = Sql & " AND ch_chk <> '1' "
                End If
            End If

            ' Same three-way rule as InProcess, applied to ch_sutakchk.
            If Trim$(sSutak) <> "0" Then
                If Trim$(sSutak) = "1" Then
                    Sql = Sql & " AND ch_sutakchk = '1' "
                Else
                    Sql = Sql & " AND ch_sutakchk <> '1' "
                End If
            End If

            If CInt(sebugubunList.Length) > 0 Then
                ' For the list {"A","B"} this appends " AND ch_sebugubun NOT IN ('A','B')", with
                ' each item escaped before joining.
                Sql = Sql & String.Format(" AND ch_sebugubun NOT IN ('{0}')", Join(Array.ConvertAll(sebugubunList, Function(s As String) EscapeLiteral(s)), "','"))
            End If

            If chkDC.Checked = False Then
                Sql = Sql & " AND ch_dc <> '1' "
            End If

            If Trim(Gd.Gubun) = "03" Then
                Sql = Sql & " ORDER BY ch_ymd ASC, ch_jinchal ASC, ch_chart ASC, ch_yuhyung ASC, ch_saup ASC, ch_weibgu ASC, ch_dup1 ASC, ch_dup ASC "
            Else
                Sql = Sql & " ORDER BY ch_ymd ASC, ch_jinchal ASC, ch_chart ASC, ch_yuhyung ASC, ch_saup ASC, ch_weibgu ASC, ch_dup1 ASC, ch_dup ASC "
            End If

            ' A header with no matching details gets no sheet row at all, but it still counts
            ' toward progress at NextGRow.
            Rs = My_SELECT(myCon, Sql, WSREC.DBDir)
            If Rs.Rows.Count = 0 Then
                Rs = Nothing
                GoTo NextGRow
            End If

            ' The header row is written only after its details are known to exist.
            spreadInsertFromGd(jl, mok, False)
            mok -= 1

            For Each Row As DataRow In Rs.Rows
                ' Clears jlc so optional fields such as dates and reDate start empty on each
                ' detail row.
                jclRecordClear(jlc)

                jlc.chAuto = CDbl(Row("ch_auto"))
                jlc.jrAuto = CDbl(Row("ch_jrauto"))
                jlc.jyAuto = CDbl(Row("ch_jyauto"))
                jlc.Chk = Trim$(Row("ch_chk") & "")
                jlc.Dc = Trim$(Row("ch_dc") & "")

                jlc.ysCode = Trim$(Row("ch_yscode") & "")
                jlc.ysMyung = Trim$(Row("ch_myung") & "")
                jlc.subCode = Trim$(Row("ch_subcode") & "")
                jlc.subMyung = Trim$(Row("ch_submyung") & "")
                ' An empty sub-name falls back to the main item name.
                If Trim(jlc.subMyung) = "" Then
                    jlc.subMyung = jlc.ysMyung
                End If

                ' Val turns empty or non-numeric text into 0, so these numeric fields never fail
                ' to convert.
                jlc.Ilto = Val(Trim$(Row("ch_ilto") & ""))
                jlc.Haesu = CLng(Val(Trim$(Row("ch_haesu") & "")))
                jlc.Chongto = CLng(Val(Trim$(Row("ch_chongto") & "")))
                jlc.Hyang = ""
                If Trim(jl.Gubun) = "03" Or Trim(jl.Gubun) = "04" Then
                    jlc.Hyang = hyangMediSeek(jlc.ysCode)
                End If
                jlc.Yongbup = Trim$(Row("ch_yongbup") & "")
                jlc.yongbupName = brNameSeek(jl.Gubun, jlc.Yongbup)
                jlc.Sutak = Trim$(Row("ch_sutakchk") & "")
                jlc.Values = ""
                jlc.abNormal = "0"
                ' For gubun "03", a sutak flag of "1" becomes "위탁" for display. The abnormal check
                ' runs only on numeric values, and text results keep "0".
                If Trim(jl.Gubun) = "03" Then
                    If Trim(jlc.Sutak) = "1" Then jlc.Sutak = "위탁"
                    jlc.Values = Trim$(Row("ch_values") & "")
                    jlc.Jungsang = Trim$(Row("ch_jungsang") & "")
                    jlc.abNormal = "0"
                    If IsNumeric(jlc.Values) Then
                        jlc.abNormal = abnormalCheck(jlc.ysCode, jlc.subCode, jlc.Values, jl.Sex, jl.Age)
                    End If
                End If

                ' The displayed count is the stored haesu, except for gubun "04", where ptListSeek
                ' supplies it.
                jlc.pHaesu = jlc.Haesu
                If Trim(jl.Gubun) = "04" Then
                    jlc.pHaesu = ptListSeek(jlc.chAuto, jl.Ymd, InProcess)
                End If
                jlc.Yoyangkiho = ""
                jlc.yoyangName = ""

                jlc.mCodeGubun = Trim$(Row("ch_mcodegubun") & "")
                jlc.saveChk = Trim$(Row("ch_savechk") & "")
                ' Any saveChk value other than "1" becomes "0".
                If Trim(jlc.saveChk) <> "1" Then jlc.saveChk = "0"

                ' Dates are filled only for completed rows (chk "1") of gubun "03" or "05".
                ' ch_etc4/ch_etc5 take priority with "01" appended. Otherwise the accepted date
                ' falls back to ch_acdate and then ch_indate, and the report date falls back to
                ' ch_opdate. Gubun "05" also gets a reading date from readingDateSeek.
                Select Case Trim$(jl.Gubun)
                    Case "03", "05"
                        If Trim(jlc.Chk) = "1" Then
                            jlc.acDate = Trim$(Row("ch_etc4") & "")
                            If Trim(jlc.acDate) <> "" Then
                                jlc.acDate = jlc.acDate & "01"
                            End If
                            jlc.opDate = Trim$(Row("ch_etc5") & "")
                            If Trim(jlc.opDate) <> "" Then
                                jlc.opDate = jlc.opDate & "01"
                            End If

                            If Trim(jlc.acDate) = "" Then
                                jlc.acDate = Trim$(Row("ch_acdate") & "")
                            End If
                            If Trim(jlc.acDate) = "" Then
                                jlc.acDate = Trim$(Row("ch_indate") & "")
                            End If

                            If Trim(jlc.opDate) = "" Then
                                jlc.opDate = Trim$(Row("ch_opdate") & "")
                            End If

                            If Trim(jl.Gubun) = "05" Then
                                jlc.reDate = readingDateSeek(jl, jlc)
                            End If
                        End If
                End Select

                ' Advanced before writing, so this detail lands on a new row after the previous
                ' one.
                mok += 1

                With sprShow.ActiveSheet
                    ' The sheet grows by one row for each detail written.
                    .RowCount = mok + 1
                    ' With chkExcel checked, spreadInsertFromGd is also called for this detail row
                    ' itself, passing True.
                    If chkExcel.Checked = True Then
                        spreadInsertFromGd(jl, mok, True)
                    End If

                    If Trim(jlc.Chk) = "1" Then .Cells(mok, .Columns("C").Index).Value = True

                    If Trim(jlc.Dc) = "1" Then .Cells(mok, .Columns("DC").Index).Value = "DC"
                    .Cells(mok, .Columns("코드").Index).Value = jlc.ysCode


                    Select Case Trim(jl.Gubun)
                        ' Gubun "03" reuses the quantity columns for lab-style data: 명칭 holds the
                        ' sub-code, 일투 the sub-name, D the result value and 총투 the normal range,
                        ' all left-aligned.
                        Case "03"
                            .Cells(mok, .Columns("명칭").Index).Value = jlc.subCode
                            .Cells(mok, .Columns("일투").Index).Value = jlc.subMyung
                            .Cells(mok, .Columns("일투").Index).HorizontalAlignment =
                                CellHorizontalAlignment.Left

                            .Cells(mok, .Columns("D").Index).Value = jlc.Values
                            .Cells(mok, .Columns("D").Index).HorizontalAlignment =
                                CellHorizontalAlignment.Left
                            ' Column 11 is addressed by a fixed index rather than by name, so it
                            ' depends on spreadSetting's layout.
                            If Trim(jlc.abNormal) = "1" Then
                                .Cells(mok, 11).ForeColor = Color.Red
                            End If
                            .Cells(mok, .Columns("총투").Index).Value = jlc.Jungsang
                            .Cells(mok, .Columns("총투").Index).HorizontalAlignment =
                                CellHorizontalAlignment.Left
                            If Trim(jlc.Sutak) = "위탁" Then
                                .Cells(mok, .Columns("위탁").Index).Value = "위탁"
                                .Cells(mok, .Columns("위탁").Index).ForeColor = System.Drawing.Color.Blue
                            End If
                        Case Else
                            .Cells(mok, .Columns("명칭").Index).Value = jlc.ysMyung
                            .Cells(mok, .Columns("일투").Index).Value = jlc.Ilto
                            .Cells(mok, .Columns("일투").Index).HorizontalAlignment =
                                CellHorizontalAlignment.Right

                            .Cells(mok, .Columns("D").Index).Value = jlc.pHaesu
                            .Cells(mok, .Columns("D").Index).HorizontalAlignment =
                                CellHorizontalAlignment.Right

                            .Cells(mok, .Columns("총투").Index).Value = jlc.Chongto
                            .Cells(mok, .Columns("총투").Index).HorizontalAlignment =
                                CellHorizontalAlignment.Right

                            If Trim(jl.Gubun) = "01" Or Trim(jl.Gubun) = "02" Then
                                .Cells(mok, .Columns("향정").Index).Value = jlc.Hyang
                            End If
                            If Trim(jlc.Yongbup) <> "" Then
                                .Cells(mok, .Columns("용법").Index).Value = jlc.Yongbup & " " & jlc.yongbupName
                            End If
                    End Select

                    Dim sIpsu As String
                    ' The first 12 characters (date plus hour and minute) are shaped with the
                    ' "0000-00-00 00:00" mask. A time cell is set only when the result passes
                    ' IsDate.
                    sIpsu = sFormat(Strings.Left(jlc.acDate, 12), "0000-00-00 00:00")

                    Dim sBost As String
                    sBost = sFormat(Strings.Left(jlc.opDate, 12), "0000-00-00 00:00")

                    Dim sRet As String
                    sRet = sFormat(Strings.Left(jlc.reDate, 12), "0000-00-00 00:00")

                    If IsDate(sIpsu) Then
                        .Cells(mok, .Columns("접수시간").Index).Value = sIpsu

                    End If
                    If IsDate(sBost) Then
                        .Cells(mok, .Columns("보고시간").Index).Value = sBost
                    End If

                    If IsDate(sRet) Then
                        .Cells(mok, .Columns("판독시간").Index).Value = sRet
                    End If

                    ' Both durations start from the accepted time, and CJH leaves a cell blank if
                    ' either end is missing or unparsable.
                    .Cells(mok, .Columns("소요시간").Index).Value = CJH(sIpsu, sBost)
                    .Cells(mok, .Columns("판독소요시간").Index).Value = CJH(sIpsu, sRet)

                    ' An "M" row gets a peach background from 코드 to the last column, and a "J" row
                    ' gets blue text on 코드 through 명칭 only.
                    Select Case UCase(jlc.mCodeGubun)
                        Case "M"
                            .Cells(mok, .Columns("코드").Index, mok, .ColumnCount - 1).BackColor =
                                Color.FromArgb(255, 224, 192)

                            .Cells(mok, .Columns("코드").Index, mok, .ColumnCount - 1).ForeColor = Color.Black
                        Case "J"

                            .Cells(mok, .Columns("코드").Index, mok, .Columns("명칭").Index).ForeColor = Color.Blue
                    End Select


                    ' For gubun "05" the reading-time cell is marked blue and carries bReportAuto
                    ' in its Tag.
                    If jl.Gubun = "05" Then
                        .Cells(mok, .Columns("판독시간").Index).ForeColor = Color.Blue
                        .Cells(mok, .Columns("판독시간").Index).Tag = jlc.bReportAuto
                    End If
                End With

            Next
            Rs = Nothing

NextGRow:
            nCnt += 1
            ' Progress is whole percent of headers handled, skipped ones included. For example, 3
            ' of 8 gives Int(37.5) = 37.
            Bar.Value = CInt(Int(nCnt / nTot * 100))
            Bar.Text = Bar.Value & "%"

        Next
        Bar.Visible = False
        Gds = Nothing

    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string. Otherwise MySqlHelper.EscapeString escapes quote and
    ''' backslash characters so the value stays inside its surrounding '...' literal.
    ''' </summary>
    Private Shared Function EscapeLiteral(value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

End Class
