''' <summary>
''' Progress notes (the progressnote table) of one patient over a date range, newest first; shown
''' inside the chart data window.
''' </summary>
Public Class frmWardProgress
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The property names must match the selected columns, because DpQuery maps the results to them
    ''' by name.
    ''' </summary>
    Private Class ProgRow
        Public Property prog_ymd As String
        Public Property prog_time As String
        Public Property prog_progress As String
        Public Property prog_username As String
    End Class

    ''' <summary>
    ''' This grid is filled only by ProgressRead, through the sheet that the constructor adds as
    ''' Sheets(0).
    ''' </summary>
    Private ReadOnly sprProgress As New FarPoint.Win.Spread.FpSpread()

    Public Sub New()
        Me.Name = "frmWardProgress"
        Me.Text = "경과기록"
        Dim sv As New FarPoint.Win.Spread.SheetView()
        sv.SheetName = "경과기록"
        sv.ColumnCount = 4
        sv.RowCount = 0
        ' There must be one title and one width for each of the four columns set in ColumnCount.
        Dim titles = {"일자", "시간", "경과기록", "작성자"}
        Dim widths = {80, 50, 560, 70}
        For c As Integer = 0 To titles.Length - 1
            sv.ColumnHeader.Cells(0, c).Value = titles(c)
            sv.Columns(c).Width = widths(c)
            sv.Columns(c).Locked = True
        Next
        sprProgress.Sheets.Add(sv)
        sprProgress.Dock = DockStyle.Fill
        Me.Controls.Add(sprProgress)
    End Sub

    ''' <summary>Lists the progress notes of chart at saup from symd to eymd (yyyyMMdd, both included).</summary>
    Public Sub ProgressRead(saup As String, chart As String, symd As String, eymd As String)
        Dim rows As List(Of ProgRow)
        Try
            ' Only rows with prog_dup = 1 are kept, so each note appears once. Rows with prog_dc =
            ' '1' are left out, and the list is limited to one saup. The dates are compared as
            ' text, so they must be in yyyyMMdd form.
            rows = cspModCommon.modCommon.DpQuery(Of ProgRow)(cspModCommon.modCommon.myCon,
                "SELECT prog_ymd, prog_time, prog_progress, prog_username FROM progressnote " &
                "WHERE prog_saup = @saup AND prog_chart = @chart AND prog_ymd >= @symd AND prog_ymd <= @eymd AND prog_dup = 1 AND prog_dc <> '1' " &
                "ORDER BY prog_ymd DESC, prog_time DESC",
                New With {.saup = saup, .chart = chart, .symd = symd, .eymd = eymd}, cspModCommon.modCommon.WSREC.DBDir).ToList()
        Catch ex As Exception
            ' A failed query is treated as returning no rows, so the sheet ends up empty.
            rows = New List(Of ProgRow)
        End Try
        Dim sv As FarPoint.Win.Spread.SheetView = sprProgress.Sheets(0)
        sv.RowCount = rows.Count
        For r As Integer = 0 To rows.Count - 1
            ' The date and time are parsed with Val and formatted as 0000-00-00 and 00:00, so a
            ' null value is shown as zeros.
            sv.Cells(r, 0).Value = Format(Val(rows(r).prog_ymd & ""), "0000-00-00")
            sv.Cells(r, 1).Value = Format(Val(rows(r).prog_time & ""), "00:00")
            sv.Cells(r, 2).Value = rows(r).prog_progress
            sv.Cells(r, 3).Value = rows(r).prog_username
        Next
    End Sub
End Class
