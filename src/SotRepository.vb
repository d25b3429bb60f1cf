' Returns the first sot row for a chart and date through a parameterized query.
Option Strict On
Option Explicit On

Imports cspModCommon
Imports cspModels.Cs2002

Public Class SotRepository
    Public Shared Function FindbyChartYmd(chart As String, ymd As String) As Sot
        Dim sql = $"
SELECT * FROM sot
WHERE sot_chart = @Chart
AND sot_ymd = @Ymd
"
        Return DpQueryFirst(Of Sot)(myCon, sql, New With {.chart = chart, .ymd = ymd}, "cs2002")
    End Function

End Class
