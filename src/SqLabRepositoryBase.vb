' Holds Oracle credentials for derived repositories. Each GetDb call builds a new connection
' object to the configured server, service orcl, port 1521.
Imports ConvenientLib.Databases

Public Class SqLabRepositoryBase

    Private ReadOnly _id As String
    Private ReadOnly _pwd As String

    Public Sub New(id As String, pwd As String)
        _id = id
        _pwd = pwd
    End Sub

    Protected Function GetDb() As OracleDatabase
        Return New OracleDatabase(My.Settings.Gumsa_SqLabServer, "orcl", _id, _pwd, 1521)
    End Function
End Class
