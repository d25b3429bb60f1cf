''' <summary>
''' Operation room schedule: the bookings of the operation table for a week, by day, time and
''' room. A double-click on a booking hands its day and room back to the booking screen.
''' </summary>
Public Class frmSusulSchedule
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>One booked operation as read from the operation table.</summary>
    Private Class ScheduleRow
        ''' <summary>
        ''' The property names match the selected column names. Days and times are kept as the
        ''' stored text.
        ''' </summary>
        Public Property op_y_symd As String
        Public Property op_y_stime As String
        Public Property op_y_etime As String
        Public Property op_room As String
        Public Property op_roomname As String
        Public Property op_chart As String
        Public Property op_suname As String
        Public Property op_susulmyung As String
        Public Property op_doctorname As String
    End Class

    ''' <summary>
    ''' This may be Nothing. A double-click calls it once with the booking's start and room code,
    ''' and then the form closes.
    ''' </summary>
    Private ReadOnly _actionDateRoom As Action(Of Date, String)
    ''' <summary>
    ''' This is True only while FirstSetting sets the date, so that change does not trigger a second
    ''' ListLoad.
    ''' </summary>
    Private _loading As Boolean
    Private ReadOnly pnlTop As New Panel()
    Private ReadOnly dtpDate As New DateTimePicker()
    Private ReadOnly btnPrev As New Button()
    Private ReadOnly btnNext As New Button()
    Private ReadOnly btnClose As New Button()
    Private ReadOnly sprSchedule As New FarPoint.Win.Spread.FpSpread()

    ''' <summary>
    ''' These are the header texts. Their count also sets the column count, and each column is
    ''' locked against editing.
    ''' </summary>
    Private Shared ReadOnly Titles As String() = {"일자", "시작", "종료", "수술실", "차트번호", "수진자명", "수술명", "집도의"}

    ''' <param name="actionDateRoom">Gets the day and the room code of the booking picked.</param>
    Public Sub New(actionDateRoom As Action(Of Date, String))
        _actionDateRoom = actionDateRoom
        Me.Text = "수술 스케줄"
        Me.Name = "frmSusulSchedule"
        Me.Size = New System.Drawing.Size(860, 560)
        Me.StartPosition = FormStartPosition.CenterScreen

        pnlTop.Dock = DockStyle.Top
        pnlTop.Height = 34
        btnPrev.Text = "◀" : btnPrev.Width = 30 : btnPrev.Location = New System.Drawing.Point(8, 5)
        dtpDate.Location = New System.Drawing.Point(42, 6) : dtpDate.Width = 120 : dtpDate.Format = DateTimePickerFormat.Short
        btnNext.Text = "▶" : btnNext.Width = 30 : btnNext.Location = New System.Drawing.Point(168, 5)
        btnClose.Text = "닫기" : btnClose.Location = New System.Drawing.Point(210, 5)
        pnlTop.Controls.AddRange({btnPrev, dtpDate, btnNext, btnClose})

        Dim sv As New FarPoint.Win.Spread.SheetView()
        sv.SheetName = "스케줄"
        sv.ColumnCount = Titles.Length
        sv.RowCount = 0
        For c As Integer = 0 To Titles.Length - 1
            sv.ColumnHeader.Cells(0, c).Value = Titles(c)
            sv.Columns(c).Locked = True
        Next
        sprSchedule.Sheets.Add(sv)
        sprSchedule.Dock = DockStyle.Fill
        Me.Controls.Add(sprSchedule)
        Me.Controls.Add(pnlTop)

        ' Each arrow moves the start by seven days. The ValueChanged handler then reloads the
        ' list.
        AddHandler btnPrev.Click, Sub() dtpDate.Value = dtpDate.Value.AddDays(-7)
        AddHandler btnNext.Click, Sub() dtpDate.Value = dtpDate.Value.AddDays(7)
        AddHandler btnClose.Click, Sub() Me.Close()
        AddHandler dtpDate.ValueChanged, Sub()
                                             If Not _loading Then ListLoad()
                                         End Sub
        AddHandler sprSchedule.CellDoubleClick, AddressOf sprSchedule_CellDoubleClick
    End Sub

    ''' <summary>Shows the week that starts on date.</summary>
    Public Sub FirstSetting([date] As Date)
        ' If the date is unchanged, ValueChanged does not fire, so ListLoad is called explicitly
        ' after the flag is cleared.
        _loading = True
        dtpDate.Value = [date]
        _loading = False
        ListLoad()
    End Sub

    Private Sub ListLoad()
        Dim symd As String = dtpDate.Value.ToString("yyyyMMdd")
        ' The week is the start day plus six more days, with both ends inclusive. Because yyyyMMdd
        ' text compares in date order, a start on day 4 covers days 4 to 10.
        Dim eymd As String = dtpDate.Value.AddDays(6).ToString("yyyyMMdd")
        Dim sql As String = "SELECT op_y_symd, op_y_stime, op_y_etime, op_room, op_roomname, op_chart, op_suname, op_susulmyung, op_doctorname " &
            "FROM operation WHERE op_dc <> '1' AND op_y_symd >= @symd AND op_y_symd <= @eymd " &
            "ORDER BY op_y_symd, op_y_stime, op_room"
        Dim rows As List(Of ScheduleRow)
        Try
            rows = cspModCommon.modCommon.DpQuery(Of ScheduleRow)(cspModCommon.modCommon.myCon, sql,
                New With {.symd = symd, .eymd = eymd}, cspModCommon.modCommon.WSREC.DBDir).ToList()
        Catch ex As Exception
            ' A failed query shows an empty week rather than an error.
            rows = New List(Of ScheduleRow)
        End Try

        Dim sv As FarPoint.Win.Spread.SheetView = sprSchedule.Sheets(0)
        sv.RowCount = rows.Count
        For r As Integer = 0 To rows.Count - 1
            Dim op = rows(r)
            sv.Cells(r, 0).Value = Format(Val(op.op_y_symd & ""), "0000-00-00")
            ' Val turns "930" into 930, which shows as "09:30". A missing time becomes "" after &
            ' "" and shows as "00:00".
            sv.Cells(r, 1).Value = Format(Val(op.op_y_stime & ""), "00:00")
            sv.Cells(r, 2).Value = Format(Val(op.op_y_etime & ""), "00:00")
            ' The room name is shown here, while the callback later gets the room code op_room.
            sv.Cells(r, 3).Value = op.op_roomname
            sv.Cells(r, 4).Value = op.op_chart
            sv.Cells(r, 5).Value = op.op_suname
            sv.Cells(r, 6).Value = op.op_susulmyung
            sv.Cells(r, 7).Value = op.op_doctorname
            ' The whole row is kept in the Tag of column 0, so the double-click can read its day,
            ' time and room.
            sv.Cells(r, 0).Tag = op
        Next
    End Sub

    Private Sub sprSchedule_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs)
        If e.ColumnHeader OrElse e.Row < 0 Then Return
        ' A row without a ScheduleRow in its Tag does nothing.
        Dim op = TryCast(sprSchedule.Sheets(0).Cells(e.Row, 0).Tag, ScheduleRow)
        If op Is Nothing Then Return
        Dim d As Date
        ' The time is padded to four digits, so "930" becomes "0930" and "yyyyMMdd0930" parses
        ' with the invariant culture. A blank day or a time such as 2460 fails to parse, and the
        ' form stays open.
        If Not Date.TryParseExact(Trim(op.op_y_symd & "") & Format(Val(op.op_y_stime & ""), "0000"), "yyyyMMddHHmm",
                                  Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return
        ' ?. skips the call when no callback was given, but the form still closes.
        _actionDateRoom?.Invoke(d, Trim(op.op_room & ""))
        Me.Close()
    End Sub
End Class
