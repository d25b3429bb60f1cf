Namespace Op.Controller
    ''' <summary>
    ''' An operation screen (frmSusul, frmSusulYeyak) as OpController sees it: the signed-in user and
    ''' the key of the operation shown.
    ''' </summary>
    Public Interface IOp
        Property mUsrR As cspVarSetup.clsVarSetup.userRecord
        ReadOnly Property OpAuto As Long
    End Interface
End Namespace
