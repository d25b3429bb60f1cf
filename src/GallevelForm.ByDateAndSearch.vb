' Fills sheets of the sprList spreadsheet from SQL queries on the table named by TblName, and
' checks the search conditions entered on the form. A click on cmdSearch checks select permission
' when WSREC.PassYn is set, then calls JojeAdd or DataAdd. DataAdd has JogunSearch read the
' controls into a JogunRecord, which also empties TblName unless ChkEvent is set, then runs the
' counting routines and onDataDisplay. DataDisplayDay lays out a per-day grid on sheet 2, and
' SumDisplay appends per-drug totals to sheet 4; both style their total rows with SumColor. String
' values pasted into SQL go through SqlValue, which escapes backslashes and single quotes.
Option Explicit On
Imports cspModCommon.modCommon

Partial Public Class GallevelForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit inside a quoted SQL
    ''' literal; for example a'b\c becomes a''b\\c.
    ''' </summary>
    Private Function SqlValue(ByVal Value As String) As String
        Return Replace(Replace(Value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Builds one sheet row per rech_etc1 group, putting day N of rech_ymd in column N+1 (columns 2
    ''' to 32) and the row total in column 33. When joR.Jincheck is set, each room gets a black
    ''' header row and a subtotal row.
    ''' </summary>
    Private Sub DataDisplayDay(ByVal joR As JogunRecord)
        Dim rechR As rechRecord = Nothing
        Dim dt As DataTable = Nothing
        Dim sql As String, jj As Integer, SS As Integer, rr As Integer, kk As Integer
        Dim HapFg() As Double
        ' GapHapFg holds per-day totals for the current room and GhapFg holds them for all rows;
        ' index 31 of each keeps the overall sum, which lands in column 33 of the subtotal and
        ' grand total rows.
        Dim GapHapFg(31) As Double
        Dim GhapFg(31) As Double
        ' Day quantities of the current drug row, so each day cell adds up every month on that day.
        Dim DayFg(30) As Double
        Dim i As Integer, j As Integer
        ' OldJinchal starts empty so the first room writes no subtotal, and OldEtc1 starts at "^"
        ' so the first drug opens a new row.
        Dim OldJinchal As String = "", OldEtc1 As String = "^"

        ' Clears old rows first, so an empty result leaves sheet 2 blank.
        sprList.Sheets(2).RowCount = 0
        With sprList.Sheets(2)
            Try
                ' somo is the sum of rech_ilto times rech_chongto. Grouping includes rech_ymd, so
                ' each drug (and room) gets one result row per date, and rows with rech_dc = '1'
                ' are left out.
                sql = " SELECT rech_etc1, rech_ymd, rech_jinchal, rech_yscode, rech_myung, SUM(rech_ilto * rech_chongto) AS somo, rech_dc FROM " & TblName
                sql = sql & " WHERE rech_saup = '" & SqlValue(joR.Saup) & "' "
                ' Any Weibgu other than "1" or "2" adds no ward-type filter, so both types are
                ' counted.
                If joR.Weibgu = "1" Or joR.Weibgu = "2" Then sql = sql & " AND rech_weibgu = '" & joR.Weibgu & "' "
                sql = sql & " AND rech_dc <> '1' "
                ' Ordering by rech_jinchal first keeps each room's rows together, and the loop
                ' relies on that when it compares each row with the previous one.
                If joR.Jincheck Then
                    sql = sql & " GROUP BY rech_jinchal, rech_etc1 ASC, rech_ymd ASC "
                    sql = sql & " ORDER BY rech_jinchal, rech_etc1 ASC, rech_ymd ASC "
                Else
                    sql = sql & " GROUP BY rech_etc1 ASC, rech_ymd ASC "
                    sql = sql & " ORDER BY rech_etc1 ASC, rech_ymd ASC "
                End If
                dt = My_SELECT(myCon, sql, "test")
                If dt.Rows.Count = 0 Then
                    dt = Nothing
                    Exit Sub
                End If
                ' HapFg is indexed by sheet row and grows with ReDim Preserve each time a drug row
                ' is opened.
                ReDim HapFg(0)
                Bar.Visible = True
                Bar.Value = 0
                ' SS starts at -1 so the first row added is row 0; rr and kk drive the progress
                ' bar percentage.
                rr = dt.Rows.Count : kk = 0 : SS = -1
                For Each row As DataRow In dt.Rows
                    ' When DoEvents(50) returns False, the sub returns at once, so the rows drawn
                    ' so far stay, no totals are written and Bar is not hidden.
                    If DoEvents(50) = False Then
                        CancelEvent()
                        dt = Nothing
                        Exit Sub
                    End If

                    rechR.Etc1 = Trim(row("rech_etc1") & "")
                    rechR.Ymd = Trim(row("rech_ymd") & "")
                    rechR.Jinchal = Trim(row("rech_jinchal") & "")
                    rechR.YsCode = Trim(row("rech_yscode") & "")
                    rechR.Myung = Trim(row("rech_myung") & "")
                    rechR.Somo = row("somo")
                    rechR.DC = Trim(row("rech_dc") & "")

                    ' Rows rejected by HyangCheck are still counted for the progress bar.
                    If HyangCheck(rechR.YsCode, "") = False Then GoTo NextRow

                    If joR.Jincheck = True Then
                        ' On a room change, the previous room's subtotal is written and GapHapFg
                        ' is zeroed; then a black header spanning every column is added. OldEtc1
                        ' is reset so the new room's first drug always gets its own row, even when
                        ' it matches the last drug of the previous room.
                        If Trim(OldJinchal) <> Trim(rechR.Jinchal) Then
                            If Trim(OldJinchal) <> "" Then
                                SS = SS + 1
                                .RowCount = SS + 1
                                .Cells(SS, 1).Value = "진료실별합계"
                                For j = 0 To 31
                                    .Cells(SS, j + 2).Value = Format(GapHapFg(j), "#,##0.0###")
                                    GapHapFg(j) = 0
                                Next j
                                .Cells(SS, 1, SS, .ColumnCount - 1).BackColor = Color.FromArgb(192, 255, 192)
                            End If
                            SS = SS + 1 : .RowCount = SS + 1
                            .Cells(SS, 0).Value = JinchalMyungSeek(rechR.Jinchal, rechR.Ymd)
                            .Cells(SS, 0, SS, .ColumnCount - 1).BackColor = Color.Black
                            .Cells(SS, 0, SS, .ColumnCount - 1).ForeColor = Color.White
                            .AddSpanCell(SS, 0, 1, .ColumnCount)

                            OldJinchal = Trim(rechR.Jinchal) : OldEtc1 = ""
                        End If
                    End If
                    ' A new drug row also zeroes DayFg, so day cells never carry amounts from the
                    ' previous drug.
                    If Trim(OldEtc1) <> Trim(rechR.Etc1) Then
                        SS = SS + 1 : .RowCount = SS + 1
                        .Cells(SS, 1).Value = rechR.Myung
                        ReDim Preserve HapFg(SS)
                        ReDim DayFg(30)
                        OldEtc1 = Trim(rechR.Etc1)
                    End If
                    ' Characters 7 and 8 of the yyyyMMdd rech_ymd are the day. Day 15 gives jj 14,
                    ' so the amount goes to column 16, and GapHapFg(14) and GhapFg(14) hold it for
                    ' the summary rows.
                    jj = Mid(rechR.Ymd, 7, 2) - 1
                    HapFg(SS) += rechR.Somo
                    GapHapFg(jj) += rechR.Somo : GhapFg(jj) += rechR.Somo
                    GapHapFg(31) += rechR.Somo : GhapFg(31) += rechR.Somo
                    DayFg(jj) += rechR.Somo
                    .Cells(SS, jj + 2).Value = Format(DayFg(jj), "#,##0.0###")
NextRow:
                    kk = kk + 1
                    Bar.Value = Int((kk / rr) * 100)
                Next row
                dt = Nothing

                ' Writes row totals for every row up to the last filled one; header rows keep
                ' HapFg at 0, so they stay blank in column 33.
                For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    If HapFg(i) > 0 Then
                        .Cells(i, 33).Value = Format(HapFg(i), "#,##0.0###")
                    End If
                Next
                ' The loop writes a subtotal only when the room changes, so the last room's
                ' subtotal is added here.
                If joR.Jincheck = True Then
                    SS = SS + 1
                    .RowCount = SS + 1
                    .Cells(SS, 1).Value = "진료실별합계"
                    For j = 0 To 31
                        .Cells(SS, j + 2).Value = Format(GapHapFg(j), "#,##0.0###")
                        GapHapFg(j) = 0
                    Next j
                    .Cells(SS, 1, SS, .ColumnCount - 1).BackColor = Color.FromArgb(192, 255, 192)
                End If
                ' The grand total row takes columns 2 to 33 from GhapFg; only this row gets the
                ' SumColor style, while room subtotals stay light green.
                SS = SS + 1
                .RowCount = SS + 1
                .Cells(SS, 1).Value = "총합계"
                For jj = 0 To 31
                    .Cells(SS, jj + 2).Value = Format(GhapFg(jj), "#,##0.0###")
                Next
                SumColor(sprList.Sheets(2), SS)
            Catch ex As Exception
                dt = Nothing
                ErrLog2(ex.ToString, True)
            End Try

        End With
        Bar.Visible = False
    End Sub
    ''' <summary>
    ''' Looks up the name and jumin for a chart number in wj, passing wj_enctype to DecryptValue.
    ''' Both outputs are blanked when no row matches; on an exception they keep whatever the caller
    ''' passed in.
    ''' </summary>
    Private Sub InjukSearch(ByVal Chart As String, ByRef SuName As String, ByRef Jumin As String)
        Dim sql As String
        Dim dt As DataTable = Nothing

        Try
            sql = " SELECT wj_suname, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype FROM wj "
            sql = sql & " WHERE wj_chart = '" & SqlValue(Chart) & "' "
            dt = My_SELECT(myCon, sql, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                SuName = ""
                Jumin = ""
            Else
                SuName = Trim(dt.Rows(0)("wj_suname") & "")
                Jumin = DecryptValue(Trim(dt.Rows(0)("wj_jumin") & ""), Trim(dt.Rows(0)("wj_enctype") & ""))
            End If
            dt = Nothing
        Catch ex As Exception
            dt = Nothing
            ErrLog2(ex.ToString, True)
        End Try
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        ' The permission check applies only when WSREC.PassYn is True; otherwise any user may
        ' search.
        If WSREC.PassYn = True Then
            If CurrentUser.aSelect <> "1" Then
                Msg("해당 사용자(" & CurrentUser.ID & ")는 ` 조회 권한이 없습니다." & vbCr & "관리자에게 문의하십시오.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If
        If chkJoje.Checked = True Then
            JojeAdd()
        Else
            DataAdd()
        End If
    End Sub
    ''' <summary>
    ''' Appends rows to sheet 4 below its last filled row. With Gubun "1", it writes the drug code
    ''' and name once, then one row per rech_dc value with its quantity and a DC mark. With Gubun
    ''' "2", it only sorts quantities into totals and writes a single three-line summary row.
    ''' </summary>
    Private Sub SumDisplay(ByVal Gubun As String, ByVal Saup As String, ByVal Weibgu As String, ByVal Yscode As String, ByVal Dc As String)
        Dim rechR As rechRecord = Nothing
        Dim sql As String
        Dim dt As DataTable = Nothing
        Dim rr As Integer
        Dim TotHapFg As Double = 0, TotHapFg1 As Double = 0, TotHapFg2 As Double = 0, TotHapFg3 As Double = 0, TotHapFg4 As Double = 0, TotHapFg5 As Double = 0

        Try
            sql = " SELECT rech_ymd,  rech_etc1, rech_yscode, rech_myung, rech_dc, SUM(rech_ilto * rech_chongto) AS somo " & _
                  ",rech_etc3 ,rech_etc4 " & _
                  " FROM  " & TblName
            sql = sql & " WHERE rech_saup = '" & SqlValue(Saup) & "' "
            sql = sql & " AND rech_etc1 = '" & SqlValue(Yscode) & "' "
            sql = sql & " AND rech_etc4 <> '1' "
            sql = sql & " AND rech_etc3 <>'1' "
            ' For Gubun "2", grouping also splits by rech_etc4 and rech_etc3, which the bucket
            ' logic below needs. Rows where either of these is '1' were already excluded.
            sql = sql & " GROUP BY  rech_etc1,  rech_dc "
            If Gubun = "2" Then
                sql = sql & " ,rech_etc4  ,rech_etc3 "
            End If
            sql = sql & " ORDER BY  rech_etc1 ASC, rech_dc "
            If Gubun = "2" Then
                sql = sql & " ,rech_etc4 "
            End If

            dt = My_SELECT(myCon, sql, "test")
            If dt.Rows.Count > 0 Then
                With sprList.Sheets(4)
                    ' GetLastNonEmptyRow returns -1 on an empty sheet, so rr becomes 0 there.
                    rr = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    .RowCount = rr + 1
                    If Gubun = "1" Then
                        .Cells(rr, 6).Value = Trim(dt.Rows(0)("rech_etc1") & "")
                        .Cells(rr, 7).Value = Trim(dt.Rows(0)("rech_myung") & "")
                    End If
                    For Each row As DataRow In dt.Rows
                        rechR.Ymd = Trim(row("rech_ymd") & "")
                        rechR.Etc1 = Trim(row("rech_etc1") & "")
                        rechR.YsCode = Trim(row("rech_yscode") & "")
                        rechR.Myung = Trim(row("rech_myung") & "")
                        rechR.DC = Trim(row("rech_dc") & "")
                        rechR.Somo = row("somo")

                        If Gubun = "1" Then
                            .Cells(rr, 5).Value = ""
                            If rechR.DC = "1" Then .Cells(rr, 5).Value = "DC"
                            .Cells(rr, 8).Value = Format(rechR.Somo, "#,##0.0###")
                            ' After styling the row, rr moves to the next free row so the next
                            ' rech_dc value does not overwrite it.
                            SumColor(sprList.Sheets(4), rr) : rr = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1 : .RowCount = rr + 1
                        Else
                            rechR.Etc3 = Trim(row("rech_etc3") & "")
                            rechR.Etc4 = Trim(row("rech_etc4") & "")
                            ' Buckets for DC rows: etc4 other than "0" with etc3 2 or 4 goes to
                            ' TotHapFg, and 3 or 5 goes to TotHapFg2; etc4 "0" goes to TotHapFg4.
                            ' Non-DC rows always add to TotHapFg3, and when etc4 is not "0", etc3
                            ' 2 also adds to TotHapFg1 and 3 to TotHapFg5.
                            If rechR.DC = "1" Then
                                If rechR.Etc4 <> "0" Then
                                    Select Case rechR.Etc3
                                        Case "2", "4" : TotHapFg += rechR.Somo
                                        Case "3", "5" : TotHapFg2 += rechR.Somo
                                    End Select
                                Else
                                    TotHapFg4 += rechR.Somo
                                End If
                            Else
                                If rechR.Etc4 <> "0" Then
                                    Select Case rechR.Etc3
                                        Case "2" : TotHapFg1 += rechR.Somo
                                        Case "3" : TotHapFg5 += rechR.Somo
                                    End Select
                                End If
                                TotHapFg3 += rechR.Somo
                            End If
                        End If
                    Next row
                    dt = Nothing
                End With
            End If

            With sprList.Sheets(4)
                If Gubun = "2" Then
                    Dim TT As New FarPoint.Win.Spread.CellType.TextCellType
                    TT.WordWrap = True : TT.Multiline = True

                    rr = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    .RowCount = rr + 1
                    .Cells(rr, 7).CellType = TT
                    .SetRowHeight(rr, 55)
                    ' First line is TotHapFg3 minus (TotHapFg + TotHapFg1); for example 10 - (2 +
                    ' 1) = 7. Second line shows 3 and TotHapFg2 + TotHapFg5, and third shows
                    ' TotHapFg4. This row is written even when the query returned nothing, with
                    ' every figure 0.
                    .Cells(rr, 7).Value = "※ 총조제건=" & Format(TotHapFg3 - (TotHapFg + TotHapFg1), "#,##0.0###") & vbCrLf & _
                                          "※ 반품/폐기건=" & Format(TotHapFg + TotHapFg1, "#,##0.0###") & " / " & _
                                                             Format(TotHapFg2 + TotHapFg5, "#,##0.0###") & Space(5) & vbCrLf & _
                                          "※ D/C처리대기건=" & Format(TotHapFg4, "#,##0.0###")

                    SumColor(sprList.Sheets(4), rr)
                End If
            End With
        Catch ex As Exception
            dt = Nothing
            ErrLog2(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Paints every column of one row white on dark blue with a matching border.
    ''' </summary>
    Private Sub SumColor(ByVal SprSheet As FarPoint.Win.Spread.SheetView, ByVal Row As Integer)
        With SprSheet
            .Cells(Row, 0, Row, .ColumnCount - 1).ForeColor = Color.White
            .Cells(Row, 0, Row, .ColumnCount - 1).BackColor = Color.FromArgb(34, 35, 79)
            .Cells(Row, 0, Row, .ColumnCount - 1).Border = New FarPoint.Win.LineBorder(Color.FromArgb(34, 35, 79), 1)
        End With
    End Sub
    ''' <summary>
    ''' Does nothing when JogunSearch rejects the input. Otherwise, controls are disabled while
    ''' counting runs and re-enabled after display.
    ''' </summary>
    Private Sub DataAdd()

        Dim joR As JogunRecord = Nothing

        If JogunSearch(joR) = True Then
            Call EnabledSetting(False, 0)
            ' With UseYangBang on and Gubun "01", counting runs for "01" and then again for "02",
            ' so joR reaches onDataDisplay with Gubun "02".
            If UseYangBang = True And joR.Gubun = "01" Then
                Call YakGukGallevelCount(joR)
                If Trim(joR.Gubun) = "01" Then
                    joR.Gubun = "02"
                    Call YakGukGallevelCount(joR)
                End If
            Else
                Call GallevelCountAll(joR)
            End If
            Call onDataDisplay(joR)
            Call EnabledSetting(True, 0)
        End If
    End Sub
    ''' <summary>
    ''' Fills joR from the form's controls and returns False at the first invalid field, moving
    ''' focus to it. Passing ChkEvent True silences the messages and skips the table delete, but
    ''' focus still moves.
    ''' </summary>
    Private Function JogunSearch(ByRef joR As JogunRecord, Optional ChkEvent As Boolean = False) As Boolean
        Dim dRes As Boolean = True
        Dim sql As String

        Dim MsgSend = Sub(MsgText As String)
                          If ChkEvent = False Then Msg(MsgText, MessageBoxButtons.OK, 1, "")
                      End Sub

        ' Each code is the first characters of its combo text, so combo items are expected to
        ' start with their code.
        joR.Gubun = Strings.Left(cmbGubun.Text, 2)
        If Trim(joR.Gubun) = "" Then
            MsgSend("지원실구분을 선택하세요.!!") : cmbGubun.Focus() : dRes = False : Return dRes
        End If
        joR.Saup = Strings.Left(cmbSaup.Text, 2)
        If Trim(joR.Saup) = "" Then
            MsgSend("사업자를 선택하세요.!!") : cmbSaup.Focus() : dRes = False : Return dRes
        End If
        joR.Symd = Format(StartDatePicker.Value, "yyyyMMdd")
        ' The yyyyMMdd string is re-formatted as 0000-00-00 so IsDate can reject impossible dates.
        If IsDate(Format(Val(joR.Symd), "0000-00-00")) = False Then
            MsgSend(" 시작일자 입력이 잘 못되었습니다.!!") : StartDatePicker.Focus() : dRes = False : Return dRes
        End If
        joR.Eymd = Format(EndDatePicker.Value, "yyyyMMdd")
        If IsDate(Format(Val(joR.Eymd), "0000-00-00")) = False Then
            MsgSend(" 종료일자 입력이 잘 못되었습니다.!!") : EndDatePicker.Focus() : dRes = False : Return dRes
        End If
        ' A string comparison is enough here because both dates are eight-digit yyyyMMdd.
        If Trim(joR.Symd) > Trim(joR.Eymd) Then
            MsgSend(" 시작일자가 종료일자보다 큽니다.!!") : EndDatePicker.Focus() : dRes = False : Return dRes
        End If
        ' Val of the first character makes a non-numeric selection 0, which DataDisplayDay treats
        ' as no ward-type filter.
        joR.Weibgu = Val(Strings.Left(WardTypeCombo.Text, 1))
        ' Non-numeric ward prefixes fall back to 000 and 999, and a start of 000 always widens the
        ' end to 999.
        joR.SBs = Strings.Left(StartWardCombo.Text, 3) : If IsNumeric(joR.SBs) = False Then joR.SBs = "000"
        joR.EBs = Strings.Left(EndWardCombo.Text, 3) : If IsNumeric(joR.EBs) = False Then joR.EBs = "999"
        If Trim(joR.SBs) = "000" Then joR.EBs = "999"
        If Trim(joR.SBs) > Trim(joR.EBs) Then
            MsgSend("시작병실이 종료별실보다 큽니다.!!") : EndWardCombo.Focus() : dRes = False : Return dRes
        End If

        joR.Orderdays = False
        If chkOrderDay.Checked Then joR.Orderdays = True

        ' Only one of sheets 2, 3, 0 or 1 is chosen, in that order of priority; chkJoje
        ' additionally calls SprVisible(4).
        If optGan1.Checked Then
            Call SprVisible(2)
        ElseIf optGan2.Checked Then
            Call SprVisible(3)
        ElseIf chkList.Checked Then
            Call SprVisible(0)
        Else
            Call SprVisible(1)
        End If
        If chkJoje.Checked Then Call SprVisible(4)

        joR.Jinchal = Strings.Left(cmbJinchal.Text, 2)
        joR.Prn = Strings.Left(cmbPRN.Text, 1)
        ' Prn outside 1 and 2 becomes "0". Jogun is compared as a string, so anything not from "0"
        ' to "4", including empty, becomes "0".
        If Trim(joR.Prn) <> "1" And Trim(joR.Prn) <> "2" Then joR.Prn = "0"
        joR.Jogun = Strings.Left(cmbJogun.Text, 1)
        If Trim(joR.Jogun) < "0" Or Trim(joR.Jogun) > "4" Then joR.Jogun = "0"

        If optProcess0.Checked Then
            joR.Process = "0"
        ElseIf optProcess1.Checked Then
            joR.Process = "1"
        Else
            joR.Process = "2"
        End If
        joR.Jincheck = chkJinchal.Checked

        ' Every row of TblName is deleted before a normal search, so results from an earlier
        ' search do not carry over.
        If ChkEvent = False Then
            sql = " DELETE FROM " & TblName
            My_EXECUTE(myCon, sql, "test")
        End If

        ' dRes is only set False on the early returns, so reaching here always returns True.
        Return dRes
    End Function
    ''' <summary>
    ''' Returns jk_ycode from the newest jk row dated on or before Ymd for the drug code, using
    ''' ys/jk or hys/hjk depending on UseYangBang. hCode is the first two characters of ys_hmcode
    ''' and mCode the next two, so "ABCD" gives AB and CD. With no match, every output is blank; on
    ''' an exception only the return value is blanked.
    ''' </summary>
    Private Function yCodeSeek(ByVal Yscode As String, ByVal Ymd As String, Optional ByRef hCode As String = "", Optional ByRef mCode As String = "", Optional ByRef Amp As String = "") As String
        Dim dt As DataTable = Nothing
        Dim sql As String
        Dim DBs As String = " ys, jk "
        If UseYangBang = False Then DBs = " hys, hjk "

        Try
            ' ORDER BY jk_ymd DESC with LIMIT 1 keeps only the latest applicable row.
            sql = " SELECT jk_ycode, LEFT(ys_hmcode, 2) AS hcode, MID(ys_hmcode, 3, 2) AS mcode, ys_amp FROM " & DBs
            sql = sql & " WHERE ys_code = jk_code "
            sql = sql & " AND ys_code = '" & SqlValue(Yscode) & "' "
            sql = sql & " AND jk_ymd <= '" & SqlValue(Ymd) & "' "
            sql = sql & " ORDER BY jk_ymd DESC "
            sql = sql & " LIMIT 1 "

            dt = My_SELECT(myCon, sql, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                yCodeSeek = ""
                hCode = ""
                mCode = ""
                Amp = ""
            Else
                yCodeSeek = Trim(dt.Rows(0)("jk_ycode") & "")
                hCode = Trim(dt.Rows(0)("hCode") & "")
                mCode = Trim(dt.Rows(0)("mCode") & "")
                Amp = Trim(dt.Rows(0)("ys_amp") & "")
            End If

            dt = Nothing
        Catch ex As Exception
            dt = Nothing
            ErrLog2(ex.ToString, True)
            yCodeSeek = ""
        End Try
    End Function
End Class
