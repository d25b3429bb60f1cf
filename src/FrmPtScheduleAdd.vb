' Shows a scrollable day-by-time grid of existing patient schedules, lets the user tick free time
' slots for one ordered treatment, and hands the chosen slots back through the Friend CenterInfo
' field. The caller fills CenterInfo and calls ScheduleAdding before the form is shown, because
' Shown builds the grid from the order records that ScheduleAdding loads. ScheduleLoad builds the
' grid in a fixed order: DateSetting adds five columns per day, TimeSetting adds one row per slot,
' and then colSeek and rowSeek place each booking by the date and time Tags those two methods
' leave on columns and rows. Every tick runs through CheckCheck, which clears it again when a
' booking rule fails. cmdAdd collects the ticks that remain into CenterInfo and closes the form.
Imports cspModCommon
Imports cspModComSpread
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Public Class FrmPtScheduleAdd

    ''' <summary>
    ''' Order header loaded by ScheduleAdding; supplies the patient name and chart for the title and
    ''' checks, and the Ymd that bounds the operator list.
    ''' </summary>
    Private ioR As InstrOrderRecord
    ''' <summary>
    ''' Order line loaded by ScheduleAdding; its Base, etcName, Lymd end date and duplicate flags
    ''' drive ScheduleLoad on Shown and every CheckCheck.
    ''' </summary>
    Private iolR As InstrOrderListRecord
    ''' <summary>
    ''' Input and output at once: ScheduleAdding reads operator and center from it for the title and
    ''' operator combo, and cmdAdd overwrites it with the chosen operator, center and slots.
    ''' </summary>
    Friend CenterInfo As CenterRecord
    ''' <summary>
    ''' False until Load runs, and briefly false while a combo is refilled, so SelectedIndexChanged
    ''' does not rebuild the grid at those times.
    ''' </summary>
    Private FormloadChk As Boolean = False

    ''' <summary>
    ''' dateTimes holds one entry per ticked slot, each being yyyyMMdd plus the start and end HHmm
    ''' from the row Tag, with entries joined by "|"; scheduleInserted is true only when at least
    ''' one entry was collected.
    ''' </summary>
    Friend Structure CenterRecord
        Dim operName As String
        Dim Center As String
        Dim CenterName As String
        Dim scheduleInserted As Boolean
        Dim dateTimes As String
        Dim OPERATOR_ As String
    End Structure

    Sub New()
        MyBase.New()
        InitializeComponent()
        ' Starts with an empty sheet so the first DateSetting and TimeSetting build every column
        ' and row themselves.
        With spr.Sheets(0)
            .RowCount = 0
            .ColumnCount = 0
        End With
        modComSpread.SpreadSetCursor(Me)
    End Sub

    ''' <summary>
    ''' Turns Nothing into "" before escaping, so every value concatenated between quotes in the SQL
    ''' below is a non-null escaped string.
    ''' </summary>
    Private Shared Function SqlValue(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    Private Sub 스케줄등록_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The form is disposed on every close, so an instance cannot be shown again.
        Me.Dispose()
    End Sub

    Private Sub 스케줄등록_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormloadChk = True
    End Sub

    Private Sub 스케줄등록_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Uses the base from iolR, so ScheduleAdding must have run before the form is shown.
        ScheduleLoad(iolR.Base, iolR.baseName)
    End Sub

    Public Sub ScheduleAdding(iolAuto As Double, Ymd As String)
        InstrOrderListReadFromAuto(iolAuto, iolR)
        InstrOrderReadFromAuto(iolR.ioAuto, ioR, "")

        ' Ymd is expected as eight digits yyyyMMdd; the "0000-00-00" format inserts dashes so
        ' CDate can parse it, and the window ends 30 days later, giving 31 day blocks.
        dtpSymd.Value = CDate(Format(Val(Ymd), "0000-00-00"))
        dtpEymd.Value = dtpSymd.Value.AddDays(30)

        txtEtcName.Text = iolR.etcName
        txtIlto.Text = CStr(iolR.Ilto)

        cmbOperator.Text = CenterInfo.operName + " / " + CenterInfo.OPERATOR_

        Me.Text = "스케줄등록[" + mUsrR.ID + "-" + mUsrR.Name + "] : " + CenterInfo.CenterName + " : [ 환자명 : " + ioR.Suname + " - " + ioR.Chart + " ] "
    End Sub

    ''' <summary>
    ''' Both combos reload through the same path; the base comes from cmbBase here and ScheduleLoad
    ''' reads the operator from cmbOperator itself.
    ''' </summary>
    Private Sub cmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOperator.SelectedIndexChanged, cmbBase.SelectedIndexChanged
        If FormloadChk = False Then Return

        Dim baseCode As String = ""
        Dim baseName As String = ""

        GetComboValue(cmbBase.Text, baseCode, baseName, "/")

        ScheduleLoad(baseCode, baseName)
    End Sub

    ''' <summary>
    ''' Validates the date range, rebuilds columns and rows, then queries ptschedule and writes each
    ''' booking's time, name, kind and operator into the matching day block, stacking several
    ''' bookings in one cell.
    ''' </summary>
    Private Sub ScheduleLoad(Base As String, baseName As String)
        Dim SQL As String
        Dim dt As DataTable
        Dim operCode As String
        Dim opColor As OperatorColorRecord() = Nothing

        operCode = ""

        ' yyyyMMdd strings compare in the same order as the dates they hold.
        If Format(dtpSymd.Value, "yyyyMMdd") > Format(dtpEymd.Value, "yyyyMMdd") Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        spr.Sheets(0).RowCount = 0
        spr.Sheets(0).ColumnCount = 0

        cmbBase.Text = Base + " / " + baseName

        Dim Det As String = cmbOperator.Text
        Dim operTemp As String = Nothing

        GetComboValue(Det, operTemp, operCode, "/")

        ' DateSetting must come before TimeSetting, because TimeSetting spans disabled slot rows
        ' across the ColumnCount that DateSetting has just set.
        DateSetting(dtpSymd.Value, dtpEymd.Value)
        ' With no slot rows for the base the grid stays without rows, and the booking query is
        ' skipped.
        If TimeSetting(Base) = False Then
            Msg(baseName + " 실시시간이 등록되지 않았습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        SQL = " SELECT * FROM ptschedule "
        SQL = SQL + " WHERE ps_ymd >= '" + Format(dtpSymd.Value, "yyyyMMdd") + "' "
        SQL = SQL + " AND ps_ymd <= '" + Format(dtpEymd.Value, "yyyyMMdd") + "' "
        ' Center "00" removes the center filter, so bookings from every center are shown.
        If Trim(CenterInfo.Center) <> "00" Then SQL = SQL + " AND ps_center = '" + SqlValue(CenterInfo.Center) + "' "
        ' "전체" removes the base filter, matching the "0000" slot code TimeSetting uses for it.
        If Base <> "전체" Then SQL = SQL + " AND ps_base = '" + SqlValue(Base) + "' "
        If operCode <> "" Then SQL = SQL + " AND ps_operator = '" + SqlValue(operCode) + "' "
        SQL = SQL + " AND ps_dc <> '1' "
        ' This ordering fixes the top-to-bottom order of bookings stacked in one cell.
        SQL = SQL + " ORDER BY ps_ymd ASC, ps_stime ASC, ps_etime ASC, ps_iolauto ASC, ps_dup ASC "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        operatorColorLoad(opColor)

        With spr.Sheets(0)
            For Each dr As DataRow In dt.Rows
                Dim psR As PtScheduleRecord = Nothing
                ptScheduleReadFromRs(dr, psR)

                ' colSeek returns the checkbox column of the day's block, so col+1 to col+4 are
                ' the time, name, kind and operator columns.
                Dim col As Integer = colSeek(psR.Ymd)

                If col <> -1 Then
                    Dim row As Integer = rowSeek(col, psR.sTime, psR.eTime)

                    If row <> -1 Then
                        operatorColorSeek(psR.ptOPERATOR, opColor)

                        ' Times are stored as HHmm; Val and the "00:00" format turn "0930" into
                        ' 930 and then "09:30".
                        Dim Times As String = Format(Val(psR.sTime), "00:00") + "-" + Format(Val(psR.eTime), "00:00")

                        ' Bookings with Weibgu "2" are marked by a ⊙ prefix on the patient name.
                        If psR.Weibgu = "2" Then
                            psR.Suname = "⊙" + psR.Suname
                        End If

                        Dim psY As String = Trim(CStr(.Cells(row, col + 1).Value))
                        Dim psN As String = Trim(CStr(.Cells(row, col + 2).Value))
                        Dim psE As String = Trim(CStr(.Cells(row, col + 3).Value))
                        Dim psP As String = Trim(CStr(.Cells(row, col + 4).Value))

                        ' An empty cell takes the value as is; otherwise the value is appended on
                        ' a new line so overlapping bookings stay visible together.
                        If psY = "" Then
                            .Cells(row, col + 1).Value = Times
                        Else
                            .Cells(row, col + 1).Value = psY + vbCrLf + Times
                        End If

                        If psN = "" Then
                            .Cells(row, col + 2).Value = psR.Suname
                        Else
                            .Cells(row, col + 2).Value = psN + vbCrLf + psR.Suname
                        End If

                        If psE = "" Then
                            .Cells(row, col + 3).Value = psR.etcName
                        Else
                            .Cells(row, col + 3).Value = psE + vbCrLf + psR.etcName
                        End If

                        If psP = "" Then
                            .Cells(row, col + 4).Value = psR.operName
                        Else
                            .Cells(row, col + 4).Value = psP + vbCrLf + psR.operName
                        End If

                        ' Grows the row to fit the stacked lines.
                        .Rows(row).Height = .GetPreferredRowHeight(row)
                    End If
                End If
            Next
        End With

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Adds a five-column block per day from sDate to eDate: checkbox, time, name, kind, operator.
    ''' The header colour of each block (red for holidays from gh and for Sundays, blue for
    ''' Saturdays) is the only day-type marker CheckSeek reads later.
    ''' </summary>
    Private Sub DateSetting(sDate As Date, eDate As Date)
        Dim i As Integer
        Dim ghSQL As String = ""
        Dim ghDT As DataTable
        Dim ghList As New List(Of String)

        ghSQL = " SELECT gh_ymd FROM gh "
        ghSQL = ghSQL + " WHERE gh_ymd >= '" + Format(sDate, "yyyyMMdd") + "' "
        ghSQL = ghSQL + " AND gh_ymd <= '" + Format(eDate, "yyyyMMdd") + "' "
        ghSQL = ghSQL + " AND gh_saup = '00' "

        ghDT = My_SELECT(myCon, ghSQL, WSREC.DBDir)

        If ghDT.Rows.Count > 0 Then
            For Each r As DataRow In ghDT.Rows
                ' Concatenating "" turns a DBNull value into an empty string before it is compared
                ' with formatted dates.
                ghList.Add((Trim(r(0) & "")))
            Next
        End If

        ghDT = Nothing

        ' Round-tripping through the short date string drops the time of day; both parameters are
        ' ByVal, so the pickers keep their values.
        sDate = CDate(sDate.ToShortDateString)
        eDate = CDate(eDate.ToShortDateString)

        Dim tDate As Date = sDate

        With spr.Sheets(0)
            Do While Format(tDate, "yyyyMMdd") <= Format(eDate, "yyyyMMdd")
                ' With Sunday as first day, Weekday returns 1 for Sunday and 7 for Saturday.
                Dim intW As Integer = Weekday(tDate, FirstDayOfWeek.Sunday)

                ' Day i occupies columns i*5 to i*5+4; for the third day (i=2) that is columns 10
                ' to 14.
                .ColumnCount = (i + 1) * 5

                ' The holiday test comes first, so a holiday falling on a Saturday is coloured
                ' red.
                If ghList.Contains(Format(tDate, "yyyyMMdd")) OrElse intW = 1 Then
                    .ColumnHeader.Cells(0, i * 5).ForeColor = Color.Red
                ElseIf intW = 7 Then
                    .ColumnHeader.Cells(0, i * 5).ForeColor = Color.Blue
                End If

                .ColumnHeader.Cells(0, i * 5).Value = Format(tDate, "yyyy-MM-dd (ddd)")
                ' Header row 0 carries the date spanned over the block, and header row 1 carries
                ' the five column labels.
                .AddColumnHeaderSpanCell(0, i * 5, 1, 5)

                Dim strSubject() As String = {"C", "시간", "이름", "종류", "담당자"}
                Dim strSize() As Integer = {20, 80, 55, 65, 55}

                For j As Integer = 0 To UBound(strSubject)
                    .Columns(i * 5 + j).Width = strSize(j)
                    .ColumnHeader.Cells(1, i * 5 + j).Value = strSubject(j)

                    Select Case j
                        Case 0, 1
                            .Columns(i * 5 + j).HorizontalAlignment = CellHorizontalAlignment.Center
                        Case 2, 3, 4
                            .Columns(i * 5 + j).HorizontalAlignment = CellHorizontalAlignment.Left
                    End Select

                    If j = 0 Then
                        .Columns(i * 5).VerticalAlignment = CellVerticalAlignment.Center
                        ' Only the checkbox column stays editable; the four text columns are
                        ' locked so bookings can only be shown there.
                        .Columns(i * 5).CellType = New CellType.CheckBoxCellType
                    Else
                        .Columns(i * 5 + j).Locked = True
                        .Columns(i * 5 + j).VerticalAlignment = CellVerticalAlignment.Top

                        Dim ct As New CellType.TextCellType
                        ct.Multiline = True
                        .Columns(i * 5 + j).CellType = ct

                        If j = UBound(strSubject) Then
                            ' Draws a double blue border on the operator column to separate one
                            ' day block from the next.
                            .Columns(i * 5 + j).Border = New ComplexBorder(New ComplexBorderSide(ComplexBorderSideStyle.None, Color.Blue), New ComplexBorderSide(ComplexBorderSideStyle.None, Color.Blue), New ComplexBorderSide(ComplexBorderSideStyle.DoubleLine, Color.Blue), New ComplexBorderSide(ComplexBorderSideStyle.None, Color.Blue), New ComplexBorderSide(ComplexBorderSideStyle.None), False, False)
                        End If
                    End If
                Next

                ' colSeek, CheckCheck and cmdAdd recover the block's date from this Tag; the other
                ' four columns carry no Tag.
                .Columns(i * 5).Tag = Format(tDate, "yyyyMMdd")

                tDate = tDate.AddDays(1)
                i = i + 1
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Builds one row per slot of the base from labbase entries with lb_index '2', using code
    ''' "0000" for "전체". lb_subcode holds start and end as HHmm; "09000930" gives headers "09:00"
    ''' and "09:30" and row Tag "0900/0930". Returns False when the base has no slots.
    ''' </summary>
    Private Function TimeSetting(Base As String) As Boolean
        Dim TimeSQL As String
        Dim TimeDT As DataTable

        spr.Sheets(0).RowCount = 0

        TimeSQL = " SELECT lb_code, lb_subcode, lb_myung, lb_enable FROM labbase "
        TimeSQL = TimeSQL + " WHERE lb_index = '2' "
        TimeSQL &= " AND lb_code = '" & IIf(Base = "전체", "0000", SqlValue(Base)) & "' "
        TimeSQL = TimeSQL + " ORDER BY lb_code ASC, lb_subcode ASC "

        TimeDT = My_SELECT(myCon, TimeSQL, WSREC.DBDir)

        If TimeDT.Rows.Count = 0 Then
            TimeDT = Nothing
            Return False
        End If

        With spr.Sheets(0)
            .RowCount = TimeDT.Rows.Count

            Dim j As Integer
            For Each r As DataRow In TimeDT.Rows
                Dim sTime As String = Microsoft.VisualBasic.Left(Trim(r("lb_subcode") & ""), 4)
                Dim eTime As String = Mid(Trim(r("lb_subcode") & ""), 5, 4)
                Dim Enable As String = Trim(r("lb_enable") & "")

                .RowHeader.Cells(j, 0).Value = Format(Val(sTime), "00:00")
                .RowHeader.Cells(j, 1).Value = Format(Val(eTime), "00:00")

                .Rows(j).Tag = sTime + "/" + eTime

                If Enable = "1" Then            '-- 사용불가능한 시간대에 행을 병합처리
                    ' The first cell becomes a locked text cell, so a disabled slot shows no
                    ' checkbox and CheckSeek can recognise it by Locked.
                    .AddSpanCell(j, 0, 1, .ColumnCount - 1)
                    .Cells(j, 0).BackColor = Color.FromArgb(224, 248, 245)
                    .Cells(j, 0).CellType = New CellType.TextCellType
                    .Cells(j, 0).Locked = True
                End If

                j = j + 1
            Next
        End With

        TimeDT = Nothing

        Return True

    End Function

    ''' <summary>
    ''' Linear scan over all columns; only checkbox columns have a Tag, so the match is always the
    ''' first column of a day block, and -1 means the date lies outside the grid.
    ''' </summary>
    Private Function colSeek(tYmd As String) As Integer
        With spr.Sheets(0)
            For i As Integer = 0 To .ColumnCount - 1
                If tYmd = Trim(.Columns(i).Tag) Then
                    Return i
                End If
            Next
        End With

        Return -1
    End Function

    ''' <summary>
    ''' Finds the first row whose slot contains the booking start (start &lt;= psTime &lt; end,
    ''' comparing HHmm strings) and counts following rows whose end is not later than peTime. With
    ''' rows 0900/0930, 0930/1000 and 1000/1030, a 0900-1000 booking gives Row 0 and rowCount 2, so
    ''' rows 0 and 1 are merged over the five columns; a 0900-0930 booking gives rowCount 1 and no
    ''' merge.
    ''' </summary>
    Private Function rowSeek(Col As Integer, psTime As String, peTime As String) As Integer
        Dim Row As Integer = -1
        Dim rowCount As Integer

        With spr.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                Dim strtimes As String = Trim(.Rows(i).Tag)
                Dim sStime As String = "", eStime As String = ""

                GetComboValue(strtimes, sStime, eStime, "/")

                If psTime >= sStime And psTime < eStime Then
                    If Row = -1 Then Row = i
                End If

                If Row <> -1 Then
                    If peTime < eStime Then
                        Exit For
                    End If

                    rowCount = rowCount + 1
                End If
            Next

            ' When an earlier booking already merged cells here, the new merge becomes the union
            ' of both ranges. An existing span of rows 0-1 with new rows 1-2 starts at 0 and
            ' covers 3 rows, and the top row is returned so text is appended to the visible cell.
            If Row <> -1 And rowCount > 1 Then
                Dim CellRange As Model.CellRange = .GetSpanCell(Row, Col)
                Dim spanStart As Integer = -1
                Dim spanEnd As Integer = -1
                Dim firstRow As Integer, lastRow As Integer

                If Not CellRange Is Nothing Then
                    spanStart = CellRange.Row
                    spanEnd = CellRange.Row + CellRange.RowCount - 1
                    firstRow = Row
                    lastRow = Row + rowCount - 1

                    If spanStart <= firstRow Then
                        Row = spanStart
                    End If

                    If spanEnd <= lastRow Then
                        rowCount = lastRow + 1 - Row
                    Else
                        rowCount = spanEnd + 1 - Row
                    End If
                End If

                For i As Integer = 0 To 4
                    .AddSpanCell(Row, Col + i, rowCount, 1)
                Next
            End If
        End With

        Return Row
    End Function

    ''' <summary>
    ''' The list is refilled each time the combo gets focus; FormloadChk is cleared meanwhile so
    ''' resetting its Text does not reload the grid.
    ''' </summary>
    Private Sub cmbBase_Enter(sender As Object, e As EventArgs) Handles cmbBase.Enter
        FormloadChk = False

        baseComboSet()

        FormloadChk = True
    End Sub

    ''' <summary>
    ''' Keeps the current text, then lists "전체" followed by the enabled bases (lb_index '0',
    ''' lb_enable not '1') as "code / name"; with an empty text the first item is selected.
    ''' </summary>
    Private Sub baseComboSet()
        Dim SQL As String
        Dim DT As DataTable = Nothing
        Dim Det As String = ""

        With cmbBase
            Det = .Text
            .Items.Clear()

            .Items.Add("전체")

            Try
                SQL = ""
                SQL = " SELECT lb_code, lb_myung FROM labbase "
                SQL = SQL + " WHERE lb_index = '0' "
                SQL = SQL + " AND lb_enable <> '1'"
                SQL = SQL + " ORDER BY lb_code ASC "

                DT = My_SELECT(myCon, SQL, WSREC.DBDir)

                If DT.Rows.Count = 0 Then
                    DT = Nothing
                    Exit Sub
                End If

                For Each r As DataRow In DT.Rows
                    cmbBase.Items.Add(Trim(r("lb_code") & "") + " / " + Trim(r("lb_myung") & ""))
                Next

            Catch ex As Exception
                ErrLog2(ex.Message, True)
            End Try

            If Trim(Det) <> "" Then
                cmbBase.Text = Det
            Else
                .SelectedIndex = 0
            End If

        End With

        DT = Nothing
    End Sub

    ''' <summary>
    ''' Same guard as cmbBase_Enter; the list depends on the order date in ioR.
    ''' </summary>
    Private Sub cmbOperator_Enter(sender As Object, e As EventArgs) Handles cmbOperator.Enter
        FormloadChk = False

        OperatorComboSet(ioR.Ymd)

        FormloadChk = True
    End Sub

    ''' <summary>
    ''' Lists "전체" plus members of user_bu '04' whose user_jungji string is not earlier than Ymd.
    ''' Outside center "00", only operators whose lb_etc2 value matches the current center (compared
    ''' case-insensitively) are added, as "name / id".
    ''' </summary>
    Private Sub OperatorComboSet(Ymd As String)
        Dim DT As DataTable = Nothing
        Dim SQL As String = ""
        Dim operatorName As String = ""

        With cmbOperator
            operatorName = .Text
            .Items.Clear()
            .Items.Add("전체")

            Try
                SQL = " SELECT user_id, user_name FROM member "
                SQL = SQL + " WHERE user_bu = '04' "
                SQL = SQL + " AND user_jungji >= '" + SqlValue(Ymd) + "' "

                DT = My_SELECT(myCon, SQL, WSREC.DBDir)

                If DT.Rows.Count = 0 Then
                    DT = Nothing
                    Exit Sub
                End If

                For Each r As DataRow In DT.Rows
                    Dim operName As String = Trim(r("user_name") & "")
                    Dim OPERATOR_ As String = Trim(r("user_id") & "")

                    If Trim(CenterInfo.Center) = "00" OrElse UCase(baseValueSeek("3", OPERATOR_, "lb_etc2")) = UCase(CenterInfo.Center) Then
                        cmbOperator.Items.Add(operName + " / " + OPERATOR_)
                    End If
                Next
            Catch ex As Exception
                ErrLog2(ex.Message, True)

                Exit Sub
            End Try

            If Trim(operatorName) <> "" Then
                cmbOperator.Text = operatorName
            Else
                .SelectedIndex = 0
            End If
        End With

        DT = Nothing
    End Sub

    ''' <summary>
    ''' Every checkbox click is validated at once, so an invalid tick is cleared immediately.
    ''' </summary>
    Private Sub spr_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr.ButtonClicked
        CheckCheck(e.Row, e.Column)
    End Sub

    ''' <summary>
    ''' Validates a freshly ticked slot and sets the cell back to False at the first failed rule, in
    ''' this order: past the order end date, an exclusive item already booked, a patient clash, an
    ''' operator clash, a clash with other treatments, then the per-slot count limit. Unticking does
    ''' nothing.
    ''' </summary>
    Private Sub CheckCheck(Row As Integer, Col As Integer)
        Dim tempTimes As String = ""

        With spr.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            If .Cells(Row, Col).Value = False Then Exit Sub

            Dim sTime As String = ""
            Dim eTime As String = ""
            Dim tYmd As String = Trim(.Columns(Col).Tag)

            GetComboValue(Trim(.Rows(Row).Tag), sTime, eTime, "/")

            Dim sTermTime As Integer = 0
            Dim sCounts As Integer = 0
            ' sCounts is the per-slot booking limit and sTermTime the treatment length in minutes;
            ' zero disables each rule.
            scheduleTermSeek(iolR.Base, iolR.baseEtc, sCounts, sTermTime)

            If sTermTime > 0 Then
                ' A positive term replaces the slot end by start plus term: "0900" with 40 minutes
                ' becomes "09:00" plus 40, formatted as "0940".
                eTime = Format(CDate(Format(Val(sTime), "00:00")).AddMinutes(sTermTime), "HHmm")
            End If

            If tYmd <> "" And sTime <> "" And eTime <> "" Then
                ' 입력된 날짜가 종료일보다 크면 종료
                If tYmd > iolR.Lymd Then
                    .Cells(Row, Col).Value = False
                    Exit Sub
                End If

                ' Runs before any of the iolR duplicate flags below is tested.
                notDuplicateSeek(iolR.Base, iolR.baseEtc, iolR.notDuplicate1, iolR.notDuplicate2, iolR.notDuplicate3, iolR.notDuplicate4, iolR.exBaseEtc)

                If scheduleAloneSeek(tYmd, sTime, eTime, tempTimes, CenterInfo.OPERATOR_, CenterInfo.Center, "1", "", "") = True Then
                    Msg($"동일시간에 모든치료 중복불가 항목이 이미 등록되었습니다..!!{vbCrLf}{Val(tYmd):0000년 00월 00일} {Val(sTime):00시 00분}~{Val(eTime):00시 00분}에는 {tempTimes}이(가) 등록되어 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    .Cells(Row, Col).Value = False
                    Exit Sub
                End If

                ' Patient clash checking is skipped when notDuplicate1 is "1", and the operator
                ' check below is skipped when notDuplicate2 is "1".
                If iolR.notDuplicate1 <> "1" Then
                    If scheduleDuplicateSeek(tYmd, sTime, eTime, tempTimes, "1", CenterInfo.Center, ioR.Chart, "", "", "", False, 0) = True Then
                        Msg(ioR.Suname + "(" + ioR.Chart + ") 님의 동일시간에 등록된 항목이 있습니다.!!" + tempTimes, MessageBoxButtons.OK, 1, "")
                        .Cells(Row, Col).Value = False
                        Exit Sub
                    End If
                End If

                If iolR.notDuplicate2 <> "1" Then
                    If scheduleDuplicateSeek(tYmd, sTime, eTime, tempTimes, "2", CenterInfo.Center, CenterInfo.OPERATOR_, "", "", iolR.exBaseEtc, False, 0) = True Then
                        Msg(iolR.etcName + "은(는) 동일시간에 치료사 중복으로 등록할 수 없는 항목입니다.!!" + tempTimes, MessageBoxButtons.OK, 1, "")
                        .Cells(Row, Col).Value = False
                        Exit Sub
                    End If
                End If

                ' Unlike the two checks above, this one runs only when the flag is "1".
                If iolR.notDuplicate4 = "1" Then
                    If scheduleDuplicateSeek(tYmd, sTime, eTime, tempTimes, "4", CenterInfo.Center, iolR.Base, iolR.baseEtc, CenterInfo.OPERATOR_, iolR.exBaseEtc, False, 0) = True Then
                        Msg(iolR.etcName + "은(는) 동일시간에 다른치료를 중복으로 등록할 수 없는 항목입니다.!!" + tempTimes, MessageBoxButtons.OK, 1, "")
                        .Cells(Row, Col).Value = False
                        Exit Sub
                    End If
                End If

                If sCounts > 0 Then
                    ' Unticks once the bookings already in this slot reach the limit; with a limit
                    ' of 2 and two bookings found, the tick is cleared.
                    If sCounts <= schedulePerTimesSeek(iolR.Base, iolR.baseEtc, tYmd, sTime, eTime, CenterInfo.OPERATOR_, CenterInfo.Center) Then
                        Msg(ioR.Suname + " " + iolR.etcName + " 은(는) 동일시간에 " + CStr(sCounts) + "회까지만 등록가능 합니다..!!" + vbCrLf +
                            Format(Val(tYmd), "0000년 00월 00일") + " " + Format(Val(sTime), "00시 00분") + "에는 " + CStr(sCounts) + "회가 등록되어 있습니다.!!", MessageBoxButtons.OK, 1, "")
                        .Cells(Row, Col).Value = False
                    End If
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' A right click first moves the active cell, because every context-menu action below works on
    ''' ActiveRowIndex.
    ''' </summary>
    Private Sub spr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr.CellClick
        With spr.Sheets(0)
            If .RowCount = 0 Then Exit Sub

            If e.Button = Windows.Forms.MouseButtons.Right Then
                .SetActiveCell(e.Row, e.Column)
                ctms.Show(Windows.Forms.Cursor.Position)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens a repeat dialog through the loaded library; on success subject holds tab-separated
    ''' flags, one per day block starting at the start date, and each "1" ticks that day in the
    ''' active row and validates it. At most 31 blocks are handled.
    ''' </summary>
    Private Sub 스케줄반복선택_Click(sender As Object, e As EventArgs) Handles 스케줄반복선택.Click
        Dim objAlarm As Object = DllReflection("cspInRepeat.dll", "clsInRepeat")
        Dim selChk As Integer
        Dim selArray As String()

        With spr.Sheets(0)
            Dim comboTime As Integer = .ActiveRowIndex
            Dim subject As String = ""

            If objAlarm.InRepeat(myCon, WSREC, Format(dtpSymd.Value, "yyyyMMdd"), 31, "", "", subject) Then
                selArray = Split(subject, vbTab)
                selChk = 0

                For i As Integer = 0 To .ColumnCount - 1 Step 5
                    If selChk > 30 Then
                        Exit For
                    End If

                    .Cells(comboTime, i).Value = IIf(selArray(selChk) = "1", True, False)
                    If .Cells(comboTime, i).Value = True Then CheckCheck(comboTime, i)

                    selChk = selChk + 1
                Next
            End If

        End With
    End Sub

    Private Sub 선택추가평일토요일공휴일_Click(sender As Object, e As EventArgs) Handles 선택추가평일토요일공휴일.Click
        CheckSeek(0, True)
    End Sub

    Private Sub 선택추가평일토요일_Click(sender As Object, e As EventArgs) Handles 선택추가평일토요일.Click
        CheckSeek(1, True)
    End Sub

    Private Sub 선택추가평일_Click(sender As Object, e As EventArgs) Handles 선택추가평일.Click
        CheckSeek(2, True)
    End Sub

    Private Sub 선택취소평일토요일공휴일_Click(sender As Object, e As EventArgs) Handles 선택취소평일토요일공휴일.Click
        CheckSeek(0, False)
    End Sub

    Private Sub 선택취소토요일_Click(sender As Object, e As EventArgs) Handles 선택취소토요일.Click
        CheckSeek(3, False)
    End Sub

    Private Sub 선택취소공휴일_Click(sender As Object, e As EventArgs) Handles 선택취소공휴일.Click
        CheckSeek(4, False)
    End Sub

    ''' <summary>
    ''' idx picks the day blocks by header colour: 0 every day, 1 skips red (weekdays and
    ''' Saturdays), 2 skips red and blue (weekdays), 3 only blue (Saturdays), 4 only red (Sundays
    ''' and holidays). bool sets or clears the tick, and CheckCheck then vets each new tick.
    ''' </summary>
    Private Sub CheckSeek(idx As Integer, bool As Boolean)
        With spr.Sheets(0)
            ' A disabled slot row has its first cell locked by TimeSetting and takes no ticks.
            If bool AndAlso .Cells(.ActiveRowIndex, 0).Locked Then Exit Sub

            For i As Integer = 0 To .ColumnCount - 1 Step 5
                Dim gh As Color = .ColumnHeader.Cells(0, i).ForeColor

                Select Case idx
                    Case 1  ' 평일 + 토요일
                        If gh = Color.Red Then Continue For
                    Case 2  ' 평일
                        If gh = Color.Red OrElse gh = Color.Blue Then Continue For
                    Case 3  ' 토요일
                        If gh <> Color.Blue Then Continue For
                    Case 4  ' 공휴일
                        If gh <> Color.Red Then Continue For
                End Select

                .Cells(.ActiveRowIndex, i).Value = bool
                CheckCheck(.ActiveRowIndex, i)
            Next
        End With
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub

    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        ' Requires insert rights, resolves the operator (falling back to CenterInfo when none is
        ' picked), gathers every ticked slot, stores the result in CenterInfo and closes.
        CType(sender, Control).AutoLock(
            Sub()
                If Trim(mUsrR.aInsert) <> "1" Then
                    Msg(mUsrR.Name + "님은 `입력`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                    Return
                End If

                Dim Center As String
                Dim operCode As String = ""
                Dim operName As String = ""

                GetComboValue(Me.cmbOperator.Text, operName, operCode, "/")

                ' No code after the "/" means no operator was picked, so the operator and center
                ' the form was opened with are kept.
                If Trim(operCode) = "" Then
                    operCode = CenterInfo.OPERATOR_
                    operName = CenterInfo.operName
                    Center = CenterInfo.Center
                Else
                    Center = baseValueSeek("3", operCode, "lb_etc2")
                    baseNameSeek("4", Center)
                End If

                CenterInfo.dateTimes = ""

                Dim selectedCount As Integer = 0

                With spr.Sheets(0)
                    ' Day blocks are the outer loop, so dateTimes lists entries by date and then
                    ' by slot row; the end time comes from the row Tag, not from the term-adjusted
                    ' end used in CheckCheck.
                    For i As Integer = 0 To .ColumnCount - 1 Step 5
                        For j As Integer = 0 To .RowCount - 1
                            If .Cells(j, i).Value <> True Then Continue For

                            Dim tymd As String = Trim(.Columns(i).Tag)
                            Dim psTime As String = ""
                            Dim peTime As String = ""

                            GetComboValue(Trim(.Rows(j).Tag), psTime, peTime, "/")

                            If tymd <> "" And psTime <> "" And peTime <> "" Then
                                selectedCount = selectedCount + 1

                                If Trim(CenterInfo.dateTimes) = "" Then
                                    CenterInfo.dateTimes = tymd + psTime + peTime
                                Else
                                    CenterInfo.dateTimes = CenterInfo.dateTimes + "|" + tymd + psTime + peTime
                                End If
                            End If

                        Next
                    Next
                End With

                ' Lets the caller tell a real selection from a plain close, since cmdExit leaves
                ' this field as the caller set it.
                CenterInfo.scheduleInserted = IIf(selectedCount = 0, False, True)
                CenterInfo.OPERATOR_ = operCode
                CenterInfo.operName = operName
                ' The center is looked up again from the final operator code, and the name is
                ' looked up from the center resolved above.
                CenterInfo.Center = baseValueSeek("3", operCode, "lb_etc2")
                CenterInfo.CenterName = baseNameSeek("4", Center)

                ' Closing also disposes the form through the FormClosed handler.
                Me.Close()
                Return
            End Sub)
    End Sub
End Class
