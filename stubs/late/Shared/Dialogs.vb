' Shared by the stand-ins of the maker's late-loaded modules (stubs/late/*): a pick list over a
' query, and a code-table editor (code / name rows of one group) used by the basic-code screens.
Namespace LateShared

    ''' <summary>Modal list with a search box; OK returns the chosen row.</summary>
    Friend Class PickDialog
        Inherits Form
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoGenerateColumns = False, .RowHeadersVisible = False}
        Private ReadOnly txt As New TextBox With {.Dock = DockStyle.Fill}
        Private ReadOnly requery As Func(Of String, DataTable)
        Public Selected As DataRow

        ''' <summary>columns: pairs of (column name, caption); query: keyword → rows.</summary>
        Public Sub New(title As String, keyword As String, query As Func(Of String, DataTable), ParamArray columns() As String)
            Text = title
            requery = query
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(600, 440)
            Dim top As New TableLayoutPanel With {.Dock = DockStyle.Top, .Height = 30, .ColumnCount = 3}
            top.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 60))
            top.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            top.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 80))
            Dim btnFind As New Button With {.Text = "조회", .Dock = DockStyle.Fill}
            top.Controls.Add(New Label With {.Text = "검색", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}, 0, 0)
            top.Controls.Add(txt, 1, 0)
            top.Controls.Add(btnFind, 2, 0)
            Dim bottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            Dim btnCancel As New Button With {.Text = "닫기", .DialogResult = DialogResult.Cancel}
            Dim btnOk As New Button With {.Text = "선택"}
            bottom.Controls.Add(btnCancel)
            bottom.Controls.Add(btnOk)
            Controls.Add(grid)
            Controls.Add(top)
            Controls.Add(bottom)
            CancelButton = btnCancel
            For i = 0 To columns.Length - 2 Step 2
                grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = columns(i), .HeaderText = columns(i + 1), .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells})
            Next
            If grid.Columns.Count > 0 Then grid.Columns(grid.Columns.Count - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            txt.Text = keyword
            AddHandler Load, Sub(s, e) Find()
            AddHandler btnFind.Click, Sub(s, e) Find()
            AddHandler btnOk.Click, Sub(s, e) Choose()
            AddHandler grid.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then Choose()
            AddHandler txt.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : Find()
                                    End Sub
            AddHandler grid.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : Choose()
                                     End Sub
        End Sub

        Private Sub Find()
            grid.DataSource = requery(Trim(txt.Text))
        End Sub

        Private Sub Choose()
            Dim v = TryCast(grid.CurrentRow?.DataBoundItem, DataRowView)
            If v Is Nothing Then Exit Sub
            Selected = v.Row
            DialogResult = DialogResult.OK
        End Sub

        ''' <summary>Shows the list; returns the chosen row or Nothing.</summary>
        Public Shared Function Pick(title As String, keyword As String, query As Func(Of String, DataTable), ParamArray columns() As String) As DataRow
            Using f As New PickDialog(title, keyword, query, columns)
                If f.ShowDialog() = DialogResult.OK Then Return f.Selected
            End Using
            Return Nothing
        End Function
    End Class

    ''' <summary>Editor of the rows of one code group: code / name pairs, saved on OK through the given callbacks.</summary>
    Friend Class CodeEditDialog
        Inherits Form
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = True, .AllowUserToDeleteRows = True, .RowHeadersVisible = True, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        ''' <summary>rows: existing (code, name); newName: a name to add as a new row (may be empty).</summary>
        Public Sub New(title As String, rows As IEnumerable(Of KeyValuePair(Of String, String)), newName As String, codeCaption As String, nameCaption As String)
            Text = title
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(520, 420)
            grid.Columns.Add("code", codeCaption)
            grid.Columns.Add("name", nameCaption)
            grid.Columns(0).FillWeight = 30
            For Each kv In rows
                grid.Rows.Add(kv.Key, kv.Value)
            Next
            If Not String.IsNullOrEmpty(newName) Then
                Dim i = grid.Rows.Add(NextCode(rows.Select(Function(k) k.Key)), newName)
                grid.CurrentCell = grid.Rows(i).Cells(0)
            End If
            Dim bottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            Dim btnCancel As New Button With {.Text = "닫기", .DialogResult = DialogResult.Cancel}
            Dim btnOk As New Button With {.Text = "저장", .DialogResult = DialogResult.OK}
            bottom.Controls.Add(btnCancel)
            bottom.Controls.Add(btnOk)
            Controls.Add(grid)
            Controls.Add(bottom)
            CancelButton = btnCancel
            AcceptButton = btnOk
        End Sub

        ''' <summary>The next free two-digit code after the existing numeric ones ("01" when none).</summary>
        Friend Shared Function NextCode(codes As IEnumerable(Of String)) As String
            Dim n = codes.Where(Function(c) IsNumeric(c)).Select(Function(c) CInt(Val(c))).DefaultIfEmpty(0).Max() + 1
            Return Format(n, "00")
        End Function

        Public Function Rows() As List(Of KeyValuePair(Of String, String))
            Dim list As New List(Of KeyValuePair(Of String, String))
            For Each r As DataGridViewRow In grid.Rows
                If r.IsNewRow Then Continue For
                Dim c = Trim(CStr(If(r.Cells(0).Value, ""))), n = Trim(CStr(If(r.Cells(1).Value, "")))
                If c <> "" Then list.Add(New KeyValuePair(Of String, String)(c, n))
            Next
            Return list
        End Function
    End Class
End Namespace
