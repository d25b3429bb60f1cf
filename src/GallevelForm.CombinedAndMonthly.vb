' Fills two spreadsheet sheets from the table named by TblName, restricted to the business code in
' joR.Saup: DataDisplay2 writes a per-chart detail list with a grand total to sheet 0, and
' DataDisplayMonth pivots summed amounts into month columns on sheet 3 with optional room
' subtotals and a grand total. Both build a MySQL query string, load it through
' modCommon.My_SELECT and walk the rows once while driving the Bar progress control. Each loop
' yields through DoEvents(50) per row, and a False result cancels the fill. Rows for which
' HyangCheck returns False are skipped and produce no grid row, and SumColor styles the final
' total row.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports cspCalculateStructure
Imports cspModCommon
Imports MySql.Data.MySqlClient

Partial Public Class GallevelForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Groups rows by chart, etc1, DC flag and prn (plus room when Jincheck is set) and sums
    ''' rech_ilto*rech_chongto per group; the correlated subquery takes the newest bsh_bscode for
    ''' that chart dated on or before rech_ymd.
    ''' </summary>
    Private Sub DataDisplay2(ByVal joR As JogunRecord)

        Dim rechR As New rechRecord
        Dim Dt As DataTable = Nothing
        Dim strSelect As String
        ' Grid row index, kept apart from intRow because skipped rows advance intRow but not intI.
        Dim intI As Long

        Dim intRow As Integer
        Dim intRowAffected As Integer
        Dim somo As Double

        Dim wbCode As String, Weib As String
        Dim injCode As String, InjNai As String, injSex As String, injBun As String

        Dim wonSEtc As String = ""
        Dim wonSCode As String = ""
        Dim wonSUal As String = ""
        Dim wonDCode As String = ""

        ' Flips each time a new chart starts, so alternate chart blocks are painted teal.
        Dim WCountLtd As Boolean = False

        ' Last chart number written; a following row with the same chart gets a blank chart column
        ' so each chart shows once.
        Dim ChartLtd As String = ""

        sprList.Sheets(0).RowCount = 0
        ' Passes zero widths for the first six columns and explicit widths for the rest.
        SprColWidth(sprList, 0, 0, 0, 0, 0, 0, 7, 8, 4, 8, 8, 4, 8, 45.5, 7, 12, 4, 4)

        Try
            '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
            '쿼리는 진료실 - 보험(건강, 의료급여), nai, 성별 순으로 가되, 같은 것은 합 계하여 가자.
            '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
            strSelect = " SELECT rech_chart, rech_weibgu, rech_etc1, rech_dc, rech_ymd, rech_jinchal, rech_bscode, rech_prn, rech_hcode, rech_yscode, rech_myung, " & _
                       "SUM(rech_ilto*rech_chongto) as somo, " &
                       " (SELECT bsh_bscode FROM " & modCommon.WSREC.DBDir & ".bsh WHERE bsh_chart = rech_chart AND bsh_ymd <= rech_ymd ORDER BY bsh_ymd DESC LIMIT 1) bscode " &
                       " FROM " & TblName &
                       " WHERE rech_saup = '" & MySqlHelper.EscapeString(joR.Saup & "") & "' "

            ' Any Weibgu other than "1" or "2" adds no filter, so both kinds are listed.
            If joR.Weibgu = "1" Or joR.Weibgu = "2" Then
                strSelect += " AND rech_weibgu = '" & joR.Weibgu & "' "
            End If

            ' A checked chkDC lists only DC rows; unchecked, DC rows are excluded.
            strSelect += " AND rech_dc " & If(chkDC.Checked, " = '1' ", " <> '1' ")

            strSelect += " GROUP BY rech_chart, rech_etc1, rech_dc, rech_prn" & If(joR.Jincheck, ", rech_jinchal", "") & " "

            'jincheckbox
            If joR.Jincheck Then
                ' Chart comes first in both orderings so all rows of one chart are adjacent, which
                ' the ChartLtd comparison below relies on.
                strSelect += " ORDER BY rech_chart  ASC, rech_jinchal, rech_bscode ASC,  rech_prn ASC, rech_hcode ASC, rech_etc1 ASC, rech_dc "
            Else
                strSelect += " ORDER BY rech_chart ASC, rech_bscode ASC,  rech_prn ASC, rech_hcode ASC, rech_etc1 ASC, rech_dc "
            End If

            Dt = modCommon.My_SELECT(modCommon.myCon, strSelect, "test")

            ' An empty result leaves sheet 0 with zero rows and no total row, and returns before
            ' Bar is shown.
            If Dt.Rows.Count = 0 Then
                Dt = Nothing
                Exit Sub
            End If

            Bar.Visible = True

            With sprList.Sheets(0)
                Bar.Value = 0

                intRowAffected = Dt.Rows.Count
                ' Sized to the full result up front; trimmed to the rows actually used after the
                ' loop.
                .RowCount = intRowAffected
                intRow = 0

                For Each Row As DataRow In Dt.Rows
                    ' On cancel, rows already written stay on the sheet and no total row is added.
                    If Not DoEvents(50) Then
                        CancelEvent()
                        Dt = Nothing
                        Exit Sub
                    End If
                    rechR.WeibGu = Trim(Row("rech_weibgu") & "")
                    rechR.Chart = Trim((Row("rech_chart") & ""))
                    rechR.Etc1 = Trim(Row("rech_etc1") & "")
                    rechR.DC = Trim(Row("rech_dc") & "")
                    rechR.Ymd = Trim(Row("rech_ymd") & "")
                    rechR.Jinchal = Trim(Row("rech_jinchal") & "")
                    rechR.BsCode = Trim(Row("rech_bscode") & "")
                    rechR.PRN = Trim(Row("rech_prn") & "")
                    rechR.hCode = Trim(Row("rech_hcode") & "")
                    rechR.YsCode = Trim(Row("rech_yscode") & "")
                    rechR.Myung = Trim(Row("rech_myung") & "")
                    rechR.Somo = Row("somo")

                    ' Without Jincheck the room is blanked, so wonSUal stays "" and column 1 is
                    ' never filled.
                    If Not joR.Jincheck Then rechR.Jinchal = ""

                    rechR.BsCode = Strings.Left(rechR.BsCode, 3)

                    If rechR.DC = "1" Then
                        rechR.DC = "DC"
                    Else
                        rechR.DC = ""
                    End If
                    ' Val turns a non-numeric sum into 0 before it is formatted and added to the
                    ' total.
                    rechR.Somo = Val(rechR.Somo)
                    ' Reset for every row, so for continuing rows of a chart the insurance, ID,
                    ' sex and age columns are written as blanks.
                    wbCode = ""
                    Weib = ""
                    injCode = ""
                    InjNai = ""
                    injSex = ""
                    injBun = ""

                    Dim YScode As String = rechR.YsCode
                    '향식의 숫자가 7자리 완성이면 실행(향토가 아니면 실행)
                    If HyangCheck(YScode, injBun) Then
                        If ChartLtd <> rechR.Chart Then
                            wonSEtc = ""
                            If Trim(rechR.WeibGu) = "1" Then wbCode = Trim(Row("bscode") & "")
                            InjukSearch(rechR.Chart, Weib, injCode)
                            ' Age is the first three characters of NaiGaesan for today's date and
                            ' injCode, passed through Val.
                            InjNai = Val(Strings.Left(modCommon.NaiGaesan(Format(Date.Now, "yyyyMMdd"), injCode), 3))
                            ' The seventh ID character decides sex: an odd digit gives "M",
                            ' anything else, including a blank, gives "F"; e.g. "3" gives "M" and
                            ' "4" gives "F".
                            injBun = Mid(injCode, 7, 1)
                            If injBun = "1" OrElse injBun = "3" OrElse injBun = "5" OrElse injBun = "7" OrElse injBun = "9" Then
                                injSex = "M"
                            Else
                                injSex = "F"
                            End If
                            If WCountLtd = False Then
                                WCountLtd = True
                            Else
                                WCountLtd = False
                            End If
                        Else
                            rechR.Chart = ""
                        End If

                        If WCountLtd = True Then
                            .Cells(intI, 1, intI, .ColumnCount - 1).ForeColor = Color.FromArgb(0, 192, 192)
                        End If

                        ' A new room writes its name and clears wonSEtc and wonSCode so the item
                        ' name and bscode reappear at the start of each room group.
                        If Trim(wonSUal) <> Trim(rechR.Jinchal) Then
                            .Cells(intI, 1).Value = JinchalMyungSeek(rechR.Jinchal, rechR.Ymd)
                            wonSUal = Trim(rechR.Jinchal)

                            wonSEtc = ""
                            wonSCode = ""
                        End If

                        wonDCode = hCodeMyungSeek(rechR.PRN, rechR.hCode)

                        ' The item name is shown only when it differs from the row above.
                        If Trim(wonSCode) <> Trim(wonDCode) Then
                            .Cells(intI, 9).Value = wonDCode
                            wonSCode = Trim(wonDCode)
                        End If

                        If Trim(wonSEtc) <> Trim(rechR.BsCode) Then
                            .Cells(intI, 7).Value = Trim(rechR.BsCode)
                            wonSEtc = Trim(rechR.BsCode)
                        End If

                        ' Shows characters 4 to 7, a dash and the rest from character 8; e.g.
                        ' "0011234567" becomes "1234-567".
                        If wbCode <> "" Then .Cells(intI, 8).Value = Mid(wbCode, 4, 4) & "-" & Mid(wbCode, 8)
                        .Cells(intI, 5).Value = Trim(rechR.Chart)
                        .Cells(intI, 6).Value = Trim(Weib)
                        .Cells(intI, 10).Value = rechR.DC
                        .Cells(intI, 11).Value = Trim(rechR.Etc1)
                        .Cells(intI, 12).Value = Trim(rechR.Myung)
                        .Cells(intI, 13).Value = Format(rechR.Somo, "#,##0.0###")
                        ' Masked as the first six characters, a dash, the seventh character and
                        ' six asterisks.
                        If Trim(injCode) <> "" Then .Cells(intI, 14).Value = Strings.Left(injCode, 6) & "-" & Mid(injCode, 7, 1) & "******"
                        .Cells(intI, 15).Value = injSex
                        .Cells(intI, 16).Value = InjNai

                        ' Only displayed rows add to the grand total.
                        somo += rechR.Somo
                        If rechR.Chart <> "" Then ChartLtd = rechR.Chart
                        intI += 1
                    End If

                    intRow += 1

                    Bar.Value = Int(intRow / intRowAffected * 100)
                Next
            End With

            Dt = Nothing
            ' Drops the unused preset rows and leaves exactly one row, at intI, for the total.
            sprList.Sheets(0).RowCount = intI + 1
            sprList.Sheets(0).Cells(intI, 5).Value = "합 계 =====>"
            sprList.Sheets(0).Cells(intI, 5).HorizontalAlignment = CellHorizontalAlignment.Left
            sprList.Sheets(0).Cells(intI, 13).Value = Format(somo, "#,##0.0###")
            sprList.Sheets(0).Cells(intI, 13).HorizontalAlignment = CellHorizontalAlignment.Right
            SumColor(sprList.Sheets(0), intI)
        Catch ex As Exception
            Dt = Nothing
            Call modCommon.ErrLog2(ex.ToString, True)
        End Try
        Bar.Visible = False

    End Sub

    ''' <summary>
    ''' Sums by etc1 and month (and room when Jincheck is set), always excluding DC rows; month
    ''' amounts go in columns 2 to 13 and the row total in column 14.
    ''' </summary>
    Private Sub DataDisplayMonth(ByVal joR As JogunRecord)

        Dim rechR As New rechRecord
        Dim Dt As DataTable = Nothing
        Dim strSelect As String, ymd As String

        Dim intI As Integer, intRowAffected As Integer
        ' dblTotal holds a running total per grid row and grows with ReDim Preserve; dblTotal1 and
        ' dblTotal2 hold months 0 to 11 and the overall sum at index 12, for the grand total and
        ' the current room respectively.
        Dim dblTotal() As Double, dblTotal1(12) As Double, dblTotal2(12) As Double

        Dim intR As Integer
        Dim intC As Integer

        Dim wonSUal As String = ""
        ' Starts as "^" so the first etc1 of a sheet or room opens a new row; it is reset to "^"
        ' on each room change so the same item under a new room gets its own row.
        Dim wonSRea As String = "^"

        sprList.Sheets(3).RowCount = 0

        Try
            '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
            '쿼리는 진료실 - 보험(건강, 의료급여), nainai, 성별 순으로 가되, 같은 것은 합 계하여 가자.
            '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
            strSelect = " SELECT rech_etc1, LEFT(rech_ymd, 6) AS month, rech_jinchal, rech_yscode, rech_myung, SUM(rech_ilto * rech_chongto) AS somo FROM " & TblName
            strSelect += " WHERE rech_saup = '" & MySqlHelper.EscapeString(joR.Saup & "") & "' "

            If joR.Weibgu = "1" Or joR.Weibgu = "2" Then
                strSelect += " AND rech_weibgu = '" & joR.Weibgu & "' "
            End If

            strSelect += " AND rech_dc <> '1' "

            'jincheckbox
            If joR.Jincheck Then
                strSelect += " GROUP BY rech_jinchal, rech_etc1 ASC, LEFT(rech_ymd, 6) ASC "
                strSelect += " ORDER BY rech_jinchal, rech_etc1 ASC, LEFT(rech_ymd, 6) ASC "
            Else
                strSelect += " GROUP BY rech_etc1 ASC, LEFT(rech_ymd, 6) ASC "
                strSelect += " ORDER BY rech_etc1 ASC, LEFT(rech_ymd, 6) ASC "
            End If

            Dt = modCommon.My_SELECT(modCommon.myCon, strSelect, "test")

            If Dt.Rows.Count = 0 Then
                Dt = Nothing
                Exit Sub
            End If

            ' dblTotal is only dimensioned once the query has returned rows.
            ReDim dblTotal(0)

            Bar.Visible = True

            With sprList.Sheets(3)
                Bar.Value = 0

                intRowAffected = Dt.Rows.Count
                intR = 0
                ' Starts at -1 because every new row pre-increments it, so the first row is 0.
                intC = -1

                For Each Row As DataRow In Dt.Rows
                    If Not DoEvents(50) Then
                        CancelEvent()
                        Dt = Nothing
                        Exit Sub
                    End If

                    ymd = Trim(Row("Month") & "")
                    rechR.Etc1 = Trim(Row("rech_etc1") & "")
                    rechR.Jinchal = Trim(Row("rech_jinchal") & "")
                    rechR.YsCode = Trim(Row("rech_yscode") & "")
                    rechR.Myung = Trim(Row("rech_myung") & "")

                    rechR.Somo = Row("somo")
                    Dim YScode As String = rechR.YsCode
                    '향식의 숫자가 7자리 완성이면 실행(향토가 아니면 실행)
                    If HyangCheck(YScode) Then
                        'jincheck
                        If joR.Jincheck Then
                            If Trim(wonSUal) <> Trim(rechR.Jinchal) Then
                                ' Writes the previous room's subtotal before the new room header;
                                ' skipped for the first room because wonSUal is still "".
                                If Trim(wonSUal) <> "" Then
                                    intC = intC + 1
                                    .RowCount = intC + 1
                                    .Cells(intC, 1).Value = "진료실별합계"
                                    For i As Integer = 0 To 12
                                        .Cells(intC, i + 2).Value = Format(dblTotal2(i), "#,##0.0###")
                                        dblTotal2(i) = 0
                                    Next
                                    .Cells(intC, 0, intC, .ColumnCount - 1).BackColor = Color.FromArgb(192, 255, 192)
                                End If

                                intC = intC + 1
                                .RowCount = intC + 1
                                ' The month string plus "01" gives the first day of that month for
                                ' the room name lookup.
                                .Cells(intC, 0).Value = JinchalMyungSeek(rechR.Jinchal, ymd & "01")

                                .Cells(intC, 0, intC, .ColumnCount - 1).BackColor = Color.Black
                                .Cells(intC, 0, intC, .ColumnCount - 1).ForeColor = Color.White

                                ' The header row spans every column.
                                .AddSpanCell(intC, 0, 1, .ColumnCount)
                                wonSUal = Trim(rechR.Jinchal)
                                wonSRea = "^"
                            End If
                        End If

                        If Trim(wonSRea) <> Trim(rechR.Etc1) Then
                            intC = intC + 1
                            .RowCount = intC + 1
                            .Cells(intC, 1).Value = rechR.Myung
                            ' Preserve keeps earlier row totals; header and subtotal rows get zero
                            ' slots.
                            ReDim Preserve dblTotal(intC)
                            wonSRea = Trim(rechR.Etc1)
                        End If

                        ' Characters 5 and 6 of the YYYYMM month minus 1 give the month index, so
                        ' month 03 maps to index 2 and grid column 4.
                        intI = CDbl(Mid(ymd, 5, 2)) - 1

                        dblTotal(intC) += rechR.Somo     '월별 진료실
                        dblTotal1(intI) += rechR.Somo  '월별 총계
                        dblTotal1(12) += rechR.Somo   '건수계 숫자 칸
                        dblTotal2(intI) += rechR.Somo      '진료실별 합계 숫자
                        dblTotal2(12) += rechR.Somo   '건수계 숫자 칸

                        .Cells(intC, intI + 2).Value = Format(rechR.Somo, "#,##0.0###")
                    End If
                    intR = intR + 1

                    Bar.Value = Int(intR / intRowAffected * 100)
                Next
            End With

            Dt = Nothing
            ' Row totals go in column 14 only where positive, so header and subtotal rows stay
            ' blank there.
            Dim CReak As Integer = sprList.Sheets(3).GetLastNonEmptyRow(NonEmptyItemFlag.Data) '등록된 마지막 행 구하기

            For i As Integer = 0 To CReak
                If dblTotal(i) > 0 Then sprList.Sheets(3).Cells(i, 14).Value = Format(dblTotal(i), "#,##0.0###")
            Next

            ' The last room's subtotal is written here because the loop emits one only when the
            ' room changes.
            If joR.Jincheck Then
                intC = intC + 1
                sprList.Sheets(3).RowCount = intC + 1
                sprList.Sheets(3).Cells(intC, 1).Value = "진료실별합계"
                For i As Integer = 0 To 12
                    sprList.Sheets(3).Cells(intC, i + 2).Value = Format(dblTotal2(i), "#,##0.0###")
                    dblTotal2(i) = 0
                Next
                sprList.Sheets(3).Cells(intC, 1, intC, sprList.Sheets(3).ColumnCount - 1).BackColor = Color.FromArgb(192, 255, 192)
            End If

            ' The grand total row; index 12 of dblTotal1 lands in column 14 as the overall sum.
            intC = intC + 1
            sprList.Sheets(3).RowCount = intC + 1
            sprList.Sheets(3).Cells(intC, 1).Value = "총합계"

            For i As Integer = 0 To 12
                sprList.Sheets(3).Cells(intC, i + 2).Value = Format(dblTotal1(i), "#,##0.0###")
            Next

            SumColor(sprList.Sheets(3), intC)
        Catch ex As Exception
            Dt = Nothing
            Call modCommon.ErrLog2(ex.ToString, True)
        End Try
        Bar.Visible = False

    End Sub

End Class
