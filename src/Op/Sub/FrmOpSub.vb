' Edits the sub-record of one operation. The constructor registers the form with the controller,
' fills the operation list, selects the given name and loads the matching record into the patient
' panel, the operation panel and the text boxes. Save combines the operation panel's data, the
' text boxes and the stored keys, then hands the result to the controller. Delete removes the
' loaded record and clears the form. Print saves first and prints only after a successful save.
' SetOpName must have loaded Os before Save, Delete or Print read it.
Namespace Op.Sub
Public Class FrmOpSub
    Implements Controller.IOpSub

#Region "Globals"
    Private Property Op As cspModCommon.OperationModel Implements Controller.IOpSub.Op
    Private Property Os As cspModCommon.OperationSubModel Implements Controller.IOpSub.Os
    Private Property mUsrR As cspVarSetup.clsVarSetup.userRecord Implements Controller.IOpSub.mUsrR
#End Region
    Public Sub New(op As cspModCommon.OperationModel, susulMyung As String)
        InitializeComponent()
        Me.Op = op
        Controller.OpSubController.Ins.SetLisener(Me)
        OpList.SetData()
        OpList.SelectOpName(susulMyung)
        SetOpName(susulMyung)
    End Sub
    Public Sub SetOpName(opName As String) Implements Controller.IOpSub.SetOpName
        ' The name passes through SqlStr before it goes into the filter, but Op.auto is inserted
        ' as it is, so Op must be set first, as the constructor does.
        Me.Os = cspModCommon.OperationSubData.GetModel("*", $"AND os_opauto = {Op.auto} AND os_opname = '{cspModCommon.modCommon.SqlStr(opName, 0)}'")
        PatientInfo.SetData()
        OpInfo.SetData()
        SetTexts()
    End Sub
    Private Sub SetTexts()
        txtPreDiagnosis.Text = Os.preDiagnosis
        txtPostDiagnosis.Text = Os.postDiagnosis
        txtOpFinding.Text = Os.opFinding
        txtProcedure.Text = Os.procedure
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Save() Then
            OpList.ReLoad()
            cspModCommon.modCommon.Msg("저장되었습니다. !!", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

    Private Function Save() As Boolean
        Dim subModel = OpInfo.GetData()
        ' The loaded record's auto and Op's auto tie the saved model to the current records, while
        ' opname comes from the list's current selection rather than from Os.
        subModel.auto = Me.Os.auto
        subModel.opauto = Me.Op.auto
        subModel.opname = OpList.GetOpName()
        ' The ?. operator keeps a Nothing text as Nothing instead of throwing.
        subModel.preDiagnosis = txtPreDiagnosis.Text?.Trim()
        subModel.postDiagnosis = txtPostDiagnosis.Text?.Trim()
        subModel.opFinding = txtOpFinding.Text?.Trim()
        subModel.procedure = txtProcedure.Text?.Trim()
        Return Controller.OpSubController.Ins.Save(subModel)
    End Function

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim r = cspModCommon.modCommon.Msg($"`{OpList.GetOpName()}` 수술정보를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "")
        If r = DialogResult.No Then Return

        If Controller.OpSubController.Ins.Delete(Os, mUsrR.ID) Then
            Clear()
        End If
    End Sub
    Private Sub Clear()
        txtPreDiagnosis.Text = Nothing
        txtPostDiagnosis.Text = Nothing
        txtOpFinding.Text = Nothing
        txtProcedure.Text = Nothing
        PatientInfo.Clear()
        OpInfo.Clear()
        OpList.ReLoad()
    End Sub
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim r = cspModCommon.modCommon.Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, 2, "")
        If r = DialogResult.No Then Return

        ' When Save returns False, the method returns before the list is reloaded or anything is
        ' printed.
        If Not Save() Then Return

        OpList.ReLoad()
        Dim sprController As New cspChPrint.SPrint.Controller.SprPrintController(cspChPrint.SPrint.Controller.eSprPrint.수술기록)
        sprController.AddValues.수술기록OPRecord(Op, Os)
        sprController.PrintAll()
    End Sub

End Class
End Namespace
