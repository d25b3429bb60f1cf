' Stand-in for the maker's ConvenientLib.Databases.OracleDatabase: a small wrapper over an Oracle
' connection (Execute, GetDataReader, Dapper DpExecute/DpQueryAsync). The Oracle server cannot be
' had here; it connects through the Oracle client that .NET Framework ships
' (System.Data.OracleClient, which needs the Oracle client libraries at run time). The host can be
' replaced by a setting: appSettings "OracleDatabase.Host" or the environment variable
' MITENO_ORACLE_HOST (and ".Port" / MITENO_ORACLE_PORT). Written from the calls in src/.
Imports System.Data.OracleClient
Imports System.Threading.Tasks
Imports Dapper

Namespace ConvenientLib.Databases

    Public Class OracleDatabase
        Implements IDisposable

        Private ReadOnly _con As OracleConnection

        ''' <summary>host, service name, user, password, port.</summary>
        Public Sub New(host As String, serviceName As String, userId As String, password As String, Optional port As Integer = 1521)
            Dim h = Setting("OracleDatabase.Host", "MITENO_ORACLE_HOST")
            If h <> "" Then host = h
            Dim p = Setting("OracleDatabase.Port", "MITENO_ORACLE_PORT")
            If p <> "" AndAlso IsNumeric(p) Then port = CInt(p)
            Dim ds = $"(DESCRIPTION=(ADDRESS=(PROTOCOL=TCP)(HOST={host})(PORT={port}))(CONNECT_DATA=(SERVICE_NAME={serviceName})))"
            ' No pooling: Mono's Oracle pool manager fails in its finalizer after a failed connect.
            Dim b As New OracleConnectionStringBuilder With {.DataSource = ds, .UserID = If(userId, ""), .Password = If(password, ""), .Pooling = False}
            _con = New OracleConnection(b.ConnectionString)
        End Sub

        Private Shared Function Setting(appKey As String, envKey As String) As String
            Dim v As String = Nothing
            Try
                v = Configuration.ConfigurationManager.AppSettings(appKey)
            Catch
            End Try
            If String.IsNullOrWhiteSpace(v) Then v = Environment.GetEnvironmentVariable(envKey)
            Return If(v, "").Trim()
        End Function

        Public ReadOnly Property Connection As IDbConnection
            Get
                Return _con
            End Get
        End Property

        Private Sub EnsureOpen()
            If _con.State <> ConnectionState.Open Then _con.Open()
        End Sub

        ''' <summary>Runs a statement; returns the rows affected.</summary>
        Public Function Execute(sql As String) As Integer
            EnsureOpen()
            Using cmd = _con.CreateCommand()
                cmd.CommandText = sql
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Runs a query; the reader closes the connection's use with it.</summary>
        Public Function GetDataReader(sql As String) As IDataReader
            EnsureOpen()
            Dim cmd = _con.CreateCommand()
            cmd.CommandText = sql
            Return cmd.ExecuteReader()
        End Function

        ''' <summary>Runs a statement with Dapper parameters (param may be Nothing).</summary>
        Public Function DpExecute(sql As String, param As Object) As Integer
            EnsureOpen()
            Return _con.Execute(sql, param)
        End Function

        ''' <summary>Dapper query of two row types joined per row, mapped into TReturn (split at splitOn).</summary>
        Public Async Function DpQueryAsync(Of TFirst, TSecond, TReturn)(sql As String, map As Func(Of TFirst, TSecond, TReturn),
                                                                        param As Object, splitOn As String) As Task(Of IEnumerable(Of TReturn))
            EnsureOpen()
            Return Await _con.QueryAsync(Of TFirst, TSecond, TReturn)(sql, map, param, splitOn:=splitOn)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _con.Dispose()
        End Sub
    End Class

End Namespace
