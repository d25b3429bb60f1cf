
''' <summary>
''' Helpers of the results viewer that its buttons call: the PACS viewer hand-off, sending X-ray
''' exams to the reading room, printing and Excel export of the shown tab, the blood-issue list,
''' and keeping the lab print sheet's column widths equal to the shown sheet.
''' </summary>
Partial Public Class frmGallevelResult

    ''' <summary>Local setting: the PACS viewer command ({0} accession number, {1} chart). The viewer is a program
    ''' of the PACS vendor outside this plug-in; without the setting the accession number is only shown.</summary>
    Friend Const PACS_VIEWER_SETTING As String = "PACSViewerCommand"

    ''' <summary>Opens the PACS viewer on the study of one X-ray order (its accession number from ak).</summary>
    Friend Shared Sub PACSViewerCall(rec As PACSViewerRecord)
        ' A blank chart ends the call with no message. Appending "" turns a Nothing chart into an
        ' empty string, so Trim never sees Nothing.
        If Trim(rec.Chart & "") = "" Then Exit Sub
        Dim accessNumber As String = Trim(rec.AccessNumber & "")
        ' A record without an accession number gets one from ak, matched by chart, ymd and jyAuto.
        ' jrAuto narrows the match only when it is above zero. Of several matching rows, the one
        ' with the lowest ak_dup is used.
        If accessNumber = "" Then
            Dim sql = " SELECT CAST(ak_accessnumber AS CHAR) FROM ak WHERE ak_chart = @chart AND ak_ymd = @ymd AND ak_jyauto = @jyAuto "
            If rec.jrAuto > 0 Then sql &= " AND ak_jrauto = @jrAuto "
            sql &= " ORDER BY ak_dup LIMIT 1 "
            ' FirstOrDefault gives Nothing when no row matches, and If(..., "") turns that into
            ' "". The check below therefore covers both a missing ak row and an empty accession
            ' column.
            accessNumber = If(DpQuery(Of String)(myCon, sql, New With {.chart = rec.Chart, .ymd = rec.Ymd, .jyAuto = rec.jyAuto, .jrAuto = rec.jrAuto}, WSREC.DBDir).FirstOrDefault(), "")
        End If
        ' With no accession number from either source, the user is told the exam has no PACS send
        ' record, and nothing is started.
        If accessNumber = "" Then
            Msg($"{rec.Suname}({rec.Chart}) {rec.ysMyung} : PACS 전송내역이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Without the setting, the message shows the patient, the exam and the accession number
        ' instead of starting a program.
        Dim command = Trim(SettingsBase(Of String).GetValue(PACS_VIEWER_SETTING) & "")
        If command = "" Then
            Msg($"PACS 뷰어가 설정되지 않았습니다.{vbCrLf}{vbCrLf}수진자 : {rec.Suname}({rec.Chart}){vbCrLf}검사 : {rec.ysMyung}{vbCrLf}Access No : {accessNumber}", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Try
            ' {0} receives the accession number and {1} the chart. A setting with any other
            ' placeholder, such as {2}, makes String.Format throw, and the Catch below logs it.
            Dim line = String.Format(command, accessNumber, rec.Chart)
            ' Finds where the program ends and the arguments begin. For a line opening with a
            ' quote, that is just after the closing quote; otherwise it is the first space. For
            ' `"viewer app.exe" -a 123`, the closing quote is at 15, so space = 16. The program is
            ' `viewer app.exe` once the quotes are trimmed, and the arguments are `-a 123`.
            Dim space = If(line.StartsWith("""") AndAlso line.IndexOf(""""c, 1) > 0, line.IndexOf(""""c, 1) + 1, line.IndexOf(" "c))
            ' A line containing "://" is started whole, as is a line with no space (space = -1) or
            ' a split at 0. The shell then opens it as a URL or as a plain command.
            If space > 0 AndAlso Not line.Contains("://") Then
                Process.Start(line.Substring(0, space).Trim(""""c), line.Substring(space).Trim())
            Else
                Process.Start(line)
            End If
        Catch ex As Exception
            ' Format and process-start failures go to ErrLog2 and do not reach the button handler.
            ErrLog2("PACSViewerCall: " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>The X-ray row of the grid as a viewer record (the same cells the PACS button column reads).</summary>
    Private Function BangsaRowRecord(row As Integer) As PACSViewerRecord
        ' Cells are read by fixed column number, so moving or inserting a grid column changes
        ' which field each value lands in.
        Dim rec As New PACSViewerRecord
        With spr_BangsaResult.Sheets(0)
            rec.ysCode = Trim(.GetText(row, 5))
            rec.ysMyung = Trim(.GetText(row, 6))
            rec.Saup = Trim(.GetText(row, 12))
            rec.Weibgu = Trim(.GetText(row, 13))
            rec.Yuhyung = Trim(.GetText(row, 14))
            rec.Jinchal = Trim(.GetText(row, 15))
            ' Dashes are removed so the date compares with the 8-digit ymd columns used in the ak
            ' and gd09 queries.
            rec.Ymd = Replace(Trim(.GetText(row, 16)), "-", "")
            rec.Gubun = Trim(.GetText(row, 17))
            rec.SebuGubun = Trim(.GetText(row, 18))
            ' Val returns 0 for an empty or non-numeric cell, so a row without keys yields zero
            ' autos. pandokSend skips rows whose chAuto (column 20) is 0.
            rec.gdAuto = Val(.GetText(row, 19))
            rec.chAuto = Val(.GetText(row, 20))
            rec.jrAuto = Val(.GetText(row, 21))
            rec.jyAuto = Val(.GetText(row, 22))
            rec.Dup = CLng(Val(.GetText(row, 23)))
        End With
        ' Patient fields come from the form's header boxes, not from the row. The record is only
        ' right for rows of the patient currently loaded.
        rec.Chart = txt_Chart.Text
        rec.Suname = txt_SuName.Text
        rec.Sex = cspModCommon.modCommon.sexSeek(Replace(txt_Jumin.Text, "-", ""))
        rec.userID = mUsrR.ID
        Return rec
    End Function

    ''' <summary>PACS button: the viewer on the active X-ray row.</summary>
    Private Sub PACSViewer()
        ' An empty grid, an out-of-range active row, or a row with no code in column 5 is refused
        ' before any record is built.
        With spr_BangsaResult.Sheets(0)
            Dim row = .ActiveRowIndex
            If row < 0 OrElse row >= .RowCount OrElse Trim(.GetText(row, 5)) = "" Then
                Msg("PACS 영상을 볼 방사선 검사를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End With
        PACSViewerCall(BangsaRowRecord(spr_BangsaResult.Sheets(0).ActiveRowIndex))
    End Sub

    ''' <summary>판독전송: the checked X-ray exams go to the reading room's queue (gd09), as the X-ray room's save does.</summary>
    Private Sub pandokSend()
        ' Sending writes to gd09 and the order table, so it needs the insert right (aInsert =
        ' "1").
        If Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim recs As New List(Of PACSViewerRecord)
        With spr_BangsaResult.Sheets(0)
            ' A row is taken when its check column (3) is True and its chAuto (column 20) is above
            ' zero. This skips rows that have no order key.
            For row = 0 To .RowCount - 1
                If .Cells(row, 3).Value = True AndAlso Val(.GetText(row, 20)) > 0 Then recs.Add(BangsaRowRecord(row))
            Next
        End With
        If recs.Count = 0 Then
            Msg("판독 의뢰할 방사선 검사를 선택(C)하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Nothing is written unless the user answers Yes.
        If Msg($"{recs.Count}건을 판독실로 전송하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then Exit Sub
        ' Every insert and update runs inside one Transaction call. The success message appears
        ' only when it returns True.
        Dim ok = Transaction(myCon,
            Sub()
                ' Checked rows are grouped into visits keyed by saup, weibgu, yuhyung, jinchal and
                ' ymd. The first row of each visit supplies the keys and jrAuto, and chAutos
                ' collects the order numbers of every row in the visit.
                For Each visit In recs.GroupBy(Function(r) $"{r.Saup}|{r.Weibgu}|{r.Yuhyung}|{r.Jinchal}|{r.Ymd}")
                    Dim r = visit.First()
                    Dim p = New With {.saup = r.Saup, .weibgu = r.Weibgu, .chart = r.Chart, .yuhyung = r.Yuhyung, .jinchal = r.Jinchal, .ymd = r.Ymd,
                                      .jrAuto = r.jrAuto, .time = Format(Now, "HHmmss"), .suname = Trim(txt_SuName.Text), .birthday = Trim(Patient.BirthDay & ""),
                                      .sex = Trim(Patient.Sex & ""), .nai = Trim(txt_age.Text), .bscode = Replace(Trim(txt_Byungsil.Text), "/", ""), .user = mUsrR.ID,
                                      .chAutos = visit.Select(Function(x) CLng(x.chAuto)).ToList()}
                    ' The count ignores rows whose gd_dc is '1'. A visit whose earlier queue row
                    ' was cancelled therefore gets a new one, while a live row is not duplicated.
                    Dim exists = DpQuery(Of Long)(myCon, " SELECT COUNT(*) FROM gd09 WHERE gd_saup = @saup AND gd_weibgu = @weibgu AND gd_chart = @chart " &
                                                  " AND gd_yuhyung = @yuhyung AND gd_jinchal = @jinchal AND gd_ymd = @ymd AND gd_gubun = '09' AND gd_dc <> '1' ", p, WSREC.DBDir).FirstOrDefault()
                    If exists = 0 Then
                        ' The queue row gets gubun and sebugubun '09' and jupchk '1'. The other
                        ' status flags are '0', and indate and acdate are set to now as
                        ' yyyyMMddHHmmss.
                        DpExecute(myCon, " INSERT INTO gd09 (gd_jrauto, gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_time, gd_gubun, gd_sebugubun, " &
                                  " gd_chk, gd_jupymd, gd_juptime, gd_jupchk, gd_suname, gd_birthday, gd_sex, gd_nai, gd_bscode, gd_erchk, gd_spchk, gd_snchk, gd_techk, " &
                                  " gd_okchk, gd_jinryochk, gd_username, gd_jusername, gd_dc, gd_indate, gd_acdate, gd_acuser) VALUES (@jrAuto, @saup, @weibgu, @chart, " &
                                  " @yuhyung, @jinchal, @ymd, @time, '09', '09', '0', @ymd, @time, '1', @suname, @birthday, @sex, @nai, @bscode, '0', '0', '0', '0', " &
                                  " '0', '0', @user, @user, '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), DATE_FORMAT(now(),'%Y%m%d%H%i%s'), @user) ", p, WSREC.DBDir)
                    End If
                    ' The order table is picked by month: "ch" plus the first six characters of
                    ' ymd, so an 8-digit ymd abcdefgh selects chabcdef. Every chAuto of the visit
                    ' is marked ch_savechk = '1', which xrayResult shows in the "판" column.
                    DpExecute(myCon, $" UPDATE ch{Strings.Left(r.Ymd, 6)} SET ch_savechk = '1', ch_opuser = @user, ch_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') " &
                              " WHERE ch_auto IN @chAutos AND ch_chart = @chart AND ch_dc <> '1' ", p, WSREC.DBDir)
                Next
            End Sub)
        If ok Then Msg("판독실로 전송되었습니다.!!", MessageBoxButtons.OK, 1, "")
    End Sub

    ''' <summary>
    ''' Maps the selected tab (0–3) to its grid and sets title, which is used as the print header
    ''' and the file name. Any other index returns Nothing, and both callers then return silently.
    ''' </summary>
    Private Function ShownResultSpread(ByRef title As String) As FarPoint.Win.Spread.FpSpread
        Select Case Tab_Main.SelectedTabIndex
            Case 0 : title = "검 사 결 과" : Return spr_GamsaResult
            Case 1 : title = "방 사 선 결 과" : Return spr_BangsaResult
            Case 2 : title = "판 독 결 과" : Return spr_PanDokResult
            Case 3 : title = "혈 액 출 고" : Return spr_BloodResult
        End Select
        Return Nothing
    End Function

    ''' <summary>Prints the grid of the shown tab (the lab tab prints its print sheet) with the patient in the header.</summary>
    Private Sub resultPrint()
        ' Printing and Excel export both require aPrint = "1".
        If Trim(mUsrR.aPrint) <> "1" Then
            Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim title As String = ""
        Dim spread = ShownResultSpread(title)
        If spread Is Nothing Then Exit Sub
        ' On the lab tab, sheet 2 is printed when it exists and has rows; otherwise the active
        ' sheet is printed. For example, a lab tab whose sheet 2 is empty prints its active sheet.
        Dim sheetIndex = If(spread Is spr_GamsaResult AndAlso spread.Sheets.Count > 2 AndAlso spread.Sheets(2).RowCount > 0, 2, spread.ActiveSheetIndex)
        ' An empty chosen sheet ends with a message instead of printing a blank page.
        If spread.Sheets(sheetIndex).RowCount = 0 Then
            Msg("출력할 자료가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        cspModComSpread.clsSpreadPrint.SpreadEasyPrint(spread, sheetIndex, title, $"차트번호 : {txt_Chart.Text}  수진자 : {txt_SuName.Text}  {txt_age.Text}",
                                                        $"출력일자 : {Date.Now:yyyy-MM-dd}", "Page: /p///pc", False, FarPoint.Win.Spread.PrintHeader.Show, FarPoint.Win.Spread.PrintHeader.Hide, False)
    End Sub

    Private Sub excelSave()
        If Trim(mUsrR.aPrint) <> "1" Then
            Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim title As String = ""
        Dim spread = ShownResultSpread(title)
        If spread Is Nothing Then Exit Sub
        ' The default name is the title with spaces removed plus the chart. For example, "방 사 선 결
        ' 과" with chart 123 gives 방사선결과_123.xls.
        SaveFileDialog1.Filter = "xls files (*.xls)|*.xls|All files (*.*)|*.*"
        SaveFileDialog1.FileName = $"{Replace(title, " ", "")}_{txt_Chart.Text}.xls"
        ' Cancelling the dialog ends the export with nothing written.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        spread.SaveExcel(SaveFileDialog1.FileName, FarPoint.Excel.ExcelSaveFlags.NoFormulas Or FarPoint.Excel.ExcelSaveFlags.SaveCustomColumnHeaders Or FarPoint.Excel.ExcelSaveFlags.SaveAsViewed)
    End Sub

    ''' <summary>The lab print sheet (2) keeps the column widths of the shown sheet (0).</summary>
    Private Sub SyncColumnWidths()
        ' Sheet 2 is required. Only columns present in both sheets are copied, so with 10 columns
        ' on sheet 0 and 8 on sheet 2, columns 0–7 are copied and the rest keep their width.
        If spr_GamsaResult.Sheets.Count < 3 Then Exit Sub
        Dim sv = spr_GamsaResult.Sheets(0)
        Dim svPrint = spr_GamsaResult.Sheets(2)
        For c = 0 To Math.Min(sv.ColumnCount, svPrint.ColumnCount) - 1
            svPrint.Columns(c).Width = sv.Columns(c).Width
        Next
    End Sub

    ''' <summary>The patient's blood issues (bloodout with the unit's bloodin row): of the day when dayOnly, else all.</summary>
    Private Sub bloodList(ymd As String, dayOnly As Boolean)
        ' The chart sits at characters 6–13 of bo_key and the issue date at 21–28 (MID is
        ' 1-based), and the query filters and sorts on these slices. The inner join leaves out
        ' issues whose barcode has no bloodin row.
        Dim sql = " SELECT bo_key, bo_outymd, bo_barno, bo_yscode, bo_myung, bo_abotype, bo_tester, bo_accepter, bo_etc1, bi_testymd, bi_inymd, bi_validymd " &
                  " FROM bloodout INNER JOIN bloodin ON bo_barno = bi_barno WHERE MID(bo_key, 6, 8) = @chart AND bo_dc <> '1' "
        If dayOnly Then sql &= " AND MID(bo_key, 21, 8) = @ymd "
        sql &= " ORDER BY MID(bo_key, 21, 8) DESC, bo_dup ASC "
        ' The anonymous object always carries ymd, so @ymd is bound even when dayOnly is False and
        ' the SQL does not use it.
        Dim rows = DpQuery(Of BloodRow)(myCon, sql, New With {.chart = Trim(txt_Chart.Text), ymd}, WSREC.DBDir).ToList()
        With spr_BloodResult.Sheets(0)
            ' RowCount is set to the result count, so an empty result clears the grid.
            .RowCount = rows.Count
            For i = 0 To rows.Count - 1
                Dim r = rows(i)
                ' An 8-digit date abcdefgh is shown as abcd-ef-gh through the 0000-00-00 pattern.
                .Cells(i, 0).Value = Format(Val(Mid(r.bo_key & "", 21, 8)), "0000-00-00")
                .Cells(i, 1).Value = r.bo_yscode
                .Cells(i, 2).Value = r.bo_myung
                .Cells(i, 3).Value = r.bo_barno
                .Cells(i, 4).Value = r.bo_abotype
                ' Blank dates stay blank. Val("") is 0, which the pattern would show as
                ' 0000-00-00.
                .Cells(i, 5).Value = If(Trim(r.bi_testymd & "") = "", "", Format(Val(r.bi_testymd), "0000-00-00"))
                .Cells(i, 6).Value = r.bo_tester
                .Cells(i, 7).Value = r.bo_etc1
                .Cells(i, 8).Value = r.bo_accepter
                .Cells(i, 9).Value = If(Trim(r.bi_inymd & "") = "", "", Format(Val(r.bi_inymd), "0000-00-00"))
                .Cells(i, 10).Value = If(Trim(r.bi_validymd & "") = "", "", Format(Val(r.bi_validymd), "0000-00-00"))
            Next
        End With
    End Sub

    ''' <summary>Appends the reading phrase (so, group 1) the phrase search returned to the reading text, as the reading room does.</summary>
    Private Sub JNSOResult(code As String)
        If Trim(code & "") = "" Then Exit Sub
        ' Only phrases of so_gubun '1' are looked up, and the first matching row is used. An
        ' unknown code or an empty phrase leaves the text unchanged.
        Dim phrase = DpQuery(Of String)(myCon, " SELECT so_myung FROM so WHERE so_code = @code AND so_gubun = '1' LIMIT 1 ", New With {.code = Trim(code)}, WSREC.DBDir).FirstOrDefault()
        If Trim(phrase & "") = "" Then Exit Sub
        ' An empty reading box receives the phrase alone; otherwise a blank line separates it from
        ' the existing text.
        txt_Reading.Text = If(Trim(txt_Reading.Text) = "", Trim(phrase), txt_Reading.Text & vbCrLf & vbCrLf & Trim(phrase))
    End Sub

    ''' <summary>
    ''' Row shape for the bloodList query. Property names equal the selected column names so that
    ''' results map by name.
    ''' </summary>
    Private Class BloodRow
        Public Property bo_key As String
        Public Property bo_outymd As String
        Public Property bo_barno As String
        Public Property bo_yscode As String
        Public Property bo_myung As String
        Public Property bo_abotype As String
        Public Property bo_tester As String
        Public Property bo_accepter As String
        Public Property bo_etc1 As String
        Public Property bi_testymd As String
        Public Property bi_inymd As String
        Public Property bi_validymd As String
    End Class

End Class
