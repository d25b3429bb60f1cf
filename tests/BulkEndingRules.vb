' The bulk ending of PT instruction orders (frm지시오더일괄종료) ends the chosen items on a day and cancels
' their schedules after it through PtScheduleRepository: only later ones, not yet given, of those items, once.
Public Class BulkEndingRules
    <Fact>
    Public Sub OnlyLaterSchedulesNotYetGivenOfTheEndedItemsAreCancelled()
        Dim chart = NewChart()
        Try
            ' Exec returns the inserted row's auto key, so io is the order's key that the items
            ' and schedules below point to.
            Dim io = Exec("INSERT INTO instrorder (io_chart, io_ymd, io_lymd) VALUES (@p0, '20260101', '99991231')", chart)
            ' Each call adds one item under that order and yields the item's own key.
            Dim item = Function() CInt(Exec("INSERT INTO instrorderlist (iol_ioauto) VALUES (@p0)", io))
            Dim a = item(), b = item(), other = item()
            Dim add = Sub(iol As Integer, ymd As String, chk As String, dc As String) Exec(
                "INSERT INTO ptschedule (ps_chart, ps_ioauto, ps_iolauto, ps_ymd, ps_chk, ps_dc, ps_dcuser) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, '')", chart, io, iol, ymd, chk, dc)
            ' Each row tests one case. Item a has days before, on and after the ending day
            ' 20260305. Item b has a later day already given (chk 1) and a later day already
            ' cancelled with no user. The row for other is a later day of an item that is not
            ' ended.
            add(a, "20260304", "0", "")
            add(a, "20260305", "0", "")
            add(a, "20260306", "0", "")
            add(b, "20260307", "1", "")
            add(other, "20260308", "0", "")
            add(b, "20260309", "0", "1")
            PtScheduleRepository.UpdateDcExceededYmd("ADMIN", "20260305", io, {a, b})
            Dim ps = Rows("SELECT ps_ymd, ps_dc, ps_dcuser FROM ptschedule WHERE ps_chart = @p0 ORDER BY ps_ymd", chart).Rows.Cast(Of DataRow)()
            ' Only 0306 gets dc 1 and ADMIN. The ending day 0305 stays, and 0309 keeps its empty
            ' user, so it was not cancelled twice.
            Assert.Equal({"0304::", "0305::", "0306:1:ADMIN", "0307::", "0308::", "0309:1:"},
                         ps.Select(Function(r) CStr(r(0)).Substring(4) & ":" & r(1) & ":" & r(2)))
        Finally
            ' Items are deleted first because they are found through the chart's orders, which
            ' must still exist then.
            Exec("DELETE FROM instrorderlist WHERE iol_ioauto IN (SELECT io_auto FROM instrorder WHERE io_chart = @p0)", chart)
            Exec("DELETE FROM instrorder WHERE io_chart = @p0", chart)
            Exec("DELETE FROM ptschedule WHERE ps_chart = @p0", chart)
        End Try
    End Sub
End Class
