' Stand-in for the maker's control library (cspControls): the order-code search panels the order
' screens place (UserYsSearch over table ys, names from jk; UserMcSearch over the bundle table mc) and the
' drop-down code picker DropDownYsSearch. Double-clicking a row raises the event with the code.

Namespace cspControls

    Friend Module YsName
        ''' <summary>SQL for the name of order code ys_code on date @y: jk_kormyung of the newest jk row of that code dated on or before @y.</summary>
        Friend ReadOnly Property Expr As String
            Get
                Return "IFNULL((SELECT jk_kormyung FROM " & CtlDb.Q() & "jk WHERE jk_code = ys_code AND jk_ymd <= @y ORDER BY jk_ymd DESC LIMIT 1), '')"
            End Get
        End Property
    End Module

    ''' <summary>A filter box over a read-only grid; the rows come from LoadTable.</summary>
    Public MustInherit Class CtlGridSearch
        Inherits UserControl
        Protected ReadOnly txtFind As New TextBox With {.Dock = DockStyle.Top}
        Protected ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Protected Table As New DataTable

        Protected Sub New()
            Controls.Add(grid)
            Controls.Add(txtFind)
            AddHandler txtFind.TextChanged, Sub(s, e) ApplyFilter()
            AddHandler grid.CellDoubleClick, Sub(s, e)
                                                 If e.RowIndex >= 0 Then RowChosen(CurrentRow())
                                             End Sub
            AddHandler grid.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter AndAlso grid.CurrentRow IsNot Nothing Then e.SuppressKeyPress = True : RowChosen(CurrentRow())
                                     End Sub
        End Sub

        Protected Sub ShowTable(dt As DataTable, ParamArray captions() As String)
            Table = dt
            grid.DataSource = New DataView(dt)
            For i = 0 To Math.Min(captions.Length, grid.Columns.Count) - 1
                grid.Columns(i).HeaderText = captions(i)
            Next
            For i = captions.Length To grid.Columns.Count - 1
                grid.Columns(i).Visible = False
            Next
            ApplyFilter()
        End Sub

        Private Sub ApplyFilter()
            Dim dv = TryCast(grid.DataSource, DataView)
            If dv Is Nothing OrElse Table.Columns.Count < 2 Then Exit Sub
            Dim k = txtFind.Text.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
            dv.RowFilter = If(k = "", "", String.Format("[{0}] LIKE '{2}%' OR [{1}] LIKE '%{2}%'", Table.Columns(0).ColumnName, Table.Columns(1).ColumnName, k))
        End Sub

        Private Function CurrentRow() As DataRow
            Dim v = TryCast(grid.CurrentRow?.DataBoundItem, DataRowView)
            Return v?.Row
        End Function

        Protected MustOverride Sub RowChosen(r As DataRow)
    End Class

    ''' <summary>Search panel over the order codes (table ys) valid on a date.</summary>
    Public Class UserYsSearch
        Inherits CtlGridSearch

        Public Structure ysStruct
            Public Code As String
            Public Myung As String
            Public HCode As String
        End Structure

        Public Event CellDoubleClick(ys As ysStruct)

        Private _hcode As String = ""
        ''' <summary>Shows only non-covered codes (kept as a display option).</summary>
        Public Property 비급여 As Boolean
        ''' <summary>Shows only in-house codes (kept as a display option).</summary>
        Public Property 원내 As Boolean

        ''' <summary>Limits the list to one code group (ys_hcode), e.g. "09".</summary>
        Public Sub SetHCode(hcode As String)
            _hcode = If(hcode, "")
        End Sub

        ''' <summary>Loads the codes valid on ymd (no stop date, or a stop date after ymd).</summary>
        Public Sub ListLoad(ymd As String, Optional reload As Boolean = False)
            Dim sql = "SELECT ys_code, " & YsName.Expr & " AS ys_myung, ys_hcode FROM " & CtlDb.Q() & "ys WHERE (ys_jungji IS NULL OR ys_jungji = '' OR ys_jungji > @y)"
            If _hcode <> "" Then sql &= " AND ys_hcode = @h"
            sql &= " ORDER BY ys_code"
            ShowTable(CtlDb.Query(sql, "@y", If(ymd, ""), "@h", _hcode), "코드", "명칭", "구분")
        End Sub

        Protected Overrides Sub RowChosen(r As DataRow)
            If r Is Nothing Then Exit Sub
            RaiseEvent CellDoubleClick(New ysStruct With {.Code = CtlDb.Str(r, "ys_code"), .Myung = CtlDb.Str(r, "ys_myung"), .HCode = CtlDb.Str(r, "ys_hcode")})
        End Sub
    End Class

    ''' <summary>Search panel over the bundle codes (table mc) valid on a date.</summary>
    Public Class UserMcSearch
        Inherits CtlGridSearch

        Public Structure mcStruct
            Public Code As String
            Public Myung As String
            Public DataGubun As String
            Public Gu As String
            Public weCode As String
            Public ilto As String
            Public Haesu As String
            Public Chongto As String
            Public Yongbup As String
            Public Chamgo As String
        End Structure

        ''' <summary>Raised with the chosen bundle.</summary>
        Public Event CellDoubleClick(mc As mcStruct)
        ''' <summary>Raised with the members of the chosen bundle; members that are order codes (table ys) have DataGubun "약수가".</summary>
        Public Event CellDoubleClickGetSubDatas(mcArr() As mcStruct)

        Private _ymd As String = ""

        Public Sub ListLoad(ymd As String, Optional reload As Boolean = False)
            _ymd = If(ymd, "")
            ShowTable(CtlDb.Query("SELECT DISTINCT mc_code, mc_myung FROM " & CtlDb.Q() & "mc WHERE (mc_jungji IS NULL OR mc_jungji = '' OR mc_jungji > @y) ORDER BY mc_code", "@y", _ymd), "코드", "명칭")
        End Sub

        Protected Overrides Sub RowChosen(r As DataRow)
            If r Is Nothing Then Exit Sub
            Dim code = CtlDb.Str(r, "mc_code")
            RaiseEvent CellDoubleClick(New mcStruct With {.Code = code, .Myung = CtlDb.Str(r, "mc_myung"), .DataGubun = "묶음"})
            Dim subs As New List(Of mcStruct)
            Dim q = CtlDb.Q()
            For Each m As DataRow In CtlDb.Query("SELECT mc_bu, mc_myung FROM " & q & "mc WHERE mc_code = @c", "@c", code).Rows
                Dim sc = CtlDb.Str(m, "mc_bu")
                If sc = "" Then Continue For
                Dim ys = CtlDb.Query("SELECT ys_code, " & YsName.Expr & " AS ys_myung, ys_hcode FROM " & q & "ys WHERE ys_code = @c AND (ys_jungji IS NULL OR ys_jungji = '' OR ys_jungji > @y)", "@c", sc, "@y", _ymd)
                If ys.Rows.Count > 0 Then
                    subs.Add(New mcStruct With {.Code = sc, .Myung = CtlDb.Str(ys.Rows(0), "ys_myung"), .Gu = CtlDb.Str(ys.Rows(0), "ys_hcode"), .DataGubun = "약수가"})
                Else
                    subs.Add(New mcStruct With {.Code = sc, .Myung = CtlDb.Str(m, "mc_myung"), .DataGubun = ""})
                End If
            Next
            If subs.Count > 0 Then RaiseEvent CellDoubleClickGetSubDatas(subs.ToArray())
        End Sub
    End Class

    ''' <summary>Drop-down check list of the order codes of one group (HCode); GetValues returns the checked codes.</summary>
    Public Class DropDownYsSearch
        Inherits ComboCheckList
        Private _loaded As Boolean
        Public Property HCode As String = ""

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Not _loaded Then LoadCodes()
        End Sub

        Private Sub LoadCodes()
            _loaded = True
            Items.Clear()
            Dim sql = "SELECT ys_code, " & YsName.Expr & " AS ys_myung FROM " & CtlDb.Q() & "ys WHERE (ys_jungji IS NULL OR ys_jungji = '' OR ys_jungji > @y)"
            If HCode <> "" Then sql &= " AND ys_hcode = @h"
            For Each r As DataRow In CtlDb.Query(sql & " ORDER BY ys_code", "@y", Date.Today.ToString("yyyyMMdd"), "@h", HCode).Rows
                Items.Add(CtlDb.Str(r, "ys_code") & " " & CtlDb.Str(r, "ys_myung"), New Object() {CtlDb.Str(r, "ys_code")})
            Next
        End Sub

        Public Function GetValues() As List(Of String)
            If Not _loaded Then LoadCodes()
            Return SelectedArr.ToList()
        End Function
    End Class
End Namespace
