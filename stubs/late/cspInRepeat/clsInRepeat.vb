' Stand-in for the maker's late-loaded module cspInRepeat.dll (class clsInRepeat): the repeat-rule
' dialog of the schedule screens. The user picks a rule (every day, every n days, or chosen weekdays)
' and the result is one "1"/"0" per day from the start date, joined by tabs.

Namespace cspInRepeat
    Public Class clsInRepeat
        ''' <summary>Asks for a repeat rule over days days from symd (yyyyMMdd). subject: "1"/"0" per day, tab-separated. True when confirmed.</summary>
        Public Function InRepeat(myCon As Object, WSREC As Object, symd As String, days As Integer, etc1 As String, etc2 As String, ByRef subject As String) As Boolean
            Dim start As Date
            If Not Date.TryParseExact(If(symd, ""), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, start) Then start = Today
            Using f As New RepeatForm(start)
                If f.ShowDialog() <> DialogResult.OK Then Return False
                subject = String.Join(vbTab, Enumerable.Range(0, Math.Max(days, 0)).Select(Function(i) If(f.Includes(start.AddDays(i), i), "1", "0")))
                Return True
            End Using
        End Function
    End Class

    Friend Class RepeatForm
        Inherits Form
        Private ReadOnly optDaily As New RadioButton With {.Text = "매일", .AutoSize = True, .Checked = True}
        Private ReadOnly optEvery As New RadioButton With {.Text = "간격(일)", .AutoSize = True}
        Private ReadOnly numEvery As New NumericUpDown With {.Minimum = 2, .Maximum = 30, .Value = 2, .Width = 50}
        Private ReadOnly optWeek As New RadioButton With {.Text = "요일", .AutoSize = True}
        Private ReadOnly chkDays(6) As CheckBox

        Public Sub New(start As Date)
            Text = "반복 설정 (" & start.ToString("yyyy-MM-dd") & "부터)"
            StartPosition = FormStartPosition.CenterScreen
            FormBorderStyle = FormBorderStyle.FixedDialog
            ClientSize = New Size(420, 150)
            Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.LeftToRight}
            flow.Controls.Add(optDaily)
            flow.SetFlowBreak(optDaily, True)
            flow.Controls.Add(optEvery)
            flow.Controls.Add(numEvery)
            flow.SetFlowBreak(numEvery, True)
            flow.Controls.Add(optWeek)
            Dim names = {"일", "월", "화", "수", "목", "금", "토"}
            For i = 0 To 6
                chkDays(i) = New CheckBox With {.Text = names(i), .AutoSize = True, .Checked = i >= 1 AndAlso i <= 5}
                flow.Controls.Add(chkDays(i))
            Next
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            Dim btnCancel As New Button With {.Text = "취소", .DialogResult = DialogResult.Cancel}
            Dim btnOk As New Button With {.Text = "확인", .DialogResult = DialogResult.OK}
            bar.Controls.Add(btnCancel)
            bar.Controls.Add(btnOk)
            Controls.Add(flow)
            Controls.Add(bar)
            AcceptButton = btnOk
            CancelButton = btnCancel
        End Sub

        ''' <summary>Whether the rule includes the day (offset days after the start).</summary>
        Public Function Includes(day As Date, offset As Integer) As Boolean
            If optDaily.Checked Then Return True
            If optEvery.Checked Then Return offset Mod CInt(numEvery.Value) = 0
            Return chkDays(CInt(day.DayOfWeek)).Checked
        End Function
    End Class
End Namespace
