' Fills the third sheet of sprResult with a lab report built from _resultInfo. Each entry gets a
' header row, then a row for each ordered item, then one or more rows for each result that
' LaRepository.GetLaData returns for that item. Header fields are repeated or left blank by a
' chain of previous-value trackers, reset from date down to room. Before querying, the month
' tables named after each entry's order date are checked. Each result is written with its abnormal
' flag, unit, range, dates and turnaround time. Setborder is a separate helper that outlines the
' patient and order columns of one row.
Imports cspModCommon
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Partial Public Class FrmLabResultList
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Rebuilds sheet 2 from scratch on every call. SheetRow is the index of the last row written,
    ''' and each new row is made by raising RowCount to SheetRow + 1. Rows can be taken back (an
    ''' empty header is removed, an order row is reused), so follow SheetRow rather than RowCount
    ''' when changing the layout.
    ''' </summary>
    Private Sub PrintLabInterface()

        ' Runs on sheet 0 before the fill, because the wrap width used for long results is read
        ' from sheet 0's 결과치 column, not from the sheet being filled.
        GetHeaderWidthsAndApply(Me.sprResult.Sheets(0), False)

        Dim sheets As SheetView

        sheets = sprResult.Sheets(2)

        ' These trackers hold the last written Bscode, Chart, Yuhyung, Weibgu and Jinchal. An
        ' empty tracker forces the next header to write that field, and each level clears every
        ' tracker below it.
        Dim gubun18 As String = ""
        Dim bchart As String = ""
        Dim byuhyung As String = ""
        Dim weibgu As String = ""
        Dim bjinchal As String = ""
        Dim chOverLap As Boolean '=True 양식적용, =False 결과중복제거 
        Dim SheetRow As Long
        ' ChkYmd starts as Nothing. Trim and Strings.Left turn it into an empty string, so the
        ' first entry always takes the date branch and the table check.
        Dim ChartYmd, ChkYmd, LaYmd As String

        Dim Border1 As FarPoint.Win.ComplexBorder

        ' Only the second side (top, in FarPoint's left-top-right-bottom order) is drawn, as a
        ' thin blue rule. It marks where a new date or chart starts.
        Border1 = New ComplexBorder(New ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, System.Drawing.Color.Blue), New ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)


        chOverLap = Me.chkOverlap.Checked 'False 동일검사결과가 있을시 제거--최종출력, True 동일검사결과 출력

        ddYsSearch.GetValues() '// 항목선택후 상태값 불러옴

        ' Clearing the rows first means a repeated call never leaves rows from the previous report
        ' behind.
        sheets.RowCount = 0



        If _resultInfo.Count <> 0 Then
            SheetRow = -1
            For Each item In _resultInfo
                ' Runs once per entry so the form keeps repainting during a long fill; other UI
                ' events can also run while the sheet is only partly built.
                Application.DoEvents()

                ' The month table names are "ch" or "la" plus the first six characters of Ymd.
                ' LaYmd is also the name passed to GetLaData below.
                ChartYmd = String.Format("ch{0}", Microsoft.VisualBasic.Left(item.Gd.Ymd, 6))
                LaYmd = String.Format("la{0}", Microsoft.VisualBasic.Left(item.Gd.Ymd, 6))

                SheetRow = SheetRow + 1

                sheets.RowCount = SheetRow + 1

                ' Date and ward are written unconditionally here, so they appear on every header
                ' row even when chOverLap is False. Example: two entries with the same date,
                ' Bscode, chart, type, in/out and room, with chOverLap False, give a second header
                ' showing only date, ward and the note.
                sheets.Cells(SheetRow, sheets.Columns("처방일자").Index).Value = vbFormat(item.Gd.Ymd, "0000-00-00")
                sheets.Cells(SheetRow, sheets.Columns("처방일자").Index, SheetRow, sheets.Columns("병동").Index).BackColor = System.Drawing.Color.FromArgb(45, 53, 111)
                sheets.Cells(SheetRow, sheets.Columns("처방일자").Index, SheetRow, sheets.Columns("병동").Index).ForeColor = System.Drawing.Color.White

                sheets.Cells(SheetRow, sheets.Columns("병동").Index).Value = CodeUtility.GetBsCodeStr_Setting(item.Gd.Bscode)
                sheets.Cells(SheetRow, sheets.Columns("병동").Index, SheetRow, sheets.Columns("차트번호").Index).BackColor = System.Drawing.Color.FromArgb(45, 53, 111)
                sheets.Cells(SheetRow, sheets.Columns("병동").Index, SheetRow, sheets.Columns("차트번호").Index).ForeColor = System.Drawing.Color.White

                If Trim(ChkYmd) <> Trim(item.Gd.Ymd) OrElse chOverLap = True Then
                    ' The tables are checked only when the yyyymm prefix differs from the previous
                    ' date's, so consecutive entries in one month trigger a single check.
                    If Strings.Left(ChkYmd, 6) <> Strings.Left(item.Gd.Ymd, 6) Then
                        TableExist(myCon, "support", WSREC.DBDir, ChartYmd, True)
                        TableExist(myCon, "support", WSREC.DBDir, LaYmd, True)
                    End If

                    sheets.Cells(SheetRow, sheets.Columns("처방일자").Index).Value = vbFormat(item.Gd.Ymd, "0000-00-00")
                    sheets.Cells(SheetRow, sheets.Columns("처방일자").Index, SheetRow, sheets.Columns("병동").Index).BackColor = System.Drawing.Color.FromArgb(45, 53, 111)
                    sheets.Cells(SheetRow, sheets.Columns("처방일자").Index, SheetRow, sheets.Columns("병동").Index).ForeColor = System.Drawing.Color.White
                    ' A full-width border, from column 0 to the last column, marks the start of a
                    ' new date.
                    sheets.Cells(SheetRow, 0, SheetRow, sheets.ColumnCount - 1).Border = Border1

                    ' Clearing every lower tracker forces chart, type, in/out and room to be
                    ' rewritten under the new date.
                    ChkYmd = Trim(item.Gd.Ymd)
                    gubun18 = ""
                    bchart = ""
                    byuhyung = ""
                    weibgu = ""
                    bjinchal = ""

                End If
                ' A ward change clears the chart tracker and everything below it, so the patient
                ' fields are written again.
                If Trim(gubun18) <> Trim(item.Gd.Bscode) OrElse chOverLap = True Then

                    sheets.Cells(SheetRow, sheets.Columns("병동").Index).Value = CodeUtility.GetBsCodeStr_Setting(item.Gd.Bscode)
                    sheets.Cells(SheetRow, sheets.Columns("병동").Index, SheetRow, sheets.Columns("차트번호").Index).BackColor = System.Drawing.Color.FromArgb(45, 53, 111)
                    sheets.Cells(SheetRow, sheets.Columns("병동").Index, SheetRow, sheets.Columns("차트번호").Index).ForeColor = System.Drawing.Color.White

                    gubun18 = item.Gd.Bscode
                    bchart = ""
                    byuhyung = ""
                    weibgu = ""
                    bjinchal = ""

                End If

                '//차트번호
                If Trim(bchart) <> Trim(item.Gd.Chart) OrElse chOverLap = True Then
                    sheets.Cells(SheetRow, sheets.Columns("차트번호").Index).Value = item.Gd.Chart
                    sheets.Cells(SheetRow, sheets.Columns("차트번호").Index, SheetRow, sheets.Columns("진료실").Index).BackColor = System.Drawing.Color.FromArgb(45, 53, 111)
                    sheets.Cells(SheetRow, sheets.Columns("차트번호").Index, SheetRow, sheets.Columns("진료실").Index).ForeColor = System.Drawing.Color.White
                    ' This border runs from 차트번호 to the last column, marking a new chart within
                    ' the same date.
                    sheets.Cells(SheetRow, sheets.Columns("차트번호").Index, SheetRow, sheets.ColumnCount - 1).Border = Border1

                    sheets.Cells(SheetRow, sheets.Columns("성").Index).Value = item.Gd.Sex

                    sheets.Cells(SheetRow, sheets.Columns("나이").Index).Value = item.Gd.Nai

                    bchart = item.Gd.Chart
                    byuhyung = ""
                    weibgu = ""
                    bjinchal = ""

                End If

                '//유형
                If Trim(byuhyung) <> Trim(item.Gd.Yuhyung) OrElse chOverLap = True Then
                    ' Name is written together with type, so a type change under the same chart
                    ' also repeats the name.
                    sheets.Cells(SheetRow, sheets.Columns("유형").Index).Value = CodeMyungSeek("유형", item.Gd.Yuhyung, False, "", False) '// 양식항목중 원무코드 = 1
                    sheets.Cells(SheetRow, sheets.Columns("수진자명").Index).Value = item.Gd.Suname

                    byuhyung = item.Gd.Yuhyung
                    weibgu = ""
                    bjinchal = ""
                End If

                '//외/입
                If Trim(weibgu) <> Trim(item.Gd.Weibgu) OrElse chOverLap = True Then
                    ' Only "1" shows 입원; any other value, including an empty one, shows 외래.
                    sheets.Cells(SheetRow, sheets.Columns("외/입").Index).Value = If(item.Gd.Weibgu = "1", "입원", "외래")
                    weibgu = item.Gd.Weibgu
                    bjinchal = ""
                End If

                '//진료실
                If Trim(bjinchal) <> Trim(item.Gd.Jinchal) OrElse chOverLap = True Then
                    sheets.Cells(SheetRow, sheets.Columns("진료실").Index).Value = item.Gd.Jinchal

                    bjinchal = item.Gd.Jinchal
                End If

                ' Every header row ends with the Chamgo note in the 결과치 column.
                sheets.Cells(SheetRow, sheets.Columns("검사명칭").Index).Value = "참고사항"
                sheets.Cells(SheetRow, sheets.Columns("결과치").Index).Value = Trim(item.Gd.Chamgo)

                sheets.SetRowHeight(SheetRow, sheets.GetPreferredRowHeight(SheetRow))
                ' An entry with an empty List leaves no row: its header is removed, SheetRow steps
                ' back, and all trackers are cleared. The next header then writes all fields, even
                ' on the same date. ChkYmd is kept, so the table check is not repeated.
                If item.List?.Count = 0 Then '//다음일자가 없으면
                    sheets.RemoveRows(SheetRow, 1) '//행삭제
                    SheetRow = SheetRow - 1

                    gubun18 = ""
                    bchart = ""
                    byuhyung = ""
                    weibgu = ""
                    bjinchal = ""


                Else
                    For Each item2 In item.List
                        For Each item3 In item2.Chlist

                            ' Fallback chain Etc4, then AcDate, then InDate. LaYmd1 is only used
                            ' as a filler for a result's empty AcDate.
                            Dim LaYmd1 As String = item3.Etc4
                            If (String.IsNullOrWhiteSpace(LaYmd1)) Then
                                LaYmd1 = item3.AcDate
                            End If
                            If (String.IsNullOrWhiteSpace(LaYmd1)) Then
                                LaYmd1 = item3.InDate

                            End If


                            ' Each order line first gets its own row holding code and name.
                            SheetRow = SheetRow + 1
                            sheets.RowCount = SheetRow + 1
                            FontSet()
                            sheets.Cells(SheetRow, sheets.Columns("처방코드").Index).Value = Trim(item3.YsCode)
                            sheets.Cells(SheetRow, sheets.Columns("약수가명칭").Index).Value = Trim(item3.Myung)
                            ' "M" lines are colored orange from the code column to the last column
                            ' and are never sent to GetLaData, so they stay a single row.
                            If Trim(item3.MCodeGubun) = "M" Then
                                sheets.Cells(SheetRow, sheets.Columns("처방코드").Index, SheetRow, sheets.ColumnCount - 1).ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
                            Else

                                Dim Param As String

                                ' The key joins Saup, Weibgu, Chart, Yuhyung, Jinchal, Ymd, Gubun,
                                ' SebuGubun and Dup1 with commas and no escaping. The field order
                                ' is what GetLaData receives, so reordering changes the key.
                                Param = String.Format("{0},{1},{2},{3},{4},{5},{6},{7},{8}", _
                                        Trim(item.Gd.Saup), Trim(item.Gd.Weibgu), Trim(item.Gd.Chart), Trim(item.Gd.Yuhyung), _
                                        Trim(item.Gd.Jinchal), Trim(item.Gd.Ymd), Trim(item.Gd.Gubun), Trim(item.Gd.SebuGubun), item3.Dup1)



                                ' The query uses the header date's month name LaYmd, not the
                                ' per-item LaYmd1.
                                Dim rst = LaRepository.GetLaData(LaYmd, Param, item3)
                                If rst?.Count > 0 Then
                                    ' Stepping back makes the first result overwrite the order
                                    ' row, so code and name sit on the first result's row. With no
                                    ' results the order row stays on its own.
                                    SheetRow -= 1

                                    For Each node4 In rst

                                        Dim hours As Long = 0
                                        Dim minutes As Long = 0
                                        Dim AbnormalType As String = ""
                                        Dim AcDate As String = ""
                                        Dim OpDate As String = ""
                                        ' Only results with Chk "1" get the range check and
                                        ' timing. Others keep Abnormal as delivered, an empty
                                        ' AbnormalType and blank time columns.
                                        If Trim(node4.Chk) = "1" Then ''//Chk가 1인것만-소요시간
                                            Dim Etc5 As String = node4.Etc5
                                            ' The limits come from normalRangeCheck on item code,
                                            ' subcode and Etc5. They are applied only when Values
                                            ' is numeric.
                                            Dim LaRec As LaRec = normalRangeCheck(item3.YsCode, node4.SubCode, Etc5)


                                            '           //결과에 따른 상/하한체크 구분-항목체크(전
                                            If IsNumeric(node4.Values) Then
                                                node4.Abnormal = abNormalCheck(item.Gd.Nai, item.Gd.Sex, CSng(node4.Values), LaRec.maleHigh, LaRec.maleLow, LaRec.femaleHigh, LaRec.femaleLow, LaRec.childHigh, LaRec.childLow, AbnormalType)

                                            End If


                                            ' A 12-character timestamp gets "00" appended so it
                                            ' fills all 14 digit positions of the date-time mask
                                            ' below.
                                            If node4.AcDate.Length = 12 Then

                                                node4.AcDate += "00"
                                            End If
                                            If node4.OpDate.Length = 12 Then

                                                node4.OpDate += "00"
                                            End If
                                            '//시작시간
                                            AcDate = vbFormat(node4.AcDate, "0000-00-00 00:00:00")
                                            '//종료시간
                                            OpDate = vbFormat(node4.OpDate, "0000-00-00 00:00:00")

                                            ' This runs after AcDate was formatted, so the
                                            ' fallback date never reaches the 접수시간 column. It only
                                            ' makes node4.AcDate non-empty; the "1분 미만" test
                                            ' below reads the formatted dates.
                                            If String.IsNullOrWhiteSpace(node4.AcDate) Then
                                                node4.AcDate = LaYmd1

                                            End If

                                            If IsDate(AcDate) And IsDate(OpDate) Then
                                                ' Minutes are floored, then split. Example: received
                                                ' 09:10:30 and reported 11:15:10 gives 124.67,
                                                ' floored to 124, so hours 2 and minutes 4, shown as
                                                ' 2:04. A report earlier than receipt gives negative
                                                ' parts, and neither display branch below fires.
                                                Dim dTemp As Long = Math.Floor((CDate(OpDate) - CDate(AcDate)).TotalMinutes)
                                                hours = dTemp \ 60
                                                minutes = dTemp Mod 60
                                            End If

                                        End If

                                        SheetRow = SheetRow + 1
                                        sheets.RowCount = SheetRow + 1
                                        FontSet()
                                        sheets.Cells(SheetRow, sheets.Columns("검사명칭").Index).Value = Trim(node4.SubMyung)
                                        ' Example: a sheet 0 width of 150 gives 140, which is
                                        ' clamped up to 200. A width of 400 gives 390.
                                        Dim Width As Single = Clamp(Of Single)(sprResult.Sheets(0).Columns(sprResult.Sheets(0).Columns("결과치").Index).Width - 10, 200, 9999)

                                        ' Splits the value into pieces that fit that width in the
                                        ' grid font. The cell Tag keeps the full unsplit text.
                                        Dim lines = CsString.SplitWidth(node4?.Values, sprResult.Font, Width)
                                        sheets.Cells(SheetRow, sheets.Columns("결과치").Index).Tag = node4?.Values

                                        ' The multi-row layout is used only when the split gives
                                        ' more than one piece.
                                        If lines.Count - 1 > 0 Then
                                            For i As Integer = 0 To lines.Count - 1
                                                Dim line As String = lines(i)
                                                If Not i = 0 Then '//첫번째 라인이 아닐때
                                                    SheetRow = SheetRow + 1 '//행하나 추가
                                                    sheets.RowCount = SheetRow + 1
                                                    ' Continuation rows turn C into a text cell holding
                                                    ' a space and get a fixed height of 17.
                                                    sheets.Cells(SheetRow, sheets.Columns("C").Index).CellType = New FarPoint.Win.Spread.CellType.TextCellType()
                                                    sheets.Cells(SheetRow, sheets.Columns("C").Index).Value = " "
                                                    sheets.Rows(SheetRow).Height = 17
                                                Else
                                                    ' Only the first piece's row carries C, unit, range,
                                                    ' dates, code, user and timing.
                                                    sheets.Cells(SheetRow, sheets.Columns("C").Index).Value = Trim(node4.Chk) = "1"
                                                    sheets.Cells(SheetRow, sheets.Columns("단위").Index).Value = Trim(node4.Danwi)
                                                    sheets.Cells(SheetRow, sheets.Columns("정상범위").Index).Value = Trim(node4.Jungsang)
                                                    sheets.Cells(SheetRow, sheets.Columns("검사일자").Index).Value = vbFormat(node4.BeginYmd, "0000-00-00")
                                                    sheets.Cells(SheetRow, sheets.Columns("검체").Index).Value = LabBaseNameSeek("B", Trim(node4.SampleType))
                                                    sheets.Cells(SheetRow, sheets.Columns("검사코드").Index).Value = Trim(node4.SubCode)
                                                    If Trim(node4.Etc2) = "1" Then
                                                        sheets.Cells(SheetRow, sheets.Columns("위탁").Index).Value = "위탁"
                                                    End If
                                                    sheets.Cells(SheetRow, sheets.Columns("User").Index).Value = Trim(node4.UserName)

                                                    sheets.Cells(SheetRow, sheets.Columns("검사담당").Index).Value = Trim(node4.Etc3)

                                                    sheets.Cells(SheetRow, sheets.Columns("접수시간").Index).Value = AcDate
                                                    sheets.Cells(SheetRow, sheets.Columns("보고시간").Index).Value = OpDate

                                                    ' Hours use a thousands separator, so 1500 hours and
                                                    ' 0 minutes shows "1,500:00". A zero span is shown
                                                    ' as "1분 미만" only when both formatted timestamps are
                                                    ' valid dates.
                                                    If hours > 0 Or minutes > 0 Then
                                                        sheets.Cells(SheetRow, sheets.Columns("소요시간").Index).Value = vbFormat(hours, "#,##0") & ":" & vbFormat(minutes, "00")

                                                    ElseIf IsDate(AcDate) And IsDate(OpDate) And hours = 0 And minutes = 0 Then
                                                        sheets.Cells(SheetRow, sheets.Columns("소요시간").Index).Value = "1분 미만"
                                                        sheets.Cells(SheetRow, sheets.Columns("소요시간").Index).BackColor = System.Drawing.Color.LightPink

                                                    End If

                                                End If

                                                ' Each piece goes into its own row's 결과치. For
                                                ' abnormal results, GetLabResult and the result
                                                ' color are applied per piece.
                                                sheets.Cells(SheetRow, sheets.Columns("결과치").Index).Value = line

                                                If Trim(node4?.Abnormal) = "1" Then
                                                    sheets.Cells(SheetRow, sheets.Columns("결과치").Index).ForeColor = GetLabResultColor(AbnormalType)
                                                    sheets.Cells(SheetRow, sheets.Columns("결과치").Index).Value = GetLabResult(AbnormalType, line)
                                                End If

                                                ' Adds a light bottom divider between pieces. The
                                                ' test compares text, so a piece equal to the last
                                                ' piece's text gets no divider.
                                                If lines.LastOrDefault() <> line Then
                                                    sheets.Cells(SheetRow, sheets.Columns("결과치").Index, SheetRow, sheets.Columns("결과치").Index).Border = New ComplexBorder(Nothing, Nothing, Nothing, New ComplexBorderSide(Color.FromArgb(187, 238, 249), 1))
                                                End If
                                            Next

                                        Else
                                            ' The single-row path writes the same columns as the
                                            ' first piece above, with C as a plain boolean.
                                            If Trim(node4.Chk) = "1" Then
                                                sheets.Cells(SheetRow, sheets.Columns("C").Index).Value = True
                                            Else
                                                sheets.Cells(SheetRow, sheets.Columns("C").Index).Value = False
                                            End If

                                            sheets.Cells(SheetRow, sheets.Columns("결과치").Index).Value = Trim(node4.Values)
                                            If Trim(node4.Abnormal) = "1" Then
                                                sheets.Cells(SheetRow, sheets.Columns("결과치").Index).ForeColor = GetLabResultColor(AbnormalType)
                                                sheets.Cells(SheetRow, sheets.Columns("결과치").Index).Value = GetLabResult(AbnormalType, node4.Values)
                                            End If

                                            sheets.Cells(SheetRow, sheets.Columns("단위").Index).Value = Trim(node4.Danwi)

                                            sheets.Cells(SheetRow, sheets.Columns("정상범위").Index).Value = Trim(node4.Jungsang)
                                            sheets.Cells(SheetRow, sheets.Columns("검사일자").Index).Value = vbFormat(node4.BeginYmd, "0000-00-00")
                                            sheets.Cells(SheetRow, sheets.Columns("검체").Index).Value = LabBaseNameSeek("B", Trim(node4.SampleType))
                                            sheets.Cells(SheetRow, sheets.Columns("검사코드").Index).Value = Trim(node4.SubCode)
                                            If Trim(node4.Etc2) = "1" Then
                                                sheets.Cells(SheetRow, sheets.Columns("위탁").Index).Value = "위탁"
                                            End If
                                            sheets.Cells(SheetRow, sheets.Columns("User").Index).Value = Trim(node4.UserName)

                                            sheets.Cells(SheetRow, sheets.Columns("검사담당").Index).Value = Trim(node4.Etc3)


                                            sheets.Cells(SheetRow, sheets.Columns("접수시간").Index).Value = AcDate
                                            sheets.Cells(SheetRow, sheets.Columns("보고시간").Index).Value = OpDate


                                            If hours > 0 Or minutes > 0 Then
                                                sheets.Cells(SheetRow, sheets.Columns("소요시간").Index).Value = vbFormat(hours, "#,##0") & ":" & vbFormat(minutes, "00")

                                            ElseIf IsDate(AcDate) And IsDate(OpDate) And hours = 0 And minutes = 0 Then
                                                sheets.Cells(SheetRow, sheets.Columns("소요시간").Index).Value = "1분 미만"
                                                sheets.Cells(SheetRow, sheets.Columns("소요시간").Index).BackColor = System.Drawing.Color.LightPink

                                            End If

                                        End If
                                        ' Preferred height is set only on the last row written for
                                        ' this result. Earlier continuation rows of a wrapped
                                        ' value keep height 17.
                                        sheets.SetRowHeight(SheetRow, sheets.GetPreferredRowHeight(SheetRow))


                                    Next
                                End If

                            End If

                        Next
                    Next

                End If
            Next
            ' The final row count matches the last row actually written.
            sheets.RowCount = SheetRow + 1
        End If

    End Sub

    ''' <summary>
    ''' Draws thin lines in the given color on the first and fourth sides (left and bottom) of 13
    ''' fixed columns in one row; other columns are left as they are. Each name must exist as a
    ''' column label on sv.
    ''' </summary>
    Private Sub Setborder(sv As SheetView, row As Integer, color As System.Drawing.Color)
        Dim list As List(Of String) = New List(Of String)() From {"처방일자", "병동", "차트번호", "수진자명", "유형", "성", "나이", "외/입", "진료실", "처방코드", "약수가명칭", "C", "검사명칭"}
        list.ForEach(Sub(item)
                         sv.Cells(row, sv.Columns(item).Index).Border = New ComplexBorder(New ComplexBorderSide(ComplexBorderSideStyle.ThinLine, color), New ComplexBorderSide(), New ComplexBorderSide(), New ComplexBorderSide(ComplexBorderSideStyle.ThinLine, color))
                     End Sub)

    End Sub

End Class
