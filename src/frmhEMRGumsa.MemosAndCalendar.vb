' Fills the memo boxes and colors the appointment calendar for the chart number typed in
' txtChartNum. It also prints an order slip and marks which chart is under treatment for the
' current visit date. Each query is built as text and sent through My_SELECT or My_EXECUTE on the
' shared myCon connection and WSREC.DBDir. The chart number passes through EscapeSql before use.
' ApplyCalendarColors needs Makecal_Dic to leave a date-to-cell dictionary in the sheet Tag.
' JinryoChkQuery clears every active flag for the date before setting this chart's flag.
Imports FarPoint.Win.Spread
Imports cspModCommon

Partial Public Class frmhEMRGumsa
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Joins every matching jc_chamgo value, in the order returned, into txtDayJung. The source is
    ''' a per-month table whose name ends in ".jc" plus year and month. Rows are filtered by chart,
    ''' jc_chgubun '3' and day.
    ''' </summary>
    Private Sub Dayjung()
        Dim sSql As String
        Dim Dt As DataTable = Nothing
        Dim sChamgo As String

        Dim sGd_ymd As String = "" : Dim sChartNum As String

        ' VALUE INIT
        sChamgo = ""
        '-----------------------------------------
        sChartNum = txtChartNum.Text

        ' An empty chart number returns before the text box is cleared, so any earlier memo stays
        ' on screen.
        If sChartNum = "" Then Exit Sub

        txtDayJung.Text = ""

        ' The table suffix below takes the first six characters of sGd_ymd and the day filter
        ' takes the rest. So the value left here is read as yyyyMMdd: yyyyMM picks the table and
        ' dd is matched against jc_dd.
        JupYmd(dtpTDBDate, sGd_ymd)

        Try
            sSql = " SELECT jc_chamgo FROM " & WSREC.MisDir & GdInfo.Saup & ".jc" & Microsoft.VisualBasic.Left(sGd_ymd, 6)
            sSql = sSql & " WHERE jc_chart = '" & EscapeSql(sChartNum) & "' AND jc_chgubun = '3'"
            sSql = sSql & "AND jc_dd = '" & Microsoft.VisualBasic.Mid(sGd_ymd, 7) & "'"

            Dt = My_SELECT(myCon, sSql, WSREC.DBDir)
            If Dt.Rows.Count = 0 Then
                Dt = Nothing
                Exit Sub
            Else

                Dim row As DataRow
                For Each row In Dt.Rows
                    ' Appending "" turns a DBNull column into an empty string, so Trim does not
                    ' fail on null memos.
                    sChamgo = sChamgo & Trim(row("jc_chamgo") & "")
                Next row

                txtDayJung.Text = sChamgo

            End If
            Dt = Nothing

        Catch ex As Exception
            Dt = Nothing
            ErrLog2(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the sjc_jc text stored for this chart in txtJujung. Only the first returned row is
    ''' used, and sGd_ymd holds that memo text rather than a date.
    ''' </summary>
    Private Sub Jujung()
        Dim sSql As String
        Dim Dt As DataTable = Nothing

        Dim sGd_ymd As String = "" : Dim sChartNum As String

        '-----------------------------------------
        sChartNum = txtChartNum.Text

        If sChartNum = "" Then Exit Sub

        txtJujung.Text = ""

        Try
            sSql = " SELECT sjc_jc FROM sjc "
            sSql = sSql & " WHERE sjc_chart = '" & EscapeSql(sChartNum) & "'"


            Dt = My_SELECT(myCon, sSql, WSREC.DBDir)

            If Dt.Rows.Count = 0 Then
                Dt = Nothing
                Exit Sub
            End If

            sGd_ymd = Trim(Dt.Rows(0)("sjc_jc") & "")
            Dt = Nothing

            txtJujung.Text = sGd_ymd

        Catch ex As Exception
            Dt = Nothing
            ErrLog2(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' Colors the six-week calendar grid that contains DateYmd, using hgd03 records of type '03'
    ''' that are not deleted.
    ''' </summary>
    Private Sub ApplyCalendarColors(ByVal DateYmd As Date)
        Dim sChartNum As String = txtChartNum.Text
        Dim Dt As DataTable = Nothing
        Dim sSql As String
        Dim tDate, sdate, eDate As Date
        Dim nPos(1) As Integer

        If sChartNum = "" Then Exit Sub
        sSql = ""
        ' The formatted string is converted back to a Date, giving the first day of the month.
        tDate = Format(DateYmd, "yyyy-MM-01")
        ' Steps back to the Sunday on or before the first. If the first is a Wednesday, Weekday
        ' returns 4, so sdate is three days earlier. eDate is then 41 days later, which spans 42
        ' cells (six full weeks).
        sdate = tDate.AddDays((Weekday(tDate, FirstDayOfWeek.Sunday) * -1) + 1)
        eDate = sdate.AddDays(41)

        Makecal_Dic(CalendarSheet.Sheets(0), dtpTDBDate.Value) 'Spread에 달력 그리기 (Dictionary 사용)
        ' The cast assumes Makecal_Dic stored a dictionary in the sheet Tag. Its keys are yyyyMMdd
        ' strings and its values are {row, column} pairs.
        Dim Vdic As Dictionary(Of String, Integer()) = CType(CalendarSheet.Sheets(0).Tag, Dictionary(Of String, Integer()))

        With CalendarSheet.ActiveSheet
            sSql = " SELECT gd_ymd, gd_chk FROM hgd03 "
            sSql = sSql & " WHERE gd_chart = '" & EscapeSql(sChartNum) & "' "
            sSql = sSql & " AND gd_gubun = '03' "
            sSql = sSql & " AND gd_ymd >= '" & Format(sdate, "yyyyMMdd") & "' "
            sSql = sSql & " AND gd_ymd <= '" & Format(eDate, "yyyyMMdd") & "' "
            sSql = sSql & " AND gd_dc <> '1' " ' 삭제가 아닌 자료만....
            sSql = sSql & " ORDER BY gd_ymd ASC "

            Dt = My_SELECT(myCon, sSql, WSREC.DBDir)

            If Dt.Rows.Count > 0 Then
                For Each row As DataRow In Dt.Rows
                    Dim sGd_ymd As String = Trim(row(0) & "") '예약 고지 날짜
                    ' Dates outside the drawn grid are not keys, so they are skipped.
                    If Vdic.TryGetValue(sGd_ymd, nPos) Then
                        ' Only the month digits are compared, not the year. Days of the shown
                        ' month get the stronger shade and spill-over days from the next or
                        ' previous month get the lighter one. gd_chk "1" gives green; any other
                        ' value gives gray.
                        If Format(DateYmd, "MM") = Mid(sGd_ymd, 5, 2) Then '이번달
                            .Cells(nPos(0), nPos(1)).BackColor = IIf(Trim(row(1) & "") = "1", Color.FromArgb(192, 255, 192), Color.FromArgb(192, 192, 192))
                        Else
                            .Cells(nPos(0), nPos(1)).BackColor = IIf(Trim(row(1) & "") = "1", Color.FromArgb(220, 255, 220), Color.FromArgb(220, 220, 220))
                        End If
                    End If
                Next
            End If
            Dt = Nothing

            '수술 예약일
            If Vdic.TryGetValue(Format(dtpTDBDate.Value, "yyyyMMdd"), nPos) Then
                .Cells(nPos(0), nPos(1)).BackColor = Color.FromArgb(255, 192, 255)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Writes the order slip as text lines to pDev, opened as an output file, once per pass of the
    ''' two-pass loop. When pDev is blank, the default printer name from PrinterSettings is used.
    ''' </summary>
    Private Sub RollPrint(ByVal pDev As String)
        Dim sHead1, sHead2, sHead3, sHead4, t1, t2, t3, t4, t5 As String
        Dim i, n, FNo As Integer
        Dim ssRet As String = ""
        Dim PS As New System.Drawing.Printing.PrinterSettings

        Try
            If Trim(GdInfo.Weibgu) = "1" Then sHead1 = "(입   원)" Else sHead1 = "(외   래)"
            ' Codes not listed here leave ssRet empty, so the chart line ends with no type label.
            Select Case Trim(GdInfo.Yuhyung) '1.건강 2.공상 3.보호 4.보험 5.의료 6.일반 7.자보
                Case "04"
                    ssRet = "(보   험)"
                Case "05"
                    ssRet = "(의료급여)"
                Case "06"
                    ssRet = "(일   반)"
                Case "07"
                    ssRet = "(자  보)"
                Case "08"
                    ssRet = "(산  재)"
                Case "09"
                    ssRet = "(보험100%)"
            End Select

            '-----------------------------------------------------------------------------
            sHead2 = Format(Val(GdInfo.Ymd), "0000년 00월 00일")
            sHead3 = Trim(cmbJinchal.Text)

            If Trim(pDev) = "" Then pDev = PS.PrinterName
            sHead4 = "검   사   실 처방내역"

            '----------------------------------------------------------------------------

            For nCopy As Integer = 0 To 1
                '파일을 오픈한다.
                FNo = FreeFile()
                FileOpen(FNo, pDev, OpenMode.Output)

                PrintLine(FNo, "----------------------------------------")
                PrintLine(FNo, Chr(17) & Chr(19) & sHead4)
                PrintLine(FNo, "")
                PrintLine(FNo, Chr(17) & Chr(19) & "진료일자: " & sHead2 & sHead1)
                PrintLine(FNo, "진 료 실: " & sHead3)
                PrintLine(FNo, "----------------------------------------")
                PrintLine(FNo, "차트번호: " & GdInfo.Chart & "   " & ssRet)
                PrintLine(FNo, "수진자명: " & GdInfo.Suname & "(" & GdInfo.Sex & "/" & GdInfo.Nai & ")")
                PrintLine(FNo, "----------------------------------------")

                With HistorySheet.Sheets(0)
                    n = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    ' Every row up to the last one holding data is printed. Columns 1, 3, 5, 7 and
                    ' 8 are cut or padded to widths 8, 10, 8, 8 and 8.
                    For i = 0 To n
                        t1 = Trim(.GetValue(i, 1))  ' 구분
                        t2 = Trim(.GetValue(i, 3))  ' 처방내역
                        t3 = Trim(.GetValue(i, 5))  ' 출력장소
                        t4 = Trim(.GetValue(i, 7))  ' 의사
                        t5 = Trim(.GetValue(i, 8))  ' 간호사
                        PrintLine(FNo, LSet(t1, 8) & HLeft(t2, 10, False) & HLeft(t3, 8, False) & HLeft(t4, 8, False) & HLeft(t5, 8, False))
                    Next i
                End With
                PrintLine(FNo, "----------------------------------------")

                PrintLine(FNo, vbCrLf & vbCrLf & vbCrLf)

                PrintLine(FNo, Chr(27) & Chr(80) & Chr(0))
                FileClose(FNo)
            Next
        Catch ex As Exception
            ErrLog2(ex.ToString, True)
            ' FreeFile never returns 0, so a nonzero FNo means a handle was taken and may still be
            ' open.
            If FNo > 0 Then FileClose(FNo)
        End Try
    End Sub

    ''' <summary>
    ''' Colors one HistorySheet row from StartCol to the last column. "M" gives dark red text, "J"
    ''' blue and "G" black. Any other letter leaves TColor as the default Color value.
    ''' </summary>
    Private Sub ColorFont(ByVal nSheet As Integer, ByVal Rowcnt As Integer, ByVal FColor As String, Optional ByVal StartCol As Integer = 1)
        Dim TColor As System.Drawing.Color
        Select Case UCase(FColor)
            Case "M"
                TColor = Color.FromArgb(192, 0, 0)
            Case "J"
                TColor = Color.Blue
            Case "G"
                TColor = Color.Black
        End Select

        With HistorySheet.Sheets(nSheet)
            .Cells(Rowcnt, StartCol, Rowcnt, .ColumnCount - 1).ForeColor = TColor
            ' Only the dark red ("M") case also gets a peach background and is locked against
            ' editing.
            If TColor = Color.FromArgb(192, 0, 0) Then
                .Cells(Rowcnt, StartCol, Rowcnt, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
                .Cells(Rowcnt, StartCol, Rowcnt, .ColumnCount - 1).Locked = True
            End If
        End With
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Init(False)
    End Sub

    ''' <summary>
    ''' Resets gd_jinryochk from '1' to '0' for every non-deleted row, across all charts, on the
    ''' given date in table hgd plus GdInfo.Gubun. Ymd defaults to the current visit date.
    ''' </summary>
    Private Sub Jinryochk0(Optional ByVal Ymd As String = "")
        Dim sSql As String = ""

        If Ymd = "" Then Ymd = GdInfo.Ymd
        Try
            sSql = "UPDATE hgd" & GdInfo.Gubun & " SET "
            sSql = sSql & " gd_jinryochk='0' "
            sSql = sSql & " WHERE gd_gubun = '" & GdInfo.Gubun & "'   "
            sSql = sSql & " AND gd_ymd = '" & Ymd & "'  "
            sSql = sSql & " AND gd_jinryochk = '1'  "
            sSql = sSql & " AND gd_dc <> '1' " ' 삭제가 아닌 자료만....

            My_EXECUTE(myCon, sSql, WSREC.DBDir)

        Catch ex As Exception
            ' The SQL text is logged with the message so the failing statement can be seen.
            ErrLog2(ex.Message & ", str=" & sSql, True)
        End Try
    End Sub

    Private Sub JinryoChkQuery()
        Dim sSql As String
        Dim sJChart As String = txtChartNum.Text

        ' Runs first so that, among non-deleted rows of that date, only this chart's rows keep
        ' flag '1'. Errors there are logged and swallowed, so the set step below still runs.
        Jinryochk0()

        Try
            sSql = " UPDATE hgd" & GdInfo.Gubun & " SET "
            sSql = sSql & " gd_jinryochk='1' "
            sSql = sSql & " where gd_chart = '" & EscapeSql(sJChart) & "' "
            sSql = sSql & " AND gd_gubun = '" & GdInfo.Gubun & "' "
            sSql = sSql & " AND gd_ymd = '" & GdInfo.Ymd & "' "
            sSql = sSql & " AND gd_dc <> '1' "
            My_EXECUTE(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(ex.ToString, True)
        End Try


    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value stays inside its quoted literal; for
    ''' example a'b\c becomes a''b\\c. A Nothing value yields an empty string.
    ''' </summary>
    Private Shared Function EscapeSql(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

End Class
