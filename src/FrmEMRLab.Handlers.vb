
''' <summary>The record-form buttons of the lab screen (as in the nutrition screen): the form list for the
''' opened patient, and the scanned-record viewer.</summary>
Partial Public Class FrmEMRLab

    Private Sub btnFormList_Click(sender As Object, e As EventArgs) Handles btnFormList.Click
        Dim ymd As String = If(Trim(gKey.Chart) = "", "", Format(dtpTDBDate.Value, "yyyyMMdd"))
        Try
            Dim viewer = DllReflection("cspEMRNewViewer.dll", "clsEMRNewViewer")
            viewer.EMRFormList(WSREC, WKSREC, myCon, LUsrR, Trim(gKey.Chart), ymd, Trim(gKey.Suname), Trim(gKey.Sex), Trim(gKey.Nai), Replace(Trim(gKey.Byungsil), "/", ""), , BasePath)
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try
    End Sub

    Private Sub btnFormScan_Click(sender As Object, e As EventArgs) Handles btnFormScan.Click
        Try
            Dim manager = DllReflection("cspEMRManagement.dll", "clsEMRManagement")
            manager.EMRViewer(Me, LUsrR, Trim(gKey.Chart), If(Trim(gKey.Chart) = "", "", Format(dtpTDBDate.Value, "yyyyMMdd")))
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try
    End Sub

End Class
