' Shows order rows from a DataTable in a FarPoint Spread sheet, copies the rows a user selects
' into a scratch MySQL table, and prints them per patient. chCGDisplay puts each order line on a
' row and stores its chimguRecord in the Tag of column 1. GetListChimguR reads those Tags back and
' sets SelectedFlag on each. cgTempInsert then recreates the table named by chPrtTbl and inserts
' only the selected records. CGgdRecordRead reads one chart back from that table as a gdPrtRecords
' header with grouped print lines. ChimguInPrinting puts an array of those headers into the
' module-level ActivePrintOptions, and chinPrint_Laser pages through them with SeekChinRows, so
' the steps must run in this order.
Imports cspModCommon
Imports cspModComSpread

Partial Module modEMRChimGu

    ''' <summary>
    ''' One order line as chCGDisplay loads it; a boxed copy sits in the sheet's column-1 Tag until
    ''' GetListChimguR reads it and cgTempInsert writes it as one row of the scratch table.
    ''' </summary>
    Public Structure chimguRecord
        Dim Auto As Double
        Dim gdAuto As Double
        Dim jrAuto As Double
        Dim jyAuto As Double
        Dim Saup As String
        Dim ChargeType As String
        Dim Chart As String
        Dim InsuranceType As String
        Dim Jinchal As String
        Dim [Date] As String
        Dim Gubun As String
        Dim SebuGubun As String
        Dim ysCode As String
        ''' <summary>
        ''' Taken from ch_chk; the check image is shown only when every row of an order group has
        ''' "1" here.
        ''' </summary>
        Dim CheckFlag As String
        ''' <summary>
        ''' "1" marks the record for insertion by cgTempInsert; GetListChimguR sets it from the
        ''' checkbox, the CheckFlag or the AllChecking option.
        ''' </summary>
        Dim SelectedFlag As String
        Dim Myung As String
        Dim Ilto As Double
        Dim Chongto As Integer
        Dim Haesu As Integer
        Dim Chamgo As String
        Dim Username As String
        Dim DcFlag As String
        Dim orderDay As String
        Dim orderChongto As Long
        Dim oIlto As Double
        ''' <summary>
        ''' Paired with Haesu the way oIlto pairs with Ilto and oChongto with Chongto; cgTempInsert
        ''' stores it in ch_ohaesu.
        ''' </summary>
        Dim OriginalSessions As Integer
        Dim oChongto As Integer
        Dim oYongbup As String
        Dim oSutak As String
        Dim orderNumber As String
        Dim Yongbup As String
        Dim OutAge As Integer
        Dim mCodeGubun As String
        ''' <summary>
        ''' First two characters of ys_hmcode; cgTempInsert writes HCode &amp; MCode back into
        ''' ys_hmcode, so CGgdRecordRead's LEFT(ys_hmcode, 2) sees the same two characters.
        ''' </summary>
        Dim HCode As String
        Dim MCode As String
        Dim AddOrder As String
        Dim GdSuname As String
        Dim GdBsCode As String
        Dim PatientAge As String
        Dim PatientSex As String
        Dim PatientTechCheck As String
        Dim GdTime As String
        Dim GdBirthDay As String
        Dim wjJuso As String
        Dim wjPost As String
        Dim skCode As String
        Dim skMyung As String
        ''' <summary>
        ''' Raw code "0" to "3" from ch_etc12; chCGDisplay and CGgdRecordRead each turn it into
        ''' their own label text.
        ''' </summary>
        Dim Chimsul As String
        ''' <summary>
        ''' Raw codes from ch_etc13..ch_etc15; hyulNameSeek turns each into a name only when it is
        ''' displayed or printed.
        ''' </summary>
        Dim Hyul01 As String
        Dim Hyul02 As String
        Dim Hyul03 As String
    End Structure

    ''' <summary>
    ''' One patient as CGgdRecordRead fills it: header fields from the first query, lines in
    ''' ChartPrintRows from the second, and an array of these forms
    ''' chPrintOptionRecord.PatientRecords.
    ''' </summary>
    Public Structure gdPrtRecords
        Dim Auto As Integer
        Dim Saup As String
        Dim ChargeType As String
        Dim Chart As String
        Dim InsuranceType As String
        Dim Jinchal As String
        Dim [Date] As String
        Dim Time As String
        Dim Suname As String
        Dim Jumin As String
        Dim PatientSex As String
        Dim PatientAge As String
        Dim Birthday As String
        Dim Bscode As String
        Dim ErrorCheck As String
        Dim CheckFlag As String
        Dim TechCheck As String
        Dim DcFlag As String
        Dim UserName As String
        ''' <summary>
        ''' StartDate and EndDate hold MIN and MAX of ch_ymd for the chart and are printed through
        ''' Format(Val(...), "0000-00-00").
        ''' </summary>
        Dim StartDate As String
        Dim EndDate As String
        Dim Hyang As String
        Dim JinMyung As String
        Dim Kwamok As String
        Dim KwaMyung As String
        Dim Sebugubun As String
        Dim SkCode As String
        Dim SkMyung As String
        Dim Juso As String
        ''' <summary>
        ''' Stays Nothing when CGgdRecordRead keeps no line; SeekChinRows skips such a patient.
        ''' </summary>
        Dim ChartPrintRows() As chPrtRecords
    End Structure

    ''' <summary>
    ''' One printed line; Ilto and Haesu come from the GROUP BY keys and Chongto is the summed total
    ''' of the group.
    ''' </summary>
    Public Structure chPrtRecords
        Dim PsyMedi As String
        Dim ysCode As String
        Dim ysMyung As String
        Dim Ilto As Double
        Dim Haesu As Integer
        Dim Chongto As Integer
        Dim [Date] As String
        Dim Yongbup As String
        Dim Chamgo As String
        Dim hCode As String
        Dim jyAuto As Double
        Dim Chimsul As String
        Dim Hyul01 As String
        Dim Hyul02 As String
        Dim Hyul03 As String
        ''' <summary>
        ''' Ilto / Haesu rounded to two places, set only when Haesu &gt; 0; Ilto 3 and Haesu 2 give
        ''' 1.5, printed under "1회".
        ''' </summary>
        Dim Dispensing As String
        ''' <summary>
        ''' "DC" when ch_dc is "1", else empty; printed in the first column.
        ''' </summary>
        Dim DcFlag As String
        Dim jyDocUser As String
        Dim OutAge As Integer
        Dim MdTime As String
    End Structure

    ''' <summary>
    ''' Print state shared by ChimguInPrinting and the PrintPage handler; chinPrint_Laser and
    ''' SeekChinRows advance its cursor fields, and because it holds a structure copy, the caller's
    ''' record is left as it was.
    ''' </summary>
    Friend ActivePrintOptions As chPrintOptionRecord
    Public Structure chPrintOptionRecord
        Dim PatientRecords() As gdPrtRecords
        ''' <summary>
        ''' Index into PatientRecords of the patient being printed.
        ''' </summary>
        Dim Index As Integer
        ''' <summary>
        ''' Next line of that patient's ChartPrintRows to print; set back to 0 when the patient is
        ''' finished.
        ''' </summary>
        Dim ChartPrintIndex As Integer
        Dim HanBang As Boolean
        Dim inPrint As Integer
        Dim HyangPrint As Integer
        Dim DrugPrint As Integer
        Dim inTrue As String
        Dim inForm As String
        Dim inPrintName As String
        ''' <summary>
        ''' Copies handed to the printer driver when ChartPrint is not 1.
        ''' </summary>
        Dim inMaesu As Integer
        ''' <summary>
        ''' Lines per page, set by ChimguInPrinting from inForm (25 or 18); below 1 SeekChinRows
        ''' prints nothing.
        ''' </summary>
        Dim MaxLine As Integer
        Dim Odd As Integer
        Dim ToyakPrint As Boolean
        Dim JobTitle As String
        ''' <summary>
        ''' When 1, copies come from repeating the whole run TotalMaesu times, with one driver copy;
        ''' otherwise inMaesu driver copies of a single run.
        ''' </summary>
        Dim ChartPrint As Integer
        ''' <summary>
        ''' NowMaesu counts from 1 up to TotalMaesu, one pass over all patients each.
        ''' </summary>
        Dim NowMaesu As Integer
        Dim TotalMaesu As Integer
        Dim DcOutPrint As Integer
        Dim ActingTime As Integer
        Dim User As String
        Dim UName As String
        Dim UsePrintYmd As Boolean
    End Structure

    ''' <summary>
    ''' Escapes the text with MySqlHelper.EscapeString so it can sit between single quotes;
    ''' appending "" turns Nothing into an empty string first.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value & "")
    End Function

    ''' <summary>
    ''' Clears every sheet of each spread in the array, keeping formatting when DataOnly is True,
    ''' and sets the active cell to the top-left; any exception, such as an element without Sheets,
    ''' ends the loop with the later sheets untouched and nothing raised to the caller.
    ''' </summary>
    Friend Sub sprCHClear(SprObjs() As Object, Optional DataOnly As Boolean = False)
        Dim scnt As Integer
        Dim j As Object
        Try
            For scnt = 0 To UBound(SprObjs)
                For j = 0 To SprObjs(scnt).Sheets.Count - 1
                    With SprObjs(scnt).Sheets(j)
                        .ClearRange(0, 0, .RowCount, .ColumnCount, DataOnly)
                        .SetActiveCell(0, 0)
                    End With
                Next
            Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Writes the rows of dT to sheet nSheet, either replacing its rows (sClear) or appending after
    ''' the last data row. Rows that share ch_ordernumber and ch_chart and lie next to each other
    ''' after sorting form one group. A group of two or more gets a collapsible parent row holding a
    ''' summary, then one child row per record. With Batch and ShowChartHeader, a spanned header row
    ''' opens each new gd_chart. WardPrint sets the starting value of every checkbox.
    ''' </summary>
    Friend Sub chCGDisplay(Spread As FarPoint.Win.Spread.FpSpread, nSheet As Integer,
                           ByVal dT As DataTable, Batch As Boolean,
                           Optional sClear As Boolean = True,
                           Optional WardPrint As Boolean = False,
                           Optional ActingTime As Boolean = False,
                           Optional Gubun As String = "01",
                           Optional ShowChartHeader As Boolean = True)

        Dim selRows() As System.Data.DataRow
        Dim i As Integer
        Dim jP As Integer
        Dim T1 As Integer
        Dim OutInx As Integer
        ' Sentinel compared with gd_chart, so the first group gets a header row unless its chart
        ' is literally "_".
        Dim oldChart As String = "_"
        ' irow is the next sheet row to write; iTot keeps the first row this call writes, so the
        ' node hiding at the end touches only the new rows.
        Dim irow As Integer = 0
        Dim iTot As Integer = 0
        Dim chR As chimguRecord
        Dim chgu As New List(Of chimguRecord)
        ' Builds one record from row r. CDbl and CLng raise on DBNull in the id and
        ' ch_orderchongto columns; Ilto, Haesu and Chongto use implicit conversion; fields not
        ' listed, such as MCode and the o-values, keep their defaults.
        Dim childChimguToArray As Func(Of DataRow(), Integer, chimguRecord) =
            Function(dRw As DataRow(), r As Integer) New chimguRecord With {
                .orderNumber = Trim(dRw(r)("ch_ordernumber")),
                .Auto = CDbl(dRw(r)("ch_auto")),
                .gdAuto = CDbl(dRw(r)("ch_gdauto")),
                .jrAuto = CDbl(dRw(r)("ch_jrauto")),
                .jyAuto = CDbl(dRw(r)("ch_jyauto")),
                .Saup = Trim(dRw(r)("ch_saup") & ""),
                .Jinchal = Trim(dRw(r)("ch_jinchal") & ""),
                .Gubun = Trim(dRw(r)("ch_gubun") & ""),
                .SebuGubun = Trim(dRw(r)("ch_sebugubun") & ""),
                .Date = Trim(dRw(r)("ch_ymd") & ""),
                .Chart = Trim(dRw(r)("ch_chart") & ""),
                .InsuranceType = Trim(dRw(r)("ch_yuhyung") & ""),
                .ChargeType = Trim(dRw(r)("ch_weibgu") & ""),
                .orderDay = Trim(dRw(r)("ch_orderday") & ""),
                .orderChongto = CLng(dRw(r)("ch_orderchongto")),
                .CheckFlag = Trim(dRw(r)("ch_chk") & ""),
                .DcFlag = Trim(dRw(r)("ch_dc") & ""),
                .ysCode = Trim(dRw(r)("ch_yscode") & ""),
                .Myung = Trim(dRw(r)("ch_myung") & ""),
                .Yongbup = Trim(dRw(r)("ch_yongbup") & ""),
                .mCodeGubun = Trim(dRw(r)("ch_mcodegubun") & ""),
                .OutAge = CInt(Val(dRw(r)("ch_outage") & "")),
                .AddOrder = Trim(dRw(r)("ch_addorder") & ""),
                .Ilto = dRw(r)("ch_ilto"),
                .Haesu = dRw(r)("ch_haesu"),
                .Chongto = dRw(r)("ch_chongto"),
                .Chamgo = dRw(r)("ch_chamgo") & "",
                .Username = dRw(r)("ch_username") & "",
                .Chimsul = dRw(r)("ch_etc12") & "",
                .Hyul01 = dRw(r)("ch_etc13") & "",
                .Hyul02 = dRw(r)("ch_etc14") & "",
                .Hyul03 = dRw(r)("ch_etc15") & "",
                .GdSuname = Trim(dRw(r)("gd_suname") & ""),
                .GdBsCode = Trim(dRw(r)("gd_bscode") & ""),
                .PatientSex = Trim(dRw(r)("gd_sex") & ""),
                .PatientAge = Trim(dRw(r)("gd_nai") & ""),
                .PatientTechCheck = Trim(dRw(r)("gd_techk") & ""),
                .GdTime = Trim(dRw(r)("gd_time") & ""),
                .GdBirthDay = Trim(dRw(r)("gd_birthday") & ""),
                .HCode = Mid(Trim(dRw(r)("ys_hmcode") & ""), 1, 2),
                .wjJuso = Trim(dRw(r)("wj_juso") & ""),
                .wjPost = Trim(dRw(r)("wj_post") & "")
            }

        ' An empty table with sClear empties the sheet; with sClear False the method goes on and
        ' ends by trimming RowCount to the existing data.
        If dT.Rows.Count = 0 And sClear = True Then
            Spread.Sheets(nSheet).RowCount = 0
            Exit Sub
        End If

        With Spread.Sheets(nSheet)
            If sClear = True Then
                iTot = 0
                .RowCount = 0
            Else
                ' Appends below the last data row; on an empty sheet GetLastNonEmptyRow gives -1,
                ' so writing starts at row 0.
                iTot = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            End If
        End With
        irow = iTot

        ' Keeps rows with ch_dc other than '1' and ch_outage below 2, plus every ch_outage 3 row
        ' even when ch_dc is '1', so ch_outage 2 is never shown. The sort places rows of one order
        ' next to each other, which the grouping below needs.
        selRows = dT.Select(" ((ch_dc <> '1' AND ch_outage < 2) OR ch_outage = 3) ", "ch_etc6, ch_yuhyung, ch_ordernumber, ch_jinchal, ch_addorder, ch_ymd ")
        For i = 0 To selRows.Count - 1
            With selRows(i)
                ' Group key is order number then chart joined, for example "A1" and "123" give
                ' "A1123".
                Dim ChartCode As Object = .Item("ch_ordernumber") & .Item("ch_chart")
                chgu.Clear()

                Dim nChk As Boolean = True

                ' Collects the consecutive rows that share the key, stopping at the first that
                ' differs; nChk stays True only when every one has CheckFlag "1".
                For T1 = i To selRows.Count - 1
                    If ChartCode <> selRows(T1)("ch_ordernumber") & selRows(T1)("ch_chart") Then Exit For
                    chR = childChimguToArray(selRows.ToArray, T1)
                    If chR.CheckFlag <> "1" Then nChk = False
                    chgu.Add(chR)
                Next

                If Batch = True Then  '차트번호별 분류
                    If ShowChartHeader = True Then
                        If oldChart <> Trim(.Item("gd_chart") & "") Then
                            jP = 0
                            OutInx = 0
                            oldChart = Trim(.Item("gd_chart") & "")

                            With Spread.Sheets(nSheet)
                                ' Grows the sheet 100 rows at a time; the surplus is cut off after
                                ' the loop.
                                If irow >= .RowCount Then '시트의column 증가
                                    .RowCount += 100
                                End If
                                ' The "그룹" + chart Tag and Locked mark the header row;
                                ' cgAllCheckSeek skips locked cells. A nine-digit gd_bscode such
                                ' as 123456789 shows as 123/4567/89, and an empty one as "미등록".
                                .Cells(irow, 0).Tag = Trim("그룹" & selRows(i)("gd_Chart"))
                                .Cells(irow, 0).Locked = True
                                .Cells(irow, 0).Font = New System.Drawing.Font("돋움", 11, System.Drawing.FontStyle.Bold)
                                .Cells(irow, 0).ForeColor = Color.Blue
                                .Cells(irow, 0).Value = " 수진자명 [" & Trim(selRows(i)("gd_suname") & "") & "(" & Trim(selRows(i)("gd_Chart") & "") & ")]" & "   유형 [" & Trim(selRows(i)("gd_yuhyung") & "]") & "   성 [" & Trim(selRows(i)("gd_sex") & "]") & "   나이 [" & Trim(selRows(i)("gd_nai") & "]") & "   병실 [" & IIf(Trim(selRows(i)("gd_bscode") & "") = "", "미등록", Format(Val(Trim(selRows(i)("gd_bscode") & "")), "000/0000/00")) & "]"
                                .Cells(irow, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
                                .Cells(irow, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
                                .AddSpanCell(irow, 0, 1, .ColumnCount - 1)
                            End With
                            irow += 1
                        End If
                    End If
                End If


                ' Parent row for a multi-row group: a tree node with plus and minus images, "[n]"
                ' in the row header, the first record's values, and the number of records in the
                ' group in column 11.
                If chgu.Count > 1 Then
                    OutInx += 1
                    With Spread.Sheets(nSheet)
                        If irow >= .RowCount Then '시트의column 증가
                            .RowCount += 100
                        End If
                        modComSpread.sNode_Create(Spread.Sheets(nSheet), irow, 0, chgu(0).orderNumber, "", My.Resources.plus_Hoon, My.Resources.minus_Hoon)
                        .RowHeader.Cells(irow, 0).Value = "[" & OutInx & "]"
                        If WardPrint = True Then
                            .Cells(irow, 1).Value = True
                        Else
                            .Cells(irow, 1).Value = False
                        End If
                        ' The parent's Tag is an "odr_" string rather than a chimguRecord, so
                        ' GetListChimguR skips parent rows and returns only child records.
                        .Cells(irow, 1).Tag = "odr_" & chgu(0).orderNumber
                        .Cells(irow, 2).CellType = New FarPoint.Win.Spread.CellType.ImageCellType() With {.Style = FarPoint.Win.RenderStyle.Stretch}
                        .Cells(irow, 2).Value = IIf(nChk = True, My.Resources.Check_Hoon, Nothing)

                        .Cells(irow, 3).Value = chgu(0).ysCode
                        .Cells(irow, 4).Value = chgu(0).Myung
                        .Cells(irow, 5).Value = chgu(0).Chimsul
                        .Cells(irow, 6).Value = chgu(0).Hyul01
                        .Cells(irow, 7).Value = chgu(0).Hyul02
                        .Cells(irow, 8).Value = chgu(0).Hyul03
                        .Cells(irow, 9).Value = chgu(0).Ilto
                        .Cells(irow, 10).Value = chgu(0).Haesu
                        .Cells(irow, 11).Value = chgu.Count
                        .Cells(irow, 12).Value = chgu(0).Yongbup

                        Dim chIlto As Boolean = False
                        Dim chHaesu As Boolean = False
                        Dim chChongto As Boolean = False
                        ' Compares neighbours; one difference anywhere marks the column, so Ilto
                        ' values 1, 1, 2 make column 9 of the parent bold blue.
                        For T1 = 0 To chgu.Count - 2
                            If chgu(T1).Ilto <> chgu(T1 + 1).Ilto Then chIlto = True
                            If chgu(T1).Haesu <> chgu(T1 + 1).Haesu Then chHaesu = True
                            If chgu(T1).Chongto <> chgu(T1 + 1).Chongto Then chChongto = True
                        Next
                        If chIlto = True Then
                            .Cells(irow, 9).ForeColor = Color.Blue
                            .Cells(irow, 9).Font = New System.Drawing.Font("돋움", 10, System.Drawing.FontStyle.Bold)
                        End If

                        If chHaesu = True Then
                            .Cells(irow, 10).ForeColor = Color.Blue
                            .Cells(irow, 10).Font = New System.Drawing.Font("돋움", 10, System.Drawing.FontStyle.Bold)
                        End If

                        If chChongto = True Then
                            .Cells(irow, 11).ForeColor = Color.Blue
                            .Cells(irow, 11).Font = New System.Drawing.Font("돋움", 10, System.Drawing.FontStyle.Bold)
                        End If

                    End With
                    irow += 1
                End If

                ' Once any multi-row group exists, each group numbers its children from 1; before
                ' that, single-row groups keep counting 1, 2, 3, reset only by a chart header.
                If OutInx > 0 Then
                    jP = 0
                End If

                For Each xRec As chimguRecord In chgu
                    With xRec
                        With Spread.Sheets(nSheet)
                            If irow >= .RowCount Then '시트의column 증가
                                .RowCount += 100
                            End If
                            jP += 1

                            If chgu.Count > 1 Then
                                ' Children of a multi-row group hang under the parent node with a
                                ' grey "┗" marker.
                                modComSpread.sNode_SubCreate(Spread.Sheets(nSheet), irow, 0, xRec.orderNumber, "┗", Color.Gray)
                            End If

                            .RowHeader.Cells(irow, 0).Value = jP

                            ' Colours columns 3 to the last by the upper-cased ch_mcodegubun.
                            modEMRYakGuk.ColorFont(Spread.Sheets(nSheet), irow, 3, .ColumnCount - 1, UCase(xRec.mCodeGubun))

                            If WardPrint = True Then
                                .Cells(irow, 1).Value = True
                            Else
                                .Cells(irow, 1).Value = False
                            End If
                            .Cells(irow, 2).CellType = New FarPoint.Win.Spread.CellType.ImageCellType() With {.Style = FarPoint.Win.RenderStyle.Stretch}
                            .Cells(irow, 2).Value = IIf(nChk = True, My.Resources.Check_Hoon, Nothing)

                            .Cells(irow, 3).Value = xRec.ysCode
                            .Cells(irow, 4).Value = xRec.Myung

                            ' Codes other than "0" to "3" leave column 5 as it was.
                            Select Case xRec.Chimsul
                                Case "0"
                                    .Cells(irow, 5).Value = ""
                                Case "1"
                                    .Cells(irow, 5).Value = "1 자락술, 도침술, 산침술(산자법)"
                                Case "2"
                                    .Cells(irow, 5).Value = "2 사암침법, 오행침법, 체질침법"
                                Case "3"
                                    .Cells(irow, 5).Value = "3 화침, 온침"
                            End Select

                            ' Each name is one database query, so a child row costs three queries.
                            .Cells(irow, 6).Value = hyulNameSeek(xRec.Hyul01)
                            .Cells(irow, 7).Value = hyulNameSeek(xRec.Hyul02)
                            .Cells(irow, 8).Value = hyulNameSeek(xRec.Hyul03)

                            ' The record is stored boxed in the Tag; GetListChimguR later reads it
                            ' back from here.
                            .Cells(irow, 1).Tag = xRec

                            .Cells(irow, 9).Value = xRec.Ilto
                            .Cells(irow, 10).Value = xRec.Haesu
                            .Cells(irow, 11).Value = xRec.Chongto

                            ' Runs only when all three original values are positive. Each changed
                            ' value is drawn bold purple, and a line such as "일투 : 2 → 3" is added
                            ' to the text kept in column 2's Tag.
                            If xRec.oIlto > 0 And xRec.OriginalSessions > 0 And xRec.oChongto > 0 Then
                                Dim oValue As String = ""
                                If xRec.oIlto <> xRec.Ilto Then
                                    .Cells(irow, 9).Font = New System.Drawing.Font("돋움", 9, System.Drawing.FontStyle.Bold)
                                    .Cells(irow, 9).ForeColor = Color.Purple
                                    oValue &= vbCrLf & "일투 : " & xRec.oIlto & " → " & xRec.Ilto
                                End If

                                If xRec.OriginalSessions <> xRec.Haesu Then
                                    .Cells(irow, 10).Font = New System.Drawing.Font("돋움", 9, System.Drawing.FontStyle.Bold)
                                    .Cells(irow, 10).ForeColor = Color.Purple
                                    oValue &= vbCrLf & "횟수: " & xRec.OriginalSessions & " → " & xRec.Haesu
                                End If

                                If xRec.oChongto <> xRec.Chongto Then
                                    .Cells(irow, 11).Font = New System.Drawing.Font("돋움", 9, System.Drawing.FontStyle.Bold)
                                    .Cells(irow, 11).ForeColor = Color.Purple
                                    oValue &= vbCrLf & "총투: " & xRec.oChongto & " → " & xRec.Chongto
                                End If

                                .Cells(irow, 2).Tag = oValue
                            End If

                            .Cells(irow, 12).Value = xRec.Yongbup
                            .Cells(irow, 13).Value = xRec.Chamgo

                        End With
                        irow += 1
                    End With
                Next
                ' Skips the rows this group consumed; with i = 4 and a three-row group, i becomes
                ' 6 and Next moves to 7.
                i = i + (chgu.Count - 1)
            End With
        Next

        ' Applied from iTot, so rows already on the sheet when appending keep their node state.
        modComSpread.sNode_HideMode(Spread.Sheets(nSheet), iTot, New Integer() {10, 0})
        ' Cuts the sheet down to exactly the rows written.
        Spread.Sheets(nSheet).RowCount = irow

    End Sub

    ''' <summary>
    ''' Both dates are yyyymmdd strings turned into yyyy-mm-dd through Val and Format; if either is
    ''' not a date the result is empty. For ChargeType "1" with Chongto 1 it returns days elapsed
    ''' inclusive over OrderdayChongto capped at 31, so Ymd three days after OrderDay with 40 gives
    ''' "4/31"; otherwise Chongto as text.
    ''' </summary>
    Private Function Set_Chongto1(ByVal Ymd As String, ByVal OrderDay As String, ByVal OrderdayChongto As Integer, ByVal Weibgu As String, ByVal Chongto As Integer) As String
        Dim xYmd As DateTime = IIf(IsDate(Format(Val(Ymd), "0000-00-00")) = True, Format(Val(Ymd), "0000-00-00"), Nothing)
        Dim xOrderDay As DateTime = IIf(IsDate(Format(Val(OrderDay), "0000-00-00")) = True, Format(Val(OrderDay), "0000-00-00"), Nothing)

        If xYmd = Nothing Or xOrderDay = Nothing Then
            Set_Chongto1 = ""
            Exit Function
        End If

        Set_Chongto1 = IIf(Weibgu = "1" And Chongto = 1, ((xYmd - xOrderDay).Days + 1) & "/" & IIf(OrderdayChongto > 31, 31, OrderdayChongto), Chongto)

    End Function

    ''' <summary>
    ''' Returns hy_myung of table hhy for the code, or an empty string when no row matches.
    ''' </summary>
    Public Function hyulNameSeek(hyCode As String) As String

        Dim dT As New DataTable
        Dim strSQL As String = ""

        strSQL &= vbLf & "SELECT hy_myung"
        strSQL &= vbLf & "FROM hhy "
        strSQL &= vbLf & "WHERE hy_code = '" & SqlText(hyCode) & "' "
        dT = My_SELECT(myCon, strSQL, WSREC.DBDir)

        If dT.Rows.Count = 0 Then
            hyulNameSeek = ""
        Else
            hyulNameSeek = Trim(dT.Rows(0)("hy_myung") & "")
        End If

        dT = Nothing

    End Function

    ''' <summary>
    ''' Loads one chart from the scratch table into gdpR, which is first reset to its defaults.
    ''' Returns True only when the grouped detail query returns rows. The header comes from the
    ''' first query; each detail row that passes the NotInject filter is added to ChartPrintRows.
    ''' </summary>
    Friend Function CGgdRecordRead(chPrtTbl As String, ByVal Chart As String, ByRef gdpR As gdPrtRecords,
                                    ihGubun As String, Optional DcOutPrint As Integer = 0, Optional NotInject As Boolean = False,
                                    Optional ActingInject As Boolean = False) As Boolean
        Dim i As Integer
        Dim xRec As chPrtRecords

        gdpR = Nothing

        CGgdRecordRead = False

        ' Aggregates without GROUP BY give exactly one row: the other columns come from one of the
        ' chart's rows, and when none match they are NULL, which the ch_gdauto check below
        ' catches.
        Dim strSQL As String = " SELECT ch_gdauto, ch_gubun, ch_saup, ch_weibgu, ch_chart, ch_yuhyung, gd_suname, " & _
                               " ch_jinchal, ch_ymd, gd_time, gd_sex, gd_nai, gd_birthday, " & _
                               " gd_bscode, gd_techk, ch_username, " & _
                               " MIN(ch_ymd) AS symd, MAX(ch_ymd) AS eymd, wj_juso FROM " & chPrtTbl & _
                               " WHERE ch_chart = '" & SqlText(Chart) & "' " & _
                               " ORDER BY ch_ymd "

        Dim dT As System.Data.DataTable

        dT = My_SELECT(myCon, strSQL, "test")

        ' No row: gdpR stays at its defaults and the result stays False.
        If dT.Rows.Count = 0 Then

        Else
            If dT.Rows(0).IsNull("ch_gdauto") = True Then Exit Function
            gdpR.Auto = dT.Rows(0)("ch_gdauto")
            gdpR.Saup = Trim(dT.Rows(0)("ch_saup") & "")
            gdpR.ChargeType = Trim(dT.Rows(0)("ch_weibgu") & "")
            gdpR.Chart = Trim(dT.Rows(0)("ch_chart") & "")
            gdpR.InsuranceType = Trim(dT.Rows(0)("ch_yuhyung") & "")
            gdpR.Jinchal = Trim(dT.Rows(0)("ch_jinchal") & "")
            gdpR.Date = Trim(dT.Rows(0)("ch_ymd") & "")
            gdpR.Time = Trim(dT.Rows(0)("gd_time") & "")
            gdpR.Suname = Trim(dT.Rows(0)("gd_suname") & "")
            gdpR.Jumin = wjJuminSeek(gdpR.Chart, "")
            gdpR.PatientSex = Trim(dT.Rows(0)("gd_sex") & "")
            gdpR.PatientAge = Trim(dT.Rows(0)("gd_nai") & "")
            gdpR.Birthday = Trim(dT.Rows(0)("gd_birthday") & "")
            gdpR.Bscode = Trim(dT.Rows(0)("gd_bscode") & "")
            gdpR.TechCheck = Trim(dT.Rows(0)("gd_techk") & "")
            gdpR.UserName = Trim(dT.Rows(0)("ch_username") & "")
            gdpR.Juso = Trim(dT.Rows(0)("wj_juso") & "")
            gdpR.StartDate = Trim(dT.Rows(0)("Symd") & "")
            gdpR.EndDate = Trim(dT.Rows(0)("Eymd") & "")
            modEMRYakGuk.KwaSeek(gdpR.Jinchal, gdpR.Date, gdpR.Kwamok, gdpR.JinMyung, gdpR.KwaMyung)

            ' Merges the chart's rows per code, order, Ilto, Haesu and Yongbup, summing Chongto
            ' and leaving out ch_mcodegubun 'M'; three rows of one order with Chongto 1 each print
            ' as one line with 3. The ORDER BY sets the printed line order.
            strSQL = " SELECT ch_ilto AS ilto, ch_haesu AS haesu, SUM(ch_chongto) AS chongto, " & _
            " ch_etc12, ch_etc13, ch_etc14, ch_etc15, " & _
                        " ch_gubun, ch_yscode, ch_myung, ch_ymd, ch_dc, ch_yongbup, ch_chamgo, ch_jyauto, ch_outage, ys_hmcode  "
            strSQL &= " FROM " & chPrtTbl
            strSQL &= " WHERE ch_chart = '" & SqlText(Chart) & "' "
            strSQL &= " AND ch_mcodegubun <> 'M' "
            strSQL &= " GROUP BY ch_yscode, ch_ordernumber, ch_ilto, ch_haesu, ch_yongbup "
            strSQL &= " ORDER BY ch_outage DESC, LEFT(ys_hmcode, 2), ch_addorder, ch_yuhyung, ch_jinchal, ch_ordernumber, ch_ymd "

            dT = My_SELECT(myCon, strSQL, "test")

            If dT.Rows.Count > 0 Then
                i = 0

                ' Set once any grouped row exists, even if the filter below keeps none;
                ' ChartPrintRows then stays Nothing and the patient is skipped when printing.
                CGgdRecordRead = True

                For Each dR As DataRow In dT.Rows
                    With dR
                        xRec = New chPrtRecords
                        xRec.hCode = Mid(Trim(dR("ys_hmcode") & ""), 1, 2)

                        ' With NotInject, a row is dropped when hCode is "04" and PsyMedi is
                        ' neither "1" nor "2"; without it, every row is kept.
                        If NotInject = False OrElse Not (Not (xRec.PsyMedi = "1" Or xRec.PsyMedi = "2") And xRec.hCode = "04") Then
                            xRec.ysCode = Trim(dR("ch_yscode") & "")
                            xRec.ysMyung = Trim(dR("ch_myung") & "")

                            ' Shorter labels than the sheet uses; other codes leave Chimsul unset,
                            ' which prints as blank.
                            Select Case Trim(dR("ch_etc12") & "")
                                Case "0"
                                    xRec.Chimsul = ""
                                Case "1"
                                    xRec.Chimsul = "자락, 도침, 산침(산자)"
                                Case "2"
                                    xRec.Chimsul = "사암, 오행, 체질"
                                Case "3"
                                    xRec.Chimsul = "화침, 온침"
                            End Select

                            xRec.Hyul01 = hyulNameSeek(Trim(dR("ch_etc13") & ""))
                            xRec.Hyul02 = hyulNameSeek(Trim(dR("ch_etc14") & ""))
                            xRec.Hyul03 = hyulNameSeek(Trim(dR("ch_etc15") & ""))

                            xRec.Ilto = dR("ilto")
                            xRec.Haesu = dR("haesu")
                            xRec.Chongto = dR("chongto")
                            xRec.Date = Trim(dR("ch_ymd") & "")
                            xRec.Yongbup = Trim(dR("ch_yongbup") & "")
                            xRec.Chamgo = Trim(dR("ch_chamgo") & "")
                            xRec.OutAge = dR("ch_outage")

                            If xRec.Haesu > 0 Then
                                xRec.Dispensing = modCommon.Round(xRec.Ilto / xRec.Haesu, 2, False, "")
                            End If

                            If Trim(dR("ch_dc") & "") = "1" Then
                                xRec.DcFlag = "DC"
                            Else
                                xRec.DcFlag = ""
                            End If

                            ' Only when ihGubun is not "0" is ch_jyauto read and jyDocUser looked
                            ' up through DocIDSearch with the line's date and the header's Saup.
                            If ihGubun <> "0" Then
                                xRec.jyAuto = CDbl(Trim(.Item("ch_jyauto") & ""))
                                xRec.jyDocUser = modEMRYakGuk.DocIDSearch(xRec.jyAuto, xRec.Date, gdpR.Saup)
                            End If

                            ' i counts kept lines, not query rows, so the array has no gaps when
                            ' lines are filtered out.
                            ReDim Preserve gdpR.ChartPrintRows(i)
                            gdpR.ChartPrintRows(i) = xRec

                            i += 1
                        End If
                    End With
                Next
            End If
        End If


        dT = Nothing

    End Function

    ''' <summary>
    ''' Sets MaxLine from inForm and the copy counters, stores the options in ActivePrintOptions,
    ''' and prints at once through chinPrint_Laser. A form code outside the lists prints nothing but
    ''' still returns True. chprtR is a copy, so its changes reach the printer only through
    ''' ActivePrintOptions.
    ''' </summary>
    Friend Function ChimguInPrinting(chprtR As chPrintOptionRecord, CmbMaesu As Integer) As Boolean
        Select Case UCase(chprtR.inForm)
            Case "1", "2", "3", "4", "5", "6", "A", "9"
                chprtR.MaxLine = 25

            Case "8"
                chprtR.MaxLine = 18
        End Select

        chprtR.NowMaesu = 1  ' 출력 시작부터 1로 시작...
        ' With ChartPrint 1 the run repeats CmbMaesu times; otherwise one pass and the driver
        ' makes inMaesu copies.
        chprtR.TotalMaesu = IIf(chprtR.ChartPrint = 1, CmbMaesu, 1)

        Select Case UCase(chprtR.inForm)
            Case "1", "2", "3", "4", "5", "6", "A", "9", "8"
                ' Must be set before Print(), because the PrintPage handler reads only the
                ' module-level copy.
                ActivePrintOptions = chprtR
                Dim PrintDocument As Printing.PrintDocument = chPrintDocumentSetting(chprtR)
                AddHandler PrintDocument.PrintPage, AddressOf chinPrint_Laser
                ' Print() returns after the last page, so removing the handler afterwards is
                ' enough to keep handlers from piling up on later runs.
                PrintDocument.Print()
                RemoveHandler PrintDocument.PrintPage, AddressOf chinPrint_Laser
                '다시 초기화
                modEMRYakGuk.PrintOptions = Nothing
        End Select

        ChimguInPrinting = True

    End Function

    ''' <summary>
    ''' New PrintDocument per run; StandardPrintController shows no progress dialog. Copies is 1
    ''' when ChartPrint is 1, since repetition then happens page by page through TotalMaesu.
    ''' </summary>
    Private Function chPrintDocumentSetting(chprtR As chPrintOptionRecord) As Printing.PrintDocument
        '프린터설정
        Dim PrintDocument As New Printing.PrintDocument
        PrintDocument.PrintController = New Printing.StandardPrintController
        PrintDocument.PrinterSettings.Copies = IIf(chprtR.ChartPrint = 1, 1, chprtR.inMaesu)
        '프린터 지정
        PrintDocument.PrinterSettings.PrinterName = modEMRYakGuk.GetPrinterName(chprtR.inPrintName, False)
        chPrintDocumentSetting = PrintDocument
    End Function


    ''' <summary>
    ''' A left click on the header of column Col flips that column's Tag between 0 and 1 and sets
    ''' every unlocked cell up to the last data row to match. An unset Tag counts as 0, so the first
    ''' click checks all.
    ''' </summary>
    Friend Sub cgAllCheckSeek(Sv As FarPoint.Win.Spread.SheetView, e As FarPoint.Win.Spread.CellClickEventArgs, Col As Integer)
        Dim i As Integer
        With Sv
            If e.ColumnHeader = True And e.Button = System.Windows.Forms.MouseButtons.Left Then
                If e.Column = Col Then
                    .Columns(Col).Tag = IIf(Val(.Columns(Col).Tag) = 0, 1, 0)

                    For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        If .Cells(i, e.Column).Locked = False Then
                            .Cells(i, e.Column).Value = IIf(.Columns(Col).Tag = 0, False, True)
                        End If
                    Next
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns the records of child rows only, as a column-1 Tag holding a chimguRecord marks them.
    ''' SelectedFlag: AllChecking gives "1" to all; otherwise nChk gives "1" to rows whose CheckFlag
    ''' is not "1"; otherwise it follows the checkbox value.
    ''' </summary>
    Friend Function GetListChimguR(Sv As FarPoint.Win.Spread.SheetView,
                                   Optional nChk As Boolean = False,
                                   Optional AllChecking As Boolean = False) As List(Of chimguRecord)
        GetListChimguR = New List(Of chimguRecord)

        With Sv
            For j As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If TypeOf .Cells(j, 1).Tag Is chimguRecord Then
                    Dim xRec0 = New chimguRecord
                    ' Unboxing gives a copy, so setting SelectedFlag below leaves the record in
                    ' the Tag unchanged.
                    xRec0 = .Cells(j, 1).Tag
                    If AllChecking = True Then
                        xRec0.SelectedFlag = "1"
                    Else
                        If nChk = True Then
                            xRec0.SelectedFlag = IIf(xRec0.CheckFlag = "1", "0", "1")
                        Else
                            xRec0.SelectedFlag = IIf(.Cells(j, 1).Value = True, "1", "0")
                        End If
                    End If

                    GetListChimguR.Add(xRec0)
                End If
            Next j
        End With
    End Function

    ''' <summary>
    ''' Drops and recreates the table named chPrtTbl, then inserts every record with SelectedFlag
    ''' "1" in one multi-row INSERT. The table is emptied even when nothing is selected, and then
    ''' False is returned after the optional message.
    ''' </summary>
    Friend Function cgTempInsert(ListChR As List(Of chimguRecord), ByRef chPrtTbl As String, Optional msgShow As Boolean = True) As Boolean
        ' Dropping first ensures CREATE TABLE IF NOT EXISTS builds a fresh table with exactly this
        ' column layout.
        Dim mySql As String = " DROP TABLE IF EXISTS " & chPrtTbl
        My_EXECUTE(myCon, mySql, "test")

        mySql = " CREATE TABLE IF NOT EXISTS " & chPrtTbl & "("
        mySql &= " ch_auto BIGINT(20) NOT NULL DEFAULT 0, "
        mySql &= " ch_gdauto BIGINT(20) NOT NULL DEFAULT 0, "
        mySql &= " ch_jrauto BIGINT(20) NOT NULL DEFAULT 0, "
        mySql &= " ch_jyauto BIGINT(20) NOT NULL DEFAULT 0, "
        mySql &= " ch_saup VARCHAR(2) NOT NULL DEFAULT '', "
        mySql &= " ch_weibgu VARCHAR(1) NOT NULL DEFAULT '', "
        mySql &= " ch_chart VARCHAR(8) NOT NULL DEFAULT '', "
        mySql &= " ch_yuhyung VARCHAR(2) NOT NULL DEFAULT '', "
        mySql &= " ch_jinchal VARCHAR(2) NOT NULL DEFAULT '', "
        mySql &= " ch_ymd VARCHAR(8) NOT NULL DEFAULT '', "
        mySql &= " ch_gubun VARCHAR(2) NOT NULL DEFAULT '', "
        mySql &= " ch_sebugubun VARCHAR(2) NOT NULL DEFAULT '', "
        mySql &= " ch_yscode VARCHAR(8) NOT NULL DEFAULT '', "
        mySql &= " ch_chk VARCHAR(1) NOT NULL DEFAULT '', "
        mySql &= " ch_myung VARCHAR(255) NOT NULL DEFAULT '', "
        mySql &= " ch_chamgo VARCHAR(255) NOT NULL DEFAULT '', "
        mySql &= " ch_username VARCHAR(20) NOT NULL DEFAULT '', "
        mySql &= " ch_dc VARCHAR(1) NOT NULL DEFAULT '', "
        mySql &= " ch_orderday VARCHAR(8) NOT NULL DEFAULT '', "
        mySql &= " ch_orderchongto INT NOT NULL DEFAULT 0, "
        mySql &= " ch_mcodegubun VARCHAR(1) NOT NULL DEFAULT '', "
        mySql &= " ch_yongbup VARCHAR(100) NOT NULL DEFAULT '', "
        ' Ilto, Chongto and Haesu are stored as text and inserted quoted; the SUM in
        ' CGgdRecordRead converts them back to numbers.
        mySql &= " ch_ilto VARCHAR(8) NOT NULL DEFAULT '', "
        mySql &= " ch_chongto VARCHAR(3) NOT NULL DEFAULT '', "
        mySql &= " ch_haesu VARCHAR(1) NOT NULL DEFAULT '', "
        mySql &= " ch_oilto VARCHAR(8) NOT NULL DEFAULT '', "
        mySql &= " ch_ochongto VARCHAR(3) NOT NULL DEFAULT '', "
        mySql &= " ch_ohaesu VARCHAR(1) NOT NULL DEFAULT '', "
        mySql &= " ch_etc12 VARCHAR(255) NOT NULL DEFAULT '', "
        mySql &= " ch_etc13 VARCHAR(255) NOT NULL DEFAULT '', "
        mySql &= " ch_etc14 VARCHAR(255) NOT NULL DEFAULT '', "
        mySql &= " ch_etc15 VARCHAR(255) NOT NULL DEFAULT '', "
        mySql &= " ch_addorder CHAR(1) NOT NULL DEFAULT '', "
        mySql &= " ch_ordernumber VARCHAR(30) NOT NULL DEFAULT '', "
        mySql &= " ch_hcode VARCHAR(2) NOT NULL DEFAULT '', "
        mySql &= " ch_outage INT(1) NOT NULL DEFAULT 0, "
        mySql &= " gd_suname VARCHAR(20) NOT NULL DEFAULT '', "
        mySql &= " gd_bscode VARCHAR(9) NOT NULL DEFAULT '', "
        mySql &= " gd_sex VARCHAR(2) NOT NULL DEFAULT '', "
        mySql &= " gd_nai VARCHAR(10) NOT NULL DEFAULT '', "
        mySql &= " gd_techk VARCHAR(1) NOT NULL DEFAULT '', "
        mySql &= " gd_time VARCHAR(8) NOT NULL DEFAULT '', "
        mySql &= " gd_birthday VARCHAR(8) NOT NULL DEFAULT '', "
        mySql &= " wj_juso VARCHAR(255) NOT NULL DEFAULT '', "
        mySql &= " wj_post VARCHAR(6) NOT NULL DEFAULT '', "
        mySql &= " ys_hmcode VARCHAR(4) NOT NULL DEFAULT '', "
        mySql &= " INDEX chidx1(ch_outage, ch_ordernumber, ch_gdauto), "
        mySql &= " INDEX chidx2(ch_chart) "
        mySql &= " ) "
        ' Aria with Transactional=0 is a MariaDB engine, so this statement needs a MariaDB server.
        mySql &= " ENGINE=Aria, Row_Format=Page, Transactional=0 "
        My_EXECUTE(myCon, mySql, "test")

        Dim Chk As Boolean = False

        ' Looks for at least one selected record; an empty list counts as nothing selected.
        If ListChR.Count > 0 Then
            For i As Integer = 0 To ListChR.Count - 1
                If ListChR(i).SelectedFlag = "1" Then Chk = True
            Next
        End If

        If Chk = False Then
            If msgShow = True Then Msg("출력하실 침구를 체크해주세요.!!!", MessageBoxButtons.OK, 1, "")
            cgTempInsert = False
            Exit Function
        End If

        ' The statement becomes "INSERT ... VALUES (" + rows joined by "), (" + " )", so two
        ' selected records give (r1), (r2). The order of the values in each row must match this
        ' column list.
        mySql = " INSERT INTO " & chPrtTbl & "("
        mySql &= " ch_auto, ch_gdauto, ch_jrauto, ch_jyauto ,ch_saup, ch_weibgu, "
        mySql &= " ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, "
        mySql &= " ch_yscode, ch_chk, ch_myung, ch_chamgo, ch_username, ch_dc, "
        mySql &= " ch_orderday, ch_orderchongto, ch_mcodegubun, ch_yongbup, ch_ilto, "
        mySql &= " ch_chongto, ch_haesu, ch_oilto, ch_ochongto, ch_ohaesu, "
        mySql &= " ch_etc12, ch_etc13, ch_etc14, ch_etc15, "
        mySql &= " ch_addorder, ch_hcode, "
        mySql &= " ch_outage, gd_suname, gd_bscode, gd_sex, gd_nai, "
        mySql &= " gd_techk, wj_juso, wj_post, ys_hmcode, gd_time,"
        mySql &= " gd_birthday, ch_ordernumber "
        mySql &= " ) VALUES ("
        Dim vlist As List(Of String) = New List(Of String)
        For i As Integer = 0 To ListChR.Count - 1
            With ListChR(i)
                If .SelectedFlag = "1" Then
                    ' Id, order-total and ch_outage values go in unquoted; text fields pass
                    ' through SqlText inside quotes.
                    Dim strQnr As String = " " & .Auto & ", " & .gdAuto & ", " & .jrAuto & ", " & .jyAuto & ", '" & SqlText(.Saup) & "', '" & SqlText(.ChargeType) & "', "
                    strQnr &= " '" & SqlText(.Chart) & "', '" & SqlText(.InsuranceType) & "', '" & SqlText(.Jinchal) & "', '" & SqlText(.Date) & "', '" & SqlText(.Gubun) & "', '" & SqlText(.SebuGubun) & "', "
                    strQnr &= " '" & SqlText(.ysCode) & "', '" & SqlText(.CheckFlag) & "', '" & SqlText(.Myung) & "', '" & SqlText(.Chamgo) & "', '" & SqlText(.Username) & "', '" & SqlText(.DcFlag) & "', "
                    strQnr &= " '" & SqlText(.orderDay) & "', " & .orderChongto & ", '" & SqlText(.mCodeGubun) & "', '" & SqlText(.Yongbup) & "', '" & .Ilto & "', "
                    strQnr &= " '" & .Chongto & "', '" & .Haesu & "', '" & .oIlto & "', '" & .oChongto & "', '" & .OriginalSessions & "', "
                    strQnr &= " '" & SqlText(.Chimsul) & "', '" & SqlText(.Hyul01) & "', '" & SqlText(.Hyul02) & "', '" & SqlText(.Hyul03) & "', "
                    strQnr &= " '" & SqlText(.AddOrder) & "', '" & SqlText(.HCode) & "', "
                    strQnr &= " " & .OutAge & ", '" & SqlText(.GdSuname) & "', '" & SqlText(.GdBsCode) & "', '" & SqlText(.PatientSex) & "', '" & SqlText(.PatientAge) & "', "
                    ' ys_hmcode receives HCode & MCode; with MCode empty, as childChimguToArray
                    ' leaves it, only the two-character HCode is stored.
                    strQnr &= " '" & SqlText(.PatientTechCheck) & "', '" & SqlText(.wjJuso) & "', '" & SqlText(.wjPost) & "', '" & SqlText(.HCode & .MCode) & "', '" & SqlText(.GdTime) & "', "
                    strQnr &= " '" & SqlText(.GdBirthDay) & "', '" & SqlText(.orderNumber) & "' "

                    vlist.Add(strQnr)
                End If
            End With
        Next

        mySql &= Join(vlist.ToArray, "), (")
        mySql &= " ) "
        My_EXECUTE(myCon, mySql, "test")

        mySql = " SELECT ch_ordernumber, SUM(ch_ilto), SUM(ch_haesu), SUM(ch_chongto), ch_gdauto FROM " & chPrtTbl
        mySql &= " GROUP BY ch_ordernumber, ch_gdauto "
        My_SELECT(myCon, mySql, "test")

        cgTempInsert = True

    End Function

    ''' <summary>The PrintDocument chinPrint_Laser is printing; a new one restarts the walk through
    ''' ActivePrintOptions (Index, ChartPrintIndex, NowMaesu).</summary>
    Private chinDoc As Object

    ''' <summary>
    ''' PrintPage handler of the acupuncture order sheet (ChimguInPrinting): one page holds up to
    ''' MaxLine rows of the current patient's ChartPrintRows from ChartPrintIndex on, under the
    ''' patient header, with the hospital at the foot. Patients without rows are skipped, and the
    ''' whole run repeats TotalMaesu times.
    ''' </summary>
    Private Sub chinPrint_Laser(sender As Object, e As Printing.PrintPageEventArgs)
        If sender IsNot chinDoc Then
            chinDoc = sender
            ActivePrintOptions.Index = 0 : ActivePrintOptions.ChartPrintIndex = 0 : ActivePrintOptions.NowMaesu = 1
        End If
        ' When no patient has lines, the handler returns before drawing and the job ends after
        ' this page.
        If Not SeekChinRows() Then e.HasMorePages = False : Exit Sub

        Dim gdpR As gdPrtRecords = ActivePrintOptions.PatientRecords(ActivePrintOptions.Index)
        Dim rows As chPrtRecords() = gdpR.ChartPrintRows
        Dim MaxLine As Integer = ActivePrintOptions.MaxLine
        ' Line height in layout units, 100 \ MaxLine limited to 1..4: MaxLine 25 gives 4, and 18
        ' gives 5, which is capped to 4.
        Dim Term As Integer = Math.Max(1, Math.Min(4, 100 \ MaxLine))
        Dim dPrt As New cspDrawPrint.clsDrawPrint
        dPrt.Set_Position(e, 100, 140, 0, 0)
        dPrt.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)

        dPrt.Font("굴림", 18, FontStyle.Bold, GraphicsUnit.Point, 1, False)
        dPrt.myCelText(If(Trim(ActivePrintOptions.JobTitle) <> "", ActivePrintOptions.JobTitle, "침 구 처 방 전"), 1, 1, 99, 6, "C", 0, 0, Nothing, -1, False, 0.45)
        dPrt.Font("굴림", 10, FontStyle.Regular, GraphicsUnit.Point, 1, False)
        ' Page of the current patient, from the first line index: 30 lines with MaxLine 25 print
        ' "1/2" and then "2/2", with the copy number appended when TotalMaesu > 1.
        dPrt.myCelText("Page : " & (ActivePrintOptions.ChartPrintIndex \ MaxLine + 1) & "/" & (UBound(rows) \ MaxLine + 1) &
                       If(ActivePrintOptions.TotalMaesu > 1, "(" & ActivePrintOptions.NowMaesu & ")", ""), 60, 8, 99, 10, "R", 0, 0, Nothing, -1, False, 0.45)
        dPrt.myCelText("차트번호 : " & gdpR.Chart & "-" & gdpR.InsuranceType, 1, 10, 28, 12, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myCelText("수진자명 : " & Trim(gdpR.Suname), 28, 10, 52, 12, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myCelText("성/나이 : " & gdpR.PatientSex & "/" & gdpR.PatientAge, 52, 10, 72, 12, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myCelText("출력일시 : " & Format(Now, "yyyy-MM-dd HH:mm"), 72, 10, 99, 12, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myCelText("처방기간 : " & Format(Val(gdpR.StartDate), "0000-00-00") & " ~ " & Format(Val(gdpR.EndDate), "0000-00-00"), 1, 12, 40, 14, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myCelText("병실 : " & If(Val(gdpR.Bscode) = 0, "", Format(Val(gdpR.Bscode), "000/0000/00")), 40, 12, 62, 14, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myCelText("진료과목 : " & gdpR.KwaMyung & "(" & gdpR.JinMyung & ")", 62, 12, 99, 14, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myDrawBox(1, 15, 99, 15)
        Dim heads As String() = {"DC", "코 드", "명 칭", "시 술", "혈 위", "1회", "일투", "횟수", "총투", "용 법"}
        ' Column c spans cols(c) to cols(c + 1), so cols has one more entry than heads, and vals
        ' below must keep the same order.
        Dim cols As Integer() = {1, 5, 14, 40, 54, 72, 77, 82, 86, 90, 99}
        For c As Integer = 0 To heads.Length - 1
            dPrt.myCelText(heads(c), cols(c), 16, cols(c + 1), 21, "C", 0, 0, Nothing, -1, False, 0.45)
        Next
        dPrt.myDrawBox(1, 22, 99, 22)

        Dim ts As Integer = 24
        For k As Integer = 0 To MaxLine - 1
            If ActivePrintOptions.ChartPrintIndex > UBound(rows) Then Exit For
            With rows(ActivePrintOptions.ChartPrintIndex)
                ' Joins only the non-blank names, so two names give "a, b" without a trailing
                ' comma.
                Dim hyul As String = String.Join(", ", {.Hyul01, .Hyul02, .Hyul03}.Where(Function(h) Trim(h & "") <> ""))
                Dim vals As Object() = {.DcFlag, .ysCode, .ysMyung, .Chimsul, hyul, .Dispensing, .Ilto, .Haesu, .Chongto, .Yongbup}
                For c As Integer = 0 To vals.Length - 1
                    ' Columns 5 to 8 (1회, 일투, 횟수, 총투) are right-aligned; the rest are
                    ' left-aligned.
                    dPrt.myCelText(vals(c), cols(c), ts, cols(c + 1), ts + Term, If(c >= 5 AndAlso c <= 8, "R", "L"), 0, 0, Nothing, 1, False, 0.45)
                Next
            End With
            ts += Term
            ActivePrintOptions.ChartPrintIndex += 1
        Next

        ' The footer position depends on MaxLine rather than on lines printed, so a short last
        ' page keeps it in the same place: 25 + 25 × 4 = 125.
        Dim fy As Integer = 25 + MaxLine * Term
        dPrt.myDrawBox(1, fy, 99, fy)
        dPrt.myCelText("병원명 : " & WKSREC(gdpR.Saup).SangHo, 1, fy + 1, 60, fy + 4, "L", 0, 0, Nothing, 0, False, 0.45)

        If ActivePrintOptions.ChartPrintIndex > UBound(rows) Then
            ActivePrintOptions.ChartPrintIndex = 0
            ActivePrintOptions.Index += 1
        End If
        ' SeekChinRows may skip empty patients or start the next copy here, so the next page
        ' always has lines to print.
        e.HasMorePages = SeekChinRows()
    End Sub

    ''' <summary>Moves ActivePrintOptions.Index to the next patient with rows; past the last one the next
    ''' copy starts until TotalMaesu. False when nothing is left to print.</summary>
    Private Function SeekChinRows() As Boolean
        With ActivePrintOptions
            ' Without records, or with MaxLine below 1 (which would make Term divide by zero),
            ' there is nothing to print.
            If .PatientRecords Is Nothing OrElse .MaxLine < 1 Then Return False
            Do
                Do While .Index <= UBound(.PatientRecords)
                    If .PatientRecords(.Index).ChartPrintRows IsNot Nothing Then Return True
                    .Index += 1
                Loop
                ' Every patient has been printed in every copy.
                If .NowMaesu >= .TotalMaesu Then Return False
                ' Starts the next copy from the first patient; with TotalMaesu 2 every patient
                ' prints twice, the second pass marked "(2)".
                .NowMaesu += 1 : .Index = 0 : .ChartPrintIndex = 0
            Loop
        End With
    End Function

End Module
