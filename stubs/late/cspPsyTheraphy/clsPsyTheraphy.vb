' Stand-in for the maker's late-loaded module cspPsyTheraphy.dll (class clsPsyTheraphy): the
' psychotherapy statistics window: for a month, the number of orders and patients per order code in
' the monthly order table ch<yyyyMM>, with a filter on the code or name; the psychotherapy record of a
' patient's visit (one text per kind of therapy, e.g. NN021, and day) and the patient's record history,
' kept in table psytheraphy of the clinic database.

Namespace cspPsyTheraphy
    Public Class clsPsyTheraphy
        Public Sub PsyTongGye(user As Object)
            LateDb.Init(Nothing, Nothing)
            Dim f As New StatForm()
            f.Show()
        End Sub

        ''' <summary>The record of therapy <paramref name="kind"/> for the patient's visit of <paramref name="ymd"/> (yyyyMMdd).</summary>
        Public Sub PsyTheraphy(user As Object, kind As String, chart As String, suname As String, ymd As String, jinchal As String)
            LateDb.Init(Nothing, Nothing)
            Dim f As New RecordForm(user, kind, chart, suname, ymd, jinchal)
            f.Show()
        End Sub

        ''' <summary>All psychotherapy records of the patient, newest first.</summary>
        Public Sub PsyHistory(user As Object, chart As String, suname As String)
            LateDb.Init(Nothing, Nothing)
            Dim f As New HistoryForm(chart, suname)
            f.Show()
        End Sub
    End Class

    ''' <summary>One therapy record: read when one is kept for the chart, day and kind, saved (replaced) on 저장.</summary>
    Friend Class RecordForm
        Inherits Form
        Private ReadOnly txt As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ScrollBars = ScrollBars.Vertical}
        Private ReadOnly _user As Object
        Private ReadOnly _kind, _chart, _suname, _ymd, _jinchal As String

        Public Sub New(user As Object, kind As String, chart As String, suname As String, ymd As String, jinchal As String)
            _user = user : _kind = If(kind, "") : _chart = If(chart, "") : _suname = If(suname, "") : _ymd = If(ymd, "") : _jinchal = If(jinchal, "")
            Text = "정신요법 기록 " & _kind & " - " & _chart & " " & _suname & " (" & _ymd & ")"
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(560, 400)
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            Dim btnClose As New Button With {.Text = "닫기"}
            Dim btnSave As New Button With {.Text = "저장"}
            bar.Controls.AddRange(New Control() {btnClose, btnSave})
            Controls.Add(txt)
            Controls.Add(bar)
            AddHandler btnSave.Click, Sub(s, e) Save()
            AddHandler btnClose.Click, Sub(s, e) Close()
            Dim dt = LateDb.Query("SELECT ps_neyong FROM " & LateDb.Q() & "psytheraphy WHERE ps_chart = @c AND ps_ymd = @y AND ps_kind = @k ORDER BY ps_auto DESC LIMIT 1",
                                  "@c", _chart, "@y", _ymd, "@k", _kind)
            If dt.Rows.Count > 0 Then txt.Text = LateDb.Str(dt.Rows(0), "ps_neyong")
        End Sub

        Private Sub Save()
            LateDb.Execute("DELETE FROM " & LateDb.Q() & "psytheraphy WHERE ps_chart = @c AND ps_ymd = @y AND ps_kind = @k", "@c", _chart, "@y", _ymd, "@k", _kind)
            Dim n = LateDb.Execute("INSERT INTO " & LateDb.Q() & "psytheraphy (ps_chart, ps_suname, ps_ymd, ps_jinchal, ps_kind, ps_neyong, ps_userid, ps_username, ps_indate) " &
                                   "VALUES (@c, @s, @y, @j, @k, @n, @u, @un, @d)",
                                   "@c", _chart, "@s", _suname, "@y", _ymd, "@j", _jinchal, "@k", _kind, "@n", txt.Text,
                                   "@u", LateDb.UserId(_user), "@un", LateDb.UserName(_user), "@d", Date.Now.ToString("yyyyMMddHHmmss"))
            If n < 1 Then
                MessageBox.Show("정신요법 기록을 저장하지 못했습니다.", Text)
            Else
                Close()
            End If
        End Sub
    End Class

    ''' <summary>The psychotherapy records of a chart.</summary>
    Friend Class HistoryForm
        Inherits Form
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        Public Sub New(chart As String, suname As String)
            Text = "정신요법 치료이력 - " & chart & " " & suname
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(680, 480)
            Controls.Add(grid)
            grid.DataSource = LateDb.Query("SELECT ps_ymd AS 일자, ps_kind AS 구분, ps_neyong AS 내용, ps_username AS 작성자 FROM " & LateDb.Q() &
                                           "psytheraphy WHERE ps_chart = @c ORDER BY ps_ymd DESC, ps_auto DESC", "@c", If(chart, ""))
        End Sub
    End Class

    Friend Class StatForm
        Inherits Form
        Private ReadOnly dtp As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "yyyy-MM", .ShowUpDown = True, .Width = 90}
        Private ReadOnly txtFilter As New TextBox With {.Width = 160}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        Public Sub New()
            Text = "정신요법 통계"
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(680, 480)
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
            Dim btn As New Button With {.Text = "조회"}
            bar.Controls.AddRange(New Control() {dtp, New Label With {.Text = "코드/명칭", .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)}, txtFilter, btn})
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
            Dim k = Trim(txtFilter.Text)
            grid.DataSource = LateDb.Query("SELECT ch_yscode AS 코드, MAX(ch_myung) AS 명칭, COUNT(*) AS 건수, COUNT(DISTINCT ch_chart) AS 환자수 FROM " & LateDb.Q() & table &
                                           " WHERE (ch_dc IS NULL OR ch_dc <> '1') AND (@k = '' OR ch_yscode LIKE @p OR ch_myung LIKE @m) GROUP BY ch_yscode ORDER BY ch_yscode",
                                           "@k", k, "@p", k & "%", "@m", "%" & k & "%")
        End Sub
    End Class
End Namespace
