' Stand-in for the maker's late-loaded module cspWonmu.dll (class clsWonmu): the reservation screen of
' the front desk (table yk: reservations by day) and, with mode "설정", the reservation kinds
' (table labbase rows lb_index 'S', lb_gubun '0': code, name, sub-kind where '2' = surgery).

Namespace cspWonmu
    Public Class clsWonmu
        Public Sub ReserveLoad(Optional a As Object = Nothing, Optional b As Object = Nothing, Optional c As Object = Nothing, Optional user As Object = Nothing,
                               Optional e As Object = Nothing, Optional f As Object = Nothing, Optional g As Object = Nothing, Optional h As Object = Nothing,
                               Optional i As Object = Nothing, Optional j As Object = Nothing, Optional k As Object = Nothing, Optional mode As String = "")
            LateDb.Init(Nothing, Nothing)
            If Trim(If(mode, "")) = "설정" Then
                Using fm As New KindForm()
                    fm.ShowDialog()
                End Using
            Else
                Dim fm As New ReserveForm(user)
                fm.Show()
            End If
        End Sub
    End Class

    Friend Class KindForm
        Inherits Form
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = True, .AllowUserToDeleteRows = True, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        Public Sub New()
            Text = "예약관리 설정 - 예약 구분"
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(520, 400)
            grid.Columns.Add("code", "코드")
            grid.Columns.Add("myung", "명칭")
            grid.Columns.Add("sub", "세부구분 (2: 수술)")
            For Each r As DataRow In LateDb.Query("SELECT lb_code, lb_myung, lb_subcode FROM " & LateDb.Q() & "labbase WHERE lb_index = 'S' AND lb_gubun = '0' ORDER BY lb_code").Rows
                grid.Rows.Add(LateDb.Str(r, "lb_code"), LateDb.Str(r, "lb_myung"), LateDb.Str(r, "lb_subcode"))
            Next
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            Dim btnClose As New Button With {.Text = "닫기", .DialogResult = DialogResult.Cancel}
            Dim btnSave As New Button With {.Text = "저장"}
            bar.Controls.Add(btnClose)
            bar.Controls.Add(btnSave)
            Controls.Add(grid)
            Controls.Add(bar)
            AddHandler btnSave.Click, Sub(s, ev) Save()
        End Sub

        Private Sub Save()
            Dim q = LateDb.Q()
            If LateDb.Execute("DELETE FROM " & q & "labbase WHERE lb_index = 'S' AND lb_gubun = '0'") < 0 Then Exit Sub
            For Each r As DataGridViewRow In grid.Rows
                If r.IsNewRow Then Continue For
                Dim code = Trim(CStr(If(r.Cells(0).Value, "")))
                If code = "" Then Continue For
                LateDb.Execute("INSERT INTO " & q & "labbase (lb_index, lb_gubun, lb_code, lb_myung, lb_subcode) VALUES ('S', '0', @c, @m, @s)",
                               "@c", code, "@m", Trim(CStr(If(r.Cells(1).Value, ""))), "@s", Trim(CStr(If(r.Cells(2).Value, ""))))
            Next
            MessageBox.Show("저장되었습니다.", "예약관리 설정")
        End Sub
    End Class

    Friend Class ReserveForm
        Inherits Form
        Private ReadOnly user As Object
        Private ReadOnly dtp As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 100}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Private ReadOnly txtChart As New TextBox With {.Width = 90}
        Private ReadOnly txtTime As New TextBox With {.Width = 50, .Text = "0900"}
        Private ReadOnly cmbKind As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 120}
        Private ReadOnly txtSayu As New TextBox With {.Width = 160}

        Public Sub New(user As Object)
            Me.user = user
            Text = "예약 관리"
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(820, 520)
            Dim top As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
            Dim btnFind As New Button With {.Text = "조회"}
            top.Controls.AddRange(New Control() {dtp, btnFind})
            Dim bottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34}
            Dim btnAdd As New Button With {.Text = "예약"}
            Dim btnCancel As New Button With {.Text = "예약취소"}
            bottom.Controls.AddRange(New Control() {New Label With {.Text = "차트", .AutoSize = True}, txtChart, New Label With {.Text = "시각", .AutoSize = True}, txtTime, cmbKind,
                                                    New Label With {.Text = "사유", .AutoSize = True}, txtSayu, btnAdd, btnCancel})
            Controls.Add(grid)
            Controls.Add(top)
            Controls.Add(bottom)
            For Each r As DataRow In LateDb.Query("SELECT lb_code, lb_myung FROM " & LateDb.Q() & "labbase WHERE lb_index = 'S' AND lb_gubun = '0' ORDER BY lb_code").Rows
                cmbKind.Items.Add(LateDb.Str(r, "lb_code") & " " & LateDb.Str(r, "lb_myung"))
            Next
            AddHandler btnFind.Click, Sub(s, e) Reload()
            AddHandler dtp.ValueChanged, Sub(s, e) Reload()
            AddHandler btnAdd.Click, Sub(s, e) AddReserve()
            AddHandler btnCancel.Click, Sub(s, e) CancelReserve()
            Reload()
        End Sub

        Private Sub Reload()
            grid.DataSource = LateDb.Query("SELECT yk_auto AS 번호, yk_yktime AS 시각, yk_chart AS 차트번호, yk_suname AS 수진자명, yk_gubun AS 구분, yk_sayu AS 사유, yk_username AS 접수자 FROM " & LateDb.Q() & "yk " &
                                           "WHERE yk_ykymd = @y AND (yk_dc IS NULL OR yk_dc <> '1') ORDER BY yk_yktime", "@y", dtp.Value.ToString("yyyyMMdd"))
        End Sub

        Private Sub AddReserve()
            Dim chart = Trim(txtChart.Text)
            If IsNumeric(chart) Then chart = Format(Val(chart), "00000000")
            Dim q = LateDb.Q()
            Dim wj = LateDb.Query("SELECT wj_suname FROM " & q & "wj WHERE wj_chart = @c", "@c", chart)
            If wj.Rows.Count = 0 Then
                MessageBox.Show("등록되지 않은 차트번호입니다.", "예약")
                Exit Sub
            End If
            Dim kind = If(cmbKind.SelectedItem Is Nothing, "", CStr(cmbKind.SelectedItem).Split(" "c)(0))
            LateDb.Execute("INSERT INTO " & q & "yk (yk_ykymd, yk_yktime, yk_chart, yk_suname, yk_gubun, yk_sayu, yk_username, yk_dymd, yk_dtime, yk_dc) VALUES (@y, @t, @c, @n, @g, @s, @u, @dy, @dt, '0')",
                           "@y", dtp.Value.ToString("yyyyMMdd"), "@t", Trim(txtTime.Text), "@c", chart, "@n", LateDb.Str(wj.Rows(0), "wj_suname"), "@g", kind, "@s", txtSayu.Text,
                           "@u", LateDb.UserName(user), "@dy", Today.ToString("yyyyMMdd"), "@dt", Now.ToString("HHmmss"))
            Reload()
        End Sub

        Private Sub CancelReserve()
            Dim v = TryCast(grid.CurrentRow?.DataBoundItem, DataRowView)
            If v Is Nothing Then Exit Sub
            LateDb.Execute("UPDATE " & LateDb.Q() & "yk SET yk_dc = '1', yk_dcuser = @u, yk_dcdate = @d WHERE yk_auto = @a", "@u", LateDb.UserId(user), "@d", Now.ToString("yyyyMMddHHmmss"), "@a", v.Row(0))
            Reload()
        End Sub
    End Class
End Namespace
