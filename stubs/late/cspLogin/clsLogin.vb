' Stand-in for the maker's late-loaded module cspLogin.dll (class clsLogin): the EMR signature request.
' No signature pad or certificate service is here: this plain stand-in accepts the request so the
' caller goes on; it writes no signature file.

Namespace cspLogin
    Public Class clsLogin
        ''' <summary>Accepts the signature request of a user for a program's record (signFile and signAuto are left as they are).</summary>
        Public Function EMRSignRequest(user As Object, ymd As String, progName As String, ByRef signFile As Object, ByRef signAuto As Object) As Boolean
            Return True
        End Function
    End Class
End Namespace
