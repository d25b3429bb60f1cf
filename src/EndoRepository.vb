''' <summary>
''' The endoscopy list (the endo table): receptions of a day, waiting ("0") or done ("1"), and the
''' endoscopy reservations (yk rows of kind "3") of a date range.
''' </summary>
Public Class EndoRepository

    Private Const EndoColumns As String =
        "endo_auto AS Auto, endo_ykauto AS Ykauto, endo_chart AS Chart, endo_yuhyung AS Yuhyung, endo_suname AS Suname, " &
        "endo_weibgu AS Weibgu, endo_jinchal AS Jinchal, endo_ykymd AS Ykymd, endo_yktime AS Yktime, endo_dymd AS Dymd, " &
        "endo_dtime AS Dtime, endo_sayu AS Sayu, endo_check AS `Check`, endo_username AS Username, IFNULL(yk_ykname, '') AS Ykname "

    Private Shared Function Query(sql As String, param As Object) As List(Of EndoModel)
        Return cspModCommon.modCommon.DpQuery(Of EndoModel)(cspModCommon.modCommon.myCon, sql, param, cspModCommon.modCommon.WSREC.DBDir).ToList()
    End Function

    Private Shared Sub Execute(sql As String, param As Object)
        cspModCommon.modCommon.DpExecute(cspModCommon.modCommon.myCon, sql, param, cspModCommon.modCommon.WSREC.DBDir)
    End Sub

    ''' <summary>Patients received on ymd and still waiting, by reservation time.</summary>
    Public Shared Function GetWaitPatients(ymd As String) As List(Of EndoModel)
        Return Query("SELECT " & EndoColumns & "FROM endo LEFT JOIN yk ON yk_auto = endo_ykauto " &
                     "WHERE endo_dymd = @ymd AND endo_check = '0' ORDER BY endo_yktime, endo_auto", New With {.ymd = If(ymd, "")})
    End Function

    ''' <summary>Patients received on ymd whose endoscopy is done.</summary>
    Public Shared Function GetCompletedPatients(ymd As String) As List(Of EndoModel)
        Return Query("SELECT " & EndoColumns & "FROM endo LEFT JOIN yk ON yk_auto = endo_ykauto " &
                     "WHERE endo_dymd = @ymd AND endo_check <> '0' ORDER BY endo_yktime, endo_auto", New With {.ymd = If(ymd, "")})
    End Function

    ''' <summary>Endoscopy reservations (yk kind "3", not cancelled) from stYmd to edYmd.</summary>
    Public Shared Function SelectReservationsByDate(stYmd As String, edYmd As String) As List(Of EndoModel)
        Return Query("SELECT yk_auto AS Ykauto, yk_chart AS Chart, yk_yuhyung AS Yuhyung, yk_suname AS Suname, yk_jinchal AS Jinchal, " &
                     "yk_ykymd AS Ykymd, yk_yktime AS Yktime, yk_ykname AS Ykname, yk_dymd AS Dymd, yk_dtime AS Dtime, yk_sayu AS Sayu, " &
                     "'0' AS `Check`, yk_username AS Username FROM yk " &
                     "WHERE yk_gubun = '3' AND yk_dc <> '1' AND yk_ykymd >= @st AND yk_ykymd <= @ed ORDER BY yk_ykymd, yk_yktime",
                     New With {.st = If(stYmd, ""), .ed = If(edYmd, "")})
    End Function

    ''' <summary>Removes the waiting reception of chart booked on ykymd with doctor jinchal.</summary>
    Public Shared Sub DeleteReservation(chart As String, ykymd As String, jinchal As String)
        Execute("DELETE FROM endo WHERE endo_chart = @chart AND endo_ykymd = @ykymd AND endo_jinchal = @jinchal AND endo_check = '0'",
                New With {.chart = If(chart, ""), .ykymd = If(ykymd, ""), .jinchal = If(jinchal, "")})
    End Sub

    ''' <summary>Removes the waiting reception of chart made on ymd.</summary>
    Public Shared Sub DeleteReceipt(chart As String, ymd As String)
        Execute("DELETE FROM endo WHERE endo_chart = @chart AND endo_dymd = @ymd AND endo_check = '0'",
                New With {.chart = If(chart, ""), .ymd = If(ymd, "")})
    End Sub

    ''' <summary>Marks the reception of chart with this type made on dymd as done.</summary>
    Public Shared Sub UpdateComplate(chart As String, yuhyung As String, dymd As String)
        Execute("UPDATE endo SET endo_check = '1' WHERE endo_chart = @chart AND endo_yuhyung = @yuhyung AND endo_dymd = @dymd",
                New With {.chart = If(chart, ""), .yuhyung = If(yuhyung, ""), .dymd = If(dymd, "")})
    End Sub

    ''' <summary>Once the treatment reception is made for it, the endoscopy counts as done.</summary>
    Public Shared Sub JinlyoReceiptUpdate(chart As String, yuhyung As String, dymd As String)
        UpdateComplate(chart, yuhyung, dymd)
    End Sub

    ''' <summary>The reservation time of the reception of chart with this type made on dymd, or "".</summary>
    Public Shared Function GetYkTime(chart As String, yuhyung As String, dymd As String) As String
        Dim t = cspModCommon.modCommon.DpQueryFirst(Of String)(cspModCommon.modCommon.myCon,
            "SELECT endo_yktime FROM endo WHERE endo_chart = @chart AND endo_yuhyung = @yuhyung AND endo_dymd = @dymd ORDER BY endo_auto DESC LIMIT 1",
            New With {.chart = If(chart, ""), .yuhyung = If(yuhyung, ""), .dymd = If(dymd, "")}, cspModCommon.modCommon.WSREC.DBDir)
        Return If(t, "")
    End Function

    ''' <summary>Adds a reception.</summary>
    Public Shared Sub Save(m As EndoModel)
        Execute("INSERT INTO endo (endo_ykauto, endo_chart, endo_yuhyung, endo_suname, endo_weibgu, endo_jinchal, endo_ykymd, endo_yktime, " &
                "endo_dymd, endo_dtime, endo_sayu, endo_check, endo_username) VALUES (@Ykauto, @Chart, @Yuhyung, @Suname, @Weibgu, @Jinchal, " &
                "@Ykymd, @Yktime, @Dymd, @Dtime, @Sayu, @Check, @Username)",
                New With {.Ykauto = m.Ykauto, .Chart = If(m.Chart, ""), .Yuhyung = If(m.Yuhyung, ""), .Suname = If(m.Suname, ""),
                          .Weibgu = If(m.Weibgu, ""), .Jinchal = If(m.Jinchal, ""), .Ykymd = If(m.Ykymd, ""), .Yktime = If(m.Yktime, ""),
                          .Dymd = If(m.Dymd, ""), .Dtime = If(m.Dtime, ""), .Sayu = If(m.Sayu, ""), .Check = If(m.Check, "0"),
                          .Username = If(m.Username, "")})
    End Sub
End Class
