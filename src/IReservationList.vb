''' <summary>
''' The operation booking list as ReservationListController sees it: a date to search and a list
''' of bookings joined with their patients.
''' </summary>
Public Interface IReservationList
    Property SearchDate As Date
    Sub Clear()
    Sub SetController(controller As ReservationListController)
    Sub LoadList(list As IEnumerable(Of (yk As cspModCommon.YkModel, wj As cspModCommon.WjModel)))
End Interface
