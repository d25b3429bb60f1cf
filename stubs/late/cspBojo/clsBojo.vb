' Stand-in for the maker's late-loaded module cspBojo.dll (class clsBojo): the staff message window
' (messages between users, table usermsg; recipients from table member) and the order-change
' inquiry (cancelled orders of a month, monthly order table ch<yyyyMM>).

Namespace cspBojo

    Public Class clsBojo

        ''' <summary>Opens the message window of a user (received messages, read mark, sending).</summary>
        Public Sub clickmessageShow(show As Boolean, ByRef userId As String)
            If Not show Then Exit Sub
            LateDb.Init(Nothing, Nothing)
            Using f As New MessageForm(If(userId, ""))
                f.ShowDialog()
            End Using
        End Sub

        ''' <summary>Lists the orders cancelled in a month (with who ordered them) for a look-up by the user.</summary>
        Public Sub OrderChangeInquiry(user As Object)
            LateDb.Init(Nothing, Nothing)
            Using f As New OrderChangeForm()
                f.ShowDialog()
            End Using
        End Sub
    End Class

    Friend Class MessageForm
        Inherits Form
        Private ReadOnly me_ As String
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoGenerateColumns = False}
        Private ReadOnly cmbTo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 160}
        Private ReadOnly txt As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill}

        Public Sub New(userId As String)
            me_ = userId
            Text = "메시지 - " & userId
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(640, 480)
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "um_time", .HeaderText = "시각", .Width = 120})
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "um_fromname", .HeaderText = "보낸사람", .Width = 80})
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "um_text", .HeaderText = "내용", .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "um_read", .HeaderText = "읽음", .Width = 40})
            Dim pnlSend As New Panel With {.Dock = DockStyle.Bottom, .Height = 110}
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30}
            Dim btnSend As New Button With {.Text = "보내기"}
            Dim btnRead As New Button With {.Text = "읽음 표시"}
            Dim btnRefresh As New Button With {.Text = "새로고침"}
            bar.Controls.AddRange(New Control() {New Label With {.Text = "받는사람", .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)}, cmbTo, btnSend, btnRead, btnRefresh})
            pnlSend.Controls.Add(txt)
            pnlSend.Controls.Add(bar)
            Controls.Add(grid)
            Controls.Add(pnlSend)
            For Each r As DataRow In LateDb.Query("SELECT user_id, user_name FROM " & LateDb.Q() & "member WHERE user_jungji IS NULL OR user_jungji = '' ORDER BY user_name").Rows
                cmbTo.Items.Add(New KeyValuePair(Of String, String)(LateDb.Str(r, "user_id"), LateDb.Str(r, "user_name")))
            Next
            cmbTo.DisplayMember = "Value"
            AddHandler btnSend.Click, Sub(s, e) Send()
            AddHandler btnRead.Click, Sub(s, e) MarkRead()
            AddHandler btnRefresh.Click, Sub(s, e) Reload()
            Reload()
        End Sub

        Private Sub Reload()
            grid.DataSource = LateDb.Query("SELECT um_auto, um_time, um_fromname, um_text, um_read FROM " & LateDb.Q() & "usermsg WHERE um_to = @u ORDER BY um_time DESC LIMIT 500", "@u", me_)
        End Sub

        Private Sub MarkRead()
            For Each r As DataGridViewRow In grid.SelectedRows
                Dim v = TryCast(r.DataBoundItem, DataRowView)
                If v IsNot Nothing Then LateDb.Execute("UPDATE " & LateDb.Q() & "usermsg SET um_read = '1' WHERE um_auto = @a", "@a", v.Row("um_auto"))
            Next
            Reload()
        End Sub

        Private Sub Send()
            If cmbTo.SelectedItem Is Nothing OrElse Trim(txt.Text) = "" Then Exit Sub
            Dim [to] = CType(cmbTo.SelectedItem, KeyValuePair(Of String, String))
            Dim fromName = LateDb.Str(LateDb.Query("SELECT user_name FROM " & LateDb.Q() & "member WHERE user_id = @u", "@u", me_).Rows.Cast(Of DataRow).FirstOrDefault(), "user_name")
            If LateDb.Execute("INSERT INTO " & LateDb.Q() & "usermsg (um_from, um_fromname, um_to, um_text, um_time, um_read) VALUES (@f, @n, @t, @x, @d, '0')",
                              "@f", me_, "@n", If(fromName = "", me_, fromName), "@t", [to].Key, "@x", txt.Text, "@d", Now.ToString("yyyyMMddHHmmss")) > 0 Then
                txt.Clear()
                MessageBox.Show("보냈습니다.", "메시지")
            Else
                MessageBox.Show("보내지 못했습니다.", "메시지")
            End If
        End Sub
    End Class

    Friend Class OrderChangeForm
        Inherits Form
        Private ReadOnly dtp As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy-MM", .ShowUpDown = True, .Width = 90}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .AutoGenerateColumns = False}

        Public Sub New()
            Text = "오더 변경(취소) 현황"
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(760, 480)
            For Each c In {"ch_ymd|일자", "ch_chart|차트번호", "wj_suname|수진자명", "ch_yscode|코드", "ch_myung|명칭", "ch_username|입력자"}
                Dim p = c.Split("|"c)
                grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = p(0), .HeaderText = p(1), .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells})
            Next
            grid.Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
            Dim btn As New Button With {.Text = "조회"}
            bar.Controls.Add(dtp)
            bar.Controls.Add(btn)
            Controls.Add(grid)
            Controls.Add(bar)
            AddHandler btn.Click, Sub(s, e) Reload()
            Reload()
        End Sub

        Private Sub Reload()
            Dim table = "ch" & dtp.Value.ToString("yyyyMM")
            If Not LateDb.TableExists(table) Then
                grid.DataSource = Nothing
                Exit Sub
            End If
            Dim q = LateDb.Q()
            grid.DataSource = LateDb.Query("SELECT ch_ymd, ch_chart, IFNULL((SELECT wj_suname FROM " & q & "wj WHERE wj_chart = ch_chart LIMIT 1), '') AS wj_suname, ch_yscode, ch_myung, ch_username FROM " & q & table &
                                           " WHERE ch_dc = '1' ORDER BY ch_ymd DESC, ch_chart")
        End Sub
    End Class
End Namespace
