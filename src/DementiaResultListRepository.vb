' Returns the MMSE value of the latest result for a chart whose date range covers ymd, trimmed, or
' an empty string when no result matches.
Imports ConvenientLib.Utils
Imports ConvenientLib.Utils.DbUtil
Imports ConvenientLib.Utils.SqlUtil
Imports cspModels.Cs2002
Imports cspModels.Cs2002.Helper
Imports cspControls
Imports cspModCommon
Public Class DementiaResultListRepository
    Public Shared Function GetMmse(chart as String, ymd As String) As String
        Dim sSql= $"
SELECT drl_mmse FROM dementiaresultlist
WHERE drl_chart = '{SqlString(chart)}'
AND drl_symd <= '{SqlString(ymd)}'
AND drl_eymd >= '{SqlString(ymd)}'
AND drl_dc <> '1' 
AND drl_mmse <> ''
ORDER BY drl_symd DESC "
        ' Rows are sorted by drl_symd descending, so the first row is the latest matching range.
        ' Blank values are excluded in the SQL, so a newer blank entry never hides an older value.
        Using dt = My_SELECT(myCon, sSql, WSREC.DBDir)
            Dim mmse = ""
            If dt.Rows.Count > 0 Then
                mmse = Trim(dt.Rows(0)("drl_mmse") & "")
            End If
            Return mmse
        End Using
    End Function
End Class
