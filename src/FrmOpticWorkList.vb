''' <summary>
''' Work list of the eye exam room: the eye exam visits (gd23) of a day with their time and state.
''' </summary>
Public Class FrmOpticWorkList
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' One result row of the gd23 query; each property name matches a column in the SELECT list of
    ''' ListLoad.
    ''' </summary>
    Private Class WorkRow
        Public Property gd_time As String
        Public Property gd_chart As String
        Public Property gd_suname As String
        Public Property gd_sex As String
        Public Property gd_nai As String
        Public Property gd_jinchal As String
        Public Property gd_chk As String
    End Class

    Private ReadOnly pnlTop As New Panel()
    Private ReadOnly dtpDate As New DateTimePicker()
    Private ReadOnly btnSearch As New Button()
    Private ReadOnly btnClose As New Button()
    Private ReadOnly sprList As New FarPoint.Win.Spread.FpSpread()

    ''' <summary>
    ''' The header order must match the cell indexes written in ListLoad, and the array length sets
    ''' the sheet's column count.
    ''' </summary>
    Private Shared ReadOnly Titles As String() = {"시간", "차트번호", "수진자명", "성", "나이", "진찰실", "상태"}

    Public Sub New()
        Me.Text = "검안 Work List"
        Me.Name = "FrmOpticWorkList"
        Me.Size = New System.Drawing.Size(620, 520)
        Me.StartPosition = FormStartPosition.CenterScreen

        pnlTop.Dock = DockStyle.Top
        pnlTop.Height = 34
        dtpDate.Location = New System.Drawing.Point(8, 6) : dtpDate.Width = 120 : dtpDate.Format = DateTimePickerFormat.Short
        btnSearch.Text = "조회" : btnSearch.Location = New System.Drawing.Point(136, 5)
        btnClose.Text = "닫기" : btnClose.Location = New System.Drawing.Point(216, 5)
        pnlTop.Controls.AddRange({dtpDate, btnSearch, btnClose})

        ' The sheet starts with no rows. ListLoad sizes it on each load, and every column is
        ' locked against editing.
        Dim sv As New FarPoint.Win.Spread.SheetView()
        sv.SheetName = "WorkList"
        sv.ColumnCount = Titles.Length
        sv.RowCount = 0
        For c As Integer = 0 To Titles.Length - 1
            sv.ColumnHeader.Cells(0, c).Value = Titles(c)
            sv.Columns(c).Locked = True
        Next
        sprList.Sheets.Add(sv)
        sprList.Dock = DockStyle.Fill
        Me.Controls.Add(sprList)
        Me.Controls.Add(pnlTop)
        ' The list is loaded when the form opens, when the search button is pressed and on each
        ' date change.
        AddHandler btnSearch.Click, Sub() ListLoad()
        AddHandler dtpDate.ValueChanged, Sub() ListLoad()
        AddHandler btnClose.Click, Sub() Me.Close()
        AddHandler Me.Load, Sub() ListLoad()
    End Sub

    ''' <summary>
    ''' Refills the single sheet from gd23 for the picked date, leaving out rows whose gd_dc is '1',
    ''' sorted by time and then gd_auto.
    ''' </summary>
    Private Sub ListLoad()
        Dim rows As List(Of WorkRow)
        Try
            rows = cspModCommon.modCommon.DpQuery(Of WorkRow)(cspModCommon.modCommon.myCon,
                "SELECT gd_time, gd_chart, gd_suname, gd_sex, gd_nai, gd_jinchal, gd_chk FROM gd23 WHERE gd_ymd = @ymd AND gd_dc <> '1' ORDER BY gd_time, gd_auto",
                New With {.ymd = dtpDate.Value.ToString("yyyyMMdd")}, cspModCommon.modCommon.WSREC.DBDir).ToList()
        Catch ex As Exception
            ' Any query failure leaves an empty list, so the grid is cleared and no error is
            ' shown.
            rows = New List(Of WorkRow)
        End Try
        Dim sv As FarPoint.Win.Spread.SheetView = sprList.Sheets(0)
        ' Setting RowCount to the new count drops the rows of any earlier load.
        sv.RowCount = rows.Count
        For r As Integer = 0 To rows.Count - 1
            Dim w = rows(r)
            ' The time text is read as a number and shaped as hh:mm. For example, "930" becomes
            ' 930 and shows as "09:30", and a blank time shows "00:00".
            sv.Cells(r, 0).Value = Format(Val(w.gd_time & ""), "00:00")
            sv.Cells(r, 1).Value = w.gd_chart
            sv.Cells(r, 2).Value = w.gd_suname
            sv.Cells(r, 3).Value = w.gd_sex
            sv.Cells(r, 4).Value = w.gd_nai
            sv.Cells(r, 5).Value = w.gd_jinchal
            ' Only a trimmed gd_chk of "1" counts as finished; blank or any other value shows as
            ' waiting.
            sv.Cells(r, 6).Value = If(Trim(w.gd_chk & "") = "1", "완료", "대기")
        Next
    End Sub
End Class
