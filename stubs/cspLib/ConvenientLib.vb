' Stand-in for the maker's utility library ConvenientLib (Utils: DateTimeUtils, DapperUtil,
' DbUtil/SqlUtil helpers; Common.Sqls.DataReaderEx; Common.Extensions (IDataReader.Get);
' Common.Utils.LogUtils; Caches.CacheManager;
' WinForm.Controls.FlowLayoutPanelEx). Written from the calls in src/, not from the original.
Imports System.Reflection
Imports MySql.Data.MySqlClient

Namespace ConvenientLib.Utils

    Public NotInheritable Class DateTimeUtils
        Private Sub New()
        End Sub

        ''' <summary>Current time in Korea (UTC+9), whatever the machine's time zone.</summary>
        Public Shared ReadOnly Property SeoulNow As Date
            Get
                Return DateTime.UtcNow.AddHours(9)
            End Get
        End Property
    End Class

    Public NotInheritable Class DapperUtil
        Private Sub New()
        End Sub

        ''' <summary>The SQL text with each @Name of param replaced by its quoted value (for logs and
        ''' debugging; the query itself keeps its parameters). Also written to the debug output.</summary>
        Public Shared Function FormatSql(sql As String, Optional param As Object = Nothing) As String
            Dim s = If(sql, "")
            If param IsNot Nothing Then
                Dim props = param.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance) _
                                 .OrderByDescending(Function(p) p.Name.Length)
                For Each p In props
                    Dim v = p.GetValue(param, Nothing)
                    Dim lit As String
                    If v Is Nothing OrElse IsDBNull(v) Then
                        lit = "NULL"
                    ElseIf TypeOf v Is String OrElse TypeOf v Is Date OrElse TypeOf v Is Char Then
                        lit = "'" & MySqlHelper.EscapeString(CStr(v)) & "'"
                    Else
                        lit = Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
                    End If
                    s = Text.RegularExpressions.Regex.Replace(s, "[@?]" & p.Name & "\b", lit.Replace("$", "$$"),
                                                               Text.RegularExpressions.RegexOptions.IgnoreCase)
                Next
            End If
            Debug.WriteLine(s)
            Return s
        End Function
    End Class

    Public Module DbUtil
        ''' <summary>The column names of table tableName in database dbName, comma separated, in table
        ''' order (read from information_schema on the shared connection).</summary>
        Public Function GetFieldStr_FromTable(dbName As String, tableName As String) As String
            Dim con = cspModCommon.modCommon.myCon
            If con Is Nothing Then Throw New InvalidOperationException("No database connection.")
            If con.State <> ConnectionState.Open Then con.Open()
            Dim names As New List(Of String)
            Using cmd As New MySqlCommand("SELECT COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = @db AND TABLE_NAME = @tb ORDER BY ORDINAL_POSITION", con)
                cmd.Parameters.AddWithValue("@db", dbName)
                cmd.Parameters.AddWithValue("@tb", tableName)
                Using dr = cmd.ExecuteReader()
                    While dr.Read()
                        names.Add(CStr(dr(0)))
                    End While
                End Using
            End Using
            Return String.Join(", ", names)
        End Function
    End Module

    Public Module SqlUtil
    End Module

End Namespace

Namespace ConvenientLib.Common.Sqls

    Public NotInheritable Class DataReaderEx
        Private Sub New()
        End Sub

        ''' <summary>Sets each writable property (or field) of target whose name matches a column of the
        ''' current row of dr (case-insensitive, also without underscores / a table prefix like "ls_").</summary>
        Public Shared Sub SetProperties(Of T)(target As T, dr As IDataRecord)
            If target Is Nothing OrElse dr Is Nothing Then Exit Sub
            Dim cols As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            For i = 0 To dr.FieldCount - 1
                Dim n = dr.GetName(i)
                If Not cols.ContainsKey(n) Then cols(n) = i
                Dim u = n.IndexOf("_"c)
                If u > 0 AndAlso Not cols.ContainsKey(n.Substring(u + 1)) Then cols(n.Substring(u + 1)) = i
                If Not cols.ContainsKey(n.Replace("_", "")) Then cols(n.Replace("_", "")) = i
            Next
            Dim tp = CObj(target).GetType()
            For Each p In tp.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If Not p.CanWrite OrElse p.GetIndexParameters().Length > 0 OrElse Not cols.ContainsKey(p.Name) Then Continue For
                p.SetValue(target, ConvertTo(dr.GetValue(cols(p.Name)), p.PropertyType), Nothing)
            Next
            For Each f In tp.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                If Not cols.ContainsKey(f.Name) Then Continue For
                f.SetValue(target, ConvertTo(dr.GetValue(cols(f.Name)), f.FieldType))
            Next
        End Sub

        Private Shared Function ConvertTo(v As Object, t As Type) As Object
            Dim u = If(Nullable.GetUnderlyingType(t), t)
            If v Is Nothing OrElse IsDBNull(v) Then
                If u Is GetType(String) Then Return ""
                Return If(t.IsValueType AndAlso Nullable.GetUnderlyingType(t) Is Nothing, Activator.CreateInstance(t), Nothing)
            End If
            If u.IsAssignableFrom(v.GetType()) Then Return v
            If u Is GetType(String) Then Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
            If u Is GetType(Boolean) Then
                Dim s = CStr(v).Trim()
                Return s = "1" OrElse String.Equals(s, "true", StringComparison.OrdinalIgnoreCase) OrElse s = "Y"
            End If
            If u.IsEnum Then Return [Enum].Parse(u, CStr(v), True)
            Return Convert.ChangeType(v, u, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace

Namespace ConvenientLib.Common.Extensions

    Public Module DataReaderExtensions
        ''' <summary>The value of column name in the current row of dr; Nothing for NULL.</summary>
        <Runtime.CompilerServices.Extension>
        Public Function [Get](dr As IDataReader, name As String) As Object
            Dim v = dr(name)
            Return If(IsDBNull(v), Nothing, v)
        End Function
    End Module

End Namespace

Namespace ConvenientLib.Common.Utils

    Public NotInheritable Class LogUtils
        Private Sub New()
        End Sub

        Private Shared ReadOnly _lock As New Object

        ''' <summary>Appends a time-stamped line to Log\yyyyMMdd.log under the application folder.</summary>
        Public Shared Sub Save(message As String)
            Try
                Dim dir = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Log")
                IO.Directory.CreateDirectory(dir)
                SyncLock _lock
                    IO.File.AppendAllText(IO.Path.Combine(dir, Date.Now.ToString("yyyyMMdd") & ".log"),
                                          Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & Environment.NewLine)
                End SyncLock
            Catch
            End Try
        End Sub
    End Class

End Namespace

Namespace ConvenientLib.Caches

    ''' <summary>An in-memory key/value cache with an optional lifetime per entry.</summary>
    Public Class CacheManager
        Private ReadOnly _items As New Dictionary(Of String, Tuple(Of Object, Date))
        Private ReadOnly _lifetime As TimeSpan

        Public Sub New()
            Me.New(TimeSpan.FromMinutes(10))
        End Sub

        Public Sub New(lifetime As TimeSpan)
            _lifetime = lifetime
        End Sub

        Public Sub Add(key As String, value As Object)
            SyncLock _items
                _items(If(key, "")) = Tuple.Create(value, Date.Now.Add(_lifetime))
            End SyncLock
        End Sub

        Public Function TryGetValue(Of T)(key As String, ByRef value As T) As Boolean
            SyncLock _items
                Dim it As Tuple(Of Object, Date) = Nothing
                If _items.TryGetValue(If(key, ""), it) Then
                    If it.Item2 >= Date.Now AndAlso (it.Item1 Is Nothing OrElse TypeOf it.Item1 Is T) Then
                        value = CType(it.Item1, T)
                        Return True
                    End If
                    _items.Remove(If(key, ""))
                End If
            End SyncLock
            Return False
        End Function

        Public Sub Remove(key As String)
            SyncLock _items
                _items.Remove(If(key, ""))
            End SyncLock
        End Sub

        Public Sub Clear()
            SyncLock _items
                _items.Clear()
            End SyncLock
        End Sub
    End Class

End Namespace

Namespace ConvenientLib.WinForm.Controls

    ''' <summary>A FlowLayoutPanel with double buffering.</summary>
    Public Class FlowLayoutPanelEx
        Inherits FlowLayoutPanel

        Public Sub New()
            DoubleBuffered = True
        End Sub
    End Class

End Namespace
