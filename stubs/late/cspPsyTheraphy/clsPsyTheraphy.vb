' Stand-in for the maker's late-loaded module cspPsyTheraphy.dll (class clsPsyTheraphy): the
' psychotherapy statistics window: for a month, the number of orders and patients per order code in
' the monthly order table ch<yyyyMM>, with a filter on the code or name.

Namespace cspPsyTheraphy
    Public Class clsPsyTheraphy
        Public Sub PsyTongGye(user As Object)
            LateDb.Init(Nothing, Nothing)
            Dim f As New StatForm()
            f.Show()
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
