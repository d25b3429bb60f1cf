' Queries the jy tables, each named jy followed by the first six characters of a Ymd value.
' ActedData and PrintedData only test whether a matching visit row exists, in the database named
' by WSREC.JinryoDir plus the visit's Saup. GetJyData and FindByAuto return rows from a table and
' database the caller names.
Imports cspModCommon
Imports cspModels.Jinryo

Public Class JyRepository
    Public Shared Function ActedData(gdR As cspModComRecord.modComRecord.gdRecord) As Boolean
        Dim jyTBL As String = $"jy{Left(gdR.Ymd, 6)}"

        Dim sql = $"
SELECT 1 FROM {jyTBL}
WHERE jy_saup = @Saup
AND jy_chart = @Chart
AND jy_ymd = @Ymd
AND jy_weibgu = @Weibgu 
AND jy_bs = '1' "

        ' jyAutoGroupText is pasted into the IN list as is, so it must already be comma-separated
        ' auto values. Empty text leaves the check covering all of the visit's rows.
        If gdR.jyAutoGroupText <> "" Then
            sql &= $"
AND jy_auto IN ({gdR.jyAutoGroupText}) "
        End If

        ' True when at least one of the visit's rows has jy_bs '1'.
        Dim jyData = DpQueryFirst(Of Boolean)(myCon, sql,
            New With {gdR.Saup, gdR.Chart, gdR.Ymd, gdR.Weibgu}, WSREC.JinryoDir & gdR.Saup)

        Return jyData
    End Function

    Public Shared Function PrintedData(gdR As cspModComRecord.modComRecord.gdRecord, printed As Boolean) As Boolean
        Dim jyTBL As String = $"jy{Left(gdR.Ymd, 6)}"

        ' When printed is True the rows must have jy_etc12 = '1'; when False, any other value
        ' matches, including empty.
        Dim sql = $"
    SELECT 1 FROM {jyTBL}
    WHERE jy_saup = @Saup 
    AND jy_chart = @Chart 
    AND jy_ymd = @Ymd 
    AND jy_weibgu = @Weibgu 
    AND jy_etc12 {If(printed, "= '1' ", "<> '1' ")} "

        If gdR.jyAutoGroupText <> "" Then
            sql &= $"
    AND jy_auto IN ({gdR.jyAutoGroupText}) "
        End If

        Dim jyData = DpQueryFirst(Of Boolean)(myCon, sql,
            New With {gdR.Saup, gdR.Chart, gdR.Ymd, gdR.Weibgu}, WSREC.JinryoDir & gdR.Saup)

        Return jyData
    End Function

    Public Shared Function GetJyData(jyTbl As String, ymd As String, dbName As String, chart As String, jinchal As String, yuhyung As String, weibgu As String, jGubun As String) As List(Of Jy)
        Dim sql = $"
            SELECT * FROM {jyTbl}
            WHERE jy_chart = @Chart
            AND jy_ymd = @Ymd
            AND jy_jinchal = @Jinchal
            AND jy_yuhyung = @Yuhyung
            AND jy_weibgu = @Weibgu
            AND jy_dc <> '1' 
            AND jy_jgubun = @JGubun 
            ORDER BY jy_dup 
"
        ' Rows with jy_dc '1' are left out, and the rest come back ordered by jy_dup.
        Return DpQuery(Of Jy)(myCon, sql, New With {chart, .Ymd = ymd, jinchal, .Yuhyung = yuhyung, .Weibgu = weibgu, jGubun}, dbName).ToList()

    End Function

    Public Shared Function FindByAuto(auto As Long, jyTbl As String, dbName As String) As Jy
        Dim sql = $"
            SELECT * FROM {jyTbl}
            WHERE jy_auto = @auto
"
        ' Matches on jy_auto alone, with no jy_dc check, so a row flagged '1' is still returned.
        Return DpQueryFirst(Of Jy)(myCon, sql, New With {.Auto = auto}, dbName)

    End Function

End Class
