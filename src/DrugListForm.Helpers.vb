Partial Public Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>What txtChartNum_Set_ChartLoaded has decided so far: the in/outpatient value it loads with.</summary>
    Private Class ChartLoadContext
        Public Property WeibguValue As String

        ''' <summary>True for the day's visit record of the chosen in/outpatient value.</summary>
        Public Function MatchesWeibgu(gd As cspModCommon.GdModel) As Boolean
            Return gd IsNot Nothing AndAlso Trim(gd.weibgu & "") = Trim(WeibguValue & "")
        End Function
    End Class

    ''' <summary>
    ''' Marks the dispensed orders jyAutos (comma-separated keys) of the visit of record with gschk
    ''' in the order table of its month; with setup 204 on, inpatient copies (ji) as well.
    ''' </summary>
    Private Sub ExecuteJinryoUpdate(gschk As String, record As chYakgukRecord, jyAutos As String)
        Dim keys = AutoKeys(jyAutos)
        If keys.Length = 0 Then Return
        Dim month As String = Mid(record.Date, 1, 6)
        Dim param = New With {.gschk = gschk, .autos = keys, .saup = record.Saup, .weibgu = record.WriteGroup, .chart = record.Chart,
                              .yuhyung = record.InsuranceType, .jinchal = record.Jinchal, .ymd = record.Date}
        Dim db As String = cspModCommon.modCommon.WSREC.JinryoDir & record.Saup
        Dim where As String = " AND jy_saup = @saup AND jy_weibgu = @weibgu AND jy_chart = @chart AND jy_yuhyung = @yuhyung " &
                              "AND jy_jinchal = @jinchal AND jy_ymd = @ymd AND jy_dc <> '1'"
        cspModCommon.modCommon.DpExecute(cspModCommon.modCommon.myCon, "UPDATE jy" & month & " SET jy_gschk = @gschk WHERE jy_auto IN @autos" & where, param, db)
        If UCase(cspModCommon.modCommon.WSREC.Setup204) = "Y" AndAlso Trim(record.WriteGroup) = "1" Then
            cspModCommon.modCommon.DpExecute(cspModCommon.modCommon.myCon, "UPDATE ji" & month & " SET jy_gschk = @gschk WHERE jy_oauto IN @autos" & where, param, db)
        End If
    End Sub

    ''' <summary>Marks the chart orders chAutos (comma-separated keys) of the visit of record dispensed (chchk "1") or not.</summary>
    Private Sub ExecuteChUpdate(chchk As String, record As chYakgukRecord, chAutos As String)
        Dim keys = AutoKeys(chAutos)
        If keys.Length = 0 Then Return
        Dim sql As String = "UPDATE ch" & Mid(record.Date, 1, 6) & " SET " & If(chchk = "1", "ch_joje = '1', ", "") &
            "ch_chk = @chk, ch_etc2 = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), ch_opuser = @user " &
            "WHERE ch_saup = @saup AND ch_weibgu = @weibgu AND ch_chart = @chart AND ch_yuhyung = @yuhyung AND ch_jinchal = @jinchal " &
            "AND ch_gubun = '01' AND ch_ymd = @ymd AND ch_auto IN @autos"
        cspModCommon.modCommon.DpExecute(cspModCommon.modCommon.myCon, sql,
            New With {.chk = chchk, .user = If(modEMRGallevel.yUsrR.ID, ""), .saup = record.Saup, .weibgu = record.WriteGroup, .chart = record.Chart,
                      .yuhyung = record.InsuranceType, .jinchal = record.Jinchal, .ymd = record.Date, .autos = keys},
            cspModCommon.modCommon.WSREC.DBDir)
    End Sub

    Private Shared Function AutoKeys(list As String) As Long()
        Return (From k In Split(If(list, ""), ",") Where IsNumeric(Trim(k)) Select CLng(Trim(k))).ToArray()
    End Function
End Class
