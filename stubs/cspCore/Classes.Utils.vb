' Stands in for the maker's shared library cspModCommon: utility classes the screens call
' unqualified (change log, table/column checks, object mapping, a choice dialog, the MediTong
' hand-off). Written from the callers in src/.
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports cspVarSetup

Namespace cspModCommon

    ''' <summary>What a logged change was.</summary>
    Public Enum SaveLogKind
        Insert
        Update
        Modify
        ModifyRecord
        Delete
        입력
        수정
        처방추가
        처방수정
        처방삭제
    End Enum

    ''' <summary>Change log: before a change the rows it touches are copied (as JSON) into table cslog.</summary>
    Public NotInheritable Class CsLog
        ''' <summary>Logs the rows of <paramref name="table"/> in <paramref name="dbName"/> matching <paramref name="where"/>
        ''' (SQL after WHERE, starting with AND) with who and what kind of change.</summary>
        Public Shared Sub Save(dbName As String, table As String, kind As SaveLogKind, userId As String, where As String)
            Save(dbName, table, "", kind.ToString(), userId, where)
        End Sub

        ''' <summary>The same with the kind given as text (e.g. "A" add, "U" update) and the table's column prefix.</summary>
        Public Shared Sub Save(dbName As String, table As String, prefix As String, kind As String, userId As String, where As String)
            Try
                Dim rows = My_SELECT(myCon, $"SELECT * FROM {table} WHERE 1 = 1 {where}", dbName)
                Dim json = JsonConvert.SerializeObject(rows)
                ExecuteP("INSERT INTO cslog (cl_table, cl_kind, cl_user, cl_date, cl_where, cl_data) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", dbName,
                         table, If(kind, ""), If(userId, ""), Date.Now.ToString("yyyyMMddHHmmss"), If(where, ""), json)
            Catch ex As Exception
                ErrLog2("CsLog.Save: " & ex.Message)
            End Try
        End Sub
    End Class

    ''' <summary>Table checks on the shared connection.</summary>
    Public NotInheritable Class TableManagement
        Public Shared ReadOnly Property Instance As New TableManagement()

        ''' <summary>True if table <paramref name="table"/> exists in <paramref name="dbName"/>.</summary>
        Public Function Exists(dbName As String, table As String) As Boolean
            Return TableExist(myCon, "", dbName, table, False)
        End Function
    End Class

    ''' <summary>Column checks and the last insert id on the shared connection.</summary>
    Public NotInheritable Class clsMysql
        ''' <summary>True if column <paramref name="column"/> of <paramref name="table"/> exists.</summary>
        Public Shared Function ColumnExists(dbName As String, table As String, column As String) As Boolean
            Return SelectP("SELECT 1 FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = @p0 AND TABLE_NAME = @p1 AND COLUMN_NAME = @p2",
                           "", dbName, table, column).Rows.Count > 0
        End Function

        ''' <summary>True if the column exists with type <paramref name="columnType"/> (e.g. "VARCHAR(8)", "DATETIME").</summary>
        Public Shared Function ColumnTypeExists(dbName As String, table As String, column As String, columnType As String) As Boolean
            Dim dt = SelectP("SELECT COLUMN_TYPE FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = @p0 AND TABLE_NAME = @p1 AND COLUMN_NAME = @p2",
                             "", dbName, table, column)
            If dt.Rows.Count = 0 Then Return False
            Return String.Equals(TrimStr(dt.Rows(0)(0)).Replace(" ", ""), If(columnType, "").Replace(" ", ""), StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>The AUTO_INCREMENT id of the last INSERT on the shared connection.</summary>
        Public Shared Function getInsertID() As Long
            Dim dt = My_SELECT(myCon, "SELECT LAST_INSERT_ID()")
            Return If(dt.Rows.Count = 0, 0, CLng(dt.Rows(0)(0)))
        End Function
    End Class

    ''' <summary>Copies objects into other types member by member (same names, any case).</summary>
    Public NotInheritable Class AutoMapperConfig
        Public Shared Function MapSingle(Of TSource, TDestination)(source As TSource) As TDestination
            If source Is Nothing Then Return Nothing
            Dim dest As Object = Activator.CreateInstance(GetType(TDestination))
            Dim values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each p In GetType(TSource).GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If p.CanRead AndAlso p.GetIndexParameters().Length = 0 Then values(p.Name) = p.GetValue(source, Nothing)
            Next
            For Each f In GetType(TSource).GetFields(BindingFlags.Public Or BindingFlags.Instance)
                values(f.Name) = f.GetValue(source)
            Next
            For Each p In GetType(TDestination).GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                Dim v As Object = Nothing
                If p.CanWrite AndAlso p.GetIndexParameters().Length = 0 AndAlso values.TryGetValue(p.Name, v) Then
                    Try
                        dest = DapperMapper.SetMember(dest, p, DapperMapper.ConvertTo(v, p.PropertyType))
                    Catch
                    End Try
                End If
            Next
            For Each f In GetType(TDestination).GetFields(BindingFlags.Public Or BindingFlags.Instance)
                Dim v As Object = Nothing
                If values.TryGetValue(f.Name, v) Then
                    Try
                        dest = DapperMapper.SetMember(dest, f, DapperMapper.ConvertTo(v, f.FieldType))
                    Catch
                    End Try
                End If
            Next
            Return CType(dest, TDestination)
        End Function

        Public Shared Function MapEnumerable(Of TSource, TDestination)(source As IEnumerable(Of TSource)) As IEnumerable(Of TDestination)
            If source Is Nothing Then Return New List(Of TDestination)
            Return source.Select(Function(s) MapSingle(Of TSource, TDestination)(s)).ToList()
        End Function
    End Class

    ''' <summary>A small dialog that lets the user pick one of several items.</summary>
    Public NotInheritable Class myDialog
        ''' <summary>Shows the values of <paramref name="items"/>; returns the key picked ("" when cancelled).</summary>
        Public Shared Function ShowList(items As IDictionary(Of String, String), Optional title As String = "") As String
            Using f As New Form() With {.Text = If(title, ""), .StartPosition = FormStartPosition.CenterScreen, .Width = 320, .Height = 360,
                                        .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False}
                Dim lb As New ListBox() With {.Dock = DockStyle.Fill}
                Dim keys = If(items, New Dictionary(Of String, String)).ToList()
                For Each kv In keys
                    lb.Items.Add(kv.Value)
                Next
                If lb.Items.Count > 0 Then lb.SelectedIndex = 0
                Dim ok As New Button() With {.Text = "선택", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
                f.Controls.Add(lb)
                f.Controls.Add(ok)
                f.AcceptButton = ok
                AddHandler lb.DoubleClick, Sub() f.DialogResult = DialogResult.OK
                If f.ShowDialog() <> DialogResult.OK OrElse lb.SelectedIndex < 0 Then Return ""
                Return keys(lb.SelectedIndex).Key
            End Using
        End Function
    End Class

    ''' <summary>Opens the MediTong drug-safety page for a patient (its address: baselist row MediTong/URL, bl_myung).
    ''' A plain stand-in for the vendor's navigator.</summary>
    Public Class MediTongNavi
        Private ReadOnly _user As clsVarSetup.userRecord

        Private Sub New(usr As clsVarSetup.userRecord)
            _user = usr
        End Sub

        Public Shared Function Create(usr As clsVarSetup.userRecord) As MediTongNavi
            Return New MediTongNavi(usr)
        End Function

        ''' <summary>Opens the page with the patient's data in the query string.</summary>
        Public Sub Qpis(chart As String, suname As String, ymd As String, birthDay As String, sex As String, jinchal As String, ibYmd As String, diagnoses As String)
            Dim url = BaseListOptions.Text("MediTong", "URL")
            If url = "" Then
                Msg("MediTong 주소가 설정되지 않았습니다.", MessageBoxButtons.OK, 2, "")
                Return
            End If
            Dim q = String.Join("&", {"chart=" & chart, "name=" & suname, "ymd=" & ymd, "birth=" & birthDay, "sex=" & sex,
                                      "doctor=" & jinchal, "ibymd=" & ibYmd, "dx=" & diagnoses, "user=" & _user.ID}.
                                      Select(Function(s) s.Substring(0, s.IndexOf("="c) + 1) & Uri.EscapeDataString(If(s.Substring(s.IndexOf("="c) + 1), ""))))
            Try
                Diagnostics.Process.Start(url & If(url.Contains("?"), "&", "?") & q)
            Catch ex As Exception
                ErrLog2("MediTongNavi.Qpis: " & ex.Message)
            End Try
        End Sub
    End Class

End Namespace
