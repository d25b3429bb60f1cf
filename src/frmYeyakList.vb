''' <summary>
''' Operation bookings (reservations) of one day with their patients; a double-click hands the
''' booking to the booking screen through ReservationListController and closes the list.
''' </summary>
Public Class frm예약리스트
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IReservationList

    ''' <summary>
    ''' This stays Nothing until SetController is called, so every handler calls it with ?. and a
    ''' click made before then does nothing.
    ''' </summary>
    Private _controller As ReservationListController
    ''' <summary>
    ''' This is True only while the SearchDate setter is changing the picker, and it stops the
    ''' ValueChanged handler from searching.
    ''' </summary>
    Private _loading As Boolean
    Private ReadOnly pnlTop As New Panel()
    Private ReadOnly dtpDate As New DateTimePicker()
    Private ReadOnly btnSearch As New Button()
    Private ReadOnly btnClose As New Button()
    Private ReadOnly sprList As New FarPoint.Win.Spread.FpSpread()

    ''' <summary>
    ''' The number of entries here sets ColumnCount. LoadList writes columns 0 to 7 by index, so the
    ''' order must match.
    ''' </summary>
    Private Shared ReadOnly Titles As String() = {"예약일", "시간", "차트번호", "수진자명", "생년월일", "성별", "휴대폰", "예약내용"}

    Public Sub New()
        Me.Text = "예약 리스트"
        Me.Name = "frm예약리스트"
        Me.Size = New System.Drawing.Size(760, 500)
        Me.StartPosition = FormStartPosition.CenterScreen

        pnlTop.Dock = DockStyle.Top
        pnlTop.Height = 34
        dtpDate.Location = New System.Drawing.Point(8, 6) : dtpDate.Width = 120 : dtpDate.Format = DateTimePickerFormat.Short
        btnSearch.Text = "조회" : btnSearch.Location = New System.Drawing.Point(136, 5)
        btnClose.Text = "닫기" : btnClose.Location = New System.Drawing.Point(216, 5)
        pnlTop.Controls.AddRange({dtpDate, btnSearch, btnClose})

        Dim sv As New FarPoint.Win.Spread.SheetView()
        sv.SheetName = "예약"
        sv.ColumnCount = Titles.Length
        sv.RowCount = 0
        For c As Integer = 0 To Titles.Length - 1
            sv.ColumnHeader.Cells(0, c).Value = Titles(c)
            sv.Columns(c).Locked = True
        Next
        sprList.Sheets.Add(sv)
        sprList.Dock = DockStyle.Fill
        Me.Controls.Add(sprList)
        ' The panel is added after the Fill grid, so it is docked first at the top and the grid
        ' fills only the space below it.
        Me.Controls.Add(pnlTop)

        AddHandler btnSearch.Click, Sub() _controller?.Search()
        AddHandler btnClose.Click, Sub() Me.Close()
        ' A date picked by the user starts a new search right away, but a date set through
        ' SearchDate does not.
        AddHandler dtpDate.ValueChanged, Sub()
                                             If Not _loading Then _controller?.Search()
                                         End Sub
        AddHandler sprList.CellDoubleClick, AddressOf sprList_CellDoubleClick
    End Sub

    Public Property SearchDate As Date Implements IReservationList.SearchDate
        Get
            ' Only the date part is returned, so the time part of the picker value does not affect
            ' the search.
            Return dtpDate.Value.Date
        End Get
        Set(value As Date)
            ' Setting the date from the controller must not search again; the controller searches itself.
            _loading = True
            dtpDate.Value = value
            _loading = False
        End Set
    End Property

    Public Sub SetController(controller As ReservationListController) Implements IReservationList.SetController
        _controller = controller
    End Sub

    Public Sub Clear() Implements IReservationList.Clear
        sprList.Sheets(0).RowCount = 0
    End Sub

    ''' <summary>
    ''' Each item pairs a booking (yk) with its patient record (wj). The list is copied once, so its
    ''' count can size the sheet.
    ''' </summary>
    Public Sub LoadList(list As IEnumerable(Of (yk As cspModCommon.YkModel, wj As cspModCommon.WjModel))) Implements IReservationList.LoadList
        Dim sv As FarPoint.Win.Spread.SheetView = sprList.Sheets(0)
        Dim rows = list.ToList()
        sv.RowCount = rows.Count
        For r As Integer = 0 To rows.Count - 1
            Dim yk = rows(r).yk
            Dim wj = rows(r).wj
            sv.Cells(r, 0).Value = Format(Val(yk.ykymd), "0000-00-00")
            ' Only the first four characters of yktime are used, so "143000" becomes "1430" and is
            ' shown as "14:30".
            sv.Cells(r, 1).Value = Format(Val(Strings.Left(yk.yktime, 4)), "00:00")
            sv.Cells(r, 2).Value = yk.chart
            sv.Cells(r, 3).Value = yk.suname
            sv.Cells(r, 4).Value = wj.birthday
            sv.Cells(r, 5).Value = wj.sex
            sv.Cells(r, 6).Value = wj.hptel
            sv.Cells(r, 7).Value = yk.sayu
            ' The booking object is stored in the Tag of the first cell, and the double-click
            ' handler reads it back from there.
            sv.Cells(r, 0).Tag = yk
        Next
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs)
        ' Clicks on a column header or a negative row are ignored.
        If e.ColumnHeader OrElse e.Row < 0 Then Return
        Dim yk = TryCast(sprList.Sheets(0).Cells(e.Row, 0).Tag, cspModCommon.YkModel)
        ' A row with no booking in its Tag, or with a Tag of another type, does nothing.
        If yk Is Nothing Then Return
        ' The controller gets the booking before the list closes.
        _controller?.Selected(yk)
        Me.Close()
    End Sub
End Class
