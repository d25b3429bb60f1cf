' View contract for an LsHistoryController: a chart and date-range properties, sheet display of
' LsModel rows with a string-to-WjModel lookup, and search-menu visibility.
Imports System.Windows.Forms
Imports cspModCommon
Public Interface ILsHistory
    Property Chart As String
    Property StartDate() As Date
    Property EndDate() As Date
    Sub SetController(controller As LsHistoryController)
    Sub DisplayToSheet(lsList As List(Of LsModel), wjFunc As Func(Of String, WjModel))
    Sub VisibleSearchMenus(visible As Boolean)
End Interface
