' Builds a monthly radiology count report on the third sheet of ListSpread and exports the spread
' to Excel. MonthDisplay sums xraycount counts per item and month, optionally split by xc_jinchal
' when chkJinchal is checked, then walks the sorted rows once. A one-row lookahead decides where
' item rows end and where subtotal, section header and grand-total rows go. The row cursor j and
' the flags bGyeYN and oneJinchalLast carry layout state between iterations, so rows of one group
' must arrive next to each other.
Imports cspModCommon
Imports cspModComSpread

Partial Public Class FrmBangCount
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Sheet layout: column 0 holds section names, column 1 item names and labels, columns 2 to 13
    ''' months 1 to 12, and column 14 row totals; rows are appended by raising RowCount together
    ''' with j.
    ''' </summary>
    Private Sub MonthDisplay()

        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim vCode As String
        Dim v_MyungTmp As String
        Dim vYakgu As String
        Dim vMM As String
        Dim vCount As Long
        Dim ii, i As Integer
        Dim nTotal_a As Long
        ' Index 0 is never used; months index directly. nTotal is reset per xc_xray and xc_yakgu
        ' group, nJinchal_Total per section, and nJinchal_LastTotal never, so it is the grand
        ' total.
        Dim nTotal(12) As Long
        Dim nJinchal_Total(12) As Long
        Dim nJinchal_LastTotal(12) As Long
        ' Running total of the item row being filled, reset when the code or section changes.
        Dim nTotalSum As Long
        Dim vMyung As String
        Dim vLastCode As String
        Dim vLastJinchal As String = ""
        Dim vJinchalname As String
        Dim jinchalYesNo As Boolean = chkJinchal.Checked
        ' True when the previous iteration already opened a fresh row, so a following subtotal
        ' reuses it instead of adding another.
        Dim bGyeYN As Boolean = False
        ' Set after a section's totals are written so the next row starts with a new section
        ' header.
        Dim oneJinchalLast As Boolean = False

        ' The sheet is cleared first, so on a query error or an empty result it stays empty.
        ListSpread.Sheets(2).RowCount = 0

        Try
            If chkJinchal.Checked = True Then
                ' MID takes characters five and six of xc_ymd as the month; non-month values are
                ' filtered out in the loop.
                SQL = " SELECT xc_jinchal, xc_xray, xc_code, xc_myung, xc_yakgu, xc_jinchalmyung, MID(xc_ymd, 5, 2) AS mm, SUM(xc_count) AS cnt "
                SQL += " FROM xraycount"
                SQL += " GROUP BY xc_jinchal, xc_yakgu, xc_xray, xc_code, mm"
                ' The loop compares each row only with its neighbour, so this ordering is what
                ' keeps items, groups and sections contiguous.
                SQL += " ORDER BY xc_jinchal ASC, xc_index ASC, xc_yakgu, xc_xray, xc_myung ASC, mm ASC "
            Else
                SQL = " SELECT xc_xray, xc_code, xc_myung, xc_yakgu, xc_jinchalmyung, MID(xc_ymd, 5, 2) AS mm, SUM(xc_count) AS cnt "
                SQL += " FROM xraycount"
                SQL += " GROUP BY xc_yakgu, xc_xray, xc_code, mm"
                SQL += " ORDER BY xc_index ASC, xc_yakgu, xc_xray, xc_myung ASC, mm ASC "
            End If


            dt = modCommon.My_SELECT(modCommon.myCon, SQL, "test")

        Catch ex As Exception
            ' Logs the failing SQL and leaves without filling the sheet.
            modCommon.ErrLog2(SQL, True)
            Exit Sub
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If


        ii = dt.Rows.Count
        ' -1 means no sheet row has been opened yet.
        Dim j As Integer = -1

        With ListSpread.Sheets(2)

            nTotalSum = 0

            For k = 0 To ii - 1
                Dim RowData As DataRow = dt.Rows(k)

                ' Lets the form repaint and handle input during a long loop.
                Application.DoEvents()

                vYakgu = Trim(RowData.Item("xc_xray") & "") '방사선명
                vCode = Trim(RowData.Item("xc_code") & "") '방사선코드
                vMyung = Trim(RowData.Item("xc_myung") & "") '명칭
                vLastCode = Trim(RowData.Item("xc_yakgu") & "")
                vMM = Trim(RowData.Item("Mm") & "")
                vCount = RowData.Item("Cnt")

                ' Group key compared with the next row's concatenation, e.g. xc_xray "A" and
                ' xc_yakgu "1" give "A1".
                v_MyungTmp = vYakgu & vLastCode

                ' Rows whose month is not numeric or lies outside 1 to 12 are skipped and add
                ' nothing to any total.
                If IsNumeric(vMM) = True AndAlso (CInt(vMM) < 1 Or CInt(vMM) > 12) = False Then

                    ' The final row has no lookahead row, so it closes every open total here.
                    If k = ii - 1 Then
                        ' Opens a row only when none is open yet or a section just closed;
                        ' otherwise the final row continues the current item row.
                        If bGyeYN = False AndAlso (j = -1 Or oneJinchalLast = True) Then
                            j += 1
                            .RowCount += 1
                        End If
                        If jinchalYesNo = True Then
                            ' vLastJinchal still holds the previous row's section, so a header is
                            ' written only when the final row starts a new section.
                            If vLastJinchal <> Trim(RowData.Item("xc_jinchal") & "") Then
                                vLastJinchal = Trim(RowData.Item("xc_jinchal") & "")
                                vJinchalname = Trim(RowData.Item("xc_jinchalmyung") & "")

                                .Cells(j, 0).Value = Trim(vJinchalname)
                                .Cells(j, 0, j, .ColumnCount - 1).BackColor = Color.FromArgb(0, 0, 64)
                                .Cells(j, 0, j, .ColumnCount - 1).ForeColor = Color.White

                                j += 1
                                .RowCount += 1
                            End If
                        End If
                        .Cells(j, 1).Value = Trim(vMyung)
                        ' A month of "03" becomes column 4; 1234567 shows as "1,234,567", and a
                        ' zero formats to an empty cell.
                        .Cells(j, CInt(vMM) + 1).Value = Format(Val(vCount), "#,###,###")
                        nTotal(CInt(vMM)) += vCount
                        nJinchal_Total(CInt(vMM)) += vCount
                        nJinchal_LastTotal(CInt(vMM)) += vCount
                        nTotalSum += vCount
                        ' nTotalSum already holds the earlier months of the same item, so this is
                        ' the item's full row total.
                        .Cells(j, 14).Value = Format(Val(nTotalSum), "#,###,###")

                        j += 1

                        .RowCount += 1


                        ' Closes the last group with its subtotal, then the section subtotal if
                        ' sections are on, then the grand total.
                        .Cells(j, 1).Value = "계 ===========>"
                        nTotal_a = 0
                        For i = 1 To 12
                            .Cells(j, i + 1).Value = Format(Val(nTotal(i)), "#,###,###")
                            nTotal_a += nTotal(i)
                        Next
                        .Cells(j, 14).Value = Format(Val(nTotal_a), "#,###,###")

                        .Cells(j, 1, j, .ColumnCount - 1).BackColor = Color.FromArgb(252, 242, 255)

                        If jinchalYesNo = True Then
                            j += 1
                            .RowCount += 1

                            .Cells(j, 1).Value = "진료실계 ===========>"
                            nTotal_a = 0
                            For i = 1 To 12
                                .Cells(j, i + 1).Value = Format(Val(nJinchal_Total(i)), "#,###,###")
                                nTotal_a += nJinchal_Total(i)
                            Next
                            .Cells(j, 14).Value = Format(Val(nTotal_a), "#,###,###")

                            .Cells(j, 1, j, .ColumnCount - 1).BackColor = Color.FromArgb(252, 242, 255)
                        End If

                        j += 1
                        .RowCount += 1


                        ' Uses the array that is never reset, so it covers every counted row.
                        .Cells(j, 1).Value = "합계 ===========>"
                        nTotal_a = 0
                        For i = 1 To 12
                            .Cells(j, i + 1).Value = Format(Val(nJinchal_LastTotal(i)), "#,###,###")
                            nTotal_a += nJinchal_LastTotal(i)
                        Next
                        .Cells(j, 14).Value = Format(Val(nTotal_a), "#,###,###")

                        .Cells(j, 1, j, .ColumnCount - 1).BackColor = Color.FromArgb(252, 242, 255)


                    Else
                        ' Next row, used to detect where the current item, group or section ends.
                        Dim rowData2 As DataRow = dt.Rows(k + 1)

                        If jinchalYesNo = True Then

                            vLastJinchal = Trim(RowData.Item("xc_jinchal") & "")
                            vJinchalname = Trim(RowData.Item("xc_jinchalmyung") & "")
                            ' At the first row or right after a section closed, writes the section
                            ' name on a dark row and moves to a fresh row beneath it.
                            If j = -1 Or oneJinchalLast = True Then
                                oneJinchalLast = False
                                j += 1
                                .RowCount += 1
                                .Cells(j, 0).Value = Trim(vJinchalname)
                                .Cells(j, 0, j, .ColumnCount - 1).BackColor = Color.FromArgb(0, 0, 64)
                                .Cells(j, 0, j, .ColumnCount - 1).ForeColor = Color.White

                                j += 1
                                .RowCount += 1
                            End If
                        End If

                        ' Without sections the first row has no header, so it is opened here.
                        If j = -1 Then
                            j += 1
                            .RowCount += 1
                        End If
                        nTotal(CInt(vMM)) += vCount
                        nJinchal_Total(CInt(vMM)) += vCount
                        nJinchal_LastTotal(CInt(vMM)) += vCount
                        nTotalSum += vCount

                        .Cells(j, 1).Value = Trim(vMyung)
                        .Cells(j, CInt(vMM) + 1).Value = Format(Val(vCount), "#,###,###")

                        bGyeYN = False
                        ' An item row ends when the next row has a different code or, with
                        ' sections on, a different section; its total is written and a fresh row
                        ' is opened in advance.
                        If vCode <> Trim(rowData2.Item("xc_code") & "") OrElse (jinchalYesNo = True AndAlso vLastJinchal <> Trim(rowData2.Item("xc_jinchal") & "")) Then

                            .Cells(j, 14).Value = Format(Val(nTotalSum), "#,###,###")
                            nTotalSum = 0

                            j += 1
                            .RowCount += 1
                            bGyeYN = True
                        End If

                        If jinchalYesNo = True AndAlso vLastJinchal <> Trim(rowData2.Item("xc_jinchal") & "") Then
                            ' Reuses the row opened just above instead of adding a blank one.
                            If bGyeYN = False Then
                                j += 1
                                .RowCount += 1
                            End If
                            .Cells(j, 1).Value = "계 ===========>"
                            nTotal_a = 0
                            For i = 1 To 12
                                .Cells(j, i + 1).Value = Format(Val(nTotal(i)), "#,###,###")
                                nTotal_a += nTotal(i)
                            Next
                            .Cells(j, 14).Value = Format(Val(nTotal_a), "#,###,###")

                            .Cells(j, 1, j, .ColumnCount - 1).BackColor = Color.FromArgb(252, 242, 255)
                            j += 1

                            .RowCount += 1


                            .Cells(j, 1).Value = "진료실계 ===========>"
                            nTotal_a = 0
                            For i = 1 To 12
                                .Cells(j, i + 1).Value = Format(Val(nJinchal_Total(i)), "#,###,###")
                                nTotal_a += nJinchal_Total(i)
                            Next
                            .Cells(j, 14).Value = Format(Val(nTotal_a), "#,###,###")
                            .Cells(j, 1, j, .ColumnCount - 1).BackColor = Color.FromArgb(252, 242, 255)

                            ' The next iteration sees this flag and writes the new section header
                            ' first.
                            oneJinchalLast = True

                            ' ReDim without Preserve zeroes the arrays; only indices 1 to 12 are
                            ' ever read.
                            ReDim nTotal(31)
                            ReDim nJinchal_Total(31)

                            bGyeYN = False
                        ElseIf v_MyungTmp <> Trim(rowData2.Item("xc_xray") & "") & Trim(rowData2.Item("xc_yakgu") & "") Then
                            If bGyeYN = False Then
                                j += 1
                                .RowCount += 1
                            End If
                            .Cells(j, 1).Value = "계 ===========>"

                            nTotal_a = 0
                            For i = 1 To 12
                                .Cells(j, i + 1).Value = Format(Val(nTotal(i)), "#,###,###")
                                nTotal_a += nTotal(i)
                            Next
                            .Cells(j, 14).Value = Format(Val(nTotal_a), "#,###,###")
                            .Cells(j, 1, j, .ColumnCount - 1).BackColor = Color.FromArgb(252, 242, 255)

                            j += 1

                            .RowCount += 1

                            ' Suffix by xc_yakgu: "1" adds nothing, "3" adds "(약품)", any other
                            ' value adds "(필름,기타)".
                            If Trim(vLastCode) = "1" Then
                                .Cells(j, 1).Value = MyungSeek("46" & vYakgu)
                            ElseIf Trim(vLastCode) = "3" Then
                                .Cells(j, 1).Value = MyungSeek("46" & vYakgu) & "(약품)"
                            Else
                                .Cells(j, 1).Value = MyungSeek("46" & vYakgu) & "(필름,기타)"
                            End If
                            .Cells(j, 1, j, .ColumnCount - 1).BackColor = Color.FromArgb(0, 0, 64)
                            .Cells(j, 1, j, .ColumnCount - 1).ForeColor = Color.White

                            ' Only the group subtotal restarts; section and grand totals keep
                            ' accumulating.
                            ReDim nTotal(31)
                            j += 1
                            .RowCount += 1


                            bGyeYN = True
                        End If
                    End If
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Exports the spread under a file name chosen by tab: 0 the radiology list, 1 the daily
    ''' summary, 2 the monthly summary.
    ''' </summary>
    Private Sub ExcelSave(ByVal tTab As Integer)

        Dim sFile As String = ""

        If tTab = 0 Then
            sFile = "방사선명부저장"
        ElseIf tTab = 1 Then
            sFile = "방사선일자별집계저장"
        ElseIf tTab = 2 Then
            sFile = "방사선월별집계저장"
        End If

        ' The whole ListSpread control is passed, not only the sheet for the chosen tab.
        modComSpread.SaveExcel(sFile, ListSpread, True)

    End Sub

End Class
