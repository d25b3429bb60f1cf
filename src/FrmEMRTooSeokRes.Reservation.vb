' Books dialysis slots for one patient on several dates at once, using a calendar grid, and shows
' the existing bookings under each day. Makecal draws the grid from sDt up to eDt. ResDisplay
' redraws it and fills each day with the bookings for the chosen selections. DateVerificate turns
' a list of candidate dates into the dates whose bookings overlap the proposed time:
' btnCanRes_Click uses this to lock days, and btnReservation_Click uses it to refuse the whole
' request. Each day is an 8-row by 2-column block of sprCal, with the checkbox in the block's
' first row and odd column, tagged with its yyyy-MM-dd date.
Imports System.Drawing.Color
Imports System.Text

Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win

Partial Public Class FrmEMRTooSeokRes
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Collects the checked days and validates the selections. It inserts one dsschedule row per
    ''' date only when no date conflicts; a single clash aborts the whole batch and lists every
    ''' clashing date.
    ''' </summary>
    Private Sub btnReservation_Click(sender As Object, e As EventArgs) Handles btnReservation.Click
        ' Rows 0,8,...,40 are the first rows of the six week blocks, and columns 1,3,...,13 hold
        ' the Sunday to Saturday checkboxes, so each day's checkbox is visited once.
        Dim DateList As New List(Of String)
        '선택된 날짜를 구하시오.
        For ii As Integer = 0 To 40 Step 8
            For jj As Integer = 1 To 13 Step 2
                With sprCal.Sheets(0)
                    If .Cells(ii, jj).Value = True Then
                        DateList.Add(Trim(.Cells(ii, jj).Tag))
                    End If
                End With
            Next
        Next

        If DateList.Count = 0 Then
            Msg("예약할 날짜를 선택해 주세요.")
            Exit Sub
        End If

        If Get_Center() = "" Then
            Msg("담당자를 선택해 주세요.")
            Exit Sub
        End If

        If Get_Equipment() = "" Then
            Msg("투석장비를 선택해 주세요.")
            Exit Sub
        End If

        ' DtTerm yields a Date whose time is 00:00 when the kind text has no parsable duration, so
        ' this check also rejects kinds without one.
        If DtTerm() = "00:00" Then
            Msg("투석종류의 시간을 확인해주세요. (00:00 사용불가)")
            Exit Sub
        End If

        If Replace(dtiHm.Text, ":", "") = "" Then
            Msg("예약시간을 확인해주세요.")
            Exit Sub
        End If

        Dim dr As New FrmEMRTooSeok.DSScheduleRecord
        dr = dsInfoR

        If Trim(dr.Chart) = "" Then
            Msg("환자정보를 확인해주세요.")
            Exit Sub
        End If

        ' The operator text is expected as "name(code)". For "Nurse(A01)" the parens sit at 6 and
        ' 10, so Mid takes 3 characters from 7, giving "A01"; the name is the trimmed text before
        ' the paren.
        Dim strTemp As String = Trim(cmbOperator.Text)
        dr.Operator_ = Mid(strTemp, InStr(strTemp, "(") + 1, InStr(strTemp, ")") - InStr(strTemp, "(") - 1)
        dr.OperatorName = Trim(Split(cmbOperator.Text, "(")(0))

        dr.Center = Get_Center()
        dr.CenterName = txtCenterName.Text
        dr.Equipment = Get_Equipment()
        dr.EquipmentName = cmbEquipment.Text
        dr.Kind = cmbKind.SelectedValue
        dr.KindName = Trim(Split(cmbKind.Text, "(")(0))

        ' DateVerificate replaces its ByRef list with the clashing dates, so it gets a copy and
        ' DateList keeps the chosen dates for the inserts.
        Dim lst As New List(Of String)
        lst.AddRange(DateList)
        DateVerificate(lst)

        If lst.Count > 0 Then
            Msg("해당 날짜에 예약할 수 없습니다. 시간을 확인해주세요." & vbCrLf & ">" & String.Join(vbCrLf & ">", lst.ToArray))
            Exit Sub
        End If

        For Each item As String In DateList
            ' Every date gets the same start time, and the end is the start plus the kind's hours
            ' and minutes. A 21:00 start with a 04:00 kind ends at 01:00 the next day, while
            ' ds_ymd stays the start date.
            dr.sTime = CDate(item & " " & Format(dtiHm.Value, "HH:mm:00"))
            dr.eTime = dr.sTime.AddHours(DtTerm.Hour)
            dr.eTime = dr.eTime.AddMinutes(DtTerm.Minute)
            Dim SQL As String
            SQL = " INSERT INTO dsschedule( ds_saup, ds_weibgu, ds_chart, ds_yuhyung, ds_jinchal, ds_ymd ,ds_stime, ds_etime, " &
            " ds_suname, ds_sex, ds_age, ds_bscode, ds_operator, ds_operatorname, " &
            " ds_center, ds_centername, ds_equipment, ds_equipmentname, ds_kind, ds_kindname, " &
            " ds_chk )  VALUES ("
            ' Text values go through SqlText. ds_ymd is the Tag without dashes (yyyyMMdd), which
            ' is the key ResDisplay groups bookings by.
            SQL = SQL &
                " '" & SqlText(dr.Saup) & "', '" & SqlText(dr.Weibgu) & "', '" & SqlText(dr.Chart) & "', '" & SqlText(dr.Yuhyung) & "', '" & SqlText(dr.Jinchal) & "', '" &
                Replace(item, "-", "") & "', '" & Format(dr.sTime, "yyyy-MM-dd HH:mm:00") & "', '" & Format(dr.eTime, "yyyy-MM-dd HH:mm:00") & "', " &
                " '" & SqlText(dr.Suname) & "', '" & SqlText(dr.Sex) & "', '" & SqlText(dr.Age) & "', '" & SqlText(dr.BsCode) & "', '" & SqlText(dr.Operator_) & "', '" & SqlText(dr.OperatorName) & "', " &
                " '" & SqlText(dr.Center) & "', '" & SqlText(dr.CenterName) & "', '" & SqlText(dr.Equipment) & "', '" & SqlText(dr.EquipmentName) & "', '" & SqlText(dr.Kind) & "', '" & SqlText(dr.KindName) & "', " &
                " '" & SqlText(dr.Chk) & "' )"
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Next

        ResDisplay()
        sprDsDisplay()
    End Sub

    ''' <summary>
    ''' Clears the sheet and draws one checkbox cell per day from sDt, stopping when the day reaches
    ''' eDt, which itself is not drawn.
    ''' </summary>
    Public Sub Makecal(Sv As FarPoint.Win.Spread.SheetView)
        '달력을 그리시오
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim lsHoliDay As New List(Of String)

        Dim Sd As Date = sDt()

        With Sv
            ' Re-applies borders on rows 7,15,...,47, the last row of each week block, and on odd
            ' columns 1..13, the second column of each day block.
            If .RowCount > 0 Then
                .ClearRange(0, 0, .RowCount, .ColumnCount, False)
                For ii As Integer = 7 To 47 Step 8
                    BorderSet(sprCal.Sheets(0), ii, 0, ii, 13, Nothing, False, False, False, True)
                Next
                For ii As Integer = 1 To 13 Step 2
                    BorderSet(sprCal.Sheets(0), 0, ii, 47, ii, Nothing, False, False, True, False)
                Next
            End If


            ' The full date is kept, and it is matched against Sd as yyyyMMdd.
            SQL = " SELECT gh_ymd AS dd FROM gh "
            SQL = SQL & " WHERE gh_ymd >= '" & Format(sDt(), "yyyyMMdd") & "' "
            SQL = SQL & " AND gh_ymd <= '" & Format(eDt(), "yyyyMMdd") & "' "
            SQL = SQL & " AND gh_saup = '00' "

            dt = My_SELECT(myCon, SQL, WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                For Each row As DataRow In dt.Rows
                    lsHoliDay.Add(Trim(row(0) & ""))
                Next

            End If

            ' Weekday with Sunday first gives 1..7, which maps to checkbox columns 1,3,...,13. A
            ' Wednesday start gives 4*2-1=7, so the first week begins mid-row and the earlier
            ' cells stay empty.
            Dim K As Integer
            K = (Weekday(sDt, FirstDayOfWeek.Sunday) * 2) - 1

            Dim jk As Integer = 0
            While Sd <> eDt()
                Dim Ck As New CheckBoxCellType
                Ck.Caption = Format(Sd, "M.dd")
                Ck.FocusRectangle = CType(2, FarPoint.Win.FocusRectangle)
                Ck.Picture(CheckBoxPictureIndex.[True]) = My.Resources.CheckO
                Ck.Picture(CheckBoxPictureIndex.TruePressed) = My.Resources.CheckO
                Ck.Picture(CheckBoxPictureIndex.[False]) = My.Resources.BlueSq_hoon
                Ck.Picture(CheckBoxPictureIndex.FalsePressed) = My.Resources.BlueSq_hoon
                .Cells(jk, K).CellType = Ck
                .Cells(jk, K).Tag = Format(Sd, "yyyy-MM-dd")
                .Cells(jk, K).Font = New Drawing.Font("돋움", 9, FontStyle.Bold)
                .Cells(jk, K).HorizontalAlignment = CellHorizontalAlignment.Center

                ' Holidays and the Sunday column (1) are red, the Saturday column (13) blue, and
                ' other days black.
                If lsHoliDay.Contains(Format(Sd, "yyyyMMdd")) OrElse K = 1 Then
                    .Cells(jk, K).ForeColor = Red
                ElseIf K = 13 Then
                    .Cells(jk, K).ForeColor = Blue
                Else
                    .Cells(jk, K).ForeColor = Black
                End If

                ' After column 13 the next day wraps to column 1 of the next week block, 8 rows
                ' down.
                K = K + 2

                If K > 13 Then
                    jk = jk + 8
                    K = 1
                End If

                Sd = Sd.AddDays(1)
            End While
        End With
    End Sub

    ''' <summary>
    ''' Redraws the calendar, then loads the bookings matching the operator combo's value as center
    ''' and the equipment combo's value that touch the sDt..eDt range, and writes them under each
    ''' day.
    ''' </summary>
    Private Sub ResDisplay()

        Dim strCenter As String = cmbOperator.SelectedValue
        Dim strEquipment As String = cmbEquipment.SelectedValue

        Makecal(sprCal.Sheets(0))

        Dim SQL As String
        SQL = " SELECT ds_stime, ds_etime, ds_kindname, ds_chart, ds_ymd, lb_etc1 FROM dsschedule "
        SQL = SQL & " LEFT JOIN labbase ON ds_operator = lb_code AND lb_index = 'O' AND lb_gubun = '0' WHERE ds_center = '" & SqlText(strCenter) & "' "
        SQL = SQL & " AND ds_equipment = '" & SqlText(strEquipment) & "' "
        ' A booking is kept when it ends on or after the first day's midnight and starts by the
        ' last day's 23:59:59, so bookings crossing the range edges are included.
        SQL = SQL & " AND ds_etime >= '" & Format(sDt(), "yyyy-MM-dd 00:00:00") & "' "
        SQL = SQL & " AND ds_stime <= '" & Format(eDt(), "yyyy-MM-dd 23:59:59") & "' "
        SQL = SQL & " ORDER BY ds_stime "

        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)

        For ii As Integer = 0 To 40 Step 8
            For jj As Integer = 1 To 13 Step 2
                With sprCal.Sheets(0)
                    Dim strYmd As String = .Cells(ii, jj).Tag
                    If IsDate(strYmd) Then
                        ' Bookings are placed by ds_ymd, their start date, so a slot running past
                        ' midnight appears only under its start day.
                        Dim rows() As DataRow = dt.Select("ds_ymd = '" & Replace(strYmd, "-", "") & "' ", " ds_stime ASC ")
                        If rows.Length > 0 Then
                            For kk As Integer = 0 To UBound(rows)
                                ' The kk-th booking of a day goes kk+1 rows under the checkbox.
                                ' Its time range goes in the left column and its kind name in the
                                ' right, coloured from the operator's lb_etc1 via the labbase
                                ' join.
                                Dim kkk As Integer = ii + 1 + kk
                                .Cells(kkk, jj - 1).Value = Format(rows(kk)("ds_stime"), "HH:mm") & "~" & Format(rows(kk)("ds_etime"), "HH:mm")
                                .Cells(kkk, jj).Value = rows(kk)("ds_kindname") & ""
                                .Cells(kkk, jj - 1, kkk, jj).ForeColor = ColorFromArgb_Str(rows(kk)("lb_etc1") & "")
                                ' Bookings of the patient currently in txtChart get a light grey
                                ' background.
                                If txtChart.Text = rows(kk)("ds_chart") Then
                                    .Cells(kkk, jj - 1, kkk, jj).BackColor = Drawing.Color.FromArgb(230, 230, 230)
                                End If
                            Next
                        End If
                    End If
                End With
            Next
        Next

    End Sub

    ''' <summary>
    ''' Reads the kind's duration from the first five characters after "(" in its text; "HD(04:00)"
    ''' gives a time of 04:00. If there is not exactly one "(" or those characters are not a time,
    ''' the result stays Nothing, whose time is 00:00. Callers use only Hour and Minute.
    ''' </summary>
    Private Function DtTerm() As Date
        '치료종류의 시간을 구한다.
        DtTerm = Nothing
        Dim arrString() As String = Split(cmbKind.Text, "(")
        If UBound(arrString) = 1 Then
            Dim strDate As String = Mid(arrString(1), 1, 5)
            If IsDate(strDate) Then
                DtTerm = CDate(strDate)
            End If
        End If
    End Function

    ''' <summary>
    ''' Runs the same checks as booking, then tests every day from sDt up to eDt for clashes at the
    ''' chosen time.
    ''' </summary>
    Private Sub btnCanRes_Click(sender As Object, e As EventArgs) Handles btnCanRes.Click
        '예약할 날짜 리스트를 채운다.
        Dim lst As New List(Of String)
        Dim tmpDate As Date = sDt()
        If Get_Center() = "" Then
            Msg("담당자를 선택해 주세요.")
            Exit Sub
        End If

        If Get_Equipment() = "" Then
            Msg("투석장비를 선택해 주세요.")
            Exit Sub
        End If

        If DtTerm() = "00:00" Then
            Msg("투석종류의 시간을 확인해주세요. (00:00 사용불가)")
            Exit Sub
        End If

        If Replace(dtiHm.Text, ":", "") = "" Then
            Msg("예약시간을 확인해주세요.")
            Exit Sub
        End If

        While tmpDate <> eDt()
            lst.Add(Format(tmpDate, "yyyy-MM-dd"))
            tmpDate = tmpDate.AddDays(1)
        End While

        DateVerificate(lst)

        For ii As Integer = 0 To 40 Step 8
            For jj As Integer = 1 To 13 Step 2
                With sprCal.Sheets(0)
                    ' Tags are compared with the yyyy-MM-dd strings, ignoring case. A clashing day
                    ' is unchecked, locked and its whole 8x2 block turned silver, while free days
                    ' are unlocked and reset to white.
                    If lst.Contains(.Cells(ii, jj).Tag, StringComparer.CurrentCultureIgnoreCase) Then
                        .Cells(ii, jj).Value = False
                        .Cells(ii, jj).Locked = True
                        .Cells(ii, jj - 1, ii + 7, jj).BackColor = Drawing.Color.Silver
                    Else
                        .Cells(ii, jj).Locked = False
                        .Cells(ii, jj - 1, ii + 7, jj).BackColor = Drawing.Color.White
                    End If
                End With
            Next
        Next
    End Sub

    ''' <summary>
    ''' Replaces the candidate dates with the yyyy-MM-dd dates of existing bookings on the selected
    ''' center and equipment that overlap the proposed slot (dtiHm plus DtTerm) on any candidate. An
    ''' empty list returns at once with no query. The result may hold duplicates, and may hold a
    ''' neighbouring day when a slot crosses midnight.
    ''' </summary>
    Private Sub DateVerificate(ByRef eListYmd As List(Of String))
        If eListYmd.Count = 0 Then Exit Sub

        ' The hours and minutes of the term are added before formatting, and the value from the last
        ' listed date is used for every row below.
        Dim strEd As String = "00:00:00"
        Dim SQL As String = " SELECT ds_stime, ds_etime FROM dsschedule  WHERE ds_center = '" & SqlText(Get_Center()) & "' " &
                            " AND ds_equipment = '" & SqlText(Get_Equipment()) & "' "

        SQL = SQL & " AND ( "
        Dim sbTmp As New StringBuilder

        For Each item As String In eListYmd
            Dim dTemp As Date
            dTemp = CDate(item & " " & Format(dtiHm.Value, "HH:mm:00"))
            Dim dtEd As Date
            dtEd = dTemp.AddHours(DtTerm.Hour)
            dtEd = dtEd.AddMinutes(DtTerm.Minute)
            strEd = Format(dtEd, "HH:mm:00")

            If sbTmp.Length > 0 Then
                sbTmp.AppendLine(" OR ")
            End If
            ' Three overlap cases per date: a booking covers the start, covers the end, or lies
            ' strictly inside. A proposed 09:00–13:00 hits 08:00–10:00 by the first, 12:00–16:00
            ' by the second and 10:00–11:00 by the third, while a booking ending exactly at 09:00
            ' does not match.
            sbTmp.AppendLine(" ((ds_stime <= '" & Format(dTemp, "yyyy-MM-dd HH:mm:00") & "' AND ds_etime > '" & Format(dTemp, "yyyy-MM-dd HH:mm:00") & "') ")
            sbTmp.AppendLine("  OR (ds_stime < '" & Format(dtEd, "yyyy-MM-dd HH:mm:00") & "' AND ds_etime >= '" & Format(dtEd, "yyyy-MM-dd HH:mm:00") & "')")
            sbTmp.AppendLine("  OR (ds_stime > '" & Format(dTemp, "yyyy-MM-dd HH:mm:00") & "' AND ds_etime < '" & Format(dtEd, "yyyy-MM-dd HH:mm:00") & "')) ")

        Next

        SQL = SQL & sbTmp.AppendLine.ToString & " ) "
        sbTmp.Clear()

        Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        Dim lst As New List(Of String)
        lst.AddRange(eListYmd)
        eListYmd.Clear()

        ' CDate of a bare time gives day 1, so after adding the term, Day is 2 only when the slot
        ' crosses midnight. For example, 22:00 plus 04:00 gives 02:00 on day 2.
        Dim dtHm As Date = CDate(Format(dtiHm.Value, "HH:mm"))
        dtHm = dtHm.AddHours(DtTerm.Hour)
        dtHm = dtHm.AddMinutes(DtTerm.Minute)
        Dim blNxt As Boolean = False
        If dtHm.Day = 2 Then
            blNxt = True
        End If

        If dt.Rows.Count > 0 Then
            For Each row As DataRow In dt.Rows
                Dim dtStime As Date = row("ds_stime")
                Dim dtEtime As Date = row("ds_etime")
                ' dtTmp places the proposed end time-of-day on the found booking's start date.
                Dim dtTmp As Date = CDate(Format(row("ds_stime"), "yyyy-MM-dd") & " " & strEd)
                ' When the proposed slot crosses midnight and a found booking is running at that
                ' end time, the reported day moves back one. For 22:00 plus 04:00 (ending 02:00),
                ' a booking from 01:00 to 05:00 is reported under the previous day.
                If dtStime < dtTmp And dtEtime >= dtTmp And blNxt Then
                    dtStime = dtStime.AddDays(-1)
                ElseIf Format(dtStime, "yyyyMMdd") < Format(dtEtime, "yyyyMMdd") And Format(dtiHm.Value, "HHmm") <= Format(DtTerm, "HHmm") Then
                    dtStime = dtStime.AddDays(1)
                End If
                eListYmd.Add(Format(dtStime, "yyyy-MM-dd"))
            Next
        End If

    End Sub

    ''' <summary>
    ''' Escapes a value for a MySQL string literal; concatenating with "" first turns Nothing into
    ''' an empty string.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value & "")
    End Function

    Private Sub cmbEquipment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEquipment.SelectedIndexChanged

        ' FormLoadChk keeps this from redrawing and querying while the form is still loading.
        If FormLoadChk Then
            Makecal(sprCal.Sheets(0))
            ResDisplay()
        End If

    End Sub

    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged

        If FormLoadChk Then
            Makecal(sprCal.Sheets(0))
            ResDisplay()
        End If

    End Sub

    ''' <summary>
    ''' The combo is refilled each time it gains focus.
    ''' </summary>
    Private Sub cmbJinchal_Enter(sender As Object, e As EventArgs) Handles cmbJinchal.Enter
        JinComboSet()
    End Sub

    ''' <summary>
    ''' Clears the patient fields and empties the patient's booking list.
    ''' </summary>
    Private Sub Init()
        txtChart.Text = ""
        txtSuname.Text = ""
        txtBscode.Text = ""
        txtYuhyung.Text = ""
        txtSex.Text = ""
        txtNai.Text = ""
        cmbJinchal.SelectedIndex = -1

        sprDs.Sheets(0).RowCount = 0
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With txtChart cleared, the redraw leaves no day highlighted for the previous patient.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Init()
        ResDisplay()
    End Sub

    ''' <summary>
    ''' A right-click on a row whose first cell's Tag holds a schedule record hands that record to
    ''' the cancel menu item and opens the menu at the cursor.
    ''' </summary>
    Private Sub sprDs_CellClick(sender As Object, e As CellClickEventArgs) Handles sprDs.CellClick
        If e.Button = MouseButtons.Right Then
            With sprDs.Sheets(0)
                .SetActiveCell(e.Row, e.Column)

                If .Cells(e.Row, 0).Tag IsNot Nothing AndAlso TypeOf (.Cells(e.Row, 0).Tag) Is FrmEMRTooSeok.DSScheduleRecord Then
                    예약취소.Tag = CType(.Cells(e.Row, 0).Tag, FrmEMRTooSeok.DSScheduleRecord)
                    ctmsDs.Show(Cursor.Position)
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' The record comes from the menu item's Tag set in sprDs_CellClick. Any answer other than No
    ''' deletes the booking by ds_auto, then both displays are refreshed.
    ''' </summary>
    Private Sub 예약취소_Click(sender As Object, e As EventArgs) Handles 예약취소.Click
        Dim dr As FrmEMRTooSeok.DSScheduleRecord = CType(sender.Tag, FrmEMRTooSeok.DSScheduleRecord)

        If Msg(dr.Suname & "님의 [" & Format(dr.sTime, "yyyy-MM-dd") & "] 예약을 취소하시겠습니까?", MessageBoxButtons.YesNo) <> DialogResult.No Then
            Dim SQL As String = " DELETE FROM dsschedule WHERE ds_auto = " & CStr(dr.Auto)
            My_EXECUTE(myCon, SQL, WSREC.DBDir)

            sprDsDisplay()
            ResDisplay()
        End If
    End Sub

    ''' <summary>
    ''' Loads clsSeek from cspSeek.dll at run time and calls it late-bound; the chosen search fills
    ''' strunn by reference. Characters 1-8 go to PatInfoSet as the name, and characters 11-18 as
    ''' the chart only for the second search, so the first search passes an empty chart.
    ''' </summary>
    Private Sub btnWjSearch_Click(sender As Object, e As EventArgs) Handles btnWjSearch.Click
        Dim cls As Object = DllReflection("cspSeek.dll", "clsSeek")
        Dim strunn As String = ""
        Dim sName As String = ""
        Dim strChart As String = ""
        Dim strYmd As String = Format(dtiYmd.Value, "yyyyMMdd")

        If optWe.Checked Then
            cls.InjukSearch(WSREC, myCon, "통합", strunn)
        Else
            cls.IbSearch(WSREC, WKSREC, myCon, "", "통합", strunn)
            strChart = Mid(strunn, 11, 8)
        End If
        sName = Mid(strunn, 1, 8)
        PatInfoSet(sName, strYmd, strChart)

    End Sub

End Class
