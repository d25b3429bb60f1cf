' Stand-in for the maker's control library (cspControls): UserCalendar, a six-week month grid
' (Sunday first) whose day cells a screen colours and marks; double-clicking a day raises
' CellDoubleClicked with its date.

Namespace cspControls

    Public Class UserCalendar
        Inherits UserControl
        Private ReadOnly lblMonth As New Label With {.Dock = DockStyle.Top, .Height = 20, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False, .AllowUserToResizeColumns = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.CellSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .ScrollBars = ScrollBars.None}
        Private ReadOnly _marks As New Dictionary(Of String, String)

        Public Event CellDoubleClicked(SelDate As Date)

        ''' <summary>First and last day shown (set by Makecal).</summary>
        Public Property StartDate As Date
        Public Property EndDate As Date
        ''' <summary>yyyyMMdd of every shown day → {row, column}.</summary>
        Public ReadOnly Property DicRowCol As New Dictionary(Of String, Integer())

        Public Sub New()
            Controls.Add(grid)
            Controls.Add(lblMonth)
            For Each d In {"일", "월", "화", "수", "목", "금", "토"}
                grid.Columns.Add(d, d)
            Next
            For Each c As DataGridViewColumn In grid.Columns
                c.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            grid.Columns(0).DefaultCellStyle.ForeColor = Color.Red
            grid.Columns(6).DefaultCellStyle.ForeColor = Color.Blue
            AddHandler grid.CellDoubleClick, AddressOf GridDoubleClick
            AddHandler grid.Resize, Sub(s, e) FitRows()
        End Sub

        Private Sub FitRows()
            If grid.Rows.Count = 0 Then Exit Sub
            Dim h = Math.Max(18, (grid.ClientSize.Height - grid.ColumnHeadersHeight) \ grid.Rows.Count)
            For Each r As DataGridViewRow In grid.Rows
                r.Height = h
            Next
        End Sub

        ''' <summary>Builds the six weeks around the month of the given date.</summary>
        Public Sub Makecal(d As Date)
            Dim first As New Date(d.Year, d.Month, 1)
            StartDate = first.AddDays(-CInt(first.DayOfWeek))
            EndDate = StartDate.AddDays(41)
            lblMonth.Text = first.ToString("yyyy-MM")
            DicRowCol.Clear()
            _marks.Clear()
            grid.Rows.Clear()
            grid.Rows.Add(6)
            For i = 0 To 41
                Dim day = StartDate.AddDays(i)
                Dim r = i \ 7, c = i Mod 7
                Dim cell = grid.Rows(r).Cells(c)
                cell.Value = day.Day.ToString()
                cell.Tag = day
                cell.Style.BackColor = If(day.Month = d.Month, Color.White, Color.WhiteSmoke)
                If day.Date = d.Date Then cell.Style.Font = New Font(grid.Font, FontStyle.Bold)
                DicRowCol(day.ToString("yyyyMMdd")) = New Integer() {r, c}
            Next
            FitRows()
            grid.ClearSelection()
        End Sub

        Private Function CellOf(ymd As String) As DataGridViewCell
            Dim rc As Integer() = Nothing
            If Not DicRowCol.TryGetValue(ymd, rc) Then Return Nothing
            Return grid.Rows(rc(0)).Cells(rc(1))
        End Function

        ''' <summary>Colours a day (Color.Empty keeps the current colour).</summary>
        Public Sub Insert_Day(ymd As String, foreColor As Color, backColor As Color, font As Font)
            Dim cell = CellOf(ymd)
            If cell Is Nothing Then Exit Sub
            If foreColor <> Color.Empty Then cell.Style.ForeColor = foreColor
            If backColor <> Color.Empty Then cell.Style.BackColor = backColor
            If font IsNot Nothing Then cell.Style.Font = font
        End Sub

        ''' <summary>Puts a short mark before the day number.</summary>
        Public Sub Insert_Day_Left(ymd As String, text As String, foreColor As Color, backColor As Color, font As Font)
            Dim cell = CellOf(ymd)
            If cell Is Nothing Then Exit Sub
            _marks(ymd) = If(text, "")
            cell.Value = If(text = "", "", text & " ") & CDate(cell.Tag).Day.ToString()
            Insert_Day(ymd, foreColor, backColor, font)
        End Sub

        Private Sub GridDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            Dim tag = grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Tag
            If TypeOf tag Is Date Then RaiseEvent CellDoubleClicked(CDate(tag))
        End Sub
    End Class
End Namespace
