' Stand-in for the maker's control library (cspControls): UserPickupActing, the order list of one
' visit (monthly order table ch<yyyyMM>) where a nurse ticks each order as carried out; a tick
' writes ch_chk, ch_opuser and ch_opdate of that order row.

Namespace cspControls

    Public Class UserPickupActing
        Inherits UserControl
        Private ReadOnly lblInfo As New Label With {.Dock = DockStyle.Top, .Height = 20, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Private _userId As String = ""
        Private _table As String = ""
        Private _loading As Boolean

        ''' <summary>The day whose orders are listed.</summary>
        Public Property [Date] As Date = Today

        Public Sub New()
            grid.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "acting", .HeaderText = "Acting", .FillWeight = 20})
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "code", .HeaderText = "코드", .ReadOnly = True, .FillWeight = 40})
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "myung", .HeaderText = "명칭", .ReadOnly = True, .FillWeight = 100})
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "opuser", .HeaderText = "시행자", .ReadOnly = True, .FillWeight = 40})
            Controls.Add(grid)
            Controls.Add(lblInfo)
            AddHandler grid.CurrentCellDirtyStateChanged, Sub(s, e)
                                                              If grid.IsCurrentCellDirty Then grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
                                                          End Sub
            AddHandler grid.CellValueChanged, AddressOf ActingChanged
        End Sub

        ''' <summary>Lists the orders of the visit on Date (kind is the screen's order kind, e.g. "op").</summary>
        Public Sub ListLoad(kind As String, saup As String, chart As String, suname As String, weibgu As String, jinchal As String, yuhyung As String,
                            ibymd As String, teymd As String, bscode As String, userId As String, userName As String)
            _userId = If(userId, "")
            Dim ymd = Me.Date.ToString("yyyyMMdd")
            _table = "ch" & ymd.Substring(0, 6)
            lblInfo.Text = String.Format("{0} {1}  {2}", chart, suname, ymd)
            _loading = True
            grid.Rows.Clear()
            If CtlDb.TableExists(_table) Then
                Dim dt = CtlDb.Query("SELECT ch_auto, ch_yscode, ch_myung, ch_chk, ch_opuser FROM " & CtlDb.Q() & _table &
                                     " WHERE ch_chart = @c AND ch_ymd = @y AND ch_saup = @s AND (ch_dc IS NULL OR ch_dc <> '1') ORDER BY ch_auto",
                                     "@c", If(chart, ""), "@y", ymd, "@s", If(saup, ""))
                For Each r As DataRow In dt.Rows
                    Dim i = grid.Rows.Add(CtlDb.Str(r, "ch_chk") = "1", CtlDb.Str(r, "ch_yscode"), CtlDb.Str(r, "ch_myung"), CtlDb.Str(r, "ch_opuser"))
                    grid.Rows(i).Tag = r("ch_auto")
                Next
            End If
            _loading = False
        End Sub

        Private Sub ActingChanged(sender As Object, e As DataGridViewCellEventArgs)
            If _loading OrElse e.RowIndex < 0 OrElse e.ColumnIndex <> 0 Then Exit Sub
            Dim row = grid.Rows(e.RowIndex)
            Dim done = CBool(If(row.Cells(0).Value, False))
            If CtlDb.Execute("UPDATE " & CtlDb.Q() & _table & " SET ch_chk = @k, ch_opuser = @u, ch_opdate = @d WHERE ch_auto = @a",
                             "@k", If(done, "1", "0"), "@u", If(done, _userId, ""), "@d", If(done, Now.ToString("yyyyMMddHHmmss"), ""), "@a", row.Tag) >= 0 Then
                row.Cells(3).Value = If(done, _userId, "")
            End If
        End Sub
    End Class
End Namespace
