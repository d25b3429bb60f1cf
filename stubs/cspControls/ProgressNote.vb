' Stand-in for the maker's control library (cspControls): the progress-note controls. Notes are rows
' of table progressnote (prog_gubun 'G', one note per visit: prog_dup 1); userProgressNote shows the
' patient's earlier notes and edits the note of the current visit, userProgressNoteOnlyHistory only
' lists them. The phrase button offers the user's phrases (table phrase, written by the phrase
' registration of the basic-code module).

Namespace cspControls

    Friend Module ProgressNoteData
        Friend Const Gubun As String = "G"

        ''' <summary>Earlier notes of a patient up to ymd, newest first.</summary>
        Friend Function History(saup As String, chart As String, ymd As String) As DataTable
            Dim sql = "SELECT prog_ymd, prog_time, prog_username, prog_progress FROM " & CtlDb.Q() & "progressnote " &
                      "WHERE prog_gubun = @g AND prog_chart = @c AND (prog_dc IS NULL OR prog_dc <> '1')"
            If saup <> "" Then sql &= " AND prog_saup = @s"
            If ymd <> "" Then sql &= " AND prog_ymd <= @y"
            sql &= " ORDER BY prog_ymd DESC, prog_time DESC, prog_dup ASC"
            Return CtlDb.Query(sql, "@g", Gubun, "@c", chart, "@s", saup, "@y", ymd)
        End Function

        Friend Function MakeGrid() As DataGridView
            Dim g As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoGenerateColumns = False}
            g.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "prog_ymd", .HeaderText = "일자", .Width = 80})
            g.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "prog_username", .HeaderText = "작성자", .Width = 70})
            g.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "prog_progress", .HeaderText = "내용", .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill, .DefaultCellStyle = New DataGridViewCellStyle With {.WrapMode = DataGridViewTriState.True}})
            g.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            Return g
        End Function
    End Module

    Public Class userProgressNote
        Inherits UserControl

        ''' <summary>Where the note control is used; ViewOnly hides the input box.</summary>
        Public Enum Kind
            진료실
            검안실
            외래내과_빈민간호사정용
            NurseRecode
            ViewOnly
        End Enum

        Private ReadOnly grid As DataGridView = ProgressNoteData.MakeGrid()
        Private ReadOnly pnlInput As New Panel With {.Dock = DockStyle.Right, .Width = 300}
        Private ReadOnly txt As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ScrollBars = ScrollBars.Vertical, .AcceptsReturn = True}
        Private ReadOnly btnSave As New Button With {.Text = "저장", .Dock = DockStyle.Right, .Width = 60}
        Private ReadOnly btnHotKey As New Button With {.Text = "약속", .Dock = DockStyle.Left, .Width = 80}
        Private _kind As Kind

        Private _user As Object
        Private _saup, _ymd, _chart, _suname, _sex, _age, _weibgu, _yuhyung, _jinchal As String

        Public Property SpreadSheetsHotKeyText As String = "약속"

        Public Sub New()
            Dim bar As New Panel With {.Dock = DockStyle.Bottom, .Height = 28}
            bar.Controls.Add(btnSave)
            bar.Controls.Add(btnHotKey)
            pnlInput.Controls.Add(txt)
            pnlInput.Controls.Add(bar)
            Controls.Add(grid)
            Controls.Add(pnlInput)
            AddHandler btnSave.Click, Sub(s, e) Save()
            AddHandler btnHotKey.Click, Sub(s, e) ShowPhrases()
        End Sub

        Public Property Kind_ProgressNote As Kind
            Get
                Return _kind
            End Get
            Set(value As Kind)
                _kind = value
                pnlInput.Visible = value <> Kind.ViewOnly
            End Set
        End Property
        Public Property HotkeyOfJinchalVislble As Boolean
            Get
                Return btnHotKey.Visible
            End Get
            Set(value As Boolean)
                btnHotKey.Visible = value
            End Set
        End Property
        Public Property InputBoxWidth As Integer
            Get
                Return pnlInput.Width
            End Get
            Set(value As Integer)
                pnlInput.Width = value
            End Set
        End Property
        Public Property BtnHotKeyText As String
            Get
                Return btnHotKey.Text
            End Get
            Set(value As String)
                btnHotKey.Text = value
            End Set
        End Property

        ''' <summary>Sets the visit the note belongs to.</summary>
        Public Sub SetData(user As Object, saup As Object, ymd As Object, chart As Object, suname As Object, sex As Object, age As Object, weibgu As Object, yuhyung As Object,
                           Optional etc1 As Object = Nothing, Optional etc2 As Object = Nothing, Optional etc3 As Object = Nothing, Optional jinchal As Object = Nothing,
                           Optional etc4 As Object = Nothing, Optional etc5 As Object = Nothing)
            _user = user
            _saup = S(saup) : _ymd = S(ymd) : _chart = S(chart) : _suname = S(suname) : _sex = S(sex) : _age = S(age)
            _weibgu = S(weibgu) : _yuhyung = S(yuhyung) : _jinchal = S(jinchal)
        End Sub

        Private Shared Function S(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return Trim(CStr(v))
        End Function

        Public Sub ClearData()
            _user = Nothing
            _saup = "" : _ymd = "" : _chart = "" : _suname = "" : _sex = "" : _age = "" : _weibgu = "" : _yuhyung = "" : _jinchal = ""
            grid.DataSource = Nothing
        End Sub

        Public Sub ProgressClear()
            txt.Clear()
        End Sub

        ''' <summary>Lists the patient's notes and puts the note of this visit into the input box.</summary>
        Public Sub ProgressRead()
            If _chart = "" Then Exit Sub
            grid.DataSource = ProgressNoteData.History(_saup, _chart, _ymd)
            Dim cur = CtlDb.Query("SELECT prog_progress FROM " & CtlDb.Q() & "progressnote WHERE prog_gubun = @g AND prog_saup = @s AND prog_chart = @c AND prog_ymd = @y " &
                                  "AND prog_weibgu = @w AND prog_yuhyung = @u AND prog_dup = 1 AND (prog_dc IS NULL OR prog_dc <> '1')",
                                  "@g", ProgressNoteData.Gubun, "@s", _saup, "@c", _chart, "@y", _ymd, "@w", _weibgu, "@u", _yuhyung)
            If cur.Rows.Count > 0 Then txt.Text = CtlDb.Str(cur.Rows(0), "prog_progress")
        End Sub

        ''' <summary>Saves the input box as the note of this visit (updates it when one exists).</summary>
        Public Function Save() As Boolean
            If _chart = "" OrElse _ymd = "" Then Return False
            Dim q = CtlDb.Q()
            Dim userName = CtlDb.MemberStr(_user, "Name")
            Dim userId = CtlDb.MemberStr(_user, "ID")
            Dim now = Date.Now
            Dim n = CtlDb.Execute("UPDATE " & q & "progressnote SET prog_progress = @p, prog_jinchal = @j, prog_username = @n, prog_upuser = @i, prog_update = @d " &
                                  "WHERE prog_gubun = @g AND prog_saup = @s AND prog_chart = @c AND prog_ymd = @y AND prog_weibgu = @w AND prog_yuhyung = @u AND prog_dup = 1 AND (prog_dc IS NULL OR prog_dc <> '1')",
                                  "@p", txt.Text, "@j", _jinchal, "@n", userName, "@i", userId, "@d", now.ToString("yyyyMMddHHmmss"),
                                  "@g", ProgressNoteData.Gubun, "@s", _saup, "@c", _chart, "@y", _ymd, "@w", _weibgu, "@u", _yuhyung)
            If n = 0 Then
                n = CtlDb.Execute("INSERT INTO " & q & "progressnote (prog_gubun, prog_saup, prog_chart, prog_ymd, prog_weibgu, prog_yuhyung, prog_jinchal, prog_dup, prog_time, prog_progress, prog_rtf, prog_username, prog_dc, prog_inuser, prog_indate) " &
                                  "VALUES (@g, @s, @c, @y, @w, @u, @j, 1, @t, @p, '', @n, '0', @i, @d)",
                                  "@g", ProgressNoteData.Gubun, "@s", _saup, "@c", _chart, "@y", _ymd, "@w", _weibgu, "@u", _yuhyung, "@j", _jinchal,
                                  "@t", now.ToString("HHmmss"), "@p", txt.Text, "@n", userName, "@i", userId, "@d", now.ToString("yyyyMMddHHmmss"))
            End If
            If n < 0 Then
                MessageBox.Show("경과기록을 저장하지 못했습니다.", "알림")
                Return False
            End If
            ProgressRead()
            Return True
        End Function

        Private Sub ShowPhrases()
            Dim dt = CtlDb.Query("SELECT ph_text FROM " & CtlDb.Q() & "phrase WHERE ph_user = @u OR ph_user = '' ORDER BY ph_gubun, ph_seq", "@u", CtlDb.MemberStr(_user, "ID"))
            Dim menu As New ContextMenuStrip
            For Each r As DataRow In dt.Rows
                Dim t = CtlDb.Str(r, "ph_text")
                menu.Items.Add(If(t.Length > 40, t.Substring(0, 40) & "…", t), Nothing, Sub(s, e) txt.SelectedText = t)
            Next
            If menu.Items.Count = 0 Then menu.Items.Add(New ToolStripMenuItem("등록된 " & SpreadSheetsHotKeyText & "이 없습니다.") With {.Enabled = False})
            menu.Show(btnHotKey, New Point(0, btnHotKey.Height))
        End Sub
    End Class

    Public Class userProgressNoteOnlyHistory
        Inherits UserControl
        Private ReadOnly grid As DataGridView = ProgressNoteData.MakeGrid()

        Public Property Kind_ProgressNote As userProgressNote.Kind

        Public Sub New()
            Controls.Add(grid)
        End Sub

        Public Property Column1Width As Integer
            Get
                Return grid.Columns(0).Width
            End Get
            Set(value As Integer)
                grid.Columns(0).Width = value
            End Set
        End Property

        ''' <summary>Lists the patient's notes up to ymd.</summary>
        Public Sub ProgressRead(saup As String, chart As String, ymd As String)
            grid.DataSource = ProgressNoteData.History(If(saup, ""), If(chart, ""), If(ymd, ""))
        End Sub
    End Class
End Namespace
