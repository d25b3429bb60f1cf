' One test a job for the entries that open a screen (jobs.md §1a-1c), called as the host calls them: the screen opens.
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

    ' Pharmacy, dialysis, capture, eyes, social work, results
    <Fact> Public Sub TooSeokBaseShowsTheDialysisSettingsModal()
        Opens("FrmTooSeokBase", Sub() Plugin().TooSeokBase(User(), "1"))
    End Sub
    <Fact> Public Sub CaptureOpensTheCaptureScreenForAPatient()
        Opens("FrmEMRCapture", Sub() Plugin().Capture(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0, "01", "2", NewChart(), "1", "", Format(Date.Today, "yyyyMMdd")))
    End Sub
    <Fact> Public Sub ShowVideoCaptureOpensTheCaptureScreenThroughTheGallevelClass()
        Opens("FrmEMRCapture", Sub() Plugin("FormManager").ShowVideoCapture())
    End Sub
    <Fact> Public Sub ShowEndoOpensTheEndoscopyDesk()
        Opens("frmEndo", Sub() Plugin().ShowEndo(User()))
    End Sub
    <Fact> Public Sub OptometryOpensTheOptometryRoom()
        Opens("frmOptometry", Sub() Plugin().Optometry(User()))
    End Sub
    <Fact> Public Sub ShowRecentEyeGlassOpensTheGlassesPrescription()
        Opens("Frm안경처방전", Sub() Plugin().ShowRecentEyeGlass(User(), NewChart()))
    End Sub
    <Fact> Public Sub ShowForumLoginShowsTheViewerLoginModal()
        Opens("FrmForumLogin", Sub() Plugin().ShowForumLogin())
    End Sub
    <Fact> Public Sub SocialWorkLoadOpensTheCounselling()
        Opens("frmSocialWork", Sub() Plugin().SocialWorkLoad(User()))
    End Sub
    <Fact> Public Sub GallevelGaeOpensTheOrderStatistics()
        ' The statistics screen lists the sites of the registered doctors.
        Dim code = NewChart()
        Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_ymd, doctor_jungji, doctor_kwamok, doctor_myung) VALUES (@p0, '01', '20000101', '', '01', '시험의사')", code)
        Try
            Opens("GallevelForm", Sub() Plugin().GallevelGae(User()))
        Finally
            Exec("DELETE FROM doctor WHERE doctor_code = @p0", code)
        End Try
    End Sub
    <Fact> Public Sub GallevelResultOpensTheResultsViewer()
        Dim usr = User()
        usr.aSelect = "1"
        Opens("frmGallevelResult", Sub() Plugin().GallevelResult(usr, False, "03", Format(Date.Today, "yyyyMMdd"), "False", Nothing, Nothing, Nothing))
    End Sub
    <Fact> Public Sub GallevelResultListOpensTheResultsList()
        Opens("frmGallevelResultList", Sub() Plugin().GallevelResultList(User(), False, ""))
    End Sub

    ' Surgery
    <Fact> Public Sub SusulLoadOpensTheOperatingRoomAndLogsTheUser()
        Opens("frmSusul", Sub() Plugin("clsSusul").SusulLoad(User(), 0, "", "", Format(Date.Today, "yyyyMMdd")), "수술실")
    End Sub
    <Fact> Public Sub SusulYeyakLoadWithoutASurgeryReservationItemAsksForOne()
        Dim run = OnScreen(Sub() Plugin("clsSusul").SusulYeyakLoad(User(), 0, "", ""))
        Assert.Contains(run.Messages, Function(m) m.Contains("`2 수술`"))
        Assert.DoesNotContain("frmSusulYeyak", run.Opened)
    End Sub
    <Fact> Public Sub EyeExamHistoryWithoutPastExamsSaysSoAndOpensNothing()
        Dim run = OnScreen(Sub() Plugin("Cls안과검사").HistoryFormLoad(NewChart(), Nothing))
        Assert.Contains(run.Messages, Function(m) m.Contains("과거력이 존재하지 않습니다"))
        Assert.Empty(run.Opened)
    End Sub
End Class
