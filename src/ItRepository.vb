' Answers two questions about a patient's admission rows in the it table for a given day.
Imports cspModels.Cs2002
Imports cspModCommon
Imports MySql.Data.MySqlClient

Public Class ItRepository

    Public Shared Function GetIbTeState(chart As String, ymd As String) As (입원 As Boolean, 퇴원 As Boolean)
        Dim sql = "
SELECT it_ibymd, it_teymd FROM it 
WHERE it_chart = @Chart
AND it_ibymd <= @Ymd
AND it_dc <> '1' 
ORDER BY it_ibymd DESC
LIMIT 1"
        Dim itData = DpQueryFirst(Of It)(myCon, sql, New With {chart, ymd}, "cs2002")

        ' Returning Nothing from a tuple function yields (False, False), which happens when no
        ' admission starts on or before ymd.
        If itData Is Nothing Then Return Nothing

        ' Each flag is true only when ymd exactly equals the latest admission's start day or
        ' discharge day.
        Dim ib = (ymd = itData.Ibymd)
        Dim te = (ymd = itData.Teymd)

        Return (ib, te)
    End Function

    Public Shared Function GetPatientVisitType(chart As String, ymd As String)
        Dim sql = " SELECT 1 FROM it 
    WHERE it_chart = @chart
    AND it_ibymd <= @ymd 
    AND (it_teymd = '' OR it_teymd >= @ymd) 
    "
        Dim isIO = DpQueryFirst(Of Boolean)(myCon, sql, New With {chart, ymd}, "cs2002")

        ' An admission covering ymd, treated as open-ended when it_teymd is empty, gives "1";
        ' otherwise the result is "2".
        If Not isIO Then
            Return "2"
        Else
            Return "1"
        End If

    End Function

End Class
