' Stand-in for the maker's control library (cspControls): database access shared by the controls.
' The controls use the connection and setup record the host keeps in cspModCommon.modCommon
' (myCon, WSREC.DBDir). They are read by name at run time, so this library does not need the
' core library's types at build time. New SQL takes its values as parameters.
Imports System.Data.Common
Imports System.Reflection
Imports System.Diagnostics

Namespace cspControls
    Friend Module CtlDb
        Private _modCommon As Type
        Private _looked As Boolean

        Private Function ModCommonType() As Type
            If Not _looked Then
                _looked = True
                For Each asm In AppDomain.CurrentDomain.GetAssemblies()
                    Dim t = asm.GetType("cspModCommon.modCommon", False)
                    If t IsNot Nothing Then _modCommon = t : Exit For
                Next
                If _modCommon Is Nothing Then
                    Try
                        _modCommon = Assembly.Load("cspModCommon").GetType("cspModCommon.modCommon", False)
                    Catch
                    End Try
                End If
            End If
            Return _modCommon
        End Function

        ''' <summary>Reads a shared field or property of cspModCommon.modCommon (Nothing when absent).</summary>
        Friend Function CommonValue(name As String) As Object
            Dim t = ModCommonType()
            If t Is Nothing Then Return Nothing
            Dim f = t.GetField(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.IgnoreCase)
            If f IsNot Nothing Then Return f.GetValue(Nothing)
            Dim p = t.GetProperty(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.IgnoreCase)
            If p IsNot Nothing Then Return p.GetValue(Nothing, Nothing)
            Return Nothing
        End Function

        ''' <summary>Reads a field or property of any object by name ("" when absent).</summary>
        Friend Function Member(obj As Object, name As String) As Object
            If obj Is Nothing Then Return Nothing
            Dim t = obj.GetType()
            Dim f = t.GetField(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If f IsNot Nothing Then Return f.GetValue(obj)
            Dim p = t.GetProperty(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If p IsNot Nothing AndAlso p.GetIndexParameters().Length = 0 Then Return p.GetValue(obj, Nothing)
            Return Nothing
        End Function

        Friend Function MemberStr(obj As Object, name As String) As String
            Dim v = Member(obj, name)
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return CStr(v)
        End Function

        ''' <summary>Sets a field or property of an object by name; does nothing when absent.</summary>
        Friend Sub SetMember(obj As Object, name As String, value As Object)
            If obj Is Nothing Then Exit Sub
            Dim t = obj.GetType()
            Dim f = t.GetField(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If f IsNot Nothing Then
                Try : f.SetValue(obj, Convert.ChangeType(value, f.FieldType)) : Catch : End Try
                Exit Sub
            End If
            Dim p = t.GetProperty(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If p IsNot Nothing AndAlso p.CanWrite Then
                Try : p.SetValue(obj, Convert.ChangeType(value, p.PropertyType), Nothing) : Catch : End Try
            End If
        End Sub

        ''' <summary>Creates an object of a core-library model type by full name (Nothing when absent).</summary>
        Friend Function NewModel(fullName As String) As Object
            For Each asm In AppDomain.CurrentDomain.GetAssemblies()
                Dim t = asm.GetType(fullName, False)
                If t IsNot Nothing Then
                    Try
                        Return Activator.CreateInstance(t)
                    Catch
                        Return Nothing
                    End Try
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>The host's shared connection (cspModCommon.modCommon.myCon), opened if closed.</summary>
        Friend Function Connection() As DbConnection
            Dim c = TryCast(CommonValue("myCon"), DbConnection)
            If c Is Nothing Then Return Nothing
            If c.State <> ConnectionState.Open Then
                Try
                    c.Open()
                Catch
                    Return Nothing
                End Try
            End If
            Return c
        End Function

        ''' <summary>The clinic's database name (WSREC.DBDir).</summary>
        Friend Function DbName() As String
            Dim n = MemberStr(CommonValue("WSREC"), "DBDir")
            If n = "" Then
                Dim c = TryCast(CommonValue("myCon"), DbConnection)
                If c IsNot Nothing Then n = c.Database
            End If
            Return n
        End Function

        ''' <summary>"`db`." prefix for a table of the clinic database (or of the named database).</summary>
        Friend Function Q(Optional db As String = Nothing) As String
            If db Is Nothing Then db = DbName()
            If db = "" Then Return ""
            Return "`" & db.Replace("`", "") & "`."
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

        ''' <summary>Runs a SELECT; args are name/value pairs ("@chart", chart, ...). Empty table on failure.</summary>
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
                Trace.WriteLine("cspControls query failed: " & ex.Message)
            End Try
            Return dt
        End Function

        ''' <summary>Runs an INSERT/UPDATE/DELETE; returns the affected row count, -1 on failure.</summary>
        Friend Function Execute(sql As String, ParamArray args() As Object) As Integer
            Dim c = Connection()
            If c Is Nothing Then Return -1
            Try
                Using cmd = MakeCommand(c, sql, args)
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                Trace.WriteLine("cspControls execute failed: " & ex.Message)
                Return -1
            End Try
        End Function

        Friend Function Str(row As DataRow, col As String) As String
            If row Is Nothing OrElse Not row.Table.Columns.Contains(col) OrElse IsDBNull(row(col)) Then Return ""
            Return Trim(CStr(row(col)))
        End Function

        ''' <summary>Whether a table exists in the given database.</summary>
        Friend Function TableExists(table As String, Optional db As String = Nothing) As Boolean
            If db Is Nothing Then db = DbName()
            Dim dt = Query("SELECT COUNT(*) AS n FROM information_schema.TABLES WHERE TABLE_SCHEMA = @db AND TABLE_NAME = @t", "@db", db, "@t", table)
            Return dt.Rows.Count > 0 AndAlso CInt(dt.Rows(0)(0)) > 0
        End Function

        ''' <summary>Creates an object of a late-loaded module (dll file, class name): an assembly already loaded,
        ''' else the file in the program folder, else next to this library. Nothing when it cannot be had.</summary>
        Friend Function LateObject(dll As String, className As String) As Object
            Try
                Dim asmName = IO.Path.GetFileNameWithoutExtension(dll)
                Dim asm = AppDomain.CurrentDomain.GetAssemblies().FirstOrDefault(Function(a) String.Equals(a.GetName().Name, asmName, StringComparison.OrdinalIgnoreCase))
                If asm Is Nothing Then
                    Dim file = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, asmName & ".dll")
                    If Not IO.File.Exists(file) Then file = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(CtlDb).Assembly.Location), asmName & ".dll")
                    asm = Assembly.LoadFrom(file)
                End If
                Dim t = asm.GetType(asmName & "." & className, False, True)
                If t Is Nothing Then t = asm.GetTypes().FirstOrDefault(Function(x) String.Equals(x.Name, className, StringComparison.OrdinalIgnoreCase))
                If t Is Nothing Then Return Nothing
                Return Activator.CreateInstance(t)
            Catch ex As Exception
                Trace.WriteLine("cspControls: cannot load " & dll & ": " & ex.Message)
                Return Nothing
            End Try
        End Function

        Friend Function YmdOf(d As Date) As String
            Return d.ToString("yyyyMMdd")
        End Function
    End Module
End Namespace
