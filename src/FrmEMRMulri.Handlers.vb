
''' <summary>The MMSE button of the PT room opens the common MMSE-K form for the opened patient, as the lab screen does.</summary>
Partial Public Class FrmEMRMulri

    Private Sub btnMMSE_Click(sender As Object, e As EventArgs) Handles btnMMSE.Click
        If String.IsNullOrEmpty(CurrentRecord.Chart) Then
            modCommon.Msg("환자를 먼저 선택하세요.!!")
            Exit Sub
        End If
        cspModCommon.FormManager.Show공통서식(New cspModCommon.Show공통서식Dto() With {
                                    .MUsrR = mUsrR,
                                    .Chart = CurrentRecord.Chart,
                                    .Jinchal = CurrentRecord.Jinchal,
                                    .EmrSignAuto = EMRSignAuto,
                                    .Gubun = "MMSE-K",
                                    .Weibgu = If(CurrentRecord.Weibgu = "1", "1", "2"),
                                    .Ymd = Format(dtpTDBDate.Value, "yyyyMMdd"),
                                    .Owner = Me
                                    })
    End Sub

    ''' <summary>The room name in the window title (the same name the login log and the rights use).</summary>
    Private Shared Function GetMuliTitle(usr As cspVarSetup.clsVarSetup.userRecord) As String
        Return "물리치료실"
    End Function

End Class
