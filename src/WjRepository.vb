' Reads wj data by chart number. The wj_jumin column passes through the SQL expression Decryptsql
' builds and, in GetSelectedJumin, through DecryptValue afterward.
Imports cspModCommon
Imports cspModels.Cs2002

Public Class WjRepository
    Public Shared Function GetSelectedSuname(chart As String)
        Dim sql As String = $" SELECT wj_suname FROM wj
    WHERE wj_chart = @Chart 
    "
        Return DpQueryFirst(Of String)(myCon, sql, New With {.chart = chart}, "cs2002")
    End Function

    Public Shared Function GetSelectedJumin(chart As String)
        Dim sql As String = $" Select {Decryptsql("wj_jumin", "wjjumin")} FROM wj 
    WHERE wj_chart = @Chart "
        Dim jumin As String = DpQueryFirst(Of String)(myCon, sql, New With {.chart = chart}, "cs2002")
        ' The fetched text is passed to DecryptValue as both arguments, and its result is
        ' returned.
        Return DecryptValue(jumin, jumin)
    End Function

    Public Shared Function FindByChart(Chart As String) As Wj
        ' Only the listed columns are read, so other Wj members are not filled from the row.
        Dim sql As String = $" 
SELECT 
wj_bunji, wj_tel, wj_hptel, wj_chamgo, {Decryptsql("wj_jumin", "wj_jumin")},
wj_juso, wj_enctype, wj_birthday, wj_rtf 
FROM wj 
WHERE wj_chart = @Chart "

        Return DpQueryFirst(Of Wj)(myCon, sql, New With {.chart = Chart}, "cs2002")
    End Function

End Class
