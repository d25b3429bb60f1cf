' Fills the sprList sheet with one row per grouped prescription line read from the joined _apTable
' and _aplTable over myCon, showing the patient fields only on each chart's first row. For change
' lines (apl_gubun 2 or 3) it looks up the matching apl_gubun '1' line and marks column 11 with an
' up or down arrow. apChkSeek supplies each chart's check box state. CheopSql builds a UNION ALL
' query across per-month hch tables for a date range, and CheopDataSet runs that query and appends
' the converted records to a caller's list.
Option Explicit On

Imports cspCalculateStructure.clsCalculateStructure
Imports cspModCommon
Imports DevComponents.DotNetBar

Partial Public Class frmhEMRTangjeAllPrint
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Li is the next sheet row, Ri the first row of the current chart, and chkChart/CkrEymd hold
    ''' that chart and its latest end date; chart breaks are found only by comparing with the
    ''' previous row, so results must arrive ordered by chart.
    ''' </summary>
    Private Sub DataDisplay()
        Dim SQL As String = ""
        Dim Tot As Integer
        Dim Li As Integer
        Dim Ri As Integer

        Dim chkChart As String = ""
        Dim CkrEymd As String = ""

        Dim ilsuStr As String
        Dim ilsuEng As String          '//-- 타켓 치료 종료일

        Bar.Value = 0
        lblInfo.Text = ""

        ' Lines with apl_gubun '1' are left out because they serve only as the baseline that
        ' change lines are compared with below; symd/eymd are the earliest and latest ap start per
        ' group.
        SQL = " SELECT ap_bscode, ap_chart, ap_suname, MIN(ap_symd) AS symd, MAX(ap_symd) AS eymd, apl_chk, apl_yscode, apl_ysmyung, apl_ilto, apl_haesu, SUM(apl_chongto) AS aplchongto, "
        SQL += " MIN(apl_symd) as Fymd, MAX(apl_eymd) as Lymd, apl_chamgo, ap_dc, apl_dc, ap_skcode, ap_skmyung, apl_gubun, ap_auto, apl_yongbup, apl_dup, apl_jyetc12, apl_mcodegubun "
        SQL = SQL + " FROM " + _apTable + " AS a, " + _aplTable + " AS b "
        SQL += " WHERE ap_auto = apl_apauto "
        SQL += " AND apl_gubun <> '1' "
        SQL += " GROUP BY ap_chart, apl_chk, apl_yscode, apl_ilto, apl_haesu, apl_yongbup, apl_dc, apl_jyetc12, apl_gubun  "
        SQL += " ORDER BY ap_bscode ASC, ap_chart ASC, ap_symd ASC, apl_apauto ASC, apl_dup ASC "
        Dim dt As DataTable = modCommon.My_SELECT(myCon, SQL, "test")
        ' An empty result returns before the sheet's row count is touched.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        ' One apR and one aplR are reused for every row; each field is reassigned per row before
        ' use.
        Dim apR = New apRecord()
        Dim aplR = New aplRecord()

        Try
            With sprList.Sheets(0)

                Tot = dt.Rows.Count
                ' One sheet row per result row, so Li runs from 0 to Tot - 1.
                .RowCount = Tot
                For Each row As DataRow In dt.Rows
                    ' Keeps the progress bar painting while this loop and its per-row queries run.
                    Application.DoEvents()

                    apR.bsCode = Trim(row("ap_bscode") & "")

                    apR.Chart = Trim(row("ap_chart") & "")
                    apR.Suname = Trim(row("ap_suname") & "")

                    apR.Symd = Strings.Left(Trim(row("Symd") & ""), 8)
                    apR.Eymd = Strings.Left(Trim(row("Eymd") & ""), 8)

                    aplR.Chk = Trim(row("apl_chk") & "")
                    aplR.ysCode = Trim(row("apl_yscode") & "")
                    aplR.ysMyung = Trim(row("apl_ysmyung") & "")
                    ' CSng and CInt raise on a null here; the Catch then ends the fill, and the
                    ' rows already written stay on the sheet.
                    aplR.Ilto = CSng(row("apl_ilto"))
                    aplR.Haesu = Val(row("apl_haesu"))
                    ' A zero or non-numeric times-per-day becomes 1, so the divisions below never
                    ' use 0 from this field.
                    If aplR.Haesu = 0 Then aplR.Haesu = 1
                    aplR.Chongto = CInt(row("aplchongto"))
                    aplR.Chamgo = Trim(row("apl_chamgo") & "")

                    ilsuStr = Trim(row("Fymd") & "")
                    ilsuEng = Trim(row("Lymd") & "")

                    ' Runs one query per result row.
                    apR.Chk = apChkSeek(apR.Chart)
                    aplR.Dc = Trim(row("apl_dc") & "")

                    apR.Auto = CDbl(Trim(row("ap_auto") & ""))

                    aplR.Gubun = Trim(row("apl_gubun") & "")
                    aplR.Yongbup = Trim(row("apl_yongbup") & "")
                    aplR.MCodegubun = Trim(row("apl_mcodegubun") & "")

                    Dim bl As FarPoint.Win.ComplexBorder
                    ' A new chart starts: a blue border on the last row of the previous chart
                    ' separates the groups, and the Li > 0 guard skips this for the first row.
                    If Trim(chkChart) <> Trim(apR.Chart) Then
                        bl = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), Color.Blue), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
                        If Li > 0 Then
                            .Cells(Li - 1, 0, Li - 1, .ColumnCount - 1).Border = bl
                        End If

                        If apR.Chk = "1" Then
                            .Cells(Li, 0).Value = True
                        End If


                        If apR.bsCode <> "" Then
                            ' Val drops non-digits and the mask groups the digits, e.g. 1234567890
                            ' becomes 123/4567/89.
                            .Cells(Li, 1).Value = Format(Val(apR.bsCode), "000/0000/00")
                        End If
                        .Cells(Li, 2).Value = apR.Chart
                        .Cells(Li, 3).Value = apR.Suname
                        ' Shows an eight-digit value with dashes, e.g. 12345678 becomes
                        ' 1234-56-78.
                        .Cells(Li, 4).Value = Format(Val(apR.Symd), "0000-00-00")
                        .Cells(Li, 5).Value = Format(Val(apR.Eymd), "0000-00-00")

                        chkChart = Trim(apR.Chart)
                        Ri = Li
                        CkrEymd = apR.Eymd
                    Else
                        ' Later groups of the same chart can end later, so the first row's end
                        ' date is widened; the comparison is textual, which matches numeric order
                        ' for equal-length digit strings.
                        If CkrEymd < apR.Eymd Then
                            .Cells(Ri, 5).Value = Format(Val(apR.Eymd), "0000-00-00")
                            CkrEymd = apR.Eymd
                        End If
                        ' Continuation rows lose the check box and merge the first six columns
                        ' into one blank cell, so patient data shows once per chart.
                        .Cells(Li, 0).CellType = New FarPoint.Win.Spread.CellType.TextCellType
                        .AddSpanCell(Li, 0, 1, 6)
                    End If

                    If Trim(aplR.Chk) = "1" Then
                        .Cells(Li, 7).Value = True
                    End If
                    If aplR.Dc = "1" Then
                        .Cells(Li, 8).Value = "DC"
                    Else
                        .Cells(Li, 8).Value = ""
                    End If

                    ' Lines whose code type is M get a tinted background across columns 9 to 17.
                    If UCase(aplR.MCodegubun) = "M" Then
                        .Cells(Li, 9, Li, 17).BackColor = Color.FromArgb(255, 224, 192)
                    End If

                    .Cells(Li, 9).Value = aplR.ysCode
                    .Cells(Li, 10).Value = aplR.ysMyung
                    .Cells(Li, 12).Value = aplR.Ilto            '//--일투량
                    .Cells(Li, 13).Value = aplR.Haesu           '//--일/회수
                    .Cells(Li, 14).Value = aplR.Chongto         '//--총투약량
                    .Cells(Li, 15).Value = aplR.Chamgo


                    ' Values longer than eight characters are shown as raw text instead of the
                    ' dashed form.
                    .Cells(Li, 16).Value = Format(Val(ilsuStr), "0000-00-00")
                    If Len(ilsuStr) > 8 Then
                        .Cells(Li, 16).Value = ilsuStr
                    End If

                    .Cells(Li, 17).Value = Format(Val(ilsuEng), "0000-00-00")
                    If Len(ilsuEng) > 8 Then
                        .Cells(Li, 17).Value = ilsuEng
                    End If


                    ' Columns 21 to 24 carry the ap key, line type, usage code and chart back on
                    ' each sheet row.
                    .Cells(Li, 21).Value = apR.Auto
                    .Cells(Li, 22).Value = aplR.Gubun
                    .Cells(Li, 23).Value = aplR.Yongbup

                    .Cells(Li, 24).Value = apR.Chart
                    ' Type 2 lines are purple and bold, type 3 dark green and bold, all others
                    ' black.
                    Select Case aplR.Gubun
                        Case "2"
                            .Cells(Li, 8, Li, 13).ForeColor = Color.Purple
                            .Cells(Li, 8, Li, 13).Font = New Font("돋움", 9, FontStyle.Bold)
                        Case "3"
                            .Cells(Li, 8, Li, 13).ForeColor = Color.FromArgb(0, 64, 0)
                            .Cells(Li, 8, Li, 13).Font = New Font("돋움", 9, FontStyle.Bold)
                        Case Else
                            .Cells(Li, 8, Li, 13).ForeColor = Color.Black
                    End Select

                    Dim tempApl As DataTable
                    ' The baseline is the apl_gubun '1' line with the same ap key and apl_dup as
                    ' this change line.
                    If aplR.Gubun = "2" Or aplR.Gubun = "3" Then
                        SQL = " SELECT * FROM " + _aplTable
                        SQL = SQL + " WHERE apl_apauto = " & apR.Auto & " "
                        SQL = SQL + " AND apl_dup = " & Trim(row("apl_dup") & "") & " "
                        SQL += " AND apl_gubun = '1' "

                        tempApl = modCommon.My_SELECT(myCon, SQL, "test")
                        If tempApl.Rows.Count > 0 Then
                            aplR.oHaesu = Val(Trim(tempApl.Rows(0).Item("apl_haesu") & ""))
                            aplR.oIlto = Val(Trim(tempApl.Rows(0).Item("apl_ilto") & ""))

                            ' Per-dose amount is daily amount divided by times per day; e.g. daily
                            ' 6 over 3 times gives 2.
                            Dim iLto1 As Double

                            If aplR.Haesu = 0 Then
                                iLto1 = aplR.Ilto / 1
                            Else
                                iLto1 = aplR.Ilto / aplR.Haesu
                            End If

                            Dim holdValue As Double
                            If aplR.oHaesu = 0 Then
                                holdValue = aplR.oIlto / 1
                            Else
                                holdValue = aplR.oIlto / aplR.oHaesu
                            End If

                            ' Up is tested first, so it wins when criteria disagree: baseline 4
                            ' once a day (per dose 4) against current 6 over 3 times (per dose 2)
                            ' fails the first test but 4 < 6 gives up.
                            If (holdValue < iLto1) Or
                               (aplR.oIlto <> 0 And aplR.oIlto < aplR.Ilto) Or
                               (aplR.oHaesu <> 0 And aplR.oHaesu < aplR.Haesu) Then
                                With sprList.Sheets(0)
                                    .Cells(Li, 11).Value = "↑"
                                    .Cells(Li, 11).ForeColor = Color.Red
                                    .Cells(Li, 11).Font = New Font("돋움", 9, FontStyle.Bold)
                                End With
                            ElseIf (holdValue > iLto1) Or
                            (aplR.oIlto <> 0 And aplR.oIlto > aplR.Ilto) Or
                            (aplR.oHaesu <> 0 And aplR.oHaesu > aplR.Haesu) Then
                                With sprList.Sheets(0)
                                    .Cells(Li, 11).Value = "↓"
                                    .Cells(Li, 11).ForeColor = Color.Red
                                    .Cells(Li, 11).Font = New Font("돋움", 9, FontStyle.Bold)
                                End With
                            End If
                        End If
                        ' With no baseline line found, column 11 stays empty.
                        tempApl = Nothing
                    End If

                    Li = Li + 1

                    ' Percent of rows done, e.g. Li 5 of Tot 20 gives 25.
                    Bar.Value = Int((Li / Tot) * 100)
                Next

            End With

        Catch ex As Exception
            ' On any failure the progress display is cleared and the message appended to a notice
            ' that the list could not be fully loaded.
            Bar.Value = 0
            lblInfo.Text = ""
            modCommon.Msg("목록을 모두 불러오지 못했습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 1, "")
        End Try

        dt = Nothing
    End Sub


    ''' <summary>
    ''' Returns "1" when the chart has no line whose apl_chk differs from '1', which includes having
    ''' no lines at all; otherwise "0". The chart is escaped with MySqlHelper before being placed in
    ''' the SQL.
    ''' </summary>
    Private Function apChkSeek(Chart As String) As String
        Dim SQL As String

        SQL = " SELECT apl_chk FROM " + _aplTable + " "
        SQL = SQL + " WHERE apl_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart & "") & "' "
        SQL += " AND apl_chk <> '1' "

        If cspModCommon.modCommon.My_SELECT(myCon, SQL, "test").Rows.Count = 0 Then
            apChkSeek = "1"
        Else
            apChkSeek = "0"
        End If
    End Function

    ''' <summary>
    ''' Returns "" if either date is invalid or no monthly table in the range exists. The range is
    ''' split per month: from day 15 of month A to day 10 of month A+2 gives three selects covering
    ''' day 15 to the end of A, all of A+1, and day 1 to day 10 of A+2.
    ''' </summary>
    Friend Shared Function CheopSql(sYmd As String, eYmd As String, Chart As String, InFinished As Boolean) As String
        ' Val reduces the text to a number and the mask adds dashes, so only eight-digit values
        ' forming a real date pass.
        If Not IsDate(Format(Val(sYmd), "0000-00-00")) Or Not IsDate(Format(Val(eYmd), "0000-00-00")) Then
            CheopSql = ""
            Exit Function
        End If

        Dim Unions As String = ""
        Dim sDate As Date = Format(Val(sYmd), "0000-00-00")
        Dim eDate As Date = Format(Val(eYmd), "0000-00-00")

        Dim wDate As Date = sDate
        Dim SQL As String = " SELECT * FROM ("

        Do
            ' sYmd and eYmd are reused as the bounds for the current month; they are passed by
            ' value, so the caller's strings are unchanged.
            If Format(wDate, "yyyyMM") = Format(sDate, "yyyyMM") Then
                sYmd = Format(sDate, "yyyyMMdd")
            Else
                sYmd = Format(wDate, "yyyyMM01")
            End If

            If Format(wDate, "yyyyMM") = Format(eDate, "yyyyMM") Then
                eYmd = Format(eDate, "yyyyMMdd")
            Else
                ' DaysInMonth returns 28 to 31, always two digits, so the result stays eight
                ' characters.
                eYmd = Format(wDate, "yyyyMM") & Date.DaysInMonth(wDate.Year, wDate.Month)
            End If

            Dim TblName As String = "hch" & Format(wDate, "yyyyMM")
            ' Months without an hch table are skipped rather than failing the query.
            If TableExist(myCon, "", WSREC.DBDir, TblName, False) Then
                If Unions <> "" Then Unions = Unions & vbCrLf & " UNION ALL " & vbCrLf
                Unions = Unions & " SELECT * FROM hgd01"
                Unions = Unions & " INNER JOIN " & TblName
                Unions = Unions & " ON gd_auto = ch_gdauto AND ch_dc <> '1' "
                Unions = Unions & " INNER JOIN hcheopdata "
                Unions = Unions & " ON ch_jrauto = cd_jrauto AND ch_jyauto = cd_jyauto AND ch_saup = cd_saup AND ch_ymd = cd_ymd "
                Unions = Unions & " WHERE gd_dc <> '1' "
                Unions = Unions & " AND gd_ymd >= '" & sYmd & "' "
                Unions = Unions & " AND gd_ymd <= '" & eYmd & "' "
                Unions = Unions & " AND gd_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart & "") & "' "

                ' Unless finished records are requested, rows with gd_okchk '2' are excluded.
                If InFinished = False Then
                    Unions = Unions & " AND gd_okchk <> '2' "
                End If
            End If
            ' Adding a month may clamp the day (e.g. 31 to 30), but only the year and month are
            ' compared, so the loop still stops after the end date's month.
            wDate = wDate.AddMonths(1)
        Loop While Format(wDate, "yyyyMM") <= Format(eDate, "yyyyMM")

        If Unions = "" Then
            CheopSql = ""
        Else
            ' The union is wrapped as a derived table named tbl so callers can select from it as
            ' one source.
            SQL = SQL & Unions & " ) AS tbl "
            CheopSql = SQL
        End If
    End Function

    ''' <summary>
    ''' Appends to the caller's list without clearing it; each row is converted by the late-bound
    ''' CheopDataReadFromDR, and records whose Auto is not positive are dropped.
    ''' </summary>
    Private Sub CheopDataSet(ByRef ListCdR As List(Of hCheopDataRecord), Chart As String, sYmd As String, eYmd As String, InFinished As Boolean)
        Dim SQL As String = CheopSql(sYmd, eYmd, Chart, InFinished)
        If SQL <> "" Then
            Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                Dim dll As Object = DllReflection("miteNo.dll", "clsEMRGallevel")
                For Each row As DataRow In dt.Rows

                    Dim cdR As hCheopDataRecord = dll.CheopDataReadFromDR(row)

                    If cdR.Auto > 0 Then
                        ListCdR.Add(cdR)
                    End If

                Next

            End If
        End If
    End Sub


End Class
