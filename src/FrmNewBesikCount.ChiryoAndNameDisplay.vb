' Fills the summary sheets of sprListCount from `_summaryTableName`, maps list rows into records,
' and writes count records into the active sheet. DisplayOfChiryo walks rows grouped by date and
' keeps a running subtotal for each date plus a grand total. It sends each finished record to
' spreadChiryoInsert. displayOfName builds a meal-by-meal count per diet and adds a red totals
' row. rowInsert and spreadCountInsert write to whichever sheet is active, so the caller must
' select the target sheet first.
Imports miteNo.영양실.Controller
Imports cspModCommon
Imports FarPoint.Win.Spread

Partial Public Class FrmNewBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements 영양실.Controller.IBesikCount

    Private Sub DisplayOfChiryo(ByVal nSheet As Integer)

        sprListCount.Sheets("치료식영양관리").RowCount = 0

        Dim myDt As DataTable = Nothing
        Dim sumFcr As New foodChiryoRecord()
        Dim allSumFcr As New foodChiryoRecord()
        Dim myYmd As String = ""
        Dim myYuHyung As String = ""
        Dim myYcheck As String = ""
        Dim oldYmd As String = ""
        Dim iRow As Integer = 0
        Dim dRow As Integer = 0
        ' sRow starts at -1 because every write pre-increments it, so the first record lands on
        ' row 0.
        Dim sRow As Integer = -1

        Dim iBar As DevComponents.DotNetBar.Controls.ProgressBarX = Me.Bar

        ' Grouping on all four selected columns makes each distinct date, chart, type and check
        ' combination count once. Ordering by fs_ymd is what lets the loop detect a new date by
        ' comparing with the previous row.
        Dim sql As String = "SELECT fs_ymd, fs_chart, fs_yuhyung, fs_ycheck FROM " & _summaryTableName
        sql &= " WHERE LEFT(fs_gubun, 2) = '02' AND fs_yuhyung IN ('04', '07')"
        sql &= " GROUP BY fs_ymd, fs_chart, fs_yuhyung, fs_ycheck "
        sql &= " ORDER BY fs_ymd, fs_chart, fs_yuhyung, fs_ycheck"

        Try
            ' On an empty result or a failed query (logged with its SQL text) the method returns
            ' before any row is written, leaving the sheet with zero rows.
            myDt = modCommon.My_SELECT(modCommon.myCon, sql, "test")
            If myDt.Rows.Count = 0 Then
                Return
            End If
        Catch ex As Exception
            modCommon.ErrLog2(sql, True)
            Return
        End Try

        ' allSumFcr holds the grand total across all dates and is written last, labelled 합계.
        chiryoRecordClear(allSumFcr)
        allSumFcr.Ymd = "합계"

        ' iRow is the progress denominator; dRow counts the rows processed so far.
        iRow = myDt.Rows.Count
        sRow = -1

        For Each dr As DataRow In myDt.Rows
            '화면 정지되는 현상 해결
            Application.DoEvents()

            'fs_yuhyung
            dRow += 1
            myYmd = dr("fs_ymd").ToString().Trim() ' 날짜

            myYuHyung = dr("fs_yuhyung").ToString().Trim() ' 유형 (4,7)
            myYcheck = dr("fs_ycheck").ToString().Trim() '  erp 코드 


            ' A date change first flushes the previous date's subtotal to the next row and then
            ' resets it. The oldYmd check skips this on the first row. The last date's subtotal is
            ' flushed after the loop.
            If oldYmd <> myYmd Then
                '날짜 다름
                If oldYmd <> "" Then
                    sRow = sRow + 1
                    'SUM 값 뿌려줌, 날짜, 이름 빼고
                    spreadChiryoInsert(sRow, sumFcr, nSheet, nSheet, False)
                End If

                chiryoRecordClear(sumFcr)

                ' An eight-digit numeric value is split 4-2-2 with hyphens, for example "12345678"
                ' becomes "1234-56-78". Any other value is shown as it is.
                If myYmd.Length = 8 AndAlso IsNumeric(myYmd) Then
                    sumFcr.Ymd = myYmd.Substring(0, 4) & "-" & myYmd.Substring(4, 2) & "-" & myYmd.Substring(6, 2)
                Else
                    sumFcr.Ymd = myYmd
                End If


                oldYmd = myYmd
            End If

            ' Slot 0 counts type "04" and slot 1 counts every other type, which the WHERE clause
            ' limits to "07". Slot 2 counts both.
            Dim idx As Integer = 0
            If myYuHyung <> "04" Then  '일반식
                ' 치료식일 경우 식이변경됨
                idx = 1
            End If

            '치료식일 경우 4, 0 일반식일 경우 1,0
            If myYcheck = "1" Then
                ' Only fs_ycheck "1" counts as countEnd; any other value, including empty, counts
                ' as countNotEnd. countTotal always rises, so End plus NotEnd equals Total in each
                ' slot.
                sumFcr.gcR(idx).countEnd += 1
            Else
                '미인수
                sumFcr.gcR(idx).countNotEnd += 1
            End If
            '총계
            sumFcr.gcR(idx).countTotal += 1

            '총합들
            If myYcheck = "1" Then
                ' Slot 2 of the per-date record is the combined figure for both types.
                sumFcr.gcR(2).countEnd += 1
            Else
                '미인수
                sumFcr.gcR(2).countNotEnd += 1
            End If
            '총계
            sumFcr.gcR(2).countTotal += 1

            ' The grand total repeats the same per-type and combined counting, but it is never
            ' reset between dates.
            If myYcheck = "1" Then
                allSumFcr.gcR(idx).countEnd += 1
            Else
                '미인수
                allSumFcr.gcR(idx).countNotEnd += 1
            End If
            '총계
            allSumFcr.gcR(idx).countTotal += 1


            '총합들
            If myYcheck = "1" Then
                allSumFcr.gcR(2).countEnd += 1
            Else
                '미인수
                allSumFcr.gcR(2).countNotEnd += 1
            End If

            '총계
            allSumFcr.gcR(2).countTotal += 1


            If iRow > 0 Then
                If iBar IsNot Nothing Then

                    ' Progress is dRow / iRow * 100; for example, 3 of 12 rows gives 25. Math.Min
                    ' keeps the value at or below 100.
                    iBar.Value = Math.Min(CInt(CDbl(dRow) / CDbl(iRow) * 100), 100)
                End If
            End If
        Next

        ' Writes the subtotal of the final date, which the date-change branch never reaches.
        sRow = sRow + 1
        'SUM 값 뿌려줌, 날짜, 이름 빼고
        spreadChiryoInsert(sRow, sumFcr, nSheet, nSheet, False)

        ' The grand total goes on the row after the last subtotal; the True argument distinguishes
        ' it from date rows.
        sRow = sRow + 1
        'SUM 값 뿌려줌, 날짜, 이름 빼고
        spreadChiryoInsert(sRow, allSumFcr, nSheet, nSheet, True)

    End Sub

    Private Sub displayOfName(ByVal hStr As String)
        Dim sds As FarPoint.Win.Spread.SheetView = sprListCount.Sheets("식이별집계")
        sds.RowCount = 0

        ' Each SUM counts rows for one fs_bld meal code (1 to 4) in one fs_chk state. The two 합계
        ' columns ignore fs_bld, so they also include rows with any other fs_bld value.
        Dim sql As String = " SELECT fs_name 식이, fs_boho, "
        sql &= " SUM(CASE WHEN fs_bld = '1' AND fs_chk = '1' THEN 1 ELSE 0 END) 아침배식,"
        sql &= " SUM(CASE WHEN fs_bld = '1' AND fs_chk = '0' THEN 1 ELSE 0 END) 아침미배식,"
        sql &= " SUM(CASE WHEN fs_bld = '2' AND fs_chk = '1' THEN 1 ELSE 0 END) 점심배식,"
        sql &= " SUM(CASE WHEN fs_bld = '2' AND fs_chk = '0' THEN 1 ELSE 0 END) 점심미배식,  "
        sql &= " SUM(CASE WHEN fs_bld = '3' AND fs_chk = '1' THEN 1 ELSE 0 END) 저녁배식,"
        sql &= " SUM(CASE WHEN fs_bld = '3' AND fs_chk = '0' THEN 1 ELSE 0 END) 저녁미배식,  "
        sql &= " SUM(CASE WHEN fs_bld = '4' AND fs_chk = '1' THEN 1 ELSE 0 END) 기타배식,"
        sql &= " SUM(CASE WHEN fs_bld = '4' AND fs_chk = '0' THEN 1 ELSE 0 END) 기타미배식,  "
        sql &= " SUM(CASE WHEN fs_chk = '1' THEN 1 ELSE 0 END) 합계배식,"
        sql &= " SUM(CASE WHEN fs_chk = '0' THEN 1 ELSE 0 END) 합계미배식"

        sql &= $" FROM `{_summaryTableName}` "
        ' hStr is pasted verbatim inside parentheses as the WHERE clause; a blank or
        ' whitespace-only value means no filter.
        If Trim(hStr) <> "" Then
            sql = sql & " WHERE ( " & hStr & " ) "
        End If

        ' Produces one output row per fs_gubun and fs_boho pair, so a diet can appear twice: once
        ' plain and once with the guardian prefix.
        sql &= " GROUP BY fs_gubun, fs_boho "

        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, sql, "test")

        If dt.Rows.Count > 0 Then
            Dim ss As FarPoint.Win.Spread.SheetView = sds

            Dim rowx As Integer = -1

            ' One extra row is reserved at the bottom for the column totals.
            ss.RowCount = dt.Rows.Count + 1

            For Each dr As DataRow In dt.Rows
                rowx = rowx + 1

                ' fs_boho "1" marks guardian meals, and their diet name gets a prefix.
                Dim prx As String = If(dr("fs_boho") = "1", "[보호자]", "")

                ss.Cells(rowx, ss.Columns("식이").Index).Value = prx + dr("식이")
                ss.Cells(rowx, ss.Columns("아침배식").Index).Value = (dr("아침배식"))
                ss.Cells(rowx, ss.Columns("아침미배식").Index).Value = (dr("아침미배식"))
                ss.Cells(rowx, ss.Columns("점심배식").Index).Value = (dr("점심배식"))
                ss.Cells(rowx, ss.Columns("점심미배식").Index).Value = (dr("점심미배식"))
                ss.Cells(rowx, ss.Columns("저녁배식").Index).Value = (dr("저녁배식"))
                ss.Cells(rowx, ss.Columns("저녁미배식").Index).Value = (dr("저녁미배식"))
                ss.Cells(rowx, ss.Columns("기타배식").Index).Value = (dr("기타배식"))
                ss.Cells(rowx, ss.Columns("기타미배식").Index).Value = (dr("기타미배식"))
                ss.Cells(rowx, ss.Columns("합계배식").Index).Value = (dr("합계배식"))
                ss.Cells(rowx, ss.Columns("합계미배식").Index).Value = (dr("합계미배식"))
            Next

            ' rowx now equals dt.Rows.Count, which is the reserved last row.
            rowx = rowx + 1

            ss.Cells(rowx, ss.Columns("식이").Index).Value = "총 합 계 =====>"
            ss.Cells(rowx, ss.Columns("식이").Index).HorizontalAlignment = CellHorizontalAlignment.Right
            ss.Cells(rowx, 0, rowx, ss.ColumnCount - 1).ForeColor = System.Drawing.Color.Red

            ' Loops by index from 아침배식 to 합계미배식, so those columns must sit next to each other in
            ' the sheet. The inner loop stops at RowCount - 2 to leave the totals row out of its
            ' own sum.
            For ii As Integer = ss.Columns("아침배식").Index To ss.Columns("합계미배식").Index
                Dim jSum As Integer = 0
                For jj As Integer = 0 To ss.RowCount - 2
                    jSum += Val(ss.Cells(jj, ii).Value)
                Next
                ss.Cells(rowx, ii).Value = jSum
            Next

            ss = Nothing
        End If

        dt.Dispose()
    End Sub

    Private Function ListRead(ByVal Saup As String, ByVal Symd As String, ByVal Eymd As String, ByVal sChart As String, ByVal hStr As String, Optional ByVal WardSql As String = "") As Boolean
        Dim query As New ListQuery2()
        query.SortIndex = sprList.ActiveSheetIndex

        sprList.Sheets(query.SortIndex).RowCount = 0

        Dim vs As ViewSort = query.ResolveSort()

        Me._cont.ViewList(Saup, Symd, Eymd, sChart, Me.chkCmbWard.SelectedArr(0), vs)

        Return True
    End Function

    ''' <summary>
    ''' Writes a label and ten breakfast, lunch, dinner, other and total counts to columns 1 to 11
    ''' of the active sheet. A zero formats as an empty string under "###,###,###".
    ''' </summary>
    Private Sub rowInsert(ByVal tMsg As String, ByVal tColor As System.Drawing.Color, ByVal Row As Integer, ByVal foodC As foodCount)
        '집계란에 집계 변수 포인터를 받아서 사용. 재사용 사용
        Dim ss As FarPoint.Win.Spread.SheetView = sprListCount.ActiveSheet

        ss.Cells(Row, 1).Value = tMsg
        ss.Cells(Row, 2).Value = Format(Val(foodC.bEnd), "###,###,###")
        ss.Cells(Row, 3).Value = Format(Val(foodC.bNotEnd), "###,###,###")
        ss.Cells(Row, 4).Value = Format(Val(foodC.lEnd), "###,###,###")
        ss.Cells(Row, 5).Value = Format(Val(foodC.lNotEnd), "###,###,###")
        ss.Cells(Row, 6).Value = Format(Val(foodC.dEnd), "###,###,###")
        ss.Cells(Row, 7).Value = Format(Val(foodC.dNotEnd), "###,###,###")
        ss.Cells(Row, 8).Value = Format(Val(foodC.kEnd), "###,###,###")
        ss.Cells(Row, 9).Value = Format(Val(foodC.kNotEnd), "###,###,###")
        ss.Cells(Row, 10).Value = Format(Val(foodC.tEnd), "###,###,###")
        ss.Cells(Row, 11).Value = Format(Val(foodC.tNotEnd), "###,###,###")

        ss.Cells(Row, 0, Row, ss.ColumnCount - 1).ForeColor = tColor
        ss = Nothing
    End Sub

    ''' <summary>
    ''' Converts one list row into a foodListRecord for the given business unit. Appending "" turns
    ''' a DBNull field into an empty string before trimming.
    ''' </summary>
    Private Function rsRead(ByVal dR As DataRow, ByVal Saup As String) As foodListRecord
        Dim hRec As New foodListRecord()

        hRec.Saup = Saup
        hRec.Chart = Trim(dR("bl_chart") & "")
        hRec.Ymd = Trim(dR("bl_ymd") & "")
        hRec.Yuhyung = yuhyungSeek(hRec.Chart, hRec.Ymd, hRec.YuhyungName)
        hRec.Suname = Trim(dR("bl_suname") & "")
        hRec.bsCode = Trim(dR("bl_bscode") & "")

        hRec.bsCodeName = ""

        If hRec.bsCode <> "" Then
            ' The first seven characters are read as a number and split into building and room.
            ' For example, "1230045" becomes "123동 0045호".
            hRec.bsCodeName = Format(Val(Strings.Left(hRec.bsCode, 7)), "000동 0000호")
        End If

        hRec.Sex = Trim(dR("bl_sex") & "")
        hRec.Age = Trim(dR("bl_nai") & "")

        ' Erase followed by ReDim gives a fresh five-element array. Slot 0 is unused, and slots 1
        ' to 4 hold breakfast, lunch, dinner and other.
        Erase hRec.fcR
        ReDim Preserve hRec.fcR(4)

        '아침
        If Trim(Trim(dR("bl_b_cancel") & "")) <> "1" Then
            hRec.fcR(1).Chk = Trim(dR("bl_b_chk") & "")
            hRec.fcR(1).Gubun = Trim(dR("bl_b_gubun") & "")
            hRec.fcR(1).bName = Trim(dR("bl_b_name") & "")
            hRec.fcR(1).bGubun = Trim(dR("bl_b_bgubun") & "")
            hRec.fcR(1).bbName = Trim(dR("bl_b_bname") & "")
        End If
        '점심
        If Trim(Trim(dR("bl_l_cancel") & "")) <> "1" Then
            hRec.fcR(2).Chk = Trim(dR("bl_l_chk") & "")
            hRec.fcR(2).Gubun = Trim(dR("bl_l_gubun") & "")
            hRec.fcR(2).bName = Trim(dR("bl_l_name") & "")
            hRec.fcR(2).bGubun = Trim(dR("bl_l_bgubun") & "")
            hRec.fcR(2).bbName = Trim(dR("bl_l_bname") & "")
        End If
        '저녁
        If Trim(Trim(dR("bl_d_cancel") & "")) <> "1" Then
            hRec.fcR(3).Chk = Trim(dR("bl_d_chk") & "")
            hRec.fcR(3).Gubun = Trim(dR("bl_d_gubun") & "")
            hRec.fcR(3).bName = Trim(dR("bl_d_name") & "")
            hRec.fcR(3).bGubun = Trim(dR("bl_d_bgubun") & "")
            hRec.fcR(3).bbName = Trim(dR("bl_d_bname") & "")
        End If
        '기타
        If Trim(Trim(dR("bl_K_cancel") & "")) <> "1" Then
            hRec.fcR(4).Chk = Trim(dR("bl_k_chk") & "")
            hRec.fcR(4).Gubun = Trim(dR("bl_k_gubun") & "")
            hRec.fcR(4).bName = Trim(dR("bl_k_name") & "")
            hRec.fcR(4).bGubun = Trim(dR("bl_k_bgubun") & "")
            hRec.fcR(4).bbName = Trim(dR("bl_k_bname") & "")
        End If

        Return hRec
    End Function


    ''' <summary>
    ''' Writes a foodCountRecord to the active sheet. When Row reaches RowCount the sheet grows by
    ''' exactly 100 rows, so Row may exceed the current count by at most 99.
    ''' </summary>
    Private Sub spreadCountInsert(ByVal Row As Integer, ByVal countR As foodCountRecord, Optional ByVal totalTrue As Boolean = False)
        '집계란에 집계 변수 포인터를 받아서 사용. 재사용 사용
        Dim ss As FarPoint.Win.Spread.SheetView = sprListCount.ActiveSheet

        ' 이 시트에서는 동적으로 늘어나게 함

        If ss.RowCount <= Row Then
            ss.RowCount += 100
        End If

        ss.Cells(Row, 0).Value = countR.Ymd

        ' Column 0 holds the date, and record groups 1 to 9 each take six columns from ((ii - 1) *
        ' 6) + 1. Group 1 uses columns 1 to 6 and group 9 uses 49 to 54. gcR(0) is never written.
        For ii As Integer = 1 To 9
            Dim sCol As Integer = ((ii - 1) * 6) + 1

            ' "#,###" shows zero as an empty cell, so zero counts are not printed.
            ss.Cells(Row, sCol + 0).Value = Format(Val(countR.gcR(ii).countEnd), "#,###")
            ss.Cells(Row, sCol + 1).Value = Format(Val(countR.gcR(ii).countNotEnd), "#,###")
            ss.Cells(Row, sCol + 2).Value = Format(Val(countR.gcR(ii).countTotal), "#,###")
            ss.Cells(Row, sCol + 3).Value = Format(Val(countR.gcR(ii).personEnd), "#,###")
            ss.Cells(Row, sCol + 4).Value = Format(Val(countR.gcR(ii).personNotEnd), "#,###")
            ss.Cells(Row, sCol + 5).Value = Format(Val(countR.gcR(ii).personTotal), "#,###")
        Next

        If totalTrue Then
            ' A light green background marks the totals row.
            ss.Cells(Row, 0, Row, ss.ColumnCount - 1).BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        End If
        ss = Nothing
    End Sub

End Class
