' Stands in for the maker's shared library cspModCommon: DapperMapper and the row-to-object
' mapping behind DpQuery/DpQueryFirst and the XxxData classes. A column fills the property that
' carries <Column("name")>, else the property of the same name, else the property named like the
' column without its table prefix (ch_chart -> chart). @names of the SQL come from the properties
' of the parameter object (a list value expands to (@name0, @name1 ...)).
Imports System.Reflection
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient

Namespace cspModCommon

    Public NotInheritable Class DapperMapper
        Private Shared ReadOnly _maps As New Dictionary(Of Type, Dictionary(Of String, PropertyInfo))

        ''' <summary>Prepares the column maps of these types (mapping works without it too).</summary>
        Public Shared Sub SetTypeMap(ByVal types As IEnumerable(Of Type))
            If types Is Nothing Then Return
            For Each t In types
                If t IsNot Nothing Then MapOf(t)
            Next
        End Sub

        Private Shared Function MapOf(t As Type) As Dictionary(Of String, PropertyInfo)
            SyncLock _maps
                Dim m As Dictionary(Of String, PropertyInfo) = Nothing
                If Not _maps.TryGetValue(t, m) Then
                    m = New Dictionary(Of String, PropertyInfo)(StringComparer.OrdinalIgnoreCase)
                    _maps(t) = m
                End If
                Return m
            End SyncLock
        End Function

        Private Shared Function ColumnName(p As PropertyInfo) As String
            For Each a In p.GetCustomAttributes(True)
                If a.GetType().Name = "ColumnAttribute" Then
                    Dim np = a.GetType().GetProperty("Name")
                    If np IsNot Nothing Then Return TryCast(np.GetValue(a), String)
                End If
            Next
            Return Nothing
        End Function

        Friend Shared Function FindProperty(type As Type, column As String) As PropertyInfo
            Dim m = MapOf(type)
            SyncLock m
                Dim found As PropertyInfo = Nothing
                If m.TryGetValue(column, found) Then Return found
                found = Resolve(type, column)
                m(column) = found
                Return found
            End SyncLock
        End Function

        Private Shared Function Resolve(type As Type, column As String) As PropertyInfo
            Dim props = type.GetProperties(BindingFlags.Public Or BindingFlags.Instance).Where(Function(p) p.CanWrite AndAlso p.GetIndexParameters().Length = 0).ToArray()
            Dim byAttr = props.FirstOrDefault(Function(p) String.Equals(ColumnName(p), column, StringComparison.OrdinalIgnoreCase))
            If byAttr IsNot Nothing Then Return byAttr
            Dim plain = props.Where(Function(p) ColumnName(p) Is Nothing).ToArray()
            Dim exact = plain.FirstOrDefault(Function(p) String.Equals(p.Name, column, StringComparison.OrdinalIgnoreCase))
            If exact IsNot Nothing Then Return exact
            Dim i = column.IndexOf("_"c)
            If i > 0 AndAlso i < column.Length - 1 Then
                Dim rest = column.Substring(i + 1)
                Dim p2 = plain.FirstOrDefault(Function(p) String.Equals(p.Name, rest, StringComparison.OrdinalIgnoreCase))
                If p2 IsNot Nothing Then Return p2
                p2 = plain.FirstOrDefault(Function(p) String.Equals(p.Name.Replace("_", ""), rest.Replace("_", ""), StringComparison.OrdinalIgnoreCase))
                If p2 IsNot Nothing Then Return p2
            End If
            Return plain.FirstOrDefault(Function(p) String.Equals(p.Name.Replace("_", ""), column.Replace("_", ""), StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>The property, else the public field, that column <paramref name="column"/> fills.</summary>
        Friend Shared Function FindMember(type As Type, column As String) As MemberInfo
            Dim p = FindProperty(type, column)
            If p IsNot Nothing Then Return p
            Dim fields = type.GetFields(BindingFlags.Public Or BindingFlags.Instance)
            Dim f = fields.FirstOrDefault(Function(x) String.Equals(x.Name, column, StringComparison.OrdinalIgnoreCase))
            Dim i = column.IndexOf("_"c)
            If f Is Nothing AndAlso i > 0 AndAlso i < column.Length - 1 Then
                Dim rest = column.Substring(i + 1)
                f = fields.FirstOrDefault(Function(x) String.Equals(x.Name, rest, StringComparison.OrdinalIgnoreCase))
            End If
            Return f
        End Function

        Friend Shared Function MemberType(m As MemberInfo) As Type
            Return If(TypeOf m Is PropertyInfo, DirectCast(m, PropertyInfo).PropertyType, DirectCast(m, FieldInfo).FieldType)
        End Function

        ''' <summary>Sets member <paramref name="m"/> of <paramref name="target"/>; returns the target (a boxed structure is
        ''' changed in its box, which an Object-typed argument would copy).</summary>
        Friend Shared Function SetMember(target As Object, m As MemberInfo, value As Object) As Object
            If TypeOf target Is ValueType Then
                Dim vt As ValueType = DirectCast(target, ValueType)
                SetOnBox(vt, m, value)
                Return vt
            End If
            If TypeOf m Is PropertyInfo Then DirectCast(m, PropertyInfo).SetValue(target, value, Nothing) Else DirectCast(m, FieldInfo).SetValue(target, value)
            Return target
        End Function

        Private Shared Sub SetOnBox(box As ValueType, m As MemberInfo, value As Object)
            If TypeOf m Is PropertyInfo Then DirectCast(m, PropertyInfo).SetValue(box, value, Nothing) Else DirectCast(m, FieldInfo).SetValue(box, value)
        End Sub

        Friend Shared Function IsScalar(t As Type) As Boolean
            Dim u = If(Nullable.GetUnderlyingType(t), t)
            Return u.IsPrimitive OrElse u.IsEnum OrElse u Is GetType(String) OrElse u Is GetType(Decimal) OrElse u Is GetType(Date) OrElse
                   u Is GetType(TimeSpan) OrElse u Is GetType(Byte()) OrElse u Is GetType(Object) OrElse u Is GetType(Guid)
        End Function

        ''' <summary>A database value converted to <paramref name="t"/> (Nothing/default for NULL).</summary>
        Friend Shared Function ConvertTo(value As Object, t As Type) As Object
            Dim u = If(Nullable.GetUnderlyingType(t), t)
            If value Is Nothing OrElse IsDBNull(value) Then
                If u Is GetType(String) Then Return ""
                If Nullable.GetUnderlyingType(t) IsNot Nothing OrElse Not t.IsValueType Then Return Nothing
                Return Activator.CreateInstance(t)
            End If
            If u.IsInstanceOfType(value) Then Return value
            If u Is GetType(Object) Then Return value
            If u Is GetType(String) Then
                If TypeOf value Is Date Then Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss")
                If TypeOf value Is Byte() Then Return Text.Encoding.UTF8.GetString(CType(value, Byte()))
                Return Convert.ToString(value, CultureInfo.InvariantCulture)
            End If
            If u Is GetType(Boolean) Then
                Dim s = Convert.ToString(value, CultureInfo.InvariantCulture).Trim()
                If s = "" Then Return False
                Dim n As Double
                If Double.TryParse(s, NumberStyles.Any, CultureInfo.InvariantCulture, n) Then Return n <> 0
                Return s.Equals("true", StringComparison.OrdinalIgnoreCase) OrElse s.Equals("Y", StringComparison.OrdinalIgnoreCase)
            End If
            If u.IsEnum Then
                If TypeOf value Is String Then Return [Enum].Parse(u, CStr(value), True)
                Return [Enum].ToObject(u, Convert.ToInt64(value))
            End If
            If u Is GetType(Date) Then
                Dim d As Date
                If modCommon.TryParseDate(Convert.ToString(value, CultureInfo.InvariantCulture), d) Then Return d
                Return Nothing
            End If
            If TypeOf value Is String Then
                Dim s = CStr(value).Trim()
                If s = "" Then Return Activator.CreateInstance(u)
                Return Convert.ChangeType(Double.Parse(s, NumberStyles.Any, CultureInfo.InvariantCulture), u, CultureInfo.InvariantCulture)
            End If
            Return Convert.ChangeType(value, u, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Columns <paramref name="first"/> to <paramref name="last"/> of the current row as a T
        ''' (the first of them when T is a plain value).</summary>
        Friend Shared Function MapRow(t As Type, r As IDataRecord, first As Integer, last As Integer) As Object
            If IsScalar(t) Then Return ConvertTo(r.GetValue(first), t)
            Dim allNull = True
            Dim o = Activator.CreateInstance(t)
            For i = first To last
                Dim p = FindMember(t, r.GetName(i))
                If p Is Nothing Then Continue For
                Dim v = r.GetValue(i)
                If Not IsDBNull(v) Then allNull = False
                Try
                    o = SetMember(o, p, ConvertTo(v, MemberType(p)))
                Catch ex As Exception
                    Throw New InvalidCastException($"Column {r.GetName(i)} does not fit {t.Name}.{p.Name} ({MemberType(p).Name}): {ex.Message}", ex)
                End Try
            Next
            Return o
        End Function

        ''' <summary>The rows of a DataTable as objects of T.</summary>
        Friend Shared Function MapTable(Of T)(dt As DataTable) As List(Of T)
            Dim list As New List(Of T)
            Using r = dt.CreateDataReader()
                While r.Read()
                    list.Add(CType(MapRow(GetType(T), r, 0, r.FieldCount - 1), T))
                End While
            End Using
            Return list
        End Function

        ''' <summary>Adds the properties of <paramref name="param"/> as @parameters of <paramref name="cmd"/>.</summary>
        Friend Shared Sub AddParameters(cmd As MySqlCommand, param As Object)
            If param Is Nothing Then Return
            Dim pairs As New List(Of KeyValuePair(Of String, Object))
            Dim dict = TryCast(param, IDictionary(Of String, Object))
            If dict IsNot Nothing Then
                pairs.AddRange(dict)
            Else
                For Each p In param.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                    If p.GetIndexParameters().Length = 0 Then pairs.Add(New KeyValuePair(Of String, Object)(p.Name, p.GetValue(param, Nothing)))
                Next
            End If
            For Each kv In pairs
                Dim name = kv.Key
                Dim v = kv.Value
                If v IsNot Nothing AndAlso TypeOf v Is IEnumerable AndAlso Not TypeOf v Is String AndAlso Not TypeOf v Is Byte() Then
                    Dim items = CType(v, IEnumerable).Cast(Of Object)().ToList()
                    Dim names = Enumerable.Range(0, Math.Max(items.Count, 1)).Select(Function(k) $"@{name}__{k}").ToList()
                    cmd.CommandText = Regex.Replace(cmd.CommandText, "[@?]" & Regex.Escape(name) & "\b", "(" & String.Join(", ", names) & ")", RegexOptions.IgnoreCase)
                    For k = 0 To names.Count - 1
                        cmd.Parameters.AddWithValue(names(k), If(k < items.Count, If(items(k), DBNull.Value), DBNull.Value))
                    Next
                Else
                    If Regex.IsMatch(cmd.CommandText, "[@?]" & Regex.Escape(name) & "\b", RegexOptions.IgnoreCase) Then
                        cmd.Parameters.AddWithValue("@" & name, If(v, DBNull.Value))
                    End If
                End If
            Next
        End Sub
    End Class

End Namespace
