' Shared by the stand-ins of the maker's late-loaded modules (stubs/late/*): database access over
' the connection the caller passes (myCon, a DbConnection) and the database named by WSREC.DBDir;
' when a caller passes Nothing, the host's cspModCommon.modCommon.myCon / WSREC are read by name.
' New SQL takes its values as parameters.
Imports System.Data.Common
Imports System.Reflection
Imports System.Diagnostics

Namespace LateShared
    Friend Module LateDb
        Private _con As DbConnection
        Private _db As String = ""

        Private Function CommonValue(name As String) As Object
            For Each asm In AppDomain.CurrentDomain.GetAssemblies()
                Dim t = asm.GetType("cspModCommon.modCommon", False)
                If t Is Nothing Then Continue For
                Const flags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.IgnoreCase
                Dim f = t.GetField(name, flags)
                If f IsNot Nothing Then Return f.GetValue(Nothing)
                Dim p = t.GetProperty(name, flags)
                If p IsNot Nothing Then Return p.GetValue(Nothing, Nothing)
            Next
            Return Nothing
        End Function

        ''' <summary>Remembers the connection and setup record a caller passed (Nothing: the host's).</summary>
        Friend Sub Init(myCon As Object, wsrec As Object)
            _con = TryCast(myCon, DbConnection)
            If _con Is Nothing Then _con = TryCast(CommonValue("myCon"), DbConnection)
            If wsrec Is Nothing Then wsrec = CommonValue("WSREC")
            _db = MemberStr(wsrec, "DBDir")
            If _db = "" AndAlso _con IsNot Nothing Then _db = _con.Database
        End Sub

        Friend Function Host(name As String) As Object
            Return CommonValue(name)
        End Function

        Friend ReadOnly Property DbName As String
            Get
                If _con Is Nothing Then Init(Nothing, Nothing)
                Return _db
            End Get
        End Property

        Friend Function Member(obj As Object, name As String) As Object
            If obj Is Nothing Then Return Nothing
            Const flags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase
            Dim t = obj.GetType()
            Dim f = t.GetField(name, flags)
            If f IsNot Nothing Then Return f.GetValue(obj)
            Dim p = t.GetProperty(name, flags)
            If p IsNot Nothing AndAlso p.GetIndexParameters().Length = 0 Then Return p.GetValue(obj, Nothing)
            Return Nothing
        End Function

        Friend Function MemberStr(obj As Object, name As String) As String
            Dim v = Member(obj, name)
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return CStr(v)
        End Function

        ''' <summary>"`db`." prefix for a table of the clinic database (or of the named database).</summary>
        Friend Function Q(Optional db As String = Nothing) As String
            If db Is Nothing Then db = DbName
            If db = "" Then Return ""
            Return "`" & db.Replace("`", "") & "`."
        End Function

        Private Function Connection() As DbConnection
            If _con Is Nothing Then Init(Nothing, Nothing)
            If _con Is Nothing Then Return Nothing
            If _con.State <> ConnectionState.Open Then
                Try
                    _con.Open()
                Catch
                    Return Nothing
                End Try
            End If
            Return _con
        End Function

        Private Function MakeCommand(c As DbConnection, sql As String, args() As Object) As DbCommand
            Dim cmd = c.CreateCommand()
            cmd.CommandText = sql
            For i = 0 To args.Length - 2 Step 2
                Dim p = cmd.CreateParameter()
                p.ParameterName = CStr(args(i))
                p.Value = If(args(i + 1), DBNull.Value)
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        ''' <summary>Runs a SELECT; args are name/value pairs. Empty table on failure.</summary>
        Friend Function Query(sql As String, ParamArray args() As Object) As DataTable
            Dim dt As New DataTable
            Dim c = Connection()
            If c Is Nothing Then Return dt
            Try
                Using cmd = MakeCommand(c, sql, args)
                    Using rd = cmd.ExecuteReader()
                        dt.Load(rd)
                    End Using
                End Using
            Catch ex As Exception
                Trace.WriteLine("query failed: " & ex.Message)
            End Try
            Return dt
        End Function

        ''' <summary>Runs an INSERT/UPDATE/DELETE; affected rows, -1 on failure.</summary>
        Friend Function Execute(sql As String, ParamArray args() As Object) As Integer
            Dim c = Connection()
            If c Is Nothing Then Return -1
            Try
                Using cmd = MakeCommand(c, sql, args)
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                Trace.WriteLine("execute failed: " & ex.Message)
                Return -1
            End Try
        End Function

        Friend Function Str(row As DataRow, col As String) As String
            If row Is Nothing OrElse Not row.Table.Columns.Contains(col) OrElse IsDBNull(row(col)) Then Return ""
            Return Trim(CStr(row(col)))
        End Function

        Friend Function TableExists(table As String, Optional db As String = Nothing) As Boolean
            If db Is Nothing Then db = DbName
            Dim dt = Query("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = @d AND TABLE_NAME = @t", "@d", db, "@t", table)
            Return dt.Rows.Count > 0 AndAlso CInt(dt.Rows(0)(0)) > 0
        End Function

        Friend Function UserId(user As Object) As String
            Return MemberStr(user, "ID")
        End Function

        Friend Function UserName(user As Object) As String
            Dim n = MemberStr(user, "Name")
            If n = "" Then n = UserId(user)
            Return n
        End Function
    End Module
End Namespace
