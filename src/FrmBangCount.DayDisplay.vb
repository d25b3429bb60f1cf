' Fills the second sheet of ListSpread with a grid of counts per day, read from the xraycount
' table, and checks month strings. DayDisplay sums the counts per item and day, grouped by
' xc_jinchal as well when chkJinchal is checked. It then walks the sorted rows once, looking at
' the next row to decide when an item line, an xc_xray/xc_yakgu group or an xc_jinchal section
' ends. Each break writes subtotal rows from running arrays, and the last row closes every open
' total and adds the grand total.
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon

Partial Public Class FrmBangCount
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Grid layout: column 0 holds the xc_jinchal section name, column 1 the item or label, columns
    ''' 2 to 32 the days 1 to 31 (day + 1), and column 33 the line total.
    ''' </summary>
    Private Sub DayDisplay()
        Dim GrDt As DataTable = Nothing
        Dim strSQL As String = ""
        Dim ViewKind As String, ViewBarcode As String, ViewMyung As String
        Dim i As Integer, x As Integer
        Dim ViewCnt As Long, Total As Long
        ' Totals per day, indexed 1 to 31 with index 0 unused. TotalX is reset at each group or
        ' section break, TotalY only at a section break, and TotalZ never, so it becomes the grand
        ' total.
        Dim TotalX(31) As Integer, TotalY(31) As Integer, TotalZ(31) As Integer
        Dim TotLineJin As Long
        Dim StrJinCode As String
        Dim StrJinMyung As String
        Dim isJinchalGroup As Boolean = chkJinchal.Checked
        Dim strOld As String = ""
        ' Set when an xc_jinchal section has just been closed, so the next row first gets a new
        ' section heading.
        Dim IsMy過진료실 As Boolean = False
        Dim CountRow As Integer
        Dim StrPaper As String
        Dim StrChul As String
        ' True when a break has already advanced to a fresh empty row, so the following subtotal
        ' or heading must reuse that row instead of adding another.
        Dim Isok3 As Boolean = False

        ' The sheet is rebuilt from nothing on every call.
        ListSpread.Sheets(1).RowCount = 0

        Try
            ' dd is characters 7 and 8 of xc_ymd, and cnt is the summed xc_count. The ORDER BY
            ' keeps equal items, groups and sections next to each other, which the look-ahead
            ' break logic below depends on.
            If chkJinchal.Checked Then
                '임시로 저장된 데이터를 가져온다.
                strSQL = " SELECT xc_jinchal, xc_xray, xc_code, xc_myung, xc_yakgu, xc_jinchalmyung, MID(xc_ymd, 7, 2) AS dd, SUM(xc_count) AS cnt "
                strSQL = strSQL & " FROM xraycount"
                strSQL = strSQL & " GROUP BY xc_jinchal, xc_yakgu, xc_xray, xc_code, dd"
                strSQL = strSQL & " ORDER BY xc_jinchal ASC, xc_index ASC, xc_yakgu, xc_xray, xc_myung ASC, dd ASC "
            Else
                '임시로 저장된 데이터를 가져온다.
                strSQL = " SELECT xc_xray, xc_code, xc_myung, xc_yakgu, xc_jinchalmyung, MID(xc_ymd, 7, 2) AS dd, SUM(xc_count) AS cnt "
                strSQL = strSQL & " FROM xraycount"
                strSQL = strSQL & " GROUP BY xc_yakgu, xc_xray, xc_code, dd"
                strSQL = strSQL & " ORDER BY xc_index ASC, xc_yakgu, xc_xray, xc_myung ASC, dd ASC "
            End If
            GrDt = cspModCommon.modCommon.My_SELECT(myCon, strSQL, "test")
        Catch ex As Exception
            ' On a query failure the SQL text is logged and the sheet stays empty.
            ErrLog2(strSQL, True)

            Exit Sub
        End Try

        ' 건수가 0인경우
        If GrDt.Rows.Count = 0 Then
            ' No rows means no grid and no total lines at all.
            GrDt = Nothing
            Exit Sub
        End If

        'Row 수
        CountRow = GrDt.Rows.Count
        Dim row As Integer

        ' row stays at -1 until the first grid row is created, and several branches test that
        ' value to know nothing has been written yet.
        row = -1

        With ListSpread.Sheets(1)

            TotLineJin = 0
            For i = 0 To CountRow - 1
                Dim curRow As DataRow = GrDt.Rows(i)

                ' Keeps the form responsive while a long result is written cell by cell.
                Application.DoEvents()

                StrPaper = Trim(curRow.Item("xc_xray") & "")
                StrJinCode = Trim(curRow.Item("xc_code") & "")
                ViewMyung = Trim(curRow.Item("xc_myung") & "")
                ViewKind = Trim(curRow.Item("xc_yakgu") & "")
                ' The dd value is used both as the day number and, plus one, as the grid column.
                ViewBarcode = Trim(curRow.Item("Dd") & "")
                ViewCnt = curRow.Item("Cnt")
                StrChul = StrPaper & ViewKind

                ' Rows whose day is not a number from 1 to 31 are neither shown nor added to any
                ' total.
                If IsNumeric(ViewBarcode) = True Then
                    If Not (CInt(ViewBarcode) < 1 Or CInt(ViewBarcode) > 31) Then
                        '일단 마지막 Row에 달하면, 합계를 구하는 것과 신규 Row생성
                        If i = CountRow - 1 Then

                            ' On the last row, a new row is needed only when nothing was written
                            ' yet or a section was just closed. Otherwise the current row is
                            ' either the same item's line or an empty row already opened by a
                            ' break.
                            If Isok3 = False And (row = -1 Or IsMy過진료실 = True) Then
                                row = row + 1
                                .RowCount += 1
                            End If

                            If isJinchalGroup = True Then
                                ' Writes a section heading here if the last row starts a new
                                ' xc_jinchal. With a one-row result strOld is still empty, so the
                                ' heading is always written.
                                If strOld <> Trim(curRow.Item("xc_jinchal") & "") Then
                                    strOld = Trim(curRow.Item("xc_jinchal") & "")
                                    StrJinMyung = Trim(curRow.Item("xc_jinchalmyung") & "")
                                    .Cells(row, 0).Value = Trim(StrJinMyung)
                                    .Cells(row, 0, row, .ColumnCount - 1).BackColor = Color.FromArgb(0, 0, 64)
                                    .Cells(row, 0, row, .ColumnCount - 1).ForeColor = Color.White

                                    row = row + 1
                                    .RowCount += 1
                                End If
                            End If

                            .Cells(row, 1).Value = ViewMyung
                            ' With the "#,###,###" format, 1234567 shows as "1,234,567", and a
                            ' zero total shows as an empty cell.
                            .Cells(row, CInt(ViewBarcode) + 1).Value = Format(Val(ViewCnt), "#,###,###")

                            ' The same count goes into all three running totals, so group, section
                            ' and grand totals stay consistent.
                            TotalX(CInt(ViewBarcode)) += ViewCnt
                            TotalY(CInt(ViewBarcode)) += ViewCnt
                            TotalZ(CInt(ViewBarcode)) += ViewCnt
                            TotLineJin += ViewCnt

                            .Cells(row, 33).Value = Format(Val(TotLineJin), "#,###,###")

                            row = row + 1
                            .RowCount += 1

                            ' The last row closes everything in order: the group subtotal, then
                            ' the section total when grouping, then the grand total from TotalZ.
                            .Cells(row, 1).Value = "계 ===========>"

                            Total = 0
                            For x = 1 To 31
                                .Cells(row, x + 1).Value = Format(Val(TotalX(x)), "#,###,###")
                                Total = Total + TotalX(x)
                            Next x
                            .Cells(row, 33).Value = Format(Val(Total), "#,###,###")
                            .Cells(row, 1, row, .ColumnCount - 1).BackColor = Color.FromArgb(252, 242, 255)

                            If isJinchalGroup = True Then
                                row = row + 1
                                .RowCount += 1

                                .Cells(row, 1).Value = "진료실계 ===========>"

                                Total = 0
                                For x = 1 To 31
                                    .Cells(row, x + 1).Value = Format(Val(TotalY(x)), "#,###,###")
                                    Total = Total + TotalY(x)
                                Next x
                                .Cells(row, 33).Value = Format(Val(Total), "#,###,###")
                                .Cells(row, 1, row, .ColumnCount - 1).BackColor = Color.FromArgb(252, 242, 255)

                            End If
                            Application.DoEvents()

                            row = row + 1
                            .RowCount += 1

                            .Cells(row, 1).Value = "합계 ===========>"

                            Total = 0
                            For x = 1 To 31
                                .Cells(row, x + 1).Value = Format(Val(TotalZ(x)), "#,###,###")
                                Total = Total + TotalZ(x)
                            Next x
                            .Cells(row, 33).Value = Format(Val(Total), "#,###,###")

                            .Cells(row, 1, row, .ColumnCount - 1).BackColor = Color.FromArgb(252, 242, 255)

                        Else
                            ' Safe because this branch runs only when i is below CountRow - 1.
                            Dim nextRow As DataRow = GrDt.Rows(i + 1)
                            If isJinchalGroup = True Then
                                strOld = Trim(curRow.Item("xc_jinchal") & "")
                                StrJinMyung = Trim(curRow.Item("xc_jinchalmyung") & "")
                                ' A section heading is written for the very first row or right
                                ' after a section was closed, and IsMy過진료실 is cleared so the
                                ' heading appears only once.
                                If row = -1 Or IsMy過진료실 = True Then
                                    IsMy過진료실 = False
                                    row = row + 1
                                    .RowCount += 1
                                    .Cells(row, 0).Value = Trim(StrJinMyung)
                                    .Cells(row, 0, row, .ColumnCount - 1).BackColor = Color.FromArgb(0, 0, 64)
                                    .Cells(row, 0, row, .ColumnCount - 1).ForeColor = Color.White
                                    row = row + 1
                                    .RowCount += 1
                                End If
                            End If

                            ' Without section grouping, the first data row still has to be created
                            ' here.
                            If row = -1 Then
                                row = row + 1
                                .RowCount += 1
                            End If

                            .Cells(row, 1).Value = ViewMyung
                            .Cells(row, CInt(ViewBarcode) + 1).Value = Format(Val(ViewCnt), "#,###,###")

                            TotalX(CInt(ViewBarcode)) += ViewCnt
                            TotalY(CInt(ViewBarcode)) += ViewCnt
                            TotalZ(CInt(ViewBarcode)) += ViewCnt
                            TotLineJin += ViewCnt

                            ' Cleared before the break checks so only a break taken in this
                            ' iteration counts as an opened empty row.
                            Isok3 = False

                            ' An item line ends when the next row has a different xc_code or, when
                            ' grouping, a different xc_jinchal. Its total goes to column 33,
                            ' TotLineJin starts again at 0, and the next row begins a new line.
                            If StrJinCode <> Trim(nextRow.Item("xc_code") & "") OrElse (isJinchalGroup = True AndAlso strOld <> Trim(nextRow.Item("xc_jinchal") & "")) Then
                                .Cells(row, 33).Value = Format(Val(TotLineJin), "#,###,###")
                                TotLineJin = 0
                                row = row + 1
                                .RowCount += 1
                                Isok3 = True

                            End If

                            ' A section change closes both the group subtotal and the section
                            ' total. The group heading check in the ElseIf is skipped, and the
                            ' next iteration writes the new section heading instead.
                            If isJinchalGroup = True AndAlso strOld <> Trim(nextRow.Item("xc_jinchal") & "") Then

                                If Isok3 = False Then
                                    row = row + 1
                                    .RowCount += 1
                                End If

                                .Cells(row, 1).Value = "계 ===========>"

                                Total = 0
                                For x = 1 To 31
                                    .Cells(row, x + 1).Value = Format(Val(TotalX(x)), "#,###,###")
                                    Total = Total + TotalX(x)
                                Next x
                                .Cells(row, 33).Value = Format(Val(Total), "#,###,###")
                                .Cells(row, 1, row, .ColumnCount - 1).BackColor = Color.FromArgb(252, 242, 255)

                                row = row + 1
                                .RowCount += 1

                                .Cells(row, 1).Value = "진료실계 ===========>"

                                Total = 0
                                For x = 1 To 31
                                    .Cells(row, x + 1).Value = Format(Val(TotalY(x)), "#,###,###")
                                    Total = Total + TotalY(x)
                                Next x
                                .Cells(row, 33).Value = Format(Val(Total), "#,###,###")
                                .Cells(row, 1, row, .ColumnCount - 1).BackColor = Color.FromArgb(252, 242, 255)

                                ' The row is left on the section total line, so the next iteration
                                ' adds a row before writing the heading.
                                IsMy過진료실 = True

                                ' ReDim without Preserve zeroes the arrays, so group and section
                                ' totals start again while TotalZ keeps accumulating.
                                ReDim TotalX(31)
                                ReDim TotalY(31)

                                Isok3 = False

                            ElseIf StrChul <> Trim(nextRow.Item("xc_xray") & "") & Trim(nextRow.Item("xc_yakgu") & "") Then
                                ' 다음번과 같지않은 경우
                                If Isok3 = False Then
                                    ' A group change writes the subtotal for the finished
                                    ' xc_xray/xc_yakgu combination on the line the item break
                                    ' opened, or on a new line.
                                    row = row + 1
                                    .RowCount += 1
                                End If

                                .Cells(row, 1).Value = "계 ===========>"

                                Total = 0
                                For x = 1 To 31
                                    .Cells(row, x + 1).Value = Format(Val(TotalX(x)), "#,###,###")
                                    Total = Total + TotalX(x)
                                Next x
                                .Cells(row, 33).Value = Format(Val(Total), "#,###,###")

                                .Cells(row, 1, row, .ColumnCount - 1).BackColor = Color.FromArgb(252, 242, 255)

                                row = row + 1
                                .RowCount += 1

                                ' The heading comes from MyungSeek with "46" and the xc_xray
                                ' value. The suffix depends on xc_yakgu: "1" has none, "3" adds
                                ' "(약품)", and any other value adds "(필름,기타)".
                                If Trim(ViewKind) = "1" Then
                                    .Cells(row, 1).Value = MyungSeek("46" & StrPaper)
                                ElseIf Trim(ViewKind) = "3" Then
                                    .Cells(row, 1).Value = MyungSeek("46" & StrPaper) & "(약품)"
                                Else
                                    .Cells(row, 1).Value = MyungSeek("46" & StrPaper) & "(필름,기타)"
                                End If

                                .Cells(row, 1, row, .ColumnCount - 1).BackColor = Color.FromArgb(0, 0, 64)
                                .Cells(row, 1, row, .ColumnCount - 1).ForeColor = Color.White

                                ' Only the group total restarts, and the section and grand totals
                                ' carry on.
                                ReDim TotalX(31)
                                row = row + 1
                                .RowCount += 1

                                ' Marks that an empty row is already open under the heading, so
                                ' the next item is written there.
                                Isok3 = True

                            End If
                        End If
                    End If
                End If
            Next i

        End With

    End Sub

    ''' <summary>
    ''' Returns True only for a two-character month string from "01" to "12".
    ''' </summary>
    Public Function MonthChk(ByVal Mm As String) As Boolean
        Dim isOk As Boolean = True
        ' The comparison is on strings, so order is by characters. For example, "1" falls between
        ' "01" and "12" and passes this test, but fails the length test below, giving False. An
        ' empty string sorts before "01" and also gives False.
        If Mm < "01" Or Mm > "12" Then
            isOk = False
        ElseIf Len(Mm) <> 2 Then
            isOk = False
        End If
        Return isOk
    End Function
End Class
