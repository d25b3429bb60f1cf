Namespace Op.Sub.Controller
    ''' <summary>
    ''' The operation record screen (FrmOpSub) as OpSubController sees it: the operation, its record
    ''' for the chosen operation name, and the signed-in user.
    ''' </summary>
    Public Interface IOpSub
        Property Op As cspModCommon.OperationModel
        Property Os As cspModCommon.OperationSubModel
        Property mUsrR As cspVarSetup.clsVarSetup.userRecord
        Sub SetOpName(opName As String)
    End Interface
End Namespace
