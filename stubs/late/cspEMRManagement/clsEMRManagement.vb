' Stand-in for the maker's late-loaded module cspEMRManagement.dll (class clsEMRManagement): the EMR
' record viewer. It lists the records written for a patient (table emrrecord, written by the record
' writer stand-in of cspEMRNewViewer.dll) and shows the text of the chosen one.

Namespace cspEMRManagement
    Public Class clsEMRManagement
        ''' <summary>Opens the viewer. Called as (owner form, user, chart, ...) or (WSREC, user, chart).</summary>
        Public Sub EMRViewer(first As Object, user As Object, Optional chart As Object = Nothing, Optional etc As Object = Nothing)
            LateDb.Init(Nothing, If(TypeOf first Is Form, Nothing, first))
            Dim f As New ViewerForm(If(chart Is Nothing, "", CStr(chart)))
            Dim owner = TryCast(first, Form)
            If owner IsNot Nothing Then f.Show(owner) Else f.Show()
        End Sub
    End Class

    Friend Class ViewerForm
        Inherits Form
        Private ReadOnly txtChart As New TextBox With {.Width = 100}
        Private ReadOnly lblName As New Label With {.AutoSize = True, .Padding = New Padding(0, 6, 0, 0)}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Left, .Width = 380, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoGenerateColumns = False}
        Private ReadOnly txt As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical}

        Public Sub New(chart As String)
            Text = "기록지 열람"
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(900, 600)
            For Each c In {"er_ymd|일자|80", "er_formname|서식|150", "er_username|작성자|70"}
                Dim p = c.Split("|"c)
                grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = p(0), .HeaderText = p(1), .Width = CInt(p(2))})
            Next
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
            Dim btn As New Button With {.Text = "조회"}
            bar.Controls.AddRange(New Control() {New Label With {.Text = "차트번호", .AutoSize = True, .Padding = New Padding(0, 6, 0, 0)}, txtChart, btn, lblName})
            Controls.Add(txt)
            Controls.Add(grid)
            Controls.Add(bar)
            txtChart.Text = chart
            AddHandler btn.Click, Sub(s, e) Reload()
            AddHandler txtChart.KeyDown, Sub(s, e)
                                             If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : Reload()
                                         End Sub
            AddHandler grid.SelectionChanged, Sub(s, e)
                                                  Dim r = TryCast(grid.CurrentRow?.DataBoundItem, DataRowView)
                                                  txt.Text = If(r Is Nothing, "", LateDb.Str(r.Row, "er_text"))
                                              End Sub
            If chart <> "" Then Reload()
        End Sub

        Private Sub Reload()
            Dim chart = Trim(txtChart.Text)
            If IsNumeric(chart) Then chart = Format(Val(chart), "00000000") : txtChart.Text = chart
            Dim q = LateDb.Q()
            Dim wj = LateDb.Query("SELECT wj_suname FROM " & q & "wj WHERE wj_chart = @c", "@c", chart)
            lblName.Text = If(wj.Rows.Count > 0, LateDb.Str(wj.Rows(0), "wj_suname"), "")
            grid.DataSource = LateDb.Query("SELECT er_ymd, er_formname, er_username, er_text FROM " & q & "emrrecord WHERE er_chart = @c AND (er_dc IS NULL OR er_dc <> '1') ORDER BY er_ymd DESC, er_indate DESC", "@c", chart)
        End Sub
    End Class
End Namespace
