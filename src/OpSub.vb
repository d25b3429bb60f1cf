Imports cspModCommon
Imports cspVarSetup
Public Class OpSub
    Private op As OperationModel
    Private usrR As clsVarSetup.userRecord

    Sub New(usrR As clsVarSetup.userRecord, opAuto As Long)
        ' With opAuto 0, op and usrR stay unset, and FormLoad checks op first.
        If opAuto = 0 Then Exit Sub

        Me.usrR = usrR

        op = OperationData.GetModel("*", $"AND op_auto = {opAuto}")
    End Sub

    Sub FormLoad(susulMyung As String)
        If op Is Nothing OrElse op.auto = 0 Then
            ModCommon.Msg("수술정보가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim frm As Form = Application.OpenForms("FrmOpSub")
        Dim opform As miteNo.Op.[Sub].FrmOpSub = Application.OpenForms("FrmOpSub")

        ' Only one FrmOpSub stays open. One open on another operation is closed and built anew for
        ' this one; on the same operation a later call renames and focuses it under this user.
        If opform IsNot Nothing AndAlso CType(opform, miteNo.Op.[Sub].Controller.IOpSub).Op.auto <> op.auto Then
            opform.Close()
            opform = Nothing
        End If
        If opform Is Nothing Then
            opform = New miteNo.Op.[Sub].FrmOpSub(op, susulMyung)
            miteNo.Op.[Sub].Controller.OpSubController.Ins.mUsrR = usrR
            opform.Show()
        Else
            miteNo.Op.[Sub].Controller.OpSubController.Ins.mUsrR = usrR
            opform.SetOpName(susulMyung)
            opform.Activate()
        End If
    End Sub
End Class
