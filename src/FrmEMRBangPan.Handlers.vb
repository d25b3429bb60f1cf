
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

    ''' <summary>A form button of the 서식 group (Tag "index,F" + form code) opens that record form for the open patient.</summary>
    Private Sub btnObj_Click(sender As Object, e As EventArgs)
        Dim btn = TryCast(sender, DevComponents.DotNetBar.ButtonItem)
        If btn Is Nothing Then Exit Sub
        Dim p = CurrentPatient
        If Trim(p.Chart & "") = "" Then
            Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim parts = Split(CStr(btn.Tag & ""), ",")
        If parts.Length < 2 Then Exit Sub
        Dim formCode = Mid(parts(1), 2)
        Try
            Dim viewer = DllReflection("cspEMRNewViewer.dll", "clsEMRNewViewer")
            viewer.EMRFormSave(WSREC, WKSREC, myCon, p.Saup, p.Weibgu, p.Chart, p.Yuhyung, p.Jinchal, p.Ymd, p.Suname, p.Sex, p.Nai, "", p.bsCode, "",
                               bpUsrR, formCode, btn.Text, , BasePath)
        Catch ex As Exception
            ErrLog2(ex.Message)
        End Try
    End Sub

End Class
