' Drives a history view. The constructor registers itself with the view, sets the search range to
' the last month and shows the search menus only when laAuto is zero. A search then loads LsModel
' rows, either by date range and chart or from one monthly table for that laAuto. It passes the
' rows to the view together with a chart lookup that is cached.
Imports cspModCommon
Imports ConvenientLib.Caches

Public Class LsHistoryController
    Private ReadOnly _view As ILsHistory
    Private ReadOnly _ymd As String
    Private ReadOnly _laAuto As Long
    Private _cacheManager As CacheManager = New CacheManager

    Private Sub VisibleSearchMenus()
        _view.VisibleSearchMenus(_laAuto = 0)
    End Sub

    Private Function GetWj(chart As String) As WjModel
        Dim wj As WjModel = Nothing

        ' Each chart is read from WjData only once per controller; later lookups return the cached
        ' model.
        If _cacheManager.TryGetValue(chart, wj) Then
            Return wj
        Else
            wj = WjData.GetModel(chart)
            _cacheManager.Add(chart, wj)
            Return wj
        End If
    End Function

    Sub New(view As ILsHistory, ymd As String, laAuto As Long)
        _view = view
        _ymd = ymd
        _laAuto = laAuto
        _view.SetController(Me)
        _view.EndDate = Date.Now
        _view.StartDate = Date.Now.AddMonths(-1)

        VisibleSearchMenus()
    End Sub

    Friend Sub OnSearchClicked()
        Dim model As List(Of LsModel)

        If _laAuto = 0 Then
            model = LsRepository.GetAllByDateRange(_view.StartDate, _view.EndDate, _view.Chart)
        Else
            ' The table name is "ls" plus the first six characters of ymd, so "12345678" gives
            ' "ls123456".
            model = LsRepository.GetList($"ls{Left(_ymd, 6)}", _laAuto)
        End If

        _view.DisplayToSheet(model, AddressOf GetWj)
    End Sub

    Friend Sub OnFormLoaded()
        OnSearchClicked()
    End Sub


End Class
