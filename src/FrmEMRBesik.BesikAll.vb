' Counts the besik rows for the date in DatePicker and writes the counts into sheet nSheet of
' sprFoodAll. Rows are grouped by fd_yscode, and on sheets 3 and 4 also by the first 3 or 7
' characters of fd_bscode. BesikAll builds one MySQL query from the date, the codes picked in
' WardComboBox and the selected tabFood tab, runs it through My_SELECT, then walks the ordered
' result once, growing the sheet a row at a time. On the grouped sheets a subtotal row is inserted
' whenever the group code changes and after the last group, and every sheet ends with a grand
' total row.
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon

Partial Public Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    '---------------------------------------------------------------------------------------------------------------------------
    '
    '   병실식사수
    '
    '---------------------------------------------------------------------------------------------------------------------------
    Private Sub BesikAll(ByVal nSheet As Integer)
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim strYmd As String = ""

        Dim strBsCode As String
        Dim strCode As String
        Dim strYsCode As String
        Dim lngCnt As Integer
        Dim nStart As Integer
        Dim r As Integer
        Dim strPreBs As String = ""

        Dim fc2 As Color
        Dim j As Integer
        Dim ArrResult As Object()
        Dim strGubun As String

        ' SelectedTabIndex is converted to a string here; only "0" to "3" add a filter below, and
        ' any other index counts every fd_brcode.
        strGubun = tabFood.SelectedTabIndex

        ' fc2 is toggled before the first group is written, so the first group actually comes out
        ' white and the groups alternate from there.
        fc2 = Color.FromArgb(222, 253, 206)    '''''연한녹색
        ' Each returned code is compared below with the first three characters of fd_bscode;
        ' Nothing or an empty array means no ward filter.
        ArrResult = WardComboBox.SelectedValue(0, False)        '''''분류코드
        ' Cb is applied to the first row of every group except the first, to mark where a new
        ' group starts.
        Dim Cb As New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)

        Call JupYmd(DatePicker, strYmd)

        Try
            If nSheet = 3 Then '    '''''''''병동별 식사    
                ' Sheet 3 groups by a 3-character prefix of fd_bscode and sheet 4 by a 7-character
                ' prefix; every other sheet has no code column at all.
                SQL = " SELECT LEFT(fd_bscode, 3) AS bscode, fd_yscode, COUNT(*) AS cnt FROM besik "
            ElseIf nSheet = 4 Then  '''''''병실별 식사    
                SQL = " SELECT LEFT(fd_bscode, 7) AS bscode, fd_yscode, COUNT(*) AS cnt FROM besik "
            Else
                SQL = " SELECT fd_yscode, COUNT(*) AS cnt FROM besik "
            End If

            SQL = SQL & " WHERE fd_ymd = '" & strYmd & "' "

            '''[2014-09-01] "특정병동식사" 에서 처럼 분류를 선택 
            If ArrResult IsNot Nothing AndAlso ArrResult.Count > 0 Then
                ' Each code is escaped with MySqlHelper.EscapeString before it is joined into the
                ' IN list, and appending "" turns a Nothing element into an empty string.
                Dim escapedCodes As String() = ArrResult.Select(Function(code) MySql.Data.MySqlClient.MySqlHelper.EscapeString(code & "")).ToArray()
                SQL = SQL & " AND LEFT(fd_bscode, 3) IN ('" & Join(escapedCodes, "','") & "')"
            End If
            '''''''''''식사 구분''''''''''''''
            If strGubun = "0" Then
                ' Each of the first three tabs accepts four codes, each written in both one-digit
                ' and zero-padded form; code 7 (and 07) appears in all three.
                SQL = SQL & " AND ( fd_brcode IN ( '1', '01', '4', '04', '6', '06', '7', '07' )) "
            ElseIf strGubun = "1" Then
                SQL = SQL & " AND ( fd_brcode IN ( '2', '02', '4', '04', '5', '05', '7', '07' )) "
            ElseIf strGubun = "2" Then
                SQL = SQL & " AND ( fd_brcode IN ( '3', '03', '5', '05', '6', '06', '7', '07' )) "
            ElseIf strGubun = "3" Then
                ' Tab 3 keeps only rows whose code is none of those 14 values; by SQL rules a NULL
                ' fd_brcode fails every <> test and is left out too.
                SQL = SQL & " AND ( fd_brcode <> '1' AND fd_brcode <> '2' AND fd_brcode <> '3' AND fd_brcode <> '4' "
                SQL = SQL & " AND fd_brcode <> '5' AND fd_brcode <> '6' AND fd_brcode <> '7' AND fd_brcode <> '01' "
                SQL = SQL & " AND fd_brcode <> '02' AND fd_brcode <> '03' AND fd_brcode <> '04' AND fd_brcode <> '05' "
                SQL = SQL & " AND fd_brcode <> '06' AND fd_brcode <> '07' ) "
            End If

            If nSheet = 3 Or nSheet = 4 Then   '''''''병동별,병실별 식사 
                ' Ordering by bscode is required, because the loop finds group boundaries only by
                ' comparing each row with the previous one; unsorted rows would split one group
                ' into several subtotals.
                SQL = SQL & " GROUP BY bscode, fd_yscode "
                SQL = SQL & " ORDER BY bscode, fd_yscode "
            Else
                SQL = SQL & " GROUP BY fd_yscode "
                SQL = SQL & " ORDER BY fd_yscode ASC "
            End If

            dt = My_SELECT(myCon, SQL, "test")
        Catch ex As Exception
            ' On failure the query text is logged and the sheet keeps its previous contents.
            Call ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' With no rows, the sheet is emptied and no totals are written.
        If dt.Rows.Count > 0 Then

            ' nStart is the index of the row being written; every data, subtotal or total row
            ' raises it by one, and RowCount is grown to nStart + 1 just before writing.
            nStart = -1
            With sprFoodAll.Sheets(nSheet)
                For Each row As DataRow In dt.Rows
                    strBsCode = ""
                    If nSheet = 3 Or nSheet = 4 Then   '''''''병동별,병실별 식사 
                        strBsCode = Trim(row("bsCode") & "")
                    End If
                    strYsCode = Trim(row("fd_yscode") & "")
                    lngCnt = row("cnt")

                    nStart = nStart + 1
                    .RowCount = nStart + 1
                    If nSheet = 3 Or nSheet = 4 Then   '''''''병동별,병실별 식사 
                        strCode = strBsCode
                        ' Example for sheet 3 with rows (101,A,3), (101,B,2), (102,A,4): sheet
                        ' rows are 101/A/3, blank/B/2, subtotal 5, 102/A/4, subtotal 4, grand
                        ' total 9.
                        If Trim(strPreBs) <> Trim(strCode) Then
                            If Trim(strPreBs) <> "" Then
                                .AddSpanCell(nStart, 0, 1, 2)
                                If nSheet = 3 Then
                                    .Cells(nStart, 0).Value = "    병동별 합계 ====>"
                                Else '''''''병실별 식사 
                                    .Cells(nStart, 0).Value = "    병실별 합계 ====>"
                                End If

                                ' r still holds the previous group's sum here, because it is reset
                                ' to zero only after this subtotal is written.
                                .Cells(nStart, 2).Value = Format(Val(r), "#,###")
                                .Cells(nStart, 0, nStart, .ColumnCount - 1).ForeColor = Color.FromArgb(192, 0, 192)
                                nStart = nStart + 1
                                .RowCount = nStart + 1
                            End If
                            If fc2 = Color.FromArgb(255, 255, 255) Then    '''''흰색
                                fc2 = Color.FromArgb(222, 253, 206)  ''''''''연한녹색
                            Else
                                fc2 = Color.FromArgb(255, 255, 255)   '''''흰색
                            End If
                            If Trim(strPreBs) <> "" Then
                                .Cells(nStart, 0, nStart, .ColumnCount - 1).Border = Cb
                            End If
                            r = 0
                            If nSheet = 3 Then   '병동별 식사 
                                .Cells(nStart, 0).Value = strBsCode
                            Else   '병실별 식사
                                ' Val reads the leading digits, so "1010203" becomes 1010203 and
                                ' is shown as "101-0203".
                                .Cells(nStart, 0).Value = Format(Val(strBsCode), "000-0000")
                            End If

                            strPreBs = Trim(strCode)
                        End If

                        ' Later rows of the same group leave column 0 blank; only a group's first
                        ' row shows its code.
                        .Cells(nStart, 1).Value = YsMyung(strYsCode)
                        .Cells(nStart, 2).Value = Format(Val(lngCnt), "#,###")
                        .Cells(nStart, 3).Value = Trim(strYsCode)
                        .Cells(nStart, 0, nStart, .ColumnCount - 1).BackColor = fc2
                    Else
                        .Cells(nStart, 0).Value = YsMyung(strYsCode)
                        .Cells(nStart, 1).Value = Format(Val(lngCnt), "#,###")
                        .Cells(nStart, 2).Value = Trim(strYsCode)
                    End If
                    ' r is the running group subtotal and j the grand total; both start at zero
                    ' because Integer locals default to 0.
                    r = r + lngCnt
                    j = j + lngCnt
                Next

                If nSheet = 3 Or nSheet = 4 Then   '''''''병동별,병실별 식사 
                    ' This closes the last group, which no change of code triggers inside the
                    ' loop.
                    nStart = nStart + 1
                    .RowCount = nStart + 1
                    .AddSpanCell(nStart, 0, 1, 2)
                    If nSheet = 3 Then
                        .Cells(nStart, 0).Value = "    병동별 합계 ====>"
                    Else
                        .Cells(nStart, 0).Value = "    병실별 합계 ====>"
                    End If
                    .Cells(nStart, 2).Value = Format(Val(r), "#,###")
                    .Cells(nStart, 0, nStart, .ColumnCount - 1).ForeColor = Color.FromArgb(192, 0, 192)
                End If

                nStart = nStart + 1
                .RowCount = nStart + 1
                If nSheet = 3 Or nSheet = 4 Then   '''''''병동별,병실별 식사 
                    .AddSpanCell(nStart, 0, 1, 2)
                    .Cells(nStart, 0).Value = "    전 체 합 계 ====>"
                    .Cells(nStart, 2).Value = Format(Val(j), "#,###")
                    .Cells(nStart, 0).HorizontalAlignment = CellHorizontalAlignment.Right
                Else
                    ' On ungrouped sheets the label takes column 0 and the total goes in column 1,
                    ' matching the name/count/code layout written in the loop.
                    .AddSpanCell(nStart, 0, 1, 1)
                    .Cells(nStart, 0).Value = "    전 체 합 계 ====>"
                    .Cells(nStart, 1).Value = Format(Val(j), "#,###")
                    .Cells(nStart, 0).HorizontalAlignment = CellHorizontalAlignment.Right
                End If
                .Cells(nStart, 0, nStart, .ColumnCount - 1).ForeColor = Color.FromArgb(255, 0, 0)
            End With
        Else
            sprFoodAll.Sheets(nSheet).RowCount = 0
        End If
        dt = Nothing

    End Sub


    Private Function ReturnBoolean(ByVal Str As String) As Object
        ' The result is True only when the trimmed string is exactly "1", so " 1 " gives True but
        ' "01" gives False; the Boolean is returned boxed as Object.
        ReturnBoolean = IIf(Trim(Str) = "1", True, False)
    End Function

End Class
