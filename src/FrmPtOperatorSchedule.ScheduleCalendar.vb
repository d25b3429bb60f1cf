' Shows one operator's schedule for a month as a six-week calendar grid in a spreadsheet control,
' and lets the grid be printed or exported. operatorScheduleLoad and each filter change call
' ListLoad. ListLoad checks view permission, has operatorScheduleRead group the month's ptschedule
' rows (those with ps_dc other than '1') into a dictionary keyed by yyyyMMdd, then passes that
' dictionary to CalMaking. CalMaking lays out dates, holiday colours and entries. The operator
' code is kept in the shared ptOPERATOR field and must be set before ListLoad runs. FormLoadChk
' stops the change handlers from reloading until Load has finished.
Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspModComSpread

Partial Public Class FrmPtOperatorSchedule
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub FrmPtOperatorSchedule_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sprSchedule.Tag = "-f"
        SpreadSetCursor(Me)
        With cmbWeibgu.Items
            .Add("0 전체")
            .Add("1 입원")
            .Add("2 외래")
        End With
        ' This runs while FormLoadChk is still unset, so the SelectedIndexChanged handler does not
        ' trigger a query during load.
        cmbWeibgu.SelectedIndex = 0

        FormLoadChk = True
    End Sub
    Private Structure operatorRecord
        Dim Ymd As String
        Dim plR() As operatorListRecord
    End Structure
    Private Structure operatorListRecord
        Dim jyAuto As Double
        Dim Chk As String
        Dim sTime As String
        Dim etcName As String
        Dim operName As String
        Dim Suname As String
        Dim Weibgu As String
    End Structure
    ''' <summary>
    ''' 담당자별 스케줄 호출
    ''' </summary>
    Public Function operatorScheduleLoad(ByVal tOperator As String, ByVal tOperName As String, ByVal Ymd As String) As Boolean
        ' ptOPERATOR is assigned first because changing dtpYm below can fire ValueChanged, which
        ' reloads with whatever operator is current.
        ptOPERATOR = tOperator
        ' Takes the yyyyMM prefix of Ymd and formats it as yyyy-MM for the month picker, so any
        ' day within the month selects that whole month.
        dtpYm.Value = Format(Val(VB.Left(Ymd, 6)), "0000-00")
        txtOperator.Text = tOperName
        Return ListLoad()
    End Function
    Private Function ListLoad() As Boolean
        If Trim(mUsrR.aSelect) <> "1" Then Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "") : Return False
        Dim tR(31) As operatorRecord
        ' The first character of the combo text is the filter code: 0 for all, 1 for inpatient, 2
        ' for outpatient.
        Dim sWeibgu As String = VB.Left(cmbWeibgu.Text, 1)
        Dim tBase As String = Trim(VB.Left(cmbBase.Text, 10))
        ' "0000" is the sentinel that makes operatorScheduleRead skip the ps_base filter.
        If Trim(tBase) = "" Then tBase = "0000"

        Dim DicData As New Dictionary(Of String, operatorListRecord())

        operatorScheduleRead(dtpYm.Value, sWeibgu, tBase, DicData)

        ' Runs even when the read found no rows, so the calendar is still redrawn empty for the
        ' new month or filters.
        CalMaking(dtpYm.Value, DicData)
        Return True
    End Function
    ''' <summary>
    ''' Requires paR to have an upper bound of at least 31, since days 1 to 31 are indexed directly.
    ''' </summary>
    Private Sub operatorRecordClear(ByRef paR() As operatorRecord)
        For i As Long = 1 To 31
            paR(i).Ymd = ""

            paR(i).plR = Nothing
            ReDim Preserve paR(i).plR(i)
        Next
    End Sub
    Private Function operatorScheduleRead(ByVal ymDate As Date, ByVal sWeibgu As String, tBase As String, ByRef DicData As Dictionary(Of String, operatorListRecord())) As Boolean

        Dim AdoRs As DataTable = Nothing
        Dim SQL As String = ""
        Dim DayIndex As Integer = 0

        SQL = " SELECT * FROM ptschedule "
        ' Backslashes are doubled before quotes are doubled, so the operator code cannot end the
        ' string literal early.
        SQL += " WHERE ps_operator = '" & Replace(Replace(ptOPERATOR, "\", "\\"), "'", "''") & "' "
        SQL += " AND ps_ymd LIKE '" & Format(ymDate, "yyyyMM") & "%' "

        If sWeibgu = "1" Or sWeibgu = "2" Then SQL += " AND ps_weibgu = '" & sWeibgu & "' "
        If Trim(tBase) <> "0000" Then SQL += " AND ps_base = '" & Replace(Replace(tBase, "\", "\\"), "'", "''") & "' "
        SQL += " AND ps_dc <> '1' "

        ' Rows must come sorted by ps_ymd, because the grouping loop below starts a new day
        ' whenever the next row's date differs.
        SQL += " ORDER BY ps_ymd ASC, ps_stime ASC, ps_etime ASC, ps_base ASC, ps_baseetc ASC, ps_iolauto ASC, ps_dup ASC "
        AdoRs = My_SELECT(modCommon.myCon, SQL, WSREC.DBDir)

        Dim plR() As operatorListRecord = Nothing

        If AdoRs.Rows.Count = 0 Then
            AdoRs = Nothing
            Return False
        End If

        Dim pR As PtScheduleRecord

        ' Rows for one day are gathered into plR. When the last row is reached, or the next row
        ' has another date, the array is stored under that date. For example, rows dated A, A, B
        ' store plR(0..1) under A, then a new plR(0) under B.
        For i As Integer = 0 To AdoRs.Rows.Count - 1
            pR = Nothing
            ptScheduleReadFromRs(AdoRs.Rows(i), pR)


            If DayIndex = 0 Then
                ' A plain ReDim makes a new array, so the array already stored in DicData for the
                ' previous day is not overwritten.
                ReDim plR(DayIndex)
            Else
                ReDim Preserve plR(DayIndex)
            End If


            plR(DayIndex).jyAuto = pR.jyAuto
            plR(DayIndex).Chk = Trim(pR.Chk)
            plR(DayIndex).sTime = Trim(pR.sTime)
            plR(DayIndex).etcName = Trim(pR.etcName)
            plR(DayIndex).operName = Trim(pR.operName)
            plR(DayIndex).Suname = Trim(pR.Suname)
            plR(DayIndex).Weibgu = Trim(pR.Weibgu)

            DayIndex += 1
            If i = AdoRs.Rows.Count - 1 Then
                DicData.Add(pR.Ymd, plR)
            Else
                Dim pR2 As PtScheduleRecord
                pR2 = Nothing
                ptScheduleReadFromRs(AdoRs.Rows(i + 1), pR2)

                If pR.Ymd <> pR2.Ymd Then
                    DicData.Add(pR.Ymd, plR)
                    DayIndex = 0
                End If
            End If
        Next
        Return True

    End Function

    Private Sub CalMaking(ByVal ymDate As Date, ByVal DicData As Dictionary(Of String, operatorListRecord()))
        Dim SQL As String
        Dim AdoRs As DataTable
        Dim sDate As Date
        Dim AddRowCount As Integer
        Dim rowIdx As Integer

        Dim iDay As Integer

        Dim dayOff As New List(Of Integer)

        Dim sheet As SheetView = sprSchedule.Sheets(0)

        ' Clears data from row 1 downward across all columns and leaves row 0 in place.
        sheet.ClearRange(1, 0, sheet.RowCount - 1, sheet.ColumnCount, True)

        '추가된 행 삭제
        Dim RowCnt As Integer = sheet.RowCount
        ' Removes rows tagged "추가" that were inserted by the previous render. The index only
        ' advances when nothing is removed, because a removal shifts the next row into the same
        ' position.
        Do
            If Trim(CStr(sheet.Rows(rowIdx).Tag)) = "추가" Then
                sheet.RemoveRows(rowIdx, 1)
                RowCnt -= 1
            Else
                rowIdx += 1
            End If
        Loop While rowIdx <> RowCnt

        ' Collects the day-of-month numbers of holidays in the gh table for this month. They are
        ' coloured red like Sundays.
        SQL = " SELECT MID(gh_ymd, 7, 2) AS dd FROM gh "
        SQL += " WHERE gh_ymd LIKE '" & Format(ymDate, "yyyyMM") & "%' "
        SQL += " AND gh_saup = '00' "

        AdoRs = My_SELECT(myCon, SQL, WSREC.DBDir)

        If AdoRs.Rows.Count > 0 Then
            For Each row As DataRow In AdoRs.Rows
                dayOff.Add(Val(row(0)))
            Next
        End If

        AdoRs = Nothing

        sDate = Format(ymDate, "yyyy-MM-01")
        ' Moves back to the Sunday on or before the first of the month. If the first is a
        ' Wednesday, Weekday returns 4, so three days are subtracted.
        sDate = sDate.AddDays(-(Weekday(sDate, FirstDayOfWeek.Sunday)) + 1)

        For baseRow As Integer = 0 To 5
            ' Each week block takes seven sheet rows below the header row. AddRowCount shifts
            ' later weeks down by the rows already inserted for earlier busy weeks.
            iDay = baseRow * 7 + AddRowCount + 1

            ' week is the column offset of a day: 0 is Sunday and 24 is Saturday. Each day uses
            ' four columns: the date, then time, name and note.
            For week As Integer = 0 To 27 Step 4
                '날짜 표시
                sheet.Cells(iDay, week).Value = sDate.Day
                sheet.Cells(iDay, week).Tag = sDate

                '일 토 색깔 지정
                If ymDate.Month = CDate(sDate).Month Then '달력의 한 칸에 해당하는 일자가 해당월인 경우

                    '공휴일 혹은 일요일인 경우 Red
                    sheet.Cells(iDay, week).Font = New Font("돋움", 10, FontStyle.Bold)
                    If dayOff.Contains(sDate.Day) OrElse week = 0 Then
                        sheet.Cells(iDay, week).ForeColor = Color.Red
                    ElseIf week = 24 Then '토요일인 경우 Blue
                        sheet.Cells(iDay, week).ForeColor = Color.Blue
                    Else '일상적인 경우 Black
                        sheet.Cells(iDay, week).ForeColor = Color.Black
                    End If
                Else '해당월이 아닌경우 GRAY
                    sheet.Cells(iDay, week).ForeColor = Color.FromArgb(128, 128, 128)
                End If

                Dim plR() As operatorListRecord = Nothing

                ' Only dates in the selected month can match, because the query is limited to that
                ' month. Leading and trailing grey days therefore stay empty.
                If DicData IsNot Nothing AndAlso DicData.TryGetValue(Format(sDate, "yyyyMMdd"), plR) Then

                    For i As Integer = 0 To UBound(plR) '스케줄정보 가져와서, 표시
                        ' A week block holds seven entries per day (i from 0 to 6). An eighth
                        ' entry needs a new row, unless another day in the same week already added
                        ' one at that position.
                        If i > 6 Then '7건이 넘을 경우 행 추가
                            If sheet.RowCount <= iDay + i OrElse sheet.Rows(iDay + i).Tag <> "추가" Then
                                AddRowCount += 1
                                sheet.AddRows(iDay + i, 1)
                                sheet.Rows(iDay + i).Tag = "추가"

                                ' Applies BorderSet to the note column of the first six day blocks
                                ' (columns 3 to 23) in the inserted row.
                                For j As Integer = 3 To 23 Step 4
                                    BorderSet(sprSchedule.Sheets(0), iDay + i, j, iDay + i, j, Nothing, False, False, True, False)
                                Next
                            End If
                        End If

                        ' The stored time is numeric text, so for example "930" becomes "09:30".
                        sheet.Cells(iDay + i, week + 1).Value = Format(Val(plR(i).sTime), "00:00")
                        sheet.Cells(iDay + i, week + 2).Value = plR(i).Suname
                        sheet.Cells(iDay + i, week + 3).Value = plR(i).etcName

                        Select Case plR(i).Chk
                            Case "1" '검사
                                sheet.Cells(iDay + i, week + 1).ForeColor = Color.Black
                            Case "2" '외래
                                sheet.Cells(iDay + i, week + 1).ForeColor = Color.Red
                        End Select

                        ' Name and note are blue for rows with jyAuto greater than 0, otherwise
                        ' black. An outpatient row then overrides the name with bold green.
                        sheet.Cells(iDay + i, week + 2, iDay + i, week + 3).ForeColor = IIf(plR(i).jyAuto > 0, Color.Blue, Color.Black)
                        If plR(i).Weibgu = "2" Then
                            sheet.Cells(iDay + i, week + 2).ForeColor = Color.Green '그린
                            sheet.Cells(iDay + i, week + 2).Font = New Font("돋움", 10, FontStyle.Bold)
                        End If
                    Next

                End If
                sDate = sDate.AddDays(1)
            Next

        Next

        sheet = Nothing

    End Sub

    ''' <summary>
    ''' Writes one record's entries down from Row in columns Col+1 to Col+3. It starts at index 1
    ''' and stops after 50 entries. Records whose upper bound is below 1 draw nothing.
    ''' </summary>
    Private Sub operatorDisplay(ByVal paR As operatorRecord, ByVal Row As Integer, ByVal Col As Integer)
        Dim i As Long
        Dim jY As Long

        jY = UBound(paR.plR)
        If jY < 1 Then Exit Sub

        Row = Row - 1
        For i = 1 To jY
            If i > 50 Then Exit For
            With sprSchedule.ActiveSheet
                Row = Row + 1
                .Cells(Row, Col + 1).Value = Format(Val(paR.plR(i).sTime), "00:00")
                .Cells(Row, Col + 2).Value = paR.plR(i).Suname
                .Cells(Row, Col + 3).Value = paR.plR(i).etcName

                If paR.plR(i).jyAuto > 0 Then
                    .Cells(Row, Col + 1, Row, Col + 2).ForeColor = Color.Blue
                Else
                    .Cells(Row, Col + 1, Row, Col + 3).ForeColor = Color.Black
                End If
                If Trim(paR.plR(i).Chk) = "1" Then
                    .Cells(Row, Col + 1, Row, Col + 1).ForeColor = Color.FromArgb(0, 128, 0) '그린
                ElseIf Trim(paR.plR(i).Chk) = "2" Then
                    .Cells(Row, Col + 1, Row, Col + 1).ForeColor = Color.FromArgb(255, 0, 255)
                End If

                If Trim(paR.plR(i).Weibgu) = "2" Then
                    .Cells(Row, Col + 2, Row, Col + 2).ForeColor = Color.Green
                    .Cells(Row, Col + 2, Row, Col + 2).Font = New Font("돋움", 10, FontStyle.Bold)
                End If
            End With
        Next i

    End Sub

    Private Sub cmbBase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBase.SelectedIndexChanged
        If FormLoadChk = False Then Exit Sub
        ListLoad()
    End Sub

    Private Sub cmbBase_DropDown(sender As Object, e As EventArgs) Handles cmbBase.DropDown
        ' Refills the base list each time it is dropped down. The first ten characters of an item
        ' are its code and the rest is its name.
        baseComboSet(cmbBase, 0, "", True, False, "")
    End Sub

    Private Sub cmbWeibgu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWeibgu.SelectedIndexChanged
        If FormLoadChk = False Then Exit Sub
        ListLoad()
    End Sub


    Private Sub SpreadToPrint(Optional ByVal prtDialog As Boolean = False)
        If Trim(mUsrR.aPrint) <> "1" Then Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "") : Return

        ' Nothing is printed when the sheet has no data rows.
        Dim LastRow As Integer = sprSchedule.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
        If LastRow = -1 Then Exit Sub
        Dim strFormatC As String
        Dim strFormatL As String
        Dim PrtTitle As String
        Dim Footer As String
        Dim Ymd As String = Format(Now, "yyyy-MM-dd")
        Dim prtDate As String = Format(dtpYm.Value, "yyyy년 MM월")
        Dim Title As String = "담당자별스케줄현황"

        Dim operatorName As String
        operatorName = Trim(txtOperator.Text)

        Dim baseName As String
        baseName = Trim(Mid(cmbBase.Text, 11))

        Dim prtInfo As FarPoint.Win.Spread.PrintInfo = sprSchedule.ActiveSheet.PrintInfo
        prtInfo.Orientation = FarPoint.Win.Spread.PrintOrientation.Portrait
        prtInfo.ShowBorder = True
        prtInfo.ShowGrid = True
        prtInfo.ShowColor = False
        prtInfo.ShowShadows = False
        prtInfo.UseMax = True '---TRUE로 바뀌면서
        Dim myRules As New SmartPrintRulesCollection
        ' Scales the sheet down from 100% to as low as 30%, in 1% steps, so it fits one page wide.
        ' Up to 1000 pages tall are allowed.
        myRules.Add(New FarPoint.Win.Spread.ScaleRule(ResetOption.All, 1.0F, 0.3F, 0.01F))
        prtInfo.SmartPrintRules = myRules
        prtInfo.SmartPrintRules = myRules
        prtInfo.SmartPrintPagesWide = 1
        prtInfo.SmartPrintPagesTall = 1000
        prtInfo.UseSmartPrint = True


        ''타이틀
        strFormatC = "/fn" & """" & "돋움" & """" & "/fz" & """" & "16" & """" & "/fb1" & "/fi0" & "/fu1" & "/fk0" & "/fs1"
        strFormatL = "/fn" & """" & "돋움" & """" & "/fz" & """" & "10" & """" & "/fb1" & "/fi0" & "/fu0" & "/fk0" & "/fs2"

        PrtTitle = "/c" & strFormatC & "/f1" & Title & "/n /n "
        ' The header has the centred title, then a line with the print date on the left, the
        ' month, operator and base name in the centre, and page x/total on the right.
        Footer = "/l" & strFormatL & "/f2" & "출력일자 : " & Ymd & "/c" & "해당월 : " & prtDate & "          담당자 : " & operatorName & "          분류 : " & baseName & "/r" & "Page: /p///pc/n "
        prtInfo.Header = PrtTitle + Footer

        prtInfo.PrintType = FarPoint.Win.Spread.PrintType.All

        ' cmdPrint prints directly, while cmdPrinter passes True to show the print dialog first.
        prtInfo.ShowPrintDialog = prtDialog

        sprSchedule.PrintSheet(0)

        prtInfo = Nothing

    End Sub


    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        SaveExcel("담당자별스케줄현황", sprSchedule, True)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        MyBase.Dispose()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        SpreadToPrint(False)
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        SpreadToPrint(True)
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        ListLoad()
    End Sub

    Private Sub dtpYm_ValueChanged(sender As Object, e As EventArgs) Handles dtpYm.ValueChanged
        If FormLoadChk = False Then Exit Sub

        ListLoad()
    End Sub
End Class
