' Stand-in for the maker's control library (cspControls): the chart-number box (txtChartH) and the
' patient pick list it opens. Typing a chart number or a name and pressing Enter (or the search
' button) looks the patient up in table wj and raises Set_ChartLoaded with the 8-digit chart.
Imports System.ComponentModel

Namespace cspControls

    ''' <summary>Patient lookup over table wj, with a pick list when a name matches several patients.</summary>
    Friend Module PatientLookup
        ''' <summary>Finds one patient by chart number or (part of) a name; Nothing when none was picked.</summary>
        Friend Function Find(keyword As String, owner As IWin32Window) As DataRow
            keyword = Trim(If(keyword, ""))
            If keyword = "" Then Return Pick("", owner)
            Dim dt As DataTable
            If IsNumeric(keyword) Then
                dt = CtlDb.Query("SELECT wj_chart, wj_suname, wj_sex, wj_birthday, wj_jumin, wj_tel, wj_hptel FROM " & CtlDb.Q() & "wj WHERE wj_chart = @c", "@c", Format(Val(keyword), "00000000"))
                If dt.Rows.Count > 0 Then Return dt.Rows(0)
                Return Nothing
            End If
            Return Pick(keyword, owner)
        End Function

        ''' <summary>Lists patients whose name or chart starts with the keyword and lets the user pick one.</summary>
        Friend Function Pick(keyword As String, owner As IWin32Window) As DataRow
            Dim dt = CtlDb.Query("SELECT wj_chart, wj_suname, wj_sex, wj_birthday, wj_jumin, wj_tel, wj_hptel FROM " & CtlDb.Q() & "wj WHERE wj_suname LIKE @k OR wj_chart LIKE @k ORDER BY wj_suname, wj_chart LIMIT 500", "@k", keyword & "%")
            If dt.Rows.Count = 1 AndAlso keyword <> "" Then Return dt.Rows(0)
            Using f As New PickDialog("수진자 검색", dt, New String() {"wj_chart", "wj_suname", "wj_sex", "wj_birthday", "wj_hptel"}, New String() {"차트번호", "수진자명", "성별", "생년월일", "휴대폰"}, keyword)
                f.Requery = Function(k) CtlDb.Query("SELECT wj_chart, wj_suname, wj_sex, wj_birthday, wj_jumin, wj_tel, wj_hptel FROM " & CtlDb.Q() & "wj WHERE wj_suname LIKE @k OR wj_chart LIKE @k ORDER BY wj_suname, wj_chart LIMIT 500", "@k", k & "%")
                If f.ShowDialog(owner) = DialogResult.OK Then Return f.Selected
            End Using
            Return Nothing
        End Function
    End Module

    ''' <summary>A modal list of rows with a search box; OK returns the chosen row.</summary>
    Friend Class PickDialog
        Inherits Form
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoGenerateColumns = False, .RowHeadersVisible = False}
        Private ReadOnly txt As New TextBox With {.Dock = DockStyle.Fill}
        Private ReadOnly cols() As String, caps() As String
        Public Requery As Func(Of String, DataTable)
        Public Selected As DataRow

        Public Sub New(title As String, dt As DataTable, columns() As String, captions() As String, keyword As String)
            Text = title
            cols = columns : caps = captions
            StartPosition = FormStartPosition.CenterParent
            Size = New Size(560, 420)
            KeyPreview = True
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
            For i = 0 To cols.Length - 1
                grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = cols(i), .HeaderText = caps(i), .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells})
            Next
            txt.Text = keyword
            grid.DataSource = dt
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
            If Requery IsNot Nothing Then grid.DataSource = Requery(Trim(txt.Text))
        End Sub

        Private Sub Choose()
            If grid.CurrentRow Is Nothing Then Exit Sub
            Dim v = TryCast(grid.CurrentRow.DataBoundItem, DataRowView)
            If v Is Nothing Then Exit Sub
            Selected = v.Row
            DialogResult = DialogResult.OK
        End Sub
    End Class

    ''' <summary>Chart-number input: Enter or the search button finds the patient and raises Set_ChartLoaded.</summary>
    Public Class txtChartH
        Inherits TextBox
        Private ReadOnly btn1 As New Button With {.Dock = DockStyle.Right, .Width = 22, .Visible = False, .Text = "…", .FlatStyle = FlatStyle.Flat, .TabStop = False, .Cursor = Cursors.Default}
        Private ReadOnly btn2 As New Button With {.Dock = DockStyle.Right, .Width = 22, .Visible = False, .Text = "…", .FlatStyle = FlatStyle.Flat, .TabStop = False, .Cursor = Cursors.Default}
        Private ReadOnly lblName As New Label With {.Dock = DockStyle.Right, .AutoSize = True, .Visible = False, .ForeColor = Color.Gray, .TextAlign = ContentAlignment.MiddleRight}
        Private _loadedChart As String = ""
        Private _showSuname As Boolean

        Public Event Set_ChartLoaded(Chart As String)
        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler

        Public ReadOnly Property Border As New CtlElementStyle
        Public ReadOnly Property ButtonCustom As New CtlInputButton
        Public ReadOnly Property ButtonCustom2 As New CtlInputButton
        Public Property PreventEnterBeep As Boolean = True
        Public Property WatermarkText As String = ""
        Public Property DisabledBackColor As Color = Color.Empty
        ''' <summary>The name of the loaded patient (empty when none is loaded).</summary>
        Public ReadOnly Property Suname As String = ""

        Public Sub New()
            Controls.Add(lblName)
            Controls.Add(btn1)
            Controls.Add(btn2)
            ButtonCustom.Changed = AddressOf SyncButtons
            ButtonCustom2.Changed = AddressOf SyncButtons
            AddHandler btn1.Click, Sub(s, e) CustomClicked(ButtonCustom, 1)
            AddHandler btn2.Click, Sub(s, e) CustomClicked(ButtonCustom2, 2)
        End Sub

        Private Sub SyncButtons()
            btn1.Visible = ButtonCustom.Visible
            btn1.Text = ButtonCustom.Caption(If(ButtonCustom.Symbol = ChrW(&HF00D), "×", "…"))
            btn2.Visible = ButtonCustom2.Visible
            btn2.Text = ButtonCustom2.Caption(If(ButtonCustom2.Symbol = ChrW(&HF00D), "×", "…"))
        End Sub

        Public Property ShowSuname As Boolean
            Get
                Return _showSuname
            End Get
            Set(value As Boolean)
                _showSuname = value
                lblName.Visible = value AndAlso lblName.Text <> ""
            End Set
        End Property

        ''' <summary>The 8-digit chart number in the box ("" when the box is empty).</summary>
        Public ReadOnly Property GetChart As String
            Get
                Dim t = Trim(Text)
                If t = "" Then Return ""
                If _loadedChart <> "" AndAlso (t = _loadedChart OrElse t.StartsWith(_loadedChart)) Then Return _loadedChart
                If IsNumeric(t) Then Return Format(Val(t), "00000000")
                Return t
            End Get
        End Property

        Private Sub CustomClicked(b As CtlInputButton, which As Integer)
            If which = 1 Then RaiseEvent ButtonCustomClick(Me, EventArgs.Empty) Else RaiseEvent ButtonCustom2Click(Me, EventArgs.Empty)
            If b.Symbol = ChrW(&HF00D) Then
                Clear()
            ElseIf b.Text = "" Then
                SearchPatient(Text)
            End If
        End Sub

        Public Overloads Sub Clear()
            MyBase.Clear()
            _loadedChart = ""
            SetName("")
        End Sub

        Private Sub SetName(name As String)
            _Suname = name
            lblName.Text = name
            lblName.Visible = _showSuname AndAlso name <> ""
        End Sub

        ''' <summary>Looks the patient up and, when found, shows the chart and raises Set_ChartLoaded.</summary>
        Public Function SearchPatient(keyword As String) As Boolean
            Dim r = PatientLookup.Find(keyword, FindForm())
            If r Is Nothing Then
                If Trim(If(keyword, "")) <> "" Then MessageBox.Show("해당 수진자가 없습니다.", "알림", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            LoadChart(CtlDb.Str(r, "wj_chart"), CtlDb.Str(r, "wj_suname"))
            Return True
        End Function

        Private Sub LoadChart(chart As String, name As String)
            _loadedChart = chart
            Text = chart
            SetName(name)
            SelectionStart = Text.Length
            RaiseEvent Set_ChartLoaded(chart)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter AndAlso Not e.Handled Then
                If PreventEnterBeep Then e.SuppressKeyPress = True
                If Trim(Text) <> "" Then SearchPatient(Text)
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _loadedChart <> "" AndAlso Trim(Text) <> _loadedChart Then
                _loadedChart = ""
                SetName("")
            End If
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            If Not Enabled AndAlso DisabledBackColor <> Color.Empty Then BackColor = DisabledBackColor
        End Sub
    End Class
End Namespace
