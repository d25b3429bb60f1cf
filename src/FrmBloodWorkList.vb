' Lists the blood bags received in a chosen date range, grouped by blood type and then by received
' day, with day subtotals, type subtotals and a grand total. The Start button checks the insert
' permission and the picked dates, then calls BloodList with the dates as yyyyMMdd strings.
' BloodList reads the bloodin rows and calls OutBlood once per bag, which fills its ByRef
' arguments from the bag's bloodout record so the issue and patient columns sit on the same row.
' The two print buttons check the print permission and call ListPrint, with or without the printer
' dialog. The steps share the logged-in user record LUsrR and the connection myCon.
Imports cspModCommon.modCommon
Imports cspModComSpread

Public Class FrmBloodWorkList
    Private Sub FrmBloodWorkList_Load(sender As Object, e As EventArgs) Handles Me.Load
        modComSpread.SpreadSetCursor(Me)

        ' Both pickers start at today, so a first Start with no changes lists only today's
        ' receipts.
        dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Date.Now, "yyyy-MM-dd")

        ' The window title carries the logged-in user's ID.
        Me.Text = "혈액관리 입/출고대장【 " & LUsrR.ID & " 】"
    End Sub


    ''' <summary>
    ''' Rebuilds the grid: one row per bag, with the type name in column 0 and the day in column 1
    ''' on the first bag row of each group. Subtotal rows are inserted when a group closes. Example
    ''' with bags A/day1, A/day1, A/day2, B/day1: rows 0-1 hold the day1 bags, row 2 the day
    ''' subtotal 2, row 3 the A/day2 bag, row 4 the day subtotal 1, row 5 "A 합계" 3, row 6 the B bag,
    ''' row 7 the day subtotal 1, row 8 "B 합계" 1 and row 9 the grand total 4, so RowCount becomes
    ''' 10.
    ''' </summary>
    Private Sub BloodList(ByVal Symd As String, ByVal Eymd As String)
        Dim SQL As String = ""
        Dim DT As DataTable = Nothing

        Dim BloodID As String
        Dim BloodType As String
        Dim userGroup As String
        Dim bloodAboType As String
        Dim BloodUnit As String
        Dim BloodDanwi As String
        Dim Inymd As String
        Dim validYmd As String
        Dim testYmd As String
        Dim Outymd As String
        Dim testerName As String
        Dim DisUsed As String
        Dim warningMsg As String = ""
        Dim Chart As String = ""
        Dim Suname As String = ""
        Dim Sex As String = ""
        Dim Nai As String = ""
        Dim birthDay As String = ""
        Dim Byungsil As String = ""
        Dim Outer As String = ""
        Dim Accepter As String = ""
        Dim DisuseCause As String = ""
        Dim Descr As String = ""
        Dim Supply As String = ""
        Dim etc1 As String = ""
        Dim BuildingNo As String = ""
        Dim WardNo As String = ""
        Dim i As Integer
        Dim oldType As String = ""
        Dim oldInymd As String = ""
        Dim danilHap As Integer
        Dim typeSum As Integer
        Dim toTalSum As Integer

        With Me.sprWorkList.ActiveSheet
            ' Old rows are removed before any cell is written. The sheet is sized again once the bag count is known.
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 999

        End With

        Try
            SQL = " SELECT * FROM bloodin "
            ' Only the first eight characters of bi_inymd are compared, as text, with the
            ' inclusive yyyyMMdd bounds. This works because both sides are fixed-width digit
            ' strings.
            SQL = SQL + " WHERE LEFT(bi_inymd, 8) >= '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Symd) & "' "
            SQL = SQL + " AND LEFT(bi_inymd, 8) <= '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Eymd) & "' "
            ' The grouping below only detects changes between consecutive rows, so this sort by
            ' type and then date is what keeps each type and day in one group with one subtotal.
            SQL &= " ORDER BY bi_type ASC, bi_inymd ASC, bi_barno ASC "

            ' On failure the SQL is logged and the method returns, and the grid stays cleared.
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' With no receipts in the range, the grid is emptied instead of showing spare rows.
        If DT.Rows.Count = 0 Then
            DT = Nothing
            Me.sprWorkList.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        ' Each bag needs at most one row plus two subtotal rows, and the end adds two subtotals and the total.
        Me.sprWorkList.ActiveSheet.RowCount = DT.Rows.Count * 3 + 3


        With Me.sprWorkList.ActiveSheet
            ' i starts at -1 because it is advanced before each bag is written. danilHap counts
            ' bags in the open day, typeSum counts bags in the open type, and toTalSum counts all
            ' bags.
            i = -1
            typeSum = 0
            danilHap = 0
            toTalSum = 0

            For Each DR As DataRow In DT.Rows
                warningMsg = Trim(DR!bi_used & "")

                BloodID = Trim(DR!bi_barno & "")         '혈액번호
                BloodType = Trim(DR!bi_type & "")       '혈액종류
                bloodAboType = Trim(DR!bi_abotype & "") '혈액형
                BloodUnit = Trim(DR!bi_unit & "")       '혈액량
                BloodDanwi = Trim(DR!bi_danwi & "")     '혈액단위

                ' The date is cut to eight characters, the same as in the query, so bags group by
                ' day and not by full timestamp.
                Inymd = Strings.Left(Trim(DR!bi_inymd & ""), 8)  '입고일자
                validYmd = Trim(DR!bi_validymd & "")    '유효기간
                testYmd = Trim(DR!bi_testymd & "")      '호환실험
                testerName = Trim(DR!bi_tester & "")    '담당자
                DisUsed = Trim(DR!bi_disused & "")      '1=폐기

                DisuseCause = Trim(DR!bi_disusedcause & "") & " "
                Descr = Trim(DR!bi_etc2 & "")           '폐기일자
                Supply = Trim(DR!bi_etc3 & "")          '폐기자

                i = i + 1

                ' A new type first closes the open day subtotal and then the open type subtotal.
                ' Clearing oldInymd forces a day header for the first bag of the new type, even
                ' when its day matches the previous bag's.
                If Trim(oldType) <> Trim(BloodType) Then
                    ' The danilHap and typeSum checks keep an empty subtotal row from being
                    ' written before the very first bag.
                    If danilHap > 0 Then
                        .Cells(i, 2).Value = "일자합계"
                        .Cells(i, 3).Value = vbFormat(danilHap, "###,###,###")
                        .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.FromArgb(128, 0, 128)

                        i = i + 1
                    End If

                    If typeSum > 0 Then
                        .Cells(i, 2).Value = oldType & " 합계"
                        .Cells(i, 3).Value = vbFormat(typeSum, "###,###,###")
                        .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Blue

                        i = i + 1
                    End If

                    .Cells(i, 0).Value = BloodType
                    typeSum = 0
                    danilHap = 0

                    oldType = Trim(BloodType & "")
                    oldInymd = ""
                End If

                ' A day change within the same type closes the previous day's subtotal and writes
                ' the new day on the current bag's row.
                If Trim(oldInymd) <> Trim(Inymd) Then
                    If danilHap > 0 Then
                        .Cells(i, 2).Value = "일자합계"
                        .Cells(i, 3).Value = vbFormat(danilHap, "###,###,###")
                        .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.FromArgb(128, 0, 128)

                        i = i + 1
                    End If

                    .Cells(i, 1).Value = vbFormat(Inymd, "0000-00-00")
                    oldInymd = Trim(Inymd)
                    danilHap = 0
                End If

                ' Counters rise only here, once per bag, so subtotal rows never count themselves.
                typeSum = typeSum + 1
                danilHap = danilHap + 1

                toTalSum = toTalSum + 1
                .Cells(i, 2).Value = Trim(BloodID)
                .Cells(i, 3).Value = Trim(bloodAboType)
                .Cells(i, 4).Value = Trim(BloodUnit)
                .Cells(i, 5).Value = Trim(BloodDanwi)
                .Cells(i, 6).Value = vbFormat(validYmd, "0000-00-00")

                '출고자료
                OutBlood(BloodID, Outymd, Chart, Suname, Sex, Nai, birthDay, Byungsil, Outer, Accepter, testerName)
                ' An eight-character issue value is shown as a date only; any other length uses
                ' the date-time mask.
                .Cells(i, 7).Value = If(Len(Outymd) = 8, _
                                    vbFormat(Outymd, "0000-00-00"), _
                                    vbFormat(Outymd, "0000-00-00 00:00:00"))
                .Cells(i, 8).Value = Chart
                .Cells(i, 9).Value = Suname
                .Cells(i, 10).Value = Sex
                .Cells(i, 11).Value = Nai
                .Cells(i, 12).Value = vbFormat(birthDay, "0000-00-00")


                ' Only the first seven characters are masked, split as three digits before 동 and
                ' four before 호.
                .Cells(i, 13).Value = vbFormat(Strings.Left(Byungsil, 7), "000동 0000호")
                .Cells(i, 14).Value = vbFormat(testYmd, "0000-00-00 00:00:00")
                .Cells(i, 15).Value = Trim(testerName)
                .Cells(i, 16).Value = Outer
                .Cells(i, 17).Value = Accepter

                ' Only the value "1" marks the bag as disposed, shown as red text; any other value
                ' leaves the cell blank.
                If Trim(DisUsed) = "1" Then
                    .Cells(i, 18).Value = "폐기"
                    .Cells(i, 18).ForeColor = Color.Red
                End If
                .Cells(i, 19).Value = vbFormat(Descr, "0000-00-00")
                .Cells(i, 20).Value = Supply

                .Cells(i, 21).Value = DisuseCause

            Next

            ' The last bag occupies row i, so the closing subtotals start on the next row.
            i = i + 1
            If danilHap > 0 Then
                .Cells(i, 2).Value = "일자합계"
                .Cells(i, 3).Value = vbFormat(danilHap, "###,###,###")
                .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.FromArgb(128, 0, 128)
                i = i + 1
            End If

            If typeSum > 0 Then
                .Cells(i, 2).Value = oldType & " 합계"
                .Cells(i, 3).Value = vbFormat(typeSum, "###,###,###")
                .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Blue
                i = i + 1
            End If

            ' The grand total is always written here, because an empty result already returned
            ' earlier.
            .Cells(i, 2).Value = "총합계"
            .Cells(i, 3).Value = vbFormat(toTalSum, "##,###,###")
            .Cells(i, 0, i, .ColumnCount - 1).BackColor = Color.FromArgb(0, 0, 64)
            .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Yellow

            ' Trims the 3N+3 rows reserved earlier down to the rows actually used.
            .RowCount = i + 1

        End With

        DT = Nothing
    End Sub

    Private Sub ListPrint(ByVal sprObj As FarPoint.Win.Spread.FpSpread, _
                          Optional ByVal prtDiaglog As Boolean = False)

        ' An empty grid prints nothing.
        If sprObj.ActiveSheet.RowCount <= 0 Then Exit Sub

        Dim headerStr1 As String
        Dim headerStr2 As String
        Dim toDay As String
        Dim timeStr As String
        Dim titleStr As String

        toDay = Format(Date.Now, "yyyy-MM-dd")
        ' The period in the header comes from the pickers' current values, not from the values
        ' last passed to BloodList.
        timeStr = Format(dtpSymd.Value, "yyyy-MM-dd") & " ~ " & Format(dtpEymd.Value, "yyyy-MM-dd")
        titleStr = "혈 액 관 리 대 장"

        '인쇄 설정
        With sprObj.ActiveSheet.PrintInfo
            .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape

            .ShowBorder = True
            .ShowGrid = True
            .ShowColor = False
            .ShowShadows = False

            .UseMax = True
            'heading
            headerStr1 = "/c/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1" & titleStr & _
                                   "/n" & " /n "

            ' /p and /pc print the page number and the page count, separated by a literal slash.
            headerStr2 = "/l/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 출력일자 : " & toDay & _
                         "/c/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 기간 : " & timeStr & _
                         "/r/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 Page: /p///pc" & _
                                   "/n" & " "
            .Header = headerStr1 & headerStr2

            .UseSmartPrint = True
            .PrintType = FarPoint.Win.Spread.PrintType.All
            .Centering = FarPoint.Win.Spread.Centering.Horizontal

            Dim printRules As FarPoint.Win.Spread.SmartPrintRulesCollection = New FarPoint.Win.Spread.SmartPrintRulesCollection()
            ' The scale rule may shrink the sheet from 100% down to 30% in 1% steps. Together with
            ' one page wide and up to 1000 pages tall, all columns fit across a single landscape
            ' page.
            printRules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.3F, 0.01F))
            .SmartPrintRules = printRules
            .SmartPrintRules = printRules
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000

            ' Passing True lets the user pick the printer before printing; False prints straight
            ' away.
            If prtDiaglog = True Then
                .ShowPrintDialog = True
            Else
                .ShowPrintDialog = False
            End If

            sprObj.PrintSheet(0)
        End With

    End Sub

    ''' <summary>
    ''' Looks up the bag's issue record in bloodout, skipping rows where bo_dc is '1', and uses only
    ''' the first row returned. If no row is found or bo_key is blank, the outputs stay a single
    ''' space, except Tester, which is left as the caller passed it.
    ''' </summary>
    Private Sub OutBlood(ByVal BloodID As String, ByRef Outymd As String, ByRef Chart As String, ByRef Suname As String, ByRef Sex As String, ByRef Nai As String,
                         ByRef birthDay As String, ByRef Byungsil As String, ByRef Outer As String, ByRef Accepter As String, ByRef Tester As String)
        Dim SQL As String = ""
        Dim DT As DataTable = Nothing

        Dim Bokey As String
        Dim Bokeys() As String

        Outymd = " "
        Chart = " "
        Suname = " "
        Sex = " "
        Nai = " "
        birthDay = " "
        Byungsil = " "
        Outer = " "
        Accepter = " "

        Try
            SQL = " SELECT * FROM bloodout "
            SQL = SQL + " WHERE bo_barno = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(BloodID) & "' "
            SQL = SQL + " AND bo_dc <> '1' "

            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If DT.Rows.Count > 0 Then
            With DT.Rows(0)
                Bokey = Trim(.Item("bo_key") & "")

                If Trim(Bokey) <> "" Then
                    ' The chart number is the third comma-separated field of bo_key. For example,
                    ' "x,y,12345" gives "12345", so the key needs at least three fields.
                    Bokeys = Split(Bokey, ",")

                    Chart = Trim(Bokeys(2))         '차트번호
                Else
                    Exit Sub
                End If
                Suname = Trim(.Item("bo_suname") & "")  '환자명
                Sex = Trim(.Item("bo_sex") & "")
                ' Val keeps only the leading number, so "45세" becomes 45 and a non-numeric value
                ' becomes 0.
                Nai = Val(Trim(.Item("bo_nai") & ""))

                birthDay = wjBirthSeek(Chart, "", "")
                Byungsil = Trim(.Item("bo_byungsil") & "")

                Outymd = Trim(.Item("bo_outymd") & "")
                Tester = Trim(.Item("bo_tester") & "")
                Accepter = Trim(.Item("bo_accepter") & "")
                Outer = Trim(.Item("bo_etc1") & "")

            End With

            DT = Nothing

        Else
            DT = Nothing

            Exit Sub
        End If

    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        ' Disposing the form closes the window.
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrint.Click
        ' Printing needs the user's aPrint flag to be exactly "1".
        If Trim(LUsrR.aPrint) <> "1" Then
            Msg(LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & _
                "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ListPrint(sprWorkList, False)
    End Sub

    Private Sub cmdPrinter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrinter.Click
        If Trim(LUsrR.aPrint) <> "1" Then
            Msg(LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & _
                "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ListPrint(sprWorkList, True)
    End Sub

    Private Sub cmdStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdStart.Click
        Dim Symd As String
        Dim Eymd As String

        ' Listing is gated on the aInsert flag being "1".
        If Trim(LUsrR.aInsert) <> "1" Then
            Msg(LUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & _
                "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Symd = Format(dtpSymd.Value, "yyyyMMdd")
        Eymd = Format(dtpEymd.Value, "yyyyMMdd")

        If Not IsDate(vbFormat(Symd, "0000-00-00")) Then
            Msg("시작일자 형식이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            Me.dtpSymd.Focus()
            Exit Sub
        End If

        If Not IsDate(vbFormat(Eymd, "0000-00-00")) Then
            Msg("종료일자 형식이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            Me.dtpEymd.Focus()
            Exit Sub
        End If

        ' Fixed-width yyyyMMdd strings sort in calendar order, so a plain text comparison is
        ' enough to detect a reversed range.
        If Trim(Symd) > Trim(Eymd) Then
            Msg("시작일자가 종료일자보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Me.dtpEymd.Focus()
            Exit Sub
        End If

        ' The buttons stay disabled while the grid is rebuilt, so the list is not started again or
        ' printed half-built, and they are re-enabled when BloodList returns.
        cmdStart.Enabled = False
        cmdPrint.Enabled = False
        cmdPrinter.Enabled = False

        BloodList(Symd, Eymd)

        cmdStart.Enabled = True
        cmdPrint.Enabled = True
        cmdPrinter.Enabled = True

    End Sub

End Class
