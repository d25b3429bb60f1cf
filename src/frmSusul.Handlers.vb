
''' <summary>The EMR viewer button and the form short-cut buttons (Make_ShortCutButton) of the operating room.</summary>
Partial Public Class frmSusul

    Private Sub btnEMRViewer_Click(sender As Object, e As EventArgs) Handles btnEMRViewer.Click
        If Trim(InjukData.Chart) = "" Then
            Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        cls열람.EMRViewerLoad(mUsrR, InjukData.Chart, Nothing, False, Nothing, Format(dtiYmd.Value, "yyyyMMdd"), Nothing, InjukData.Weibgu)
    End Sub

    ''' <summary>A short-cut button (Tag "code|name") opens that record form for the patient of the day.</summary>
    Private Sub btnEMRForm_Click(sender As Object, e As EventArgs)
        If Trim(InjukData.Chart) = "" Then
            Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim parts = Split(CStr(CType(sender, Control).Tag & ""), "|")
        Dim formCode = parts(0)
        Dim formName = If(parts.Length > 1, parts(1), "")
        Try
            Dim viewer = DllReflection("cspEMRNewViewer.dll", "clsEMRNewViewer")
            viewer.EMRFormSave(WSREC, WKSREC, myCon, InjukData.Saup, InjukData.Weibgu, InjukData.Chart, InjukData.Yuhyung, InjukData.Jinchal,
                               Format(dtiYmd.Value, "yyyyMMdd"), InjukData.Suname, InjukData.Sex, InjukData.Age, "", InjukData.bsCode, InjukData.Ibymd,
                               mUsrR, formCode, formName, EMRSIGNAUTO, BasePath)
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try
    End Sub

End Class
