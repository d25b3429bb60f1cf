' Handles the read and list side of the surgery reservation form: loading an existing reservation,
' keeping the end time in step with start plus duration, cancelling from the list's context menu,
' picking surgery and diagnosis names from a pop-up grid, warning about room overlaps, and
' printing or exporting the list. _injukRecord.opAuto holds the id of the loaded reservation, and
' SusulExists uses it to leave that row out of the overlap check. ctmsList.Tag carries the
' right-clicked id to the cancel handler. UserSelect1.Tag records which pick list the shared panel
' is showing.
Imports cspModCommon
Imports cspModComSpread
Imports cspVarSetup.clsVarSetup

Partial Public Class frmSusulYeyak
    Inherits DevComponents.DotNetBar.OfficeForm

    '수술예약 및 등록

    Private Sub YeyakRead(ByVal Chart As String, ByVal Ymd As String, Optional Auto As Integer = 0)
        ' With Auto > 0 a single row is fetched by id; otherwise by chart and date. Cancelled rows
        ' are excluded, and the newest start time comes first, so Rows(0) is the latest
        ' reservation on that date.
        Dim Query As String = " SELECT * FROM operation "
        If Auto > 0 Then
            Query &= " WHERE op_auto = " & Auto
        Else
            Query &= " WHERE op_chart = '" & SqlStr(Chart) & "' "
            Query &= " AND op_y_symd = '" & SqlStr(Ymd) & "' "
        End If
        Query &= " AND op_dc <> '1' "
        Query &= " ORDER BY op_y_stime DESC "
        Dim dt As DataTable = My_SELECT(myCon, Query)
        If dt.Rows.Count > 0 Then
            Dim opR As operationRecord = opReadFromdR(dt.Rows(0))
            ' A chart/date lookup asks before loading, while an id lookup loads at once. Either
            ' way the id is stored so later saves and overlap checks refer to this row.
            If Auto = 0 Then
                If Msg("`" & opR.Suname & "`님의 수술예약 정보(" _
                       & Format(Val(opR.y_Symd), "0000-00-00 ") & Format(Val(opR.y_Stime), "00:00") & ")가 존재합니다." & vbCrLf & " 불러오겠습니까?", MessageBoxButtons.YesNo) _
                       = DialogResult.No Then
                Else
                    Call InfoSetting(opR)

                    _injukRecord.opAuto = opR.Auto
                End If
            Else
                Call InfoSetting(opR)

                _injukRecord.opAuto = opR.Auto
            End If
        End If

        dt.Dispose()
        dt = Nothing
    End Sub

    Private Sub eDateSetting()
        '끝나는시간
        dtpEymd.Value = dtpSymd.Value.AddHours(iiHour.Value).AddMinutes(iiMin.Value)
    End Sub

    Private Sub iiHour_ValueChanged(sender As Object, e As EventArgs) Handles iiMin.ValueChanged, iiHour.ValueChanged
        ' Guarded by FormLoadChk so the end time is not recomputed while controls are first
        ' filled.
        If FormLoadChk Then Call eDateSetting()
    End Sub

    Private Sub dtpSymd_ValueChanged(sender As Object, e As EventArgs) Handles dtpSymd.ValueChanged
        If FormLoadChk Then Call eDateSetting()
    End Sub

    Private Sub spr_S_List_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_S_List.CellClick
        With spr_S_List.Sheets(0)
            If .RowCount = 0 Then Exit Sub

            If e.ColumnHeader = False Then
                If e.Button = MouseButtons.Right Then
                    ' Only rows whose Chart cell Tag holds an operationRecord get the menu; the id
                    ' goes into ctmsList.Tag for 예약취소_Click.
                    If Not TypeOf .Cells(e.Row, .Columns("Chart").Index).Tag Is operationRecord Then Exit Sub
                    Dim opR As operationRecord = .Cells(e.Row, .Columns("Chart").Index).Tag
                    ctmsList.Tag = opR.Auto
                    ctmsList.Show(Cursor.Position)
                End If
            End If
        End With
    End Sub

    Private Sub 예약취소_Click(sender As Object, e As EventArgs) Handles 예약취소.Click
        ' Cancelling needs the user's aDelete flag to be exactly "1" after trimming.
        If Trim(mUsrR.aDelete) <> "1" Then
            Msg(mUsrR.Name & "님은 수술실 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        ' Re-reads by id so the status check uses the stored row, not the grid's copy.
        Dim opR As operationRecord = opRead_byAuto(Val(ctmsList.Tag))
        If opR.Auto > 0 Then
            ' Status is compared numerically: 1 or 2 may be cancelled, 3 and above are refused.
            If Val(opR.Gubun) >= 3 Then
                Msg("상태가 `예약` 또는 `확정`이 아닌경우 취소할 수 없습니다.")
                Exit Sub
            End If
            ' On success the form is cleared and the list reloaded so the cancelled row
            ' disappears.
            If modSusul.Delete(opR.Auto, EMRSIGN, EMRSIGNAUTO, Format(dtpSymd.Value, "yyyyMMdd"), mUsrR.ID) Then
                Call ALLClear(True)
                Call ListLoad_S()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works as a toggle: pressing the same button while its list is showing hides the panel and
    ''' returns False. Otherwise it moves, shows and sizes the panel and returns True so the caller
    ''' loads data.
    ''' </summary>
    Private Function UserLocationSetting(Gubun As String, point As Point) As Boolean
        If UserSelect1.Tag = Gubun And UserSelect1.Visible Then
            UserSelect1.Visible = False
            Return False
        End If

        UserSelect1.Parent = Me
        UserSelect1.Location = point
        UserSelect1.BringToFront()
        UserSelect1.Visible = True
        UserSelect1.Size = New Size(499, 482)
        Return True
    End Function


    Private Sub btnBaseS01_Click(sender As Object, e As EventArgs) Handles btnBaseS01.Click
        Dim Gubun As String = "01"
        Dim IsLoad = UserLocationSetting(Gubun, New Point(450, 250))

        If IsLoad Then
            ' Tag is set before loading so a second press of this button hides the panel.
            UserSelect1.Tag = Gubun

            If UserSelect1.DataLoad(Gubun) = False Then
                Msg("등록된 수술명이 없습니다.")
            End If
        End If
    End Sub

    Private Sub btnBaseS02_Click(sender As Object, e As EventArgs) Handles btnBaseS02.Click
        Dim Gubun As String = "02"
        Dim isLoad = UserLocationSetting(Gubun, New Point(450, 190))

        If isLoad Then
            UserSelect1.Tag = Gubun

            If UserSelect1.DataLoad(Gubun) = False Then
                Msg("등록된 진단명이 없습니다.")
            End If
        End If
    End Sub

    Private Sub BaseSpread_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs)
        With UserSelect1.SpreadGrid.ActiveSheet
            ' Each pick is appended on a new line instead of replacing what is already typed.
            If .RowCount = 0 Or e.ColumnHeader Then Exit Sub

            Select Case .SheetName
                Case "수술명"
                    Dim susul As String = RTrim(txtSusul.Text)
                    Dim nameStr As String = RTrim(.Cells(e.Row, .Columns("명칭").Index).Value)
                    Dim dt = Trim(.Cells(e.Row, .Columns("소요시간").Index).Tag)

                    If susul <> "" Then
                        susul &= vbCrLf & nameStr
                    Else
                        susul = nameStr
                    End If
                    txtSusul.Text = susul

                    ' The duration Tag fills hours and minutes only when both are still 0, so an
                    ' entered duration is kept; e.g. "02:30" sets 2 and 30.
                    If IsDate(dt) Then
                        If iiHour.Value = 0 And iiMin.Value = 0 Then
                            iiHour.Value = CDate(dt).Hour
                            iiMin.Value = CDate(dt).Minute
                        End If
                    End If
                Case "진단명"
                    Dim jindan As String = RTrim(txtJindan.Text)
                    Dim nameStr As String = RTrim(.Cells(e.Row, .Columns("명칭").Index).Value)

                    If jindan <> "" Then
                        jindan &= vbCrLf & nameStr
                    Else
                        jindan = nameStr
                    End If
                    txtJindan.Text = jindan
            End Select

            ' The panel closes after every pick, so each opening adds one name.
            UserSelect1.Visible = False
        End With
    End Sub

    Private Sub btnSchedule_Click(sender As Object, e As EventArgs) Handles btnSchedule.Click
        Dim susul As New clsSusul
        Dim date_ = Me.dtpSymd.Value
        Dim selectSchedule As Action(Of DateTime, String) = Sub([date], room)
                                                                ' DateTime.MinValue means nothing was chosen, so the
                                                                ' form is left unchanged.
                                                                If Not [date].Equals(DateTime.MinValue) Then
                                                                    Me.dtpSymd.Value = [date]
                                                                    Me.cmbRoom.SelectedValue = room
                                                                End If
                                                            End Sub
        susul.SusulScheduleLoad(Me.mUsrR, date_, selectSchedule)
    End Sub

    ''' <summary>
    ''' Returns True only when overlaps exist and the user declines to continue; returns False when
    ''' there is no overlap or the user chose to go ahead.
    ''' </summary>
    Private Function SusulExists(opR As operationRecord) As Boolean
        Dim Query = "", sttm = SqlStr(opR.y_Symd + opR.y_Stime)
        Dim entm = SqlStr(opR.y_Eymd + opR.y_Etime)
        ' WHERE narrows the search to live rows in the same room whose start or end date falls
        ' within the new date range, excluding the loaded reservation. HAVING then compares the
        ' combined date+time strings.
        Query &= " SELECT op_gubun, op_susulmyung, op_suname, op_chart, op_doctorname, op_y_stime, op_y_etime, CONCAT(op_y_symd, op_y_stime) symdhm, CONCAT(op_y_eymd, op_y_etime) eymdhm FROM operation "
        Query &= " WHERE op_dc <> '1' "
        Query &= " AND op_room = '" & SqlStr(opR.Room) & "' "
        Query &= " AND ((op_y_symd >= '" & SqlStr(opR.y_Symd) & "' AND op_y_symd <= '" & SqlStr(opR.y_Eymd) & "') "
        Query &= "      OR (op_y_eymd >= '" & SqlStr(opR.y_Symd) & "' AND op_y_eymd <= '" & SqlStr(opR.y_Eymd) & "') "
        Query &= "     )"
        Query &= " AND op_auto <> '" & _injukRecord.opAuto & "' "
        ' Example on one day: new 10:00–11:00 against an existing 10:30–12:00 matches the first
        ' test. An existing 09:00–10:00 matches none of the tests, so back-to-back bookings pass.
        Query &= " HAVING ('" & sttm & "' <= symdhm AND '" & entm & "' > symdhm) "
        Query &= " OR ('" & sttm & "' >= symdhm AND '" & sttm & "' < eymdhm ) "
        Query &= " OR ('" & sttm & "' >= symdhm AND '" & sttm & "' <= eymdhm AND '" & entm & "' >= symdhm AND '" & entm & "' <= eymdhm) "
        Dim dt As DataTable = My_SELECT(myCon, Query)
        If dt.Rows.Count > 0 Then
            Dim susul As New List(Of String)

            For Each row As DataRow In dt.Rows
                ' opR is reused here only to build the text for each conflicting row.
                opR = opReadFromdR(row)

                susul.Add(MakeSusulStr(opR))
            Next

            If Msg("예약시간과 겹치는 수술정보가 존재합니다." & vbCrLf & "그래도 진행하시겠습니까?" & vbCrLf & vbCrLf & "◎ 정보 ◎" & vbCrLf & Join(susul.ToArray(), vbCrLf & "-----------------------" & vbCrLf), MessageBoxButtons.YesNo) = DialogResult.No Then
                dt.Dispose()
                dt = Nothing
                Return True
            End If
        End If

        dt.Dispose()
        dt = Nothing

        Return False
    End Function

    Private Sub btnListPrint_Click(sender As Object, e As EventArgs) Handles btnListPrint.Click
        Dim setStr As String = ""

        With spr_S_List.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            Dim payCellRange As FarPoint.Win.Spread.Cell

            ' Shrink-to-fit text cells are applied to the whole sheet just for printing, then
            ' cleared afterwards so the on-screen cell types return.
            payCellRange = .Cells(0, 0, .RowCount - 1, .ColumnCount - 1)
            Dim txt As New FarPoint.Win.Spread.CellType.TextCellType
            txt.ShrinkToFit = True
            payCellRange.CellType = txt

            Dim headerText As String = clsSpreadPrint.TitleFont
            Dim footerText As String = clsSpreadPrint.HeaderFont
            ' Spread print codes: /c centres the title, /r right-aligns, /p inserts the page
            ' number and /n breaks the line.
            setStr = String.Format("/c{0}수술예약리스트 /n /n ", headerText)
            footerText = ("/r#page : /p /n ")
            clsSpreadPrint.SpreadPrint(spr_S_List, 0, setStr, footerText, True)

            payCellRange = .Cells(0, 0, .RowCount - 1, .ColumnCount - 1)
            payCellRange.CellType = Nothing
        End With
    End Sub

    Private Sub btnListExcel_Click(sender As Object, e As EventArgs) Handles btnListExcel.Click
        Call SaveExcel("수술예약리스트", spr_S_List)
    End Sub

    Private Sub btnReserveList_Click(sender As Object, e As EventArgs) Handles btnReserveList.Click
        clsSusul.ShowReservation(AddressOf ReservationListSelected)
    End Sub

    Private Sub ReservationListSelected(yk As YkModel)
        Me.LoadChart(yk.chart, yk.ykymd)
        Me.txtMemo.Text = yk.sayu
        ' The start combines the date parts of ykymd with the clock parts of yktime, both as
        ' returned by getDate.
        Dim date_ = getDate(yk.ykymd)
        Dim time_ = getDate(yk.yktime)
        Me.dtpSymd.Value = New DateTime(date_.Year, date_.Month, date_.Day, time_.Hour, time_.Minute, time_.Second)
    End Sub

End Class
