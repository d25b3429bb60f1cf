Imports cspModCommon.modCommon

''' <summary>서식리스트: the record-form list for the patient open on the reading desk (btnForm opens it with no patient).</summary>
Partial Public Class FrmEMRBangPan

    Private Sub btnFormList_Click(sender As Object, e As EventArgs) Handles btnFormList.Click
        Dim p = CurrentPatient
        Dim nEmr = DllReflection("cspEMRNewViewer.dll", "clsEMRNewViewer")
        Try
            nEmr.EMRFormList(WSREC, WKSREC, myCon, bpUsrR, Trim(p.Chart & ""), Trim(p.Ymd & ""), Trim(p.Suname & ""), Trim(p.Sex & ""), Trim(p.Nai & ""), Trim(p.bsCode & ""), , BasePath)
        Catch ex As Exception
            ErrLog2(ex.Message)
        End Try
        nEmr = Nothing
    End Sub

End Class
