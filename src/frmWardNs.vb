''' <summary>
''' Nursing records (the ns table) of one patient over a date range, newest first; shown inside the
''' chart data window.
''' </summary>
Public Class frmWardNs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each property name matches a column in the SELECT of nsList, so DpQuery can fill the rows by
    ''' name. Date and time come back as strings and are formatted only when shown.
    ''' </summary>
    Private Class NsRow
        Public Property ns_ymd As String
        Public Property ns_time As String
        Public Property ns_neyong1 As String
        Public Property ns_neyong2 As String
        Public Property ns_nurse As String
    End Class

    ''' <summary>
    ''' The constructor adds the grid's only sheet, and nsList works on Sheets(0), so it depends on
    ''' that sheet being there.
    ''' </summary>
    Private ReadOnly sprNs As New FarPoint.Win.Spread.FpSpread()

    Public Sub New()
        Me.Name = "frmWardNs"
        Me.Text = "간호기록지"
        Dim sv As New FarPoint.Win.Spread.SheetView()
        sv.SheetName = "간호기록"
        sv.ColumnCount = 5
        sv.RowCount = 0
        ' Titles and widths are paired by index, so both arrays must keep five entries to match
        ' ColumnCount.
        Dim titles = {"일자", "시간", "내용", "비고", "간호사"}
        Dim widths = {80, 50, 420, 200, 70}
        For c As Integer = 0 To titles.Length - 1
            sv.ColumnHeader.Cells(0, c).Value = titles(c)
            sv.Columns(c).Width = widths(c)
            sv.Columns(c).Locked = True
        Next
        sprNs.Sheets.Add(sv)
        sprNs.Dock = DockStyle.Fill
        Me.Controls.Add(sprNs)
    End Sub

    ''' <summary>Lists the nursing records of chart from symd to eymd (yyyyMMdd, both included).</summary>
    Public Sub nsList(chart As String, symd As String, eymd As String)
        Dim rows As List(Of NsRow)
        Try
            ' Rows with ns_dc = '1' are left out, and records with the same day and time come in
            ' ns_dup order. The dates are compared as strings, so symd and eymd must be
            ' eight-digit yyyyMMdd values.
            rows = cspModCommon.modCommon.DpQuery(Of NsRow)(cspModCommon.modCommon.myCon,
                "SELECT ns_ymd, ns_time, ns_neyong1, ns_neyong2, ns_nurse FROM ns WHERE ns_chart = @chart AND ns_ymd >= @symd AND ns_ymd <= @eymd AND ns_dc <> '1' " &
                "ORDER BY ns_ymd DESC, ns_time DESC, ns_dup ASC",
                New With {.chart = chart, .symd = symd, .eymd = eymd}, cspModCommon.modCommon.WSREC.DBDir).ToList()
        Catch ex As Exception
            ' If the query fails for any reason, the list is empty, so the grid is cleared instead
            ' of showing an error.
            rows = New List(Of NsRow)
        End Try
        Dim sv As FarPoint.Win.Spread.SheetView = sprNs.Sheets(0)
        sv.RowCount = rows.Count
        For r As Integer = 0 To rows.Count - 1
            ' A missing value becomes "" and then 0. A four-digit time such as "0930" is shown as
            ' "09:30".
            sv.Cells(r, 0).Value = Format(Val(rows(r).ns_ymd & ""), "0000-00-00")
            sv.Cells(r, 1).Value = Format(Val(rows(r).ns_time & ""), "00:00")
            sv.Cells(r, 2).Value = rows(r).ns_neyong1
            sv.Cells(r, 3).Value = rows(r).ns_neyong2
            sv.Cells(r, 4).Value = rows(r).ns_nurse
        Next
    End Sub
End Class
