''' <summary>
''' Visits (the gd tables: gd03 the lab, gdNN the other rooms) as VisitRecord lists for the lab
''' result screens.
''' </summary>
Public Class GdRepository

    Private Shared Function Query(sql As String, param As Object) As List(Of cspModels.Cs2002.VisitRecord)
        Return cspModCommon.modCommon.DpQuery(Of cspModels.Cs2002.VisitRecord)(cspModCommon.modCommon.myCon, sql, param,
            cspModCommon.modCommon.WSREC.DBDir).ToList()
    End Function

    ''' <summary>Lab visits (gd03) of chart from symd to eymd, oldest first.</summary>
    Public Shared Function GetGumsasil(chart As String, symd As String, eymd As String) As List(Of cspModels.Cs2002.VisitRecord)
        Return Query("SELECT * FROM gd03 WHERE gd_chart = @chart AND gd_ymd >= @symd AND gd_ymd <= @eymd AND gd_dc <> '1' " &
                     "ORDER BY gd_ymd, gd_weibgu, gd_auto",
                     New With {.chart = If(chart, ""), .symd = If(symd, ""), .eymd = If(eymd, "")})
    End Function

    ''' <summary>
    ''' Visits of chart in the table of gubun (gd + gubun), newest first: from symd to eymd when
    ''' term, else all of them when allHistory, else those of ymd. The business saup applies unless
    ''' the visits are of the oriental medicine side (hanbang).
    ''' </summary>
    Public Shared Function GetGdDetails(chart As String, gubun As String, saup As String, hanbang As Boolean,
                                        symd As String, eymd As String, term As Boolean, ymd As String, allHistory As Boolean) As List(Of cspModels.Cs2002.VisitRecord)
        Dim table As String = "gd" & System.Text.RegularExpressions.Regex.Replace(If(gubun, ""), "[^0-9A-Za-z]", "")
        Dim sql As String = "SELECT * FROM " & table & " WHERE gd_chart = @chart AND gd_gubun = @gubun AND gd_dc <> '1' "
        If Not hanbang Then sql &= " AND gd_saup = @saup "
        If term Then
            sql &= " AND gd_ymd >= @symd AND gd_ymd <= @eymd "
        ElseIf Not allHistory Then
            sql &= " AND gd_ymd = @ymd "
        End If
        sql &= " ORDER BY gd_ymd DESC, gd_weibgu ASC, gd_gubun ASC, gd_auto ASC"
        Return Query(sql, New With {.chart = If(chart, ""), .gubun = If(gubun, ""), .saup = If(saup, ""),
                                    .symd = If(symd, ""), .eymd = If(eymd, ""), .ymd = If(ymd, "")})
    End Function

    ''' <summary>
    ''' Lab visits (gd03) from symd to eymd: weibgu "0" all, "1" inpatients, "2" outpatients; jinchal
    ''' "00" every room; station "0" every ward, else the ward whose number starts the bed code.
    ''' The process state (nProcess) applies to the orders, which the screens read per visit.
    ''' </summary>
    Private Shared Function LabVisits(symd As String, eymd As String, weibgu As String, jinchal As String, station As String) As List(Of cspModels.Cs2002.VisitRecord)
        Dim sql As String = "SELECT * FROM gd03 WHERE gd_ymd >= @symd AND gd_ymd <= @eymd AND gd_dc <> '1' "
        If Trim(weibgu) <> "" AndAlso Trim(weibgu) <> "0" Then sql &= " AND gd_weibgu = @weibgu "
        If Trim(jinchal) <> "" AndAlso Trim(jinchal) <> "00" Then sql &= " AND gd_jinchal = @jinchal "
        If Trim(station) <> "" AndAlso Trim(station) <> "0" Then sql &= " AND LEFT(gd_bscode, 1) = @station "
        sql &= " ORDER BY gd_ymd, gd_weibgu, gd_jinchal, gd_suname, gd_auto"
        Return Query(sql, New With {.symd = If(symd, ""), .eymd = If(eymd, ""), .weibgu = Trim(weibgu & ""),
                                    .jinchal = Trim(jinchal & ""), .station = Trim(station & "")})
    End Function

    ''' <summary>Lab visits for the result list; see LabVisits.</summary>
    Public Shared Function GetLabResultData(symd As String, eymd As String, weibgu As String, jinchal As String, station As String, nProcess As String) As List(Of cspModels.Cs2002.VisitRecord)
        Return LabVisits(symd, eymd, weibgu, jinchal, station)
    End Function

    ''' <summary>Lab visits for the receipt time list; see LabVisits.</summary>
    Public Shared Function GetLabReceoptData(symd As String, eymd As String, weibgu As String, jinchal As String, station As String, nProcess As String) As List(Of cspModels.Cs2002.VisitRecord)
        Return LabVisits(symd, eymd, weibgu, jinchal, station)
    End Function
End Class
