' Looks up md rows by chart and date, either by all visit keys or by a Jy record's auto number.
' Rows whose md_dc is '1' are always excluded.
Imports cspModCommon
Imports cspModels.Cs2002
Imports cspModels.Jinryo

Public Class MdRepository
    Public Shared Function Find(ymd As String, chart As String, saup As String, yuhyung As String, jinchal As String) As List(Of Md)
        Dim sql = $"   
    SELECT * 
    FROM md
    WHERE md_chart = @Chart 
    AND md_saup = @Saup 
    AND md_ymd = @Ymd 
    AND md_yuhyung = @Yuhyung 
    AND md_jinchal = @Jinchal 
    AND md_dc <> '1' 
"
        Return DpQuery(Of Md)(myCon, sql, New With {.ymd = ymd, .chart = chart, .saup = saup, .yuhyung = yuhyung, .jinchal = jinchal}, "cs2002").ToList
    End Function

    Public Shared Function FindbyJyAuto(jy As Jy) As Md
        Dim sql = $"   
    SELECT * 
    FROM md
    WHERE md_chart = @Chart
    AND md_ymd = @Ymd
    AND md_jyauto  = @JyAuto 
    AND md_dc <> '1' 
"
        ' Takes chart, date and auto number from the given Jy and returns the first matching row.
        Return DpQueryFirst(Of Md)(myCon, sql, New With {.chart = jy.Chart, .Ymd = jy.Ymd, .jyAuto = jy.Auto}, "cs2002")
    End Function

End Class
