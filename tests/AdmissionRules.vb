' The admission rules the ward, PT and lab screens rest on (ItRepository): a stay covers the days from admission to
' discharge (an open stay has none yet), and its admission and discharge days are told apart; a cancelled stay counts not.
Public Class AdmissionRules
    <Fact>
    Public Sub AStayCoversItsDaysAndMarksItsAdmissionAndDischargeDays()
        Dim chart = NewChart()
        Try
            Exec("INSERT INTO it (it_chart, it_ibymd, it_teymd, it_dc) VALUES (@p0, '20260101', '20260110', ''), (@p0, '20260201', '', ''), (@p0, '20260301', '', '1')", chart)
            Assert.Equal({"2", "1", "1", "2", "1"},
                         {"20251231", "20260101", "20260110", "20260111", "20260205"}.Select(Function(d) CStr(ItRepository.GetPatientVisitType(chart, d))))
            Assert.Equal({"True:False", "False:False", "False:True", "False:False"},
                         {"20260101", "20260105", "20260110", "20260301"}.Select(
                             Function(d)
                                 Dim s = ItRepository.GetIbTeState(chart, d)
                                 Return s.입원 & ":" & s.퇴원
                             End Function))
        Finally
            Exec("DELETE FROM it WHERE it_chart = @p0", chart)
        End Try
    End Sub
End Class
