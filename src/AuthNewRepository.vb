''' <summary>A right a user may hold on a screen.</summary>
Public Enum AuthType As Integer
    Read = 0
    Insert = 1
    Update = 2
    Delete = 3
    Print = 4
    PrintExcel = 5
End Enum

''' <summary>
''' The rights of one user on one screen (the program name the rights are kept under, e.g.
''' "물리치료실"), read from the user's rights each time they are asked.
''' </summary>
Public Class AuthNewRepository
    Private _user As cspVarSetup.clsVarSetup.userRecord
    Private ReadOnly _program As String

    Public Sub New(user As cspVarSetup.clsVarSetup.userRecord, program As String)
        _user = user
        _program = program
    End Sub

    ''' <summary>True when the user holds the right; otherwise False, and says so when showMessage.</summary>
    Public Function IsPermission(kind As AuthType, Optional showMessage As Boolean = False) As Boolean
        Dim letter As String
        Select Case kind
            Case AuthType.Insert : letter = "i"
            Case AuthType.Update : letter = "u"
            Case AuthType.Delete : letter = "d"
            Case AuthType.Print, AuthType.PrintExcel : letter = "p"
            Case Else : letter = "s"
        End Select
        Return cspModCommon.modCommon.AuthChk(_user, _program, letter, showMessage)
    End Function
End Class
