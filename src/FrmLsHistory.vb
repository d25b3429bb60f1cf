''' <summary>
''' History of lab results (the ls table): either the results of one lab request, or those of a
''' date range, optionally for one chart. LsHistoryController fills it.
''' </summary>
Public Class FrmLsHistory
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ILsHistory

    ''' <summary>
    ''' Stays Nothing until SetController is called, so the ?. calls in the search click handler and
    ''' in OnLoad do nothing before a controller is attached.
    ''' </summary>
    Private _controller As LsHistoryController
    Private ReadOnly pnlSearch As New Panel()
    Private ReadOnly lblChart As New Label()
    Private ReadOnly txtChart As New TextBox()
    Private ReadOnly dtpStart As New DateTimePicker()
    Private ReadOnly dtpEnd As New DateTimePicker()
    Private ReadOnly btnSearch As New Button()
    Private ReadOnly btnClose As New Button()
    Private ReadOnly sprList As New FarPoint.Win.Spread.FpSpread()

    ''' <summary>
    ''' The column order here must match the fixed cell indexes in DisplayToSheet: index 0 is the
    ''' date and index 11 is the entry user, so adding or moving a title means changing those
    ''' indexes too.
    ''' </summary>
    Private Shared ReadOnly Titles As String() = {"일자", "시간", "차트번호", "수진자명", "검사코드", "검사명", "결과", "단위", "정상치", "판정", "검체", "입력자"}

    Public Sub New()
        Me.Text = "검사결과 History"
        Me.Name = "FrmLsHistory"
        Me.Size = New System.Drawing.Size(1000, 600)
        Me.StartPosition = FormStartPosition.CenterScreen

        pnlSearch.Dock = DockStyle.Top
        pnlSearch.Height = 34
        lblChart.Text = "차트번호" : lblChart.AutoSize = True : lblChart.Location = New System.Drawing.Point(8, 10)
        txtChart.Location = New System.Drawing.Point(70, 6) : txtChart.Width = 90
        dtpStart.Location = New System.Drawing.Point(170, 6) : dtpStart.Width = 110 : dtpStart.Format = DateTimePickerFormat.Short
        dtpEnd.Location = New System.Drawing.Point(290, 6) : dtpEnd.Width = 110 : dtpEnd.Format = DateTimePickerFormat.Short
        btnSearch.Text = "조회" : btnSearch.Location = New System.Drawing.Point(410, 5)
        btnClose.Text = "닫기" : btnClose.Location = New System.Drawing.Point(490, 5)
        pnlSearch.Controls.AddRange({lblChart, txtChart, dtpStart, dtpEnd, btnSearch, btnClose})

        ' The sheet is built in code with no rows, and every column is locked so results can be
        ' read but not edited.
        Dim sv As New FarPoint.Win.Spread.SheetView()
        sv.SheetName = "History"
        sv.ColumnCount = Titles.Length
        sv.RowCount = 0
        For c As Integer = 0 To Titles.Length - 1
            sv.ColumnHeader.Cells(0, c).Value = Titles(c)
            sv.Columns(c).Locked = True
        Next
        sprList.Sheets.Add(sv)
        sprList.Dock = DockStyle.Fill

        ' The spread is added before the panel, so the Top-docked panel is laid out first and the
        ' Fill spread takes only the space below it; swapping these two lines lets the spread run
        ' under the panel.
        Me.Controls.Add(sprList)
        Me.Controls.Add(pnlSearch)
        AddHandler btnSearch.Click, Sub() _controller?.OnSearchClicked()
        AddHandler btnClose.Click, Sub() Me.Close()
    End Sub

    Public Property Chart As String Implements ILsHistory.Chart
        Get
            ' Surrounding spaces are dropped, so a blank box reads as an empty string.
            Return Trim(txtChart.Text)
        End Get
        Set(value As String)
            txtChart.Text = value
        End Set
    End Property

    Public Property StartDate As Date Implements ILsHistory.StartDate
        Get
            ' The time part is removed, so the range covers whole days.
            Return dtpStart.Value.Date
        End Get
        Set(value As Date)
            dtpStart.Value = value
        End Set
    End Property

    Public Property EndDate As Date Implements ILsHistory.EndDate
        Get
            Return dtpEnd.Value.Date
        End Get
        Set(value As Date)
            dtpEnd.Value = value
        End Set
    End Property

    Public Sub SetController(controller As LsHistoryController) Implements ILsHistory.SetController
        _controller = controller
    End Sub

    ''' <summary>The search boxes are shown only when the history covers a date range.</summary>
    Public Sub VisibleSearchMenus(visible As Boolean) Implements ILsHistory.VisibleSearchMenus
        ' btnClose is left out, so the form can always be closed.
        lblChart.Visible = visible
        txtChart.Visible = visible
        dtpStart.Visible = visible
        dtpEnd.Visible = visible
        btnSearch.Visible = visible
    End Sub

    Public Sub DisplayToSheet(lsList As List(Of LsModel), wjFunc As Func(Of String, cspModCommon.WjModel)) Implements ILsHistory.DisplayToSheet
        Dim sv As FarPoint.Win.Spread.SheetView = sprList.Sheets(0)
        ' Existing rows are cleared first, so a Nothing list leaves an empty sheet.
        sv.RowCount = 0
        If lsList Is Nothing Then Return
        sv.RowCount = lsList.Count
        For r As Integer = 0 To lsList.Count - 1
            Dim ls = lsList(r)
            ' The name lookup runs once for each row, even when the same chart repeats. With no
            ' lookup function, or no match, the name cell is left blank.
            Dim wj = If(wjFunc Is Nothing, Nothing, wjFunc(ls.Chart))
            ' Ymd is read as a number and split into groups, so "12345678" shows as "1234-56-78".
            ' A value that is not numeric reads as 0 and shows as "0000-00-00".
            sv.Cells(r, 0).Value = Format(Val(ls.Ymd), "0000-00-00")
            sv.Cells(r, 1).Value = ls.Time
            sv.Cells(r, 2).Value = ls.Chart
            sv.Cells(r, 3).Value = If(wj Is Nothing, "", wj.suname)
            sv.Cells(r, 4).Value = ls.Yscode
            sv.Cells(r, 5).Value = ls.Submyung
            sv.Cells(r, 6).Value = ls.Values
            sv.Cells(r, 7).Value = ls.Danwi
            sv.Cells(r, 8).Value = ls.Jungsang
            sv.Cells(r, 9).Value = ls.Chk
            sv.Cells(r, 10).Value = ls.SampleType
            sv.Cells(r, 11).Value = ls.Username
        Next
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' This runs after the base Load handling, so the controller fills the form only once it is
        ' loaded.
        _controller?.OnFormLoaded()
    End Sub
End Class
