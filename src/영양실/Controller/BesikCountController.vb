' Connects an IBesikCount view to a BesikCountService. The constructor registers itself with the
' view, and ViewList fetches rows for the filters and returns them to the view with the same sort.
Namespace 영양실.Controller
Public Class BesikCountController

    Private ReadOnly view As IBesikCount
    Private service As BesikCountService = New BesikCountService

    Public Sub New(view As IBesikCount)
        Me.view = view
        view.SetController(Me)
    End Sub

    Friend Sub ViewList(saup As String, symd As String, eymd As String, chart As String, wards() As String,
                        sort As ViewSort)
        Dim list = service.GetViewList(saup, symd, eymd, chart, wards, sort)
        view.ViewList(list, sort)
    End Sub
End Class
End Namespace
