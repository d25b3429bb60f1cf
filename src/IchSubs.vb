' Loads each requested chart's record for one date in a single query at construction, then fills
' spreadsheet cells from the matching record's etc4 value.
Imports cspCalculateStructure
Imports cspControls
Imports cspLogs
Imports cspModCommon
Imports cspModComRecord
Imports cspVarSetup
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient

Friend Class 특정기간체크
    Dim chList As List(Of IchModel)
    Sub New(ymd As String, charts() As String)
        SetIchListByCharts(ymd, charts)
    End Sub
    Private Sub SetIchListByCharts(ymd As String, charts() As String)
        ' A null array becomes empty and null entries empty strings; each chart is escaped because
        ' it is spliced into the SQL IN list.
        Dim safeCharts = If(charts, New String() {}).Select(Function(c) MySqlHelper.EscapeString(If(c, ""))).ToArray()
        chList =
            ItData.GetIbwonList(ymd, "ch_chart, ch_yuhyung, ch_etc4", $"AND it_chart IN ('{Join(safeCharts, "','")}')") _
                .Select(Function(s) s.Item2).ToList()
    End Sub
    Public Sub SetCell(cell As Cell, chart As String, yuhyung As String)
        ' A match needs both chart and yuhyung; with no match, Nothing is passed as etc4.
        Dim vals = ComPublic.frmJdIb.IchEtc4ToArray(chList.Find(Function(x) x.chart = chart AndAlso x.yuhyung = yuhyung)?.etc4)
        cell.Value = vals(0)
        cell.BackColor = vals(1)
    End Sub
End Class
