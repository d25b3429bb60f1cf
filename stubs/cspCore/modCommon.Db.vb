' Stands in for the maker's shared library cspModCommon: the database helpers of modCommon
' (My_SELECT, My_EXECUTE, Transaction, TableCreate/TableExist, DpQuery ...) on the real MariaDB
' connection (MySql.Data). Written from the callers in src/.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient

Namespace cspModCommon

    Partial Public Module modCommon

        ' The transaction that Transaction() opened on a connection; My_SELECT/My_EXECUTE join it.
        Private ReadOnly _openTx As New Dictionary(Of MySqlConnection, MySqlTransaction)
        ' The server session (thread id) of each connection whose sql_mode is set.
        Private ReadOnly _sessions As New Runtime.CompilerServices.ConditionalWeakTable(Of MySqlConnection, Object)

        ''' <summary>Opens the connection if it is closed and switches to database <paramref name="dbName"/> when one is given.</summary>
        Friend Sub PrepareConnection(con As MySqlConnection, dbName As String)
            If con Is Nothing Then Throw New InvalidOperationException("No database connection (myCon is Nothing).")
            If con.State = ConnectionState.Broken Then con.Close()
            If con.State = ConnectionState.Closed Then con.Open()
            ' The code of the era ran on servers without strict mode ('' into number columns, long text
            ' into short ones): every new server session of the connection is set the same way.
            Dim thread = con.ServerThread
            Dim known As Object = Nothing
            If Not _sessions.TryGetValue(con, known) OrElse CInt(known) <> thread Then
                Using cmd As New MySqlCommand("SET SESSION sql_mode = 'NO_ENGINE_SUBSTITUTION'", con)
                    cmd.ExecuteNonQuery()
                End Using
                _sessions.Remove(con)
                _sessions.Add(con, thread)
            End If
            If Not String.IsNullOrWhiteSpace(dbName) AndAlso Not String.Equals(con.Database, dbName.Trim(), StringComparison.OrdinalIgnoreCase) Then
                con.ChangeDatabase(dbName.Trim())
            End If
        End Sub

        Friend Function CurrentTx(con As MySqlConnection) As MySqlTransaction
            Dim tx As MySqlTransaction = Nothing
            SyncLock _openTx
                If con IsNot Nothing AndAlso _openTx.TryGetValue(con, tx) Then Return tx
            End SyncLock
            Return Nothing
        End Function

        ''' <summary>Runs a query and returns its rows. <paramref name="dbName"/> is the database to run it in.</summary>
        Public Function My_SELECT(ByVal con As MySqlConnection, ByVal sql As String, Optional ByVal dbName As String = "") As DataTable
            PrepareConnection(con, dbName)
            Dim dt As New DataTable()
            Using cmd As New MySqlCommand(sql, con, CurrentTx(con))
                cmd.CommandTimeout = 300
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ''' <summary>Runs a statement (or several) and returns the number of rows changed;
        ''' <paramref name="lastId"/> receives the AUTO_INCREMENT id of an INSERT.</summary>
        Public Function My_EXECUTE(ByVal con As MySqlConnection, ByVal sql As String, Optional ByVal dbName As String = "", Optional ByRef lastId As Long = 0) As Integer
            PrepareConnection(con, dbName)
            Using cmd As New MySqlCommand(sql, con, CurrentTx(con))
                cmd.CommandTimeout = 300
                Dim n = cmd.ExecuteNonQuery()
                If cmd.LastInsertedId > 0 Then lastId = cmd.LastInsertedId
                Return n
            End Using
        End Function

        ''' <summary>Runs <paramref name="work"/> in one database transaction: commits when it finishes,
        ''' rolls back and logs the error when it throws. Returns True on commit.</summary>
        Public Function Transaction(ByVal con As MySqlConnection, ByVal work As Action, Optional ByVal showError As Boolean = True) As Boolean
            If work Is Nothing Then Return False
            If CurrentTx(con) IsNot Nothing Then
                ' already inside a transaction on this connection: the outer one commits
                work()
                Return True
            End If
            PrepareConnection(con, "")
            Dim tx = con.BeginTransaction()
            SyncLock _openTx
                _openTx(con) = tx
            End SyncLock
            Try
                work()
                tx.Commit()
                Return True
            Catch ex As Exception
                Try
                    tx.Rollback()
                Catch
                End Try
                ErrLog2("Transaction rolled back: " & ex.ToString(), True)
                If showError Then Msg("저장 중 오류가 발생하여 취소되었습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 1, "")
                Return False
            Finally
                SyncLock _openTx
                    _openTx.Remove(con)
                End SyncLock
                tx.Dispose()
            End Try
        End Function

        ''' <summary>Opens a MariaDB connection to the given server; False (and the error logged) if it fails.</summary>
        Public Function myConLoad(ByRef tCon As MySqlConnection, ByVal serverName As String, ByVal serverPort As String, ByVal dbName As String,
                                  ByVal userId As String, ByVal password As String) As Boolean
            Try
                Dim b As New MySqlConnectionStringBuilder() With {
                    .Server = serverName, .Port = CUInt(If(Val(serverPort) > 0, Val(serverPort), 3306)),
                    .Database = dbName, .UserID = userId, .Password = password,
                    .CharacterSet = "utf8mb4", .AllowUserVariables = True, .ConvertZeroDateTime = True, .SslMode = MySqlSslMode.None}
                If tCon IsNot Nothing AndAlso tCon.State <> ConnectionState.Closed Then tCon.Close()
                tCon = New MySqlConnection(b.ConnectionString)
                tCon.Open()
                Return True
            Catch ex As Exception
                ErrLog2("myConLoad: " & ex.Message, True)
                Return False
            End Try
        End Function

        ' ---- tables from the schema that ships with the program ---------------------------------
        Private _schema As Dictionary(Of String, String)

        ''' <summary>The CREATE TABLE statements of db/schema.sql beside the program, by table name.</summary>
        Private Function SchemaStatements() As Dictionary(Of String, String)
            If _schema IsNot Nothing Then Return _schema
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim p = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "db", "schema.sql")
            If File.Exists(p) Then
                Dim text = File.ReadAllText(p)
                For Each m As Match In Regex.Matches(text, "CREATE\s+TABLE\s+(?:IF\s+NOT\s+EXISTS\s+)?`?(\w+)`?\s*\((.*?)\)\s*([^;()]*);", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                    d(m.Groups(1).Value) = m.Value
                Next
            End If
            _schema = d
            Return d
        End Function

        ''' <summary>The CREATE TABLE of <paramref name="tableName"/>: its own, else the template whose name is the
        ''' table name with a trailing yyyyMM run replaced by YYYYMM (or yyyy by YYYY).</summary>
        Friend Function FindCreateStatement(tableName As String) As String
            Dim d = SchemaStatements()
            Dim s As String = Nothing
            If d.TryGetValue(tableName, s) Then Return s
            Dim m = Regex.Match(tableName, "^(.*?)(\d{6})$")
            If m.Success AndAlso d.TryGetValue(m.Groups(1).Value & "YYYYMM", s) Then Return s
            m = Regex.Match(tableName, "^(.*?)(\d{4})$")
            If m.Success AndAlso d.TryGetValue(m.Groups(1).Value & "YYYY", s) Then Return s
            m = Regex.Match(tableName, "^(.*?)(\d{6})(\D\w*)$")
            If m.Success AndAlso d.TryGetValue(m.Groups(1).Value & "YYYYMM" & m.Groups(3).Value, s) Then Return s
            m = Regex.Match(tableName, "^(.*?)(\d{4})(\D\w*)$")
            If m.Success AndAlso d.TryGetValue(m.Groups(1).Value & "YYYY" & m.Groups(3).Value, s) Then Return s
            Return Nothing
        End Function

        ''' <summary>Creates table <paramref name="tableName"/> in database <paramref name="dbName"/> from the schema
        ''' that ships with the program (if it does not exist yet). <paramref name="kind"/> names the group of tables
        ''' the caller means (support, hsupport ...); the table name decides. False when the schema has no such table.</summary>
        Public Function TableCreate(ByVal con As MySqlConnection, Optional ByVal kind As String = "", Optional ByVal dbName As String = "", Optional ByVal tableName As String = "") As Boolean
            Dim stmt = FindCreateStatement(tableName)
            If stmt Is Nothing Then
                ErrLog2($"TableCreate: no CREATE TABLE for '{tableName}' in db/schema.sql", True)
                Return False
            End If
            Dim db = If(String.IsNullOrWhiteSpace(dbName), "", dbName.Trim())
            Dim target = If(db = "", $"`{tableName}`", $"`{db}`.`{tableName}`")
            Dim sql = Regex.Replace(stmt, "^CREATE\s+TABLE\s+(?:IF\s+NOT\s+EXISTS\s+)?`?\w+`?", "CREATE TABLE IF NOT EXISTS " & target, RegexOptions.IgnoreCase)
            PrepareConnection(con, "")
            Using cmd As New MySqlCommand(sql, con, CurrentTx(con))
                cmd.ExecuteNonQuery()
            End Using
            Return True
        End Function

        ''' <summary>True if table <paramref name="tableName"/> exists in <paramref name="dbName"/>; with
        ''' <paramref name="create"/> a missing table is created from the schema first.</summary>
        Public Function TableExist(ByVal con As MySqlConnection, Optional ByVal kind As String = "", Optional ByVal dbName As String = "", Optional ByVal tableName As String = "", Optional ByVal create As Boolean = False) As Boolean
            PrepareConnection(con, "")
            Dim db = If(String.IsNullOrWhiteSpace(dbName), con.Database, dbName.Trim())
            Dim n As Long
            Using cmd As New MySqlCommand("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = @db AND TABLE_NAME = @tb", con, CurrentTx(con))
                cmd.Parameters.AddWithValue("@db", db)
                cmd.Parameters.AddWithValue("@tb", tableName)
                n = Convert.ToInt64(cmd.ExecuteScalar())
            End Using
            If n > 0 Then Return True
            If create Then Return TableCreate(con, kind, db, tableName)
            Return False
        End Function

        ''' <summary>True if table <paramref name="tableName"/> exists in database <paramref name="dbName"/> (on myCon).</summary>
        Public Function TableExists(ByVal dbName As String, ByVal tableName As String) As Boolean
            Return TableExist(myCon, "", dbName, tableName, False)
        End Function

        ' ---- object queries (DpQuery ...) -------------------------------------------------------
        Private Function NewCommand(con As MySqlConnection, sql As String, param As Object, dbName As String) As MySqlCommand
            PrepareConnection(con, dbName)
            Dim cmd As New MySqlCommand(sql, con, CurrentTx(con)) With {.CommandTimeout = 300}
            DapperMapper.AddParameters(cmd, param)
            Return cmd
        End Function

        ''' <summary>Rows of <paramref name="sql"/> as objects of T; <paramref name="param"/> gives the @names.</summary>
        Public Function DpQuery(Of T)(ByVal con As MySqlConnection, ByVal sql As String, Optional ByVal param As Object = Nothing, Optional ByVal dbName As String = "") As IEnumerable(Of T)
            Dim list As New List(Of T)
            Using cmd = NewCommand(con, sql, param, dbName)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        list.Add(CType(DapperMapper.MapRow(GetType(T), r, 0, r.FieldCount - 1), T))
                    End While
                End Using
            End Using
            Return list
        End Function

        ''' <summary>The column ranges of a row split before each column named in <paramref name="splitOn"/>.</summary>
        Private Function SplitRanges(r As IDataRecord, splitOn As String, parts As Integer) As List(Of Integer())
            Dim names = If(splitOn, "Id").Split(","c).Select(Function(x) x.Trim()).ToArray()
            Dim starts As New List(Of Integer) From {0}
            Dim col = 1
            For k = 1 To parts - 1
                Dim want = names(Math.Min(k - 1, names.Length - 1))
                While col < r.FieldCount AndAlso Not String.Equals(r.GetName(col), want, StringComparison.OrdinalIgnoreCase)
                    col += 1
                End While
                If col >= r.FieldCount Then Throw New ArgumentException($"splitOn column '{want}' is not in the result.")
                starts.Add(col)
                col += 1
            Next
            Dim ranges As New List(Of Integer())
            For k = 0 To starts.Count - 1
                ranges.Add({starts(k), If(k + 1 < starts.Count, starts(k + 1) - 1, r.FieldCount - 1)})
            Next
            Return ranges
        End Function

        ''' <summary>Rows split at <paramref name="splitOn"/> into two objects and joined by <paramref name="map"/>.</summary>
        Public Function DpQuery(Of T1, T2, TReturn)(ByVal con As MySqlConnection, ByVal sql As String, ByVal map As Func(Of T1, T2, TReturn),
                                                    Optional ByVal param As Object = Nothing, Optional ByVal dbName As String = "", Optional ByVal splitOn As String = "Id") As IEnumerable(Of TReturn)
            Dim list As New List(Of TReturn)
            Using cmd = NewCommand(con, sql, param, dbName)
                Using r = cmd.ExecuteReader()
                    Dim ranges As List(Of Integer()) = Nothing
                    While r.Read()
                        If ranges Is Nothing Then ranges = SplitRanges(r, splitOn, 2)
                        list.Add(map(CType(DapperMapper.MapRow(GetType(T1), r, ranges(0)(0), ranges(0)(1)), T1),
                                     CType(DapperMapper.MapRow(GetType(T2), r, ranges(1)(0), ranges(1)(1)), T2)))
                    End While
                End Using
            End Using
            Return list
        End Function

        ''' <summary>Rows split at <paramref name="splitOn"/> (comma-separated) into three objects joined by <paramref name="map"/>.</summary>
        Public Function DpQuery(Of T1, T2, T3, TReturn)(ByVal con As MySqlConnection, ByVal sql As String, ByVal map As Func(Of T1, T2, T3, TReturn),
                                                        Optional ByVal param As Object = Nothing, Optional ByVal dbName As String = "", Optional ByVal splitOn As String = "Id") As IEnumerable(Of TReturn)
            Dim list As New List(Of TReturn)
            Using cmd = NewCommand(con, sql, param, dbName)
                Using r = cmd.ExecuteReader()
                    Dim ranges As List(Of Integer()) = Nothing
                    While r.Read()
                        If ranges Is Nothing Then ranges = SplitRanges(r, splitOn, 3)
                        list.Add(map(CType(DapperMapper.MapRow(GetType(T1), r, ranges(0)(0), ranges(0)(1)), T1),
                                     CType(DapperMapper.MapRow(GetType(T2), r, ranges(1)(0), ranges(1)(1)), T2),
                                     CType(DapperMapper.MapRow(GetType(T3), r, ranges(2)(0), ranges(2)(1)), T3)))
                    End While
                End Using
            End Using
            Return list
        End Function

        ''' <summary>The first row of <paramref name="sql"/> as T (the default of T when there is none).</summary>
        Public Function DpQueryFirst(Of T)(ByVal con As MySqlConnection, ByVal sql As String, Optional ByVal param As Object = Nothing, Optional ByVal dbName As String = "") As T
            Using cmd = NewCommand(con, sql, param, dbName)
                Using r = cmd.ExecuteReader()
                    If r.Read() Then Return CType(DapperMapper.MapRow(GetType(T), r, 0, r.FieldCount - 1), T)
                End Using
            End Using
            Return Nothing
        End Function

        ''' <summary>Runs a statement with @parameters; returns the rows changed.</summary>
        Public Function DpExecute(ByVal con As MySqlConnection, ByVal sql As String, Optional ByVal param As Object = Nothing, Optional ByVal dbName As String = "") As Integer
            Using cmd = NewCommand(con, sql, param, dbName)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

    End Module

End Namespace
