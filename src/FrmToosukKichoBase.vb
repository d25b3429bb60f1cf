''' <summary>
''' The dialysis base data dialog ("투석 기초 등록") as the older host entry opens it, with the user
''' only: the same dialog as FrmTooSeokBase, with no kind given.
''' </summary>
Public Class FrmToosukKichoBase
    Inherits FrmTooSeokBase

    Public Sub New(mUser As cspVarSetup.clsVarSetup.userRecord)
        MyBase.New("", mUser)
        Me.Name = "FrmToosukKichoBase"
    End Sub
End Class
