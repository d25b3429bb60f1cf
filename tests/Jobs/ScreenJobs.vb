' One test a job for the entries that open a screen, called as the host calls them: the screen opens.
Imports System.Windows.Forms
Imports cspModCommon.modCommon

Public Class ScreenJobs
    ' The screen opened (a modal one is listed with the messages); with a room, the opening is logged under the user.
    Private Shared Sub Opens(form As String, work As Action, Optional room As String = Nothing)
        Dim before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim run = OnScreen(work)
            Assert.Contains(form, run.Opened.Concat(run.Messages))
            If room IsNot Nothing Then Assert.Equal(User().ID, Scalar("SELECT ll_id FROM loginlog WHERE ll_auto > @p0 AND ll_form = @p1", before, room))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
        End Try
    End Sub

    ' Physical therapy
    <Fact> Public Sub ScheduleCheckOpensForTheAdministrator()
        Opens("FrmScheduleCheck", Sub() Plugin().ScheduleCheck(User()))
    End Sub
    <Fact> Public Sub BulkEndingOfInstructionOrdersOpensForTheAdministrator()
        Opens("frm지시오더일괄종료", Sub() Plugin().지시오더일괄종료(User()))
    End Sub

    ' Surgery
    <Fact> Public Sub SusulYeyakLoadWithoutASurgeryReservationItemAsksForOne()
        Dim run = OnScreen(Sub() Plugin("clsSusul").SusulYeyakLoad(User(), 0, "", ""))
        Assert.Contains(run.Messages, Function(m) m.Contains("`2 수술`"))
        Assert.DoesNotContain("frmSusulYeyak", run.Opened)
    End Sub
    ' The operation record of no operation says so.
    <Fact> Public Sub OpSubWithoutAnOperationSaysSo()
        Dim run = OnScreen(Sub() Call New miteNo.OpSub(User(), 0).FormLoad(""))
        Assert.Contains("수술정보가 없습니다.!!", run.Messages)
    End Sub
    ' The operation record opened for a second operation while the first one's is open shows the second's patient.
    <Fact> Public Sub OpSubOpenedForAnotherOperationShowsThatOperation()
        Dim charts = {NewChart(), NewChart()}
        Dim ops = charts.Select(Function(c) CLng(Exec("INSERT INTO operation (op_saup, op_chart, op_suname, op_weibgu, op_sex, op_age, op_gubun, op_susulmyung, op_dc) " &
                                                     "VALUES ('01', @p0, '수술환자', '2', 'M', '56', '1', '충수절제술', '0')", c))).ToArray()
        Try
            Dim shown As New List(Of String)
            OnScreen(Sub()
                         For Each o In ops
                             Call New miteNo.OpSub(User(), o).FormLoad("충수절제술")
                             Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "FrmOpSub").ToList()
                             shown.Add(open.Count & " " & AllControls(open.Last()).First(Function(c) c.Name = "txtChart").Text)
                         Next
                     End Sub)
            Assert.Equal({"1 " & charts(0), "1 " & charts(1)}, shown.ToArray())
        Finally
            For Each o In ops
                Exec("DELETE FROM operation WHERE op_auto = @p0", o)
            Next
        End Try
    End Sub
End Class
