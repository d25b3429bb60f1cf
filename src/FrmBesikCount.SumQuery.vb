' Queries the fd table for checked and unchecked totals in three count categories, grouped by day,
' month or year, and fills the sprSum grid with per-period subtotal rows and a final grand total.
' It also prints either that grid or FdSpread, depending on the selected tab, and sets focus
' colours and Enter-key navigation for a few combos. SumQuery builds its SQL from the form's
' filter controls and folds the result rows into the fdCount array. It then writes that array to
' the sheet while adding into two running records. SheetPrint reads the same filter controls again
' for its header, so the header shows the filters as they are when printing.
Imports cspModCommon.modCommon

Partial Public Class FrmBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Runs the summary query and rebuilds sprSum. Each output row holds one period plus bscode
    ''' plus yscode, with checked and unchecked counts for three categories and their sum. A
    ''' subtotal row follows each period and a grand-total row ends the sheet. An empty result or a
    ''' query error leaves the sheet as it was.
    ''' </summary>
    Private Sub SumQuery()
        Dim RecordSet As DataTable = Nothing
        Dim sSql As String = ""
        Dim SYs As String, EYs As String, SYmd As String, EYmd As String
        Dim BsCode1 As String = ""
        Dim BsCode2 As String = ""
        Dim Saup As String, Bs3 As Integer
        Dim Ymd As Integer, i As Integer
        Dim fdCount() As fdCountRecord
        Dim fdJRecord As fdCountRecord = Nothing
        Dim fdTRecord As fdCountRecord = Nothing
        Dim xYmd As String, TYmd As String

        Saup = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Microsoft.VisualBasic.Left(cmbSaup.Text, 2))
        SYmd = Format(StartYmdPicker1.Value, "yyyyMMdd")
        EYmd = Format(EndYmdPicker1.Value, "yyyyMMdd")
        ' Both strings are fixed-width yyyyMMdd digits, so comparing them as strings gives the
        ' same order as comparing the dates.
        If Trim(SYmd) > Trim(EYmd) Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Try

            ' The three SELECTs differ only in how fd_ymd is cut into the "yy" period key: the
            ' full value, the first 6 characters or the first 4. Each *_t_count is the group's row
            ' count when fd_brcode is in that category's list, and 0 otherwise. So code 1 counts
            ' toward b, 2 toward l, 3 toward d, 4 toward b and l, 5 toward l and d, 6 toward b and
            ' d, and 7 toward all three.
            If optYmd.Checked Then
                sSql = " SELECT fd_ymd AS yy, LEFT(fd_bscode, 7) AS bscode, fd_yscode, fd_etc2, SUM(ROUND(fd_bchk)) AS b_count, SUM(ROUND(fd_lchk)) AS l_count, SUM(ROUND(fd_dchk)) AS d_count, fd_brcode, COUNT(fd_brcode) * IF ( fd_brcode IN ('1', '4', '6', '7'), 1, 0) AS b_t_count, COUNT(fd_brcode) * IF ( fd_brcode IN ('2', '4', '5', '7'), 1, 0) AS l_t_count, COUNT(fd_brcode) * IF ( fd_brcode in ('3', '5', '6', '7'), 1, 0) AS d_t_count  "
            ElseIf optYm.Checked Then
                sSql = " SELECT LEFT(fd_ymd, 6) AS yy, LEFT(fd_bscode, 7) AS bscode, fd_yscode, fd_etc2, SUM(ROUND(fd_bchk)) AS b_count, SUM(ROUND(fd_lchk)) AS l_count, SUM(ROUND(fd_dchk)) AS d_count, fd_brcode, COUNT(fd_brcode) * IF ( fd_brcode IN ('1', '4', '6', '7'), 1, 0) AS b_t_count, COUNT(fd_brcode) * IF ( fd_brcode IN ('2', '4', '5', '7'), 1, 0) AS l_t_count, COUNT(fd_brcode) * IF ( fd_brcode in ('3', '5', '6', '7'), 1, 0) AS d_t_count "
            ElseIf optYY.Checked Then
                sSql = " SELECT LEFT(fd_ymd, 4) AS yy, LEFT(fd_bscode, 7) AS bscode, fd_yscode, fd_etc2, SUM(ROUND(fd_bchk)) AS b_count, SUM(ROUND(fd_lchk)) AS l_count, SUM(ROUND(fd_dchk)) AS d_count, fd_brcode, COUNT(fd_brcode) * IF ( fd_brcode IN ('1', '4', '6', '7'), 1, 0) AS b_t_count, COUNT(fd_brcode) * IF ( fd_brcode IN ('2', '4', '5', '7'), 1, 0) AS l_t_count,	COUNT(fd_brcode) * IF ( fd_brcode in ('3', '5', '6', '7'), 1, 0) AS d_t_count "
            End If
            sSql = sSql & " FROM fd"
            sSql = sSql & " WHERE fd_saup = '" & Saup & "' "

            ' The yscode range is applied only when both combos hold a real entry, meaning neither
            ' is blank or the placeholder entry, and optYs is checked. Otherwise every yscode is
            ' included.
            If Trim(Microsoft.VisualBasic.Left(StartYsCombo.Text, 8)) <> "전  체" And _
           Trim(Microsoft.VisualBasic.Left(EndYsCombo.Text, 8)) <> "전  체" And _
           Trim(Microsoft.VisualBasic.Left(StartYsCombo.Text, 8)) <> "" And _
           Trim(Microsoft.VisualBasic.Left(EndYsCombo.Text, 8)) <> "" Then
                If optYs.Checked Then
                    ' The first 8 characters of the combo text are used as the code. SheetPrint
                    ' uses the text from the ninth character on as the name for its header.
                    SYs = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Trim(Microsoft.VisualBasic.Left(StartYsCombo.Text, 8)))
                    EYs = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Trim(Microsoft.VisualBasic.Left(EndYsCombo.Text, 8)))
                    sSql = sSql & " AND fd_yscode >= '" & SYs & "' AND fd_yscode <= '" & EYs & "' "
                End If
            End If

            ' The date filter is compared at the same granularity as the grouping, so month and
            ' year modes include whole months or years even if the pickers fall mid-period.
            If optYmd.Checked Then
                sSql = sSql & " AND fd_ymd >= '" & SYmd & "' AND fd_ymd <= '" & EYmd & "' "
            ElseIf optYm.Checked Then
                sSql = sSql & " AND LEFT(fd_ymd, 6) >= '" & Microsoft.VisualBasic.Left(SYmd, 6) & "' AND LEFT(fd_ymd, 6) <= '" & Microsoft.VisualBasic.Left(EYmd, 6) & "' "
            ElseIf optYY.Checked Then
                sSql = sSql & " AND LEFT(fd_ymd, 4) >= '" & Microsoft.VisualBasic.Left(SYmd, 4) & "' AND LEFT(fd_ymd, 4) <= '" & Microsoft.VisualBasic.Left(EYmd, 4) & "' "
            End If

            If Trim(StartDongCombo1.Text) <> "전  체" And _
           Trim(EndDongCombo1.Text) <> "전  체" And _
           Trim(StartDongCombo1.Text) <> "" And _
           Trim(EndDongCombo1.Text) <> "" Then

                If optBS.Checked Then
                    ' The range bounds take characters 1 to 3 and 5 to 8 of the combo text,
                    ' skipping the fourth. The upper bound ends in "99".
                    BsCode1 = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Microsoft.VisualBasic.Left(StartDongCombo1.Text, 3) & Mid(StartDongCombo1.Text, 5, 4))
                    ' The 7-character code is a prefix of this 9-character bound, so it sorts
                    ' below it in a string comparison. This keeps the end unit itself inside the
                    ' range. For example, text "101 0203" gives the bounds "1010203" and
                    ' "101020399".
                    BsCode2 = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Microsoft.VisualBasic.Left(EndDongCombo1.Text, 3) & Mid(EndDongCombo1.Text, 5, 4) & "99")
                    sSql = sSql & " AND LEFT(fd_bscode, 7) >= '" & BsCode1 & "' AND LEFT(fd_bscode, 7) <= '" & BsCode2 & "' "
                End If
            End If


            ' ORDER BY must start with the period, then bscode, then yscode. The folding loop
            ' below relies on rows with the same key arriving next to each other, and the sheet
            ' loop relies on periods arriving in sequence.
            If optYmd.Checked Then
                sSql = sSql & " GROUP BY fd_ymd, fd_bscode, fd_yscode, fd_brcode "
                sSql = sSql & " ORDER BY fd_ymd, fd_bscode, fd_yscode, fd_brcode "
            ElseIf optYm.Checked Then
                sSql = sSql & " GROUP BY LEFT(fd_ymd, 6), fd_bscode, fd_yscode, fd_brcode"
                sSql = sSql & " ORDER BY LEFT(fd_ymd, 6), fd_bscode, fd_yscode, fd_brcode"
            ElseIf optYY.Checked Then
                sSql = sSql & " GROUP BY LEFT(fd_ymd, 4), fd_bscode, fd_yscode, fd_brcode"
                sSql = sSql & " ORDER BY LEFT(fd_ymd, 4), fd_bscode, fd_yscode, fd_brcode"
            End If

            RecordSet = My_SELECT(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ' The failing SQL is handed to ErrLog2 and the method returns before the sheet is
            ' touched.
            ErrLog2(sSql, True)
            Exit Sub
        End Try
        If RecordSet.Rows.Count = 0 Then
            RecordSet = Nothing
            Exit Sub
        End If

        ' Clearing the array lets the ReDim Preserve below grow it again from index 0 for this
        ' run.
        Erase fdCount

        i = -1
        TYmd = ""
        For Each dr As DataRow In RecordSet.Rows
            ' The key joins period, bscode and yscode. The query returns one row per fd_brcode
            ' within a key, and those rows fold into the same fdCount slot.
            xYmd = Trim(dr("yy") & "") & Trim(dr("bscode") & "") & Trim(dr("fd_yscode") & "")
            If Trim(TYmd) <> Trim(xYmd) Then
                TYmd = Trim(xYmd)
                i = i + 1
                ReDim Preserve fdCount(i)
                ' Slots 1 to 3 hold the b, l and d categories and slot 4 holds their sum. Slot 0
                ' is allocated but never used.
                ReDim fdCount(i).fd_check(4), fdCount(i).fd_unCheck(4)
            End If

            With fdCount(i)
                .Ymd = Trim(dr("yy"))
                .Bscode = Trim(dr("bscode") & "")
                .Yscode = Trim(dr("fd_yscode") & "")
                .Ysmyung = Trim(dr("fd_etc2") & "")
                .fd_check(1) += dr("b_count")
                ' Unchecked is the eligible row count minus the checked sum. For example, three
                ' rows with code 4, where fd_bchk sums to 2 and fd_lchk sums to 3, add 2 and 1 to
                ' b, add 3 and 0 to l, and add nothing to d. Slot 4 then gains 5 checked and 1
                ' unchecked.
                .fd_unCheck(1) = .fd_unCheck(1) + dr("b_t_count") - dr("b_count")
                .fd_check(2) += dr("l_count")
                .fd_unCheck(2) = .fd_unCheck(2) + dr("l_t_count") - dr("l_count")
                .fd_check(3) += dr("d_count")
                .fd_unCheck(3) = .fd_unCheck(3) + dr("d_t_count") - dr("d_count")
                .fd_check(4) += (dr("b_count") + dr("l_count") + dr("d_count"))
                .fd_unCheck(4) += ((dr("b_t_count") - dr("b_count")) + (dr("l_t_count") - dr("l_count")) + (dr("d_t_count") - dr("d_count")))
            End With
        Next
        RecordSet = Nothing

        ' fdTRecord gathers the grand total over every fdCount entry. fdJRecord gathers the
        ' current period only and is passed to fdCountRecordClear at each period change, after its
        ' subtotal row has been written.
        fdCountRecordClear(fdTRecord)

        TYmd = ""
        ' Ymd is reused here as the sheet row index. It starts at -1 so the first increment writes
        ' row 0, and RowCount is raised one row at a time just ahead of each write.
        Ymd = -1
        With sprSum.ActiveSheet
            For i = 0 To UBound(fdCount)
                xYmd = fdCount(i).Ymd
                If Trim(TYmd) <> Trim(xYmd) Then
                    ' A subtotal row is written only when a previous period exists. So the first
                    ' period gets no leading subtotal, and the last period's subtotal is written
                    ' after the loop.
                    If Trim(TYmd) <> "" Then
                        Ymd = Ymd + 1
                        .RowCount = Ymd + 1
                        .Cells(Ymd, 2).Value = "합 계"
                        .Cells(Ymd, 3).Value = "===============>"

                        .Cells(Ymd, 0, Ymd, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
                        .Cells(Ymd, 4).Value = Format(Val(fdJRecord.fd_check(1)), "#,##0")
                        .Cells(Ymd, 5).Value = Format(Val(fdJRecord.fd_unCheck(1)), "#,##0")
                        .Cells(Ymd, 6).Value = Format(fdJRecord.fd_check(2), "#,##0")
                        .Cells(Ymd, 7).Value = Format(fdJRecord.fd_unCheck(2), "#,##0")
                        .Cells(Ymd, 8).Value = Format(fdJRecord.fd_check(3), "#,##0")
                        .Cells(Ymd, 9).Value = Format(fdJRecord.fd_unCheck(3), "#,##0")
                        .Cells(Ymd, 10).Value = Format(fdJRecord.fd_check(4), "#,##0")
                        .Cells(Ymd, 11).Value = Format(fdJRecord.fd_unCheck(4), "#,##0")
                    End If
                    fdCountRecordClear(fdJRecord)
                    TYmd = Trim(xYmd)
                End If

                Ymd = Ymd + 1
                .RowCount = Ymd + 1
                If optYmd.Checked Then
                    ' Val turns the period key into a number so the mask can insert the
                    ' separators. For example, 12345678 is shown as "1234-56-78".
                    .Cells(Ymd, 0).Value = Format(Val(fdCount(i).Ymd), "0000-00-00")
                ElseIf optYm.Checked Then
                    .Cells(Ymd, 0).Value = Format(Val(fdCount(i).Ymd), "0000-00")
                Else
                    .Cells(Ymd, 0).Value = fdCount(i).Ymd
                End If
                .Cells(Ymd, 1).Value = ""
                If fdCount(i).Bscode <> "" Then
                    ' The 7-digit bscode prefix is split into 3 and 4 digits by the mask, with the
                    ' unit words added around them.
                    .Cells(Ymd, 1).Value = Format(Val(Microsoft.VisualBasic.Left(fdCount(i).Bscode, 7)), "000동 0000호")
                End If
                .Cells(Ymd, 2).Value = fdCount(i).Yscode
                .Cells(Ymd, 3).Value = fdCount(i).Ysmyung
                .Cells(Ymd, 4).Value = Format(Val(fdCount(i).fd_check(1)), "#,##0")
                .Cells(Ymd, 5).Value = Format(Val(fdCount(i).fd_unCheck(1)), "#,##0")
                .Cells(Ymd, 6).Value = Format(fdCount(i).fd_check(2), "#,##0")
                .Cells(Ymd, 7).Value = Format(fdCount(i).fd_unCheck(2), "#,##0")
                .Cells(Ymd, 8).Value = Format(fdCount(i).fd_check(3), "#,##0")
                .Cells(Ymd, 9).Value = Format(fdCount(i).fd_unCheck(3), "#,##0")
                .Cells(Ymd, 10).Value = Format(fdCount(i).fd_check(4), "#,##0")
                .Cells(Ymd, 11).Value = Format(fdCount(i).fd_unCheck(4), "#,##0")

                ' Each detail row is added to both the period total and the grand total, so after
                ' the loop fdJRecord holds only the last period.
                For Bs3 = 1 To 4
                    fdJRecord.fd_check(Bs3) += fdCount(i).fd_check(Bs3)
                    fdJRecord.fd_unCheck(Bs3) += fdCount(i).fd_unCheck(Bs3)
                    fdTRecord.fd_check(Bs3) += fdCount(i).fd_check(Bs3)
                    fdTRecord.fd_unCheck(Bs3) += fdCount(i).fd_unCheck(Bs3)
                Next
            Next

            ' This subtotal closes the last period, which the in-loop check never reaches.
            Ymd = Ymd + 1
            .RowCount = Ymd + 1
            .Cells(Ymd, 2).Value = "합 계"
            .Cells(Ymd, 3).Value = "===============>"

            .Cells(Ymd, 0, Ymd, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
            .Cells(Ymd, 4).Value = Format(Val(fdJRecord.fd_check(1)), "#,##0")
            .Cells(Ymd, 5).Value = Format(Val(fdJRecord.fd_unCheck(1)), "#,##0")
            .Cells(Ymd, 6).Value = Format(fdJRecord.fd_check(2), "#,##0")
            .Cells(Ymd, 7).Value = Format(fdJRecord.fd_unCheck(2), "#,##0")
            .Cells(Ymd, 8).Value = Format(fdJRecord.fd_check(3), "#,##0")
            .Cells(Ymd, 9).Value = Format(fdJRecord.fd_unCheck(3), "#,##0")
            .Cells(Ymd, 10).Value = Format(fdJRecord.fd_check(4), "#,##0")
            .Cells(Ymd, 11).Value = Format(fdJRecord.fd_unCheck(4), "#,##0")

            ' The grand-total row gets a different background colour from the subtotal rows.
            Ymd = Ymd + 1
            .RowCount = Ymd + 1
            .Cells(Ymd, 2).Value = "총 계"
            .Cells(Ymd, 3).Value = "===============>"

            .Cells(Ymd, 0, Ymd, .ColumnCount - 1).BackColor = Color.FromArgb(192, 255, 192)
            .Cells(Ymd, 4).Value = Format(Val(fdTRecord.fd_check(1)), "#,##0")
            .Cells(Ymd, 5).Value = Format(Val(fdTRecord.fd_unCheck(1)), "#,##0")
            .Cells(Ymd, 6).Value = Format(fdTRecord.fd_check(2), "#,##0")
            .Cells(Ymd, 7).Value = Format(fdTRecord.fd_unCheck(2), "#,##0")
            .Cells(Ymd, 8).Value = Format(fdTRecord.fd_check(3), "#,##0")
            .Cells(Ymd, 9).Value = Format(fdTRecord.fd_unCheck(3), "#,##0")
            .Cells(Ymd, 10).Value = Format(fdTRecord.fd_check(4), "#,##0")
            .Cells(Ymd, 11).Value = Format(fdTRecord.fd_unCheck(4), "#,##0")


        End With
    End Sub

    ''' <summary>
    ''' Prints the grid on the active tab. With prtDialog False, it first refuses an empty sheet and
    ''' asks for confirmation. With prtDialog True, it skips both checks and lets the print dialog
    ''' take over. Users whose aPrint value is not "1" are stopped before anything else happens.
    ''' </summary>
    Private Sub SheetPrint(Optional ByVal prtDialog As Boolean = False)
        Dim PRTITEM As String = ""
        Dim DirData As String
        Dim PrtYmd As String, sYs As String, eYs As String
        Dim sBs As String
        Dim eBs As String, SYmd As String, EYmd As String

        If Trim(eUsrR.aPrint) <> "1" Then
            Msg(eUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & _
                              "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If


        ' These strings are header control codes for the FarPoint Spread print header. "/fn" sets
        ' the font name, "/fz" the size, "/c", "/l" and "/r" the alignment, "/p" the page number
        ' and "/n" a new line.
        Dim Font1 As String = "/fn""돋움""/fz""20""/fb0/fi0/fu0/fk0/fs1"
        Dim Font2 As String = "/fn""돋움""/fz""11""/fb0/fi0/fu0/fk0/fs2"
        Dim Font3 As String
        Dim prtTitle As String
        Dim Font4 As String = "/l/fz""14"" /n"
        ' The list tab prints FdSpread in portrait using the list-tab filter controls. Every other
        ' tab prints sprSum in landscape using the summary filters.
        If sTab.SelectedTab.Text = "리스트" Then
            If prtDialog = False Then
                If FdSpread.ActiveSheet.RowCount = 0 Then
                    Msg("출력 할 자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                If CStr(Msg("출력하시겠습니까?", MessageBoxButtons.OKCancel, 1, "")) = vbCancel Then Exit Sub
            End If

            SYmd = Format(StartYmdPicker.Value, "yyyy/MM/dd")
            EYmd = Format(EndYmdPicker.Value, "yyyy/MM/dd")
            sBs = StartDongCombo.Text
            eBs = EndDongCombo.Text
            sYs = "전  체"
            eYs = " 전  체"

            If Trim(cmbSYs.Text) <> "전  체" Then
                ' From the ninth character on, the combo text holds the part after the 8-character
                ' code, and that part is what the header shows.
                sYs = Trim(Mid(cmbSYs.Text, 9))
            End If

            If Trim(cmbEYs.Text) <> "전  체" Then
                eYs = Trim(Mid(cmbEYs.Text, 9))
            End If
            PrtYmd = Format(YmdPicker.Text, "yyyy-MM-dd")
            DirData = Now


            With FdSpread.ActiveSheet.PrintInfo
                Font3 = "/c" & Font1 & "배 식 리 스 트 "
                prtTitle = "/l" & Font2 & "출력일자   " & DirData & "        *배식일자 : " & SYmd & " ~ " & EYmd & "       *병 실 : " & sBs & " ~ " & eBs & "                                        *식이코드 :   " & sYs & " ~ " & eYs & Font2 & "/r#Page : /p/n"

                .Header = Font3 & Font4 & prtTitle & Font4

                .Orientation = FarPoint.Win.Spread.PrintOrientation.Portrait
                .ShowColor = True ' 칼라로 출력 설정
                .UseMax = True
                .PrintType = FarPoint.Win.Spread.PrintType.All
                .UseSmartPrint = True
                Dim Rules As New FarPoint.Win.Spread.SmartPrintRulesCollection
                ' The scale rule lets the printer shrink from 100% down to 30% in 1% steps so the
                ' sheet fits one page wide. The 1000-page height leaves the page count in practice
                ' to the row count.
                Rules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0, 0.3, 0.01))
                .SmartPrintRules = Rules
                .SmartPrintRules = Rules
                .SmartPrintPagesWide = 1
                .SmartPrintPagesTall = 1000
                If prtDialog = True Then
                    .ShowPrintDialog = True
                End If

            End With
            FdSpread.PrintSheet(FdSpread.ActiveSheet)

        Else
            If prtDialog = False Then
                If sprSum.ActiveSheet.RowCount = 0 Then
                    Msg("출력 할 자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                If CStr(Msg("출력하시겠습니까?", MessageBoxButtons.OKCancel, 1, "")) = vbCancel Then Exit Sub
            End If

            ' The period prefix in the title follows the same option buttons that chose the
            ' grouping in SumQuery.
            If optYmd.Checked Then
                PRTITEM = "일     별     "
            ElseIf optYm.Checked Then
                PRTITEM = "월     별     "
            ElseIf optYY.Checked Then
                PRTITEM = "연     별     "
            End If


            SYmd = Format(StartYmdPicker1.Value, "yyyy/MM/dd")
            EYmd = Format(EndYmdPicker1.Value, "yyyy/MM/dd")
            sBs = StartDongCombo1.Text
            eBs = EndDongCombo1.Text
            sYs = "전  체"
            eYs = " 전  체"

            If Trim(StartYsCombo.Text) <> "전  체" Then
                sYs = Trim(Mid(StartYsCombo.Text, 9))
            End If

            If Trim(EndYsCombo.Text) <> "전  체" Then
                eYs = Trim(Mid(EndYsCombo.Text, 9))
            End If
            PrtYmd = Format(YmdPicker.Value, "yyyy-MM-dd")
            DirData = Now


            With sprSum.ActiveSheet.PrintInfo
                Font3 = "/c" & Font1 & PRTITEM & "배    식    집    계"
                prtTitle = "/l" & Font2 & "출력일자   " & DirData & "        *배식일자 : " & SYmd & " ~ " & EYmd & "       *병 실 : " & sBs & " ~ " & eBs & "                                        *식이코드 :   " & sYs & " ~ " & eYs & Font2 & "/r#Page : /p/n"

                .Header = Font3 & Font4 & prtTitle & Font4

                .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
                .UseMax = True
                .PrintType = FarPoint.Win.Spread.PrintType.All
                .UseSmartPrint = True
                Dim Rules As New FarPoint.Win.Spread.SmartPrintRulesCollection
                Rules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0, 0.3, 0.01))
                .SmartPrintRules = Rules
                .SmartPrintRules = Rules
                .SmartPrintPagesWide = 1
                .SmartPrintPagesTall = 1000
                If prtDialog = True Then
                    .ShowPrintDialog = True
                End If

            End With

            sprSum.PrintSheet(sprSum.ActiveSheet)

        End If
    End Sub

    ''' <summary>
    ''' The GotFocus and Leave handlers below switch a combo between a yellow highlight and the
    ''' form's light blue, so the user can see which filter has focus.
    ''' </summary>
    Private Sub cmbEBr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndBranchCombo.GotFocus
        EndBranchCombo.BackColor = Color.FromArgb(255, 255, 128)
    End Sub
    Private Sub cmbEBr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EndBranchCombo.KeyDown
        ' Pressing Enter moves focus to SexCombo, giving keyboard-only entry through the filters.
        If e.KeyCode = Keys.Enter Then
            CType(SexCombo, Control).Focus()
        End If

    End Sub
    Private Sub cmbEBr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndBranchCombo.Leave
        EndBranchCombo.BackColor = Color.FromArgb(215, 224, 255)
    End Sub

    Private Sub cmbEBs_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndDongCombo.GotFocus
        EndDongCombo.BackColor = Color.FromArgb(255, 255, 128)
    End Sub
    Private Sub cmbEBs_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndDongCombo.Leave
        EndDongCombo.BackColor = Color.FromArgb(215, 224, 255)
    End Sub
    Private Sub cmbEBs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EndDongCombo.KeyDown
        ' Pressing Enter in the end-dong combo moves focus to cmbSNai.
        If e.KeyCode = Keys.Enter Then
            CType(cmbSNai, Control).Focus()
        End If
    End Sub
    ''' <summary>
    ''' Gives EndDongCombo1 on the summary tab the same yellow highlight on focus.
    ''' </summary>
    Private Sub cmbEbs1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EndDongCombo1.GotFocus
        EndDongCombo1.BackColor = Color.FromArgb(255, 255, 128)
    End Sub
End Class
