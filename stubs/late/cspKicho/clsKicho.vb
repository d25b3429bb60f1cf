' Stand-in for the maker's late-loaded module cspKicho.dll (class clsKicho): the basic-code screens
' of the suite, each a small editor over one table of the clinic database: phrases (phrase),
' findings (so), code groups (kt, br: two-character group + item code), employees (employee) and
' the drug purchase list (druginlist).

Namespace cspKicho

    Public Class clsKicho

        ''' <summary>Edits the rows of one code group; save writes the changes (update, insert, delete) through the callbacks.</summary>
        Private Shared Sub EditGroup(title As String, rows As List(Of KeyValuePair(Of String, String)), newName As String,
                                     codeCaption As String, nameCaption As String,
                                     update As Func(Of String, String, Integer), insert As Func(Of String, String, Integer), delete As Func(Of String, Integer))
            Using f As New CodeEditDialog(title, rows, newName, codeCaption, nameCaption)
                If f.ShowDialog() <> DialogResult.OK Then Exit Sub
                Dim now = f.Rows()
                For Each old In rows
                    If Not now.Any(Function(n) n.Key = old.Key) Then delete(old.Key)
                Next
                For Each n In now
                    If rows.Any(Function(o) o.Key = n.Key) Then
                        If Not rows.Any(Function(o) o.Key = n.Key AndAlso o.Value = n.Value) Then update(n.Key, n.Value)
                    Else
                        insert(n.Key, n.Value)
                    End If
                Next
            End Using
        End Sub

        Private Shared Function Pairs(dt As DataTable, codeCol As String, nameCol As String) As List(Of KeyValuePair(Of String, String))
            Return dt.Rows.Cast(Of DataRow).Select(Function(r) New KeyValuePair(Of String, String)(LateDb.Str(r, codeCol), LateDb.Str(r, nameCol))).ToList()
        End Function

        ''' <summary>Registers a phrase (text) of the user in a phrase group (gubun), in the user's phrase list.</summary>
        Public Sub Jung(WSREC As Object, myCon As Object, user As Object, gubun As String, text As String)
            LateDb.Init(myCon, WSREC)
            Dim q = LateDb.Q(), uid = LateDb.UserId(user)
            gubun = If(gubun, "")
            Dim rows = Pairs(LateDb.Query("SELECT ph_seq, ph_text FROM " & q & "phrase WHERE ph_gubun = @g AND ph_user = @u ORDER BY ph_seq", "@g", gubun, "@u", uid), "ph_seq", "ph_text")
            EditGroup("상용구 등록", rows, Trim(If(text, "")), "순번", "상용구",
                      Function(c, n) LateDb.Execute("UPDATE " & q & "phrase SET ph_text = @t WHERE ph_gubun = @g AND ph_user = @u AND ph_seq = @s", "@t", n, "@g", gubun, "@u", uid, "@s", c),
                      Function(c, n) LateDb.Execute("INSERT INTO " & q & "phrase (ph_gubun, ph_user, ph_seq, ph_text) VALUES (@g, @u, @s, @t)", "@g", gubun, "@u", uid, "@s", c, "@t", n),
                      Function(c) LateDb.Execute("DELETE FROM " & q & "phrase WHERE ph_gubun = @g AND ph_user = @u AND ph_seq = @s", "@g", gubun, "@u", uid, "@s", c))
        End Sub

        ''' <summary>Registers a finding (text) in table so, group gubun (0 or less: group "1").</summary>
        Public Sub Soapp(WSREC As Object, myCon As Object, text As String, gubun As Object)
            LateDb.Init(myCon, WSREC)
            Dim q = LateDb.Q()
            Dim g = If(Val(gubun) <= 0, "1", CStr(CInt(Val(gubun))))
            Dim rows = Pairs(LateDb.Query("SELECT so_code, so_myung FROM " & q & "so WHERE so_gubun = @g ORDER BY so_code", "@g", g), "so_code", "so_myung")
            EditGroup("소견 등록", rows, Trim(If(text, "")), "코드", "소견",
                      Function(c, n) LateDb.Execute("UPDATE " & q & "so SET so_myung = @m WHERE so_gubun = @g AND so_code = @c", "@m", n, "@g", g, "@c", c),
                      Function(c, n) LateDb.Execute("INSERT INTO " & q & "so (so_gubun, so_code, so_myung) VALUES (@g, @c, @m)", "@g", g, "@c", c, "@m", n),
                      Function(c) LateDb.Execute("DELETE FROM " & q & "so WHERE so_gubun = @g AND so_code = @c", "@g", g, "@c", c))
        End Sub

        ''' <summary>Edits the classification codes of a group in table br (br_code = group + item), adding text as a new item.</summary>
        Public Sub Br(WSREC As Object, myCon As Object, group As String, code As String, user As Object, Optional text As String = "")
            LateDb.Init(myCon, WSREC)
            Dim q = LateDb.Q()
            group = If(group, "")
            Dim rows = Pairs(LateDb.Query("SELECT MID(br_code, @n) AS item, br_myung FROM " & q & "br WHERE LEFT(br_code, @l) = @g ORDER BY br_code", "@n", group.Length + 1, "@l", group.Length, "@g", group), "item", "br_myung")
            EditGroup("분류코드 등록 (" & group & ")", rows, Trim(If(text, "")), "코드", "명칭",
                      Function(c, n) LateDb.Execute("UPDATE " & q & "br SET br_myung = @m WHERE br_code = @c", "@m", n, "@c", group & c),
                      Function(c, n) LateDb.Execute("INSERT INTO " & q & "br (br_code, br_myung) VALUES (@c, @m)", "@c", group & c, "@m", n),
                      Function(c) LateDb.Execute("DELETE FROM " & q & "br WHERE br_code = @c", "@c", group & c))
        End Sub

        ''' <summary>Edits the codes of a group in table kt (kt_code = group + item).</summary>
        Public Sub Kt(WSREC As Object, myCon As Object, group As String, Optional text As String = "", Optional user As Object = Nothing)
            LateDb.Init(myCon, WSREC)
            Dim q = LateDb.Q()
            group = If(group, "")
            Dim uname = LateDb.UserName(user)
            Dim rows = Pairs(LateDb.Query("SELECT MID(kt_code, @n) AS item, kt_myung FROM " & q & "kt WHERE LEFT(kt_code, @l) = @g ORDER BY kt_code", "@n", group.Length + 1, "@l", group.Length, "@g", group), "item", "kt_myung")
            EditGroup("코드 등록 (" & group & ")", rows, Trim(If(text, "")), "코드", "명칭",
                      Function(c, n) LateDb.Execute("UPDATE " & q & "kt SET kt_myung = @m, kt_username = @u WHERE kt_code = @c", "@m", n, "@u", uname, "@c", group & c),
                      Function(c, n) LateDb.Execute("INSERT INTO " & q & "kt (kt_code, kt_myung, kt_kita, kt_username) VALUES (@c, @m, '', @u)", "@c", group & c, "@m", n, "@u", uname),
                      Function(c) LateDb.Execute("DELETE FROM " & q & "kt WHERE kt_code = @c", "@c", group & c))
        End Sub

        ''' <summary>Edits the employees of one department code (employee.emp_bu).</summary>
        Public Sub employeeInsert(myCon As Object, WSREC As Object, WKSREC As Object, bu As String, user As Object, Optional basePath As String = "")
            LateDb.Init(myCon, WSREC)
            Dim q = LateDb.Q()
            bu = If(bu, "")
            Dim rows = Pairs(LateDb.Query("SELECT emp_id, emp_name FROM " & q & "employee WHERE emp_bu = @b ORDER BY emp_id", "@b", bu), "emp_id", "emp_name")
            EditGroup("직원 등록", rows, "", "아이디", "성명",
                      Function(c, n) LateDb.Execute("UPDATE " & q & "employee SET emp_name = @n WHERE emp_id = @c AND emp_bu = @b", "@n", n, "@c", c, "@b", bu),
                      Function(c, n) LateDb.Execute("INSERT INTO " & q & "employee (emp_id, emp_name, emp_bu, emp_etc1) VALUES (@c, @n, @b, '')", "@c", c, "@n", n, "@b", bu),
                      Function(c) LateDb.Execute("DELETE FROM " & q & "employee WHERE emp_id = @c AND emp_bu = @b", "@c", c, "@b", bu))
        End Sub

        ''' <summary>The drug purchase list (druginlist) of a month, with entry of new purchases.</summary>
        Public Sub DrugInList(WSREC As Object, myCon As Object, user As Object)
            LateDb.Init(myCon, WSREC)
            Using f As New DrugInForm()
                f.ShowDialog()
            End Using
        End Sub
    End Class

    Friend Class DrugInForm
        Inherits Form
        Private ReadOnly dtp As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy-MM", .ShowUpDown = True, .Width = 90}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Private ReadOnly dtpIn As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 100}
        Private ReadOnly txtCode As New TextBox With {.Width = 100}
        Private ReadOnly txtAmount As New TextBox With {.Width = 60}

        Public Sub New()
            Text = "약품 구입 내역"
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(720, 480)
            Dim top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
            Dim btnFind As New Button With {.Text = "조회"}
            top.Controls.AddRange(New Control() {dtp, btnFind})
            Dim bottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 32}
            Dim btnAdd As New Button With {.Text = "추가"}
            Dim btnDel As New Button With {.Text = "삭제"}
            bottom.Controls.AddRange(New Control() {New Label With {.Text = "구입일", .AutoSize = True}, dtpIn, New Label With {.Text = "코드", .AutoSize = True}, txtCode, New Label With {.Text = "수량", .AutoSize = True}, txtAmount, btnAdd, btnDel})
            Controls.Add(grid)
            Controls.Add(top)
            Controls.Add(bottom)
            AddHandler btnFind.Click, Sub(s, e) Reload()
            AddHandler btnAdd.Click, Sub(s, e) AddRow()
            AddHandler btnDel.Click, Sub(s, e) DeleteRow()
            Reload()
        End Sub

        Private Sub Reload()
            Dim m = dtp.Value.ToString("yyyyMM")
            grid.DataSource = LateDb.Query("SELECT dil_diauto AS 번호, dil_ymd AS 구입일, dil_yscode AS 코드, dil_ysmyung AS 명칭, dil_amount AS 수량 FROM " & LateDb.Q() & "druginlist WHERE LEFT(dil_ymd, 6) = @m AND (dil_dc IS NULL OR dil_dc <> '1') ORDER BY dil_ymd, dil_yscode", "@m", m)
        End Sub

        Private Sub AddRow()
            Dim code = Trim(txtCode.Text)
            If code = "" OrElse Not IsNumeric(txtAmount.Text) Then Exit Sub
            Dim ymd = dtpIn.Value.ToString("yyyyMMdd")
            Dim q = LateDb.Q()
            Dim name = LateDb.Query("SELECT jk_kormyung FROM " & q & "jk WHERE jk_code = @c AND jk_ymd <= @y ORDER BY jk_ymd DESC LIMIT 1", "@c", code, "@y", ymd)
            Dim n = LateDb.Query("SELECT IFNULL(MAX(CAST(dil_diauto AS UNSIGNED)), 0) + 1 FROM " & q & "druginlist")
            LateDb.Execute("INSERT INTO " & q & "druginlist (dil_diauto, dil_ymd, dil_yscode, dil_ysmyung, dil_amount, dil_gubun, dil_dc) VALUES (@a, @y, @c, @m, @n, '1', '0')",
                           "@a", If(n.Rows.Count > 0, n.Rows(0)(0), 1), "@y", ymd, "@c", code, "@m", If(name.Rows.Count > 0, LateDb.Str(name.Rows(0), "jk_kormyung"), ""), "@n", txtAmount.Text)
            txtCode.Clear() : txtAmount.Clear()
            Reload()
        End Sub

        Private Sub DeleteRow()
            Dim v = TryCast(grid.CurrentRow?.DataBoundItem, DataRowView)
            If v Is Nothing Then Exit Sub
            LateDb.Execute("UPDATE " & LateDb.Q() & "druginlist SET dil_dc = '1' WHERE dil_diauto = @a", "@a", v.Row(0))
            Reload()
        End Sub
    End Class
End Namespace
