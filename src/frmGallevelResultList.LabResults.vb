Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComRecord
Imports cspModComSpread
Partial Public Class frmGallevelResultList
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Fills sheet 0 of spr_GamsaResult with one row per gd03 visit in the date range, each
    ''' followed by one row per prescribed lab item from that visit's month tables. A tJinchal of
    ''' "00" drops the room filter, an empty stationSql drops the ward filter, and an empty Chart
    ''' lists every chart.
    ''' </summary>
    Private Sub labInterface(tJinchal As String, Station As String, Symd As String, Eymd As String, stationSql As String, Chart As String)
        Dim dt As DataTable
        Dim Str As String
        Dim r As Integer

        ' Emptied first, so rows from an earlier search never remain, even when the query finds
        ' nothing.
        spr_GamsaResult.Sheets(0).RowCount = 0

        Str = "SELECT gd_auto, gd_saup, gd_weibgu, gd_chart, gd_suname, gd_sex, gd_nai, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_bscode,gd_chamgo FROM gd03 "
        Str = Str + " WHERE gd_weibgu = '" & SqlText(InOutDivision) & "' "
        Str = Str + " AND gd_ymd >= '" & SqlText(Symd) & "' "
        Str = Str + " AND gd_ymd <= '" & SqlText(Eymd) & "' "
        If Trim(tJinchal) <> "00" Then Str = Str + " AND gd_jinchal = '" & SqlText(tJinchal) & "' "
        ' stationSql is placed inside the IN list as given, so it must already be a
        ' comma-separated list of quoted values, matched against the first three characters of
        ' gd_bscode.
        If Trim(stationSql) <> "" Then Str = Str + " AND LEFT(gd_bscode, 3) IN ( " + stationSql + " ) "
        If Chart <> "" Then Str = Str & String.Format(" AND gd_chart = '{0}'", SqlText(Chart))
        Str = Str + " AND gd_dc <> '1' "
        ' The grouping below depends on this order. Rows come by date and then chart, so a change
        ' in gsYmd or gsChart marks a new group.
        Str = Str + " ORDER BY gd_ymd ASC, gd_bscode ASC, gd_chart ASC, gd_yuhyung ASC, gd_weibgu ASC, gd_jinchal ASC "
        dt = modCommon.My_SELECT(modCommon.myCon, Str, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            Dim gsChart As String
            Dim gsYuhyung As String
            Dim gsBscode As String
            Dim gsJinchal As String
            Dim gsYmd As String
            Dim gsWeibgu As String
            Dim gsTableYm As String
            Dim ChTable As String
            Dim BsTable As String
            ' The gs variables hold the values of the previous visit row. Each cell is written
            ' only when its value differs, so repeats within a group show blank.
            gsChart = "" : gsYuhyung = "" : gsBscode = "" : gsJinchal = "" : gsTableYm = "" : gsYmd = "" : gsWeibgu = ""
            Dim R2 As Integer
            With spr_GamsaResult.Sheets(0)
                ' R2 is the last row written; -1 makes the first increment land on row 0.
                R2 = -1
                ' One row per visit for now; each visit's result rows are added further down,
                ' before they are written.
                .RowCount = dt.Rows.Count
                For Each Row As DataRow In dt.Rows
                    ' Lets the form repaint and handle input during the long loop.
                    System.Windows.Forms.Application.DoEvents()
                    Dim gd As modComRecord.gdRecord = Nothing : gd.Auto = CDbl(Row.Item("gd_auto"))
                    ' Adding "" turns a DBNull field into empty text before CStr and Trim.
                    gd.Ymd = Trim(CStr(Row.Item("gd_ymd") & "")) : gd.bsCode = Trim(CStr(Row.Item("gd_bscode") & ""))
                    gd.Chart = Trim(CStr(Row.Item("gd_chart") & ""))
                    gd.Yuhyung = Trim(CStr(Row.Item("gd_yuhyung") & "")) : gd.Gubun = Trim(CStr(Row.Item("gd_gubun") & ""))
                    gd.sebuGubun = Trim(CStr(Row.Item("gd_sebugubun") & "")) : gd.Suname = Trim(CStr(Row.Item("gd_suname") & ""))
                    gd.Weibgu = Trim(CStr(Row.Item("gd_weibgu") & "")) : gd.Sex = Trim(CStr(Row.Item("gd_sex") & ""))
                    gd.Nai = Trim(CStr(Row.Item("gd_nai") & "")) : gd.Chamgo = Trim(CStr(Row.Item("gd_chamgo") & ""))
                    gd.Jinchal = Trim(CStr(Row.Item("gd_jinchal") & ""))
                    ' The month tables are named from the visit's yyyyMM, e.g. gd_ymd "20240315"
                    ' gives ch202403 and la202403.
                    ChTable = "ch" & Mid(gd.Ymd, 1, 6) : BsTable = "la" & Mid(gd.Ymd, 1, 6)
                    ' Rows arrive sorted by date, so each month appears in one run and TableCreate
                    ' is called once per month for both tables.
                    If gsTableYm <> Strings.Left(gd.Ymd, 6) Then
                        Call modCommon.TableCreate(modCommon.myCon, "support", WSREC.DBDir, ChTable)
                        Call modCommon.TableCreate(modCommon.myCon, "support", WSREC.DBDir, BsTable)
                        gsTableYm = Strings.Left(gd.Ymd, 6)
                    End If
                    R2 = R2 + 1
                    ' On a new date, a blue line is drawn under the previous row across all
                    ' columns, and the other trackers are cleared so every field is written again
                    ' on the day's first row.
                    If gsYmd <> gd.Ymd Then
                        If R2 > 0 Then
                            Call modComSpread.BorderSet(spr_GamsaResult.Sheets(0), R2 - 1, 0, R2 - 1, .ColumnCount - 1, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, Color.Blue), False, False, False, True)
                        End If
                        ' E.g. "20240315" is shown as "2024-03-15".
                        .Cells(R2, .Columns("처방일자").Index).Value = Format(myVal(gd.Ymd), "0000-00-00")
                        gsYmd = gd.Ymd : gsYuhyung = "" : gsChart = "" : gsWeibgu = "" : gsBscode = "" : gsJinchal = ""
                    End If
                    If gsChart <> gd.Chart Then
                        ' The black line runs from the 병동 column to the last column. It is drawn
                        ' only between two charts on the same date, because gsChart is blank right
                        ' after a date change.
                        If R2 > 0 And gsChart <> "" Then Call modComSpread.BorderSet(spr_GamsaResult.Sheets(0), R2 - 1, .Columns("병동").Index, R2 - 1, .ColumnCount - 1, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, Color.Black), False, False, False, True)
                        .Cells(R2, .Columns("차트번호").Index).Value = gd.Chart : .Cells(R2, .Columns("수진자").Index).Value = gd.Suname
                        .Cells(R2, .Columns("나이").Index).Value = gd.Nai
                        gsChart = gd.Chart : gsWeibgu = "" : gsYuhyung = "" : gsBscode = "" : gsJinchal = ""
                    End If
                    If gsYuhyung <> gd.Yuhyung Then
                        .Cells(R2, .Columns("유형").Index).Value = YuhyungSeek(gd.Yuhyung)
                        gsYuhyung = gd.Yuhyung
                    End If

                    If gsBscode <> gd.bsCode Then
                        .Cells(R2, .Columns("병동").Index).Value = modCommon.Bstrim(gd.bsCode, 1)
                        gsBscode = gd.bsCode
                    End If

                    If gsWeibgu <> gd.Weibgu Then
                        ' "1" shows 입원; any other value, including empty, shows 외래.
                        .Cells(R2, .Columns("외입").Index).Value = If(gd.Weibgu = "1", "입원", "외래")
                        gsWeibgu = gd.Weibgu
                    End If

                    If gsJinchal <> gd.Jinchal Then
                        .Cells(R2, .Columns("진료실").Index).Value = modCommon.jinchalMyungSeek(gd.Jinchal, gd.Ymd, "")
                        gsJinchal = gd.Jinchal
                    End If
                    ' The visit row carries the visit note under the label 참고사항.
                    .Cells(R2, .Columns("검사명칭").Index).Text = "참고사항"
                    ' If the result cell already holds text, the note goes on a new line after the
                    ' value of column 6.
                    If Trim(CStr(.Cells(R2, .Columns("결과치").Index).Value)) = "" Then
                        .Cells(R2, .Columns("결과치").Index).Value = gd.Chamgo
                    Else
                        .Cells(R2, .Columns("결과치").Index).Value = .Cells(R2, 6).Value & vbCrLf & gd.Chamgo
                    End If


                    ' Height is 110% of the preferred height, capped at 150. For example, 100
                    ' gives 110, and 200 gives 220, which is cut to 150.
                    r = CInt(.Rows(R2).GetPreferredHeight * 1.1)
                    .Rows(R2).Height = IIf(r > 150, 150, r)

                    '=======================================================================================================================================================================================================
                    '-- 처방속성디비에서 정보를 수집해서 정리한다... 
                    Str = " SELECT * FROM " & ChTable & " LEFT JOIN " & BsTable & " ON ch_gdauto = la_gdauto AND ch_auto = la_chauto "
                    ' The LEFT JOIN keeps prescription rows that have no result row. Their la
                    ' fields come back as DBNull and read as empty or 0.
                    Str = Str + " WHERE ch_gdauto = " & CStr(gd.Auto) & " "
                    Str = Str + " AND ch_chart = '" & SqlText(gd.Chart) & "' "
                    Str = Str + " AND ch_ymd = '" & SqlText(gd.Ymd) & "' "
                    Str = Str + " AND ch_gubun = '" & SqlText(gd.Gubun) & "' "
                    Str = Str + " AND ch_sebugubun = '" & SqlText(gd.sebuGubun) & "' "
                    ' Only rows whose code kind is J or M are listed.
                    Str = Str + " AND ( ch_mcodegubun = 'J' or ch_mcodegubun = 'M' ) " '20180606 Mecode'M'추가
                    Str = Str + " AND ch_dc <> '1' "
                    Str = Str + " ORDER BY ch_yuhyung ASC, ch_jinchal ASC, ch_gubun ASC, ch_dup1 ASC, la_dup ASC "
                    Dim chLaTable As DataTable = modCommon.My_SELECT(modCommon.myCon, Str, WSREC.DBDir)
                    ' Code and name are written only when ysCode differs from the previous result
                    ' row of this visit; it is reset for each visit.
                    Dim gsSubcode As String = ""
                    If chLaTable.Rows.Count > 0 Then
                        ' Rows are added before the loop, so R2 never runs past RowCount. E.g. 2
                        ' visits start at 2 rows, and a first visit with 3 results makes 5.
                        .RowCount += chLaTable.Rows.Count
                        For Each chLaRow As DataRow In chLaTable.Rows
                            System.Windows.Forms.Application.DoEvents()
                            Dim ch As New modComRecord.chRecord : Dim la As New modEMRLab.LaRec
                            ch.Auto = CDbl(chLaRow.Item("ch_auto")) : ch.Chk = Trim(CStr(chLaRow.Item("ch_chk") & ""))
                            ch.ysCode = Trim(CStr(chLaRow.Item("ch_yscode") & "")) : ch.Myung = Trim(CStr(chLaRow.Item("ch_myung") & ""))
                            ch.mCodeGubun = Trim(CStr(chLaRow.Item("ch_mcodegubun") & ""))
                            la.Auto = Val(chLaRow.Item("la_auto") & "") : la.Chk = Trim(CStr(chLaRow.Item("la_chk") & ""))
                            la.subCode = Trim(CStr(chLaRow.Item("la_subcode") & "")) : la.subMyung = Trim(CStr(chLaRow.Item("la_submyung") & ""))
                            la.Values = Trim(CStr(chLaRow.Item("la_values") & "")) : la.Danwi = Trim(CStr(chLaRow.Item("la_danwi") & ""))
                            la.Jungsang = Trim(CStr(chLaRow.Item("la_jungsang") & "")) : la.SampleType = Trim(CStr(chLaRow.Item("la_sampletype") & ""))
                            la.abNormal = Trim(CStr(chLaRow.Item("la_abnormal") & "")) : la.opDate = Trim(CStr(chLaRow.Item("la_opdate") & ""))
                            la.Finishymd = Trim(CStr(chLaRow.Item("la_finishymd") & "")) : la.USERNAME = Trim(CStr(chLaRow.Item("la_username") & ""))
                            la.Etc2 = Trim(CStr(chLaRow.Item("la_etc2") & "")) : la.Tester = Trim(CStr(chLaRow.Item("la_etc3") & ""))
                            la.normalRange = Trim(CStr(chLaRow.Item("la_etc5") & "")) : la.equipNO = CInt(Val(chLaRow.Item("la_equipno") & ""))
                            la.Etc9 = Trim(CStr(chLaRow.Item("la_etc9") & ""))

                            Dim labRoundNo As String = ""
                            Dim isChk = la.Chk
                            ' The C column is ticked only when both the prescription and the
                            ' result carry "1".
                            If ch.Chk <> "1" Then isChk = "0"
                            ' The abnormal flag is worked out again only for finished results
                            ' whose value is numeric; otherwise the stored la_abnormal is kept.
                            If la.Chk = "1" And NumericCheck(la.Values) Then
                                Dim normalValue As LaRec
                                normalValue = normalRangeCheck(ch.ysCode, la.subCode, la.normalRange)
                                ' Val takes the age's leading digits, so an age without digits is
                                ' sent as "0". labRoundNo starts empty and is the value that
                                ' GetLabResultColor and GetLabResult receive below.
                                la.abNormal = abNormalCheck(CStr(Val(gd.Nai)), gd.Sex, la.Values, normalValue.maleHigh, normalValue.maleLow, normalValue.femaleHigh, normalValue.femaleLow, normalValue.childHigh, normalValue.childLow, labRoundNo)
                            End If
                            R2 = R2 + 1
                            If gsSubcode <> ch.ysCode Then
                                .Cells(R2, .Columns("코드").Index).Value = ch.ysCode : .Cells(R2, .Columns("명칭").Index).Value = ch.Myung : gsSubcode = ch.ysCode
                            End If
                            If Trim(isChk) = "1" Then .Cells(R2, .Columns("C").Index).Value = True

                            ' A result value is shown only when the prescription is marked "1". An
                            ' abnormal value is then replaced with its coloured form.
                            If Trim(ch.Chk) = "1" Then
                                .Cells(R2, .Columns("결과치").Index).Value = la.Values
                                If Trim(la.abNormal) = "1" Then
                                    .Cells(R2, .Columns("결과치").Index).ForeColor = modEMRLab.GetLabResultColor(labRoundNo)
                                    .Cells(R2, .Columns("결과치").Index).Value = modEMRLab.GetLabResult(labRoundNo, la.Values)
                                End If
                            Else
                                .Cells(R2, .Columns("결과치").Index).Value = ""
                            End If
                            .Cells(R2, .Columns("검사명칭").Index).Value = la.subMyung
                            .Cells(R2, .Columns("단위").Index).Value = la.Danwi
                            .Cells(R2, .Columns("정상범위").Index).Value = la.Jungsang

                            ' The test date is the first 8 characters of la_opdate, or
                            ' la_finishymd when that is blank. It is written only if it forms a
                            ' real date; an empty value formats as "0000-00-00", which IsDate
                            ' rejects.
                            Dim gsFinishymd As String = Strings.Left(la.opDate, 8)
                            If Trim(gsFinishymd) = "" Then gsFinishymd = la.Finishymd
                            If IsDate(Format(Val(gsFinishymd), "0000-00-00")) Then .Cells(R2, .Columns("검사일자").Index).Value = Format(Val(gsFinishymd), "0000-00-00")
                            ' Runs one labbase query per result row.
                            .Cells(R2, .Columns("검체").Index).Value = LabBaseNameSeek("B", la.SampleType) '20141226
                            .Cells(R2, .Columns("검사코드").Index).Value = la.subCode
                            If Trim(la.Etc2) = "1" Then .Cells(R2, .Columns("위탁").Index).Value = "위탁"
                            .Cells(R2, .Columns("USER").Index).Value = la.USERNAME : .Cells(R2, .Columns("검사담당").Index).Value = la.Tester
                            ' These cells keep the keys of each row (equipment number, visit auto,
                            ' result auto and result check) next to the display values.
                            .Cells(R2, .Columns("equipno").Index).Value = la.equipNO : .Cells(R2, .Columns("gdauto").Index).Value = gd.Auto : .Cells(R2, .Columns("laauto").Index).Value = la.Auto : .Cells(R2, .Columns("lachk").Index).Value = la.Chk

                            ' Rows of code kind M are shaded from 코드 through 검사명칭, whether the
                            ' kind is in upper or lower case.
                            If UCase(ch.mCodeGubun) = "M" Then .Cells(R2, .Columns("코드").Index, R2, .Columns("검사명칭").Index).BackColor = Color.FromArgb(255, 224, 192)

                            r = CInt(.Rows(R2).GetPreferredHeight * 1.1)
                            .Rows(R2).Height = IIf(r > 150, 150, r)
                        Next
                    End If
                    chLaTable = Nothing
                Next
            End With
        End If
        dt = Nothing
    End Sub
    ''' <summary>
    ''' Returns lb_myung for the given index and code, or "" when no row matches; if several match,
    ''' the first row is used.
    ''' </summary>
    Private Function LabBaseNameSeek(Inx As String, Code As String) As String
        Dim sTable As DataTable = New DataTable
        Dim Str As String = ""
        Str += vbLf & "SELECT lb_myung FROM labbase "
        Str = Str & vbLf & "WHERE lb_index = '" & SqlText(Inx) & "' "
        Str = Str & vbLf & "  AND lb_code = '" & SqlText(Code) & "' "
        sTable = My_SELECT(myCon, Str, WSREC.DBDir)
        If sTable.Rows.Count = 0 Then
            LabBaseNameSeek = ""
        Else
            LabBaseNameSeek = Trim(CStr(sTable.Rows(0).Item("lb_myung") & ""))
        End If
        sTable = Nothing
    End Function
    ''' <summary>
    ''' Doubles each backslash and each single quote, e.g. O'Ne\l becomes O''Ne\\l, so the value can
    ''' sit inside a quoted SQL string.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
End Class
