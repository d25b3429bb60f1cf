' The optometry room, the eye exam and the glasses prescription (Cls안과검사, Cls안경처방전출력),
' called as the host calls them and driven as a user would; the result is read back from the database or the PDF
' printer. Rows carry a fresh chart number and are deleted after.
Imports System.Reflection
Imports System.Windows.Forms
Imports cspModCommon
Imports cspModCommon.modCommon

Public Class EyeJobs
    Private Shared ReadOnly Today As String = Format(Date.Today, "yyyyMMdd")

    ' A patient with a visit of the optometry room today.
    Private Shared Sub Patient(chart As String, name As String)
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday) VALUES (@p0, @p1, 'M', '19800101')", chart, name)
        Exec("INSERT INTO optometry (saup, chart, suname, ymd, weibgu, yuhyung, jinchal, kind, chk, userid, bo, sex, age, dc) " &
             "VALUES ('01', @p0, @p1, @p2, '1', '04', '01', '기본', '0', '', '0', 'M', '46', '0')", chart, name, Today)
    End Sub

    ' The chart's rows, and the log rows the jobs wrote for it (the glasses log and the room's sign-ins since the test began).
    Private Sub DeleteChart(chart As String)
        For Each auto In Rows("SELECT gl_auto FROM glasses WHERE gl_chart = @p0", chart).Rows.Cast(Of DataRow)()
            Exec("DELETE FROM cslog WHERE cl_table = 'glasses' AND cl_where = @p0", "AND gl_auto = " & auto(0).ToString())
        Next
        Exec("DELETE FROM cslog WHERE cl_table = 'glasses' AND cl_where = 'AND gl_auto = 0' AND cl_date >= @p0", Started.ToString("yyyyMMddHHmmss"))
        Exec("DELETE FROM loginlog WHERE ll_form = '검안실' AND ll_indate >= @p0", Started.ToString("yyyyMMddHHmmss"))
        For Each t In {"optometry:chart", "wj:wj_chart", "glasses:gl_chart", "ctlinput:ci_chart", "eyeexam:ee_chart"}
            Dim p = t.Split(":"c)
            Exec($"DELETE FROM `{p(0)}` WHERE {p(1)} = @p0", chart)
        Next
    End Sub
    Private ReadOnly Started As Date = Date.Now.AddSeconds(-1)

    ' A control or other member the form keeps to itself (WithEvents controls are properties).
    Private Shared Function Member(owner As Object, name As String) As Object
        Dim f = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p = owner.GetType().GetProperty(name, f)
        Return If(p IsNot Nothing, p.GetValue(owner), owner.GetType().GetField(name, f).GetValue(owner))
    End Function

    Private Shared Function Form(name As String) As Form
        Return Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = name)
    End Function

    ' Optometry: a patient of the day's list is opened, the basic exam entered and saved: the visit is done under the user.
    <Fact>
    Public Sub OptometrySavesTheExamUnderTheUser()
        Dim chart = NewChart()
        Try
            Patient(chart, "검안환자")
            OnScreen(Sub()
                         Plugin().Optometry(User())
                         Dim frm = Form("frmOptometry")
                         CallByName(frm, "ChartLoad", CallType.Method, chart)
                         Dim inputs = CType(Member(frm, "InputTab"), Control)
                         AllTextBoxes(inputs).First().Text = "0.8"
                         CType(Member(frm, "btn검사저장"), Button).PerformClick()
                     End Sub)
            Dim r = Rows("SELECT chk, userid, autocheck FROM optometry WHERE chart = @p0", chart).Rows(0)
            Assert.Equal("1", r("chk"))
            Assert.Equal(User().ID, r("userid"))
            Assert.Equal("1", r("autocheck"))
            Assert.Equal("0.8", Scalar("SELECT ci_value FROM ctlinput WHERE ci_chart = @p0 AND ci_ymd = @p1 AND ci_item = '나안시력 OD'", chart, Today))
        Finally
            DeleteChart(chart)
        End Try
    End Sub

    ' ShowRecentEyeGlass: the patient's last prescription is opened, its SPH of the right eye changed and saved: the row
    ' holds the new value; the same prescription again is not written a second time.
    <Fact>
    Public Sub ShowRecentEyeGlassSavesTheEditedPrescription()
        Dim chart = NewChart()
        Try
            Patient(chart, "안경환자")
            Exec("INSERT INTO glasses (gl_chart, gl_ymd, gl_sph, gl_cyl, gl_axis, gl_pd, gl_chamgo) VALUES (@p0, '20261201', '-1.00/-0.75', '-0.50/-0.25', '180/90', '64', 'old')", chart)
            Dim run = OnScreen(Sub()
                                   Plugin().ShowRecentEyeGlass(User(), chart)
                                   Dim frm = Form("Frm안경처방전")
                                   Dim sheet = CType(Member(frm, "spr"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                                   sheet.GetCellFromTag(Nothing, "SPH(R)").Value = "-2.00"
                                   CType(Member(frm, "btnSave"), Button).PerformClick()
                                   CType(Member(frm, "btnSave"), Button).PerformClick()
                               End Sub)
            Assert.Equal(1, run.Messages.Where(Function(m) m.Contains("저장되었습니다")).Count())
            Dim r = Rows("SELECT gl_ymd, gl_sph, gl_cyl, gl_chamgo FROM glasses WHERE gl_chart = @p0", chart)
            Assert.Equal(1, r.Rows.Count)
            Assert.Equal("20261201|-2.00/-0.75|-0.50/-0.25|old", String.Join("|", r.Rows(0).ItemArray))
        Finally
            DeleteChart(chart)
        End Try
    End Sub

    ' A doctor's sign put on a saved prescription, and nothing else, is a change: it is saved.
    <Fact>
    Public Sub ShowRecentEyeGlassSavesASignPickedAlone()
        Dim chart = NewChart()
        Try
            Patient(chart, "서명환자")
            Exec("INSERT INTO glasses (gl_chart, gl_ymd, gl_sph, gl_cyl, gl_axis, gl_add, gl_prism, gl_base, gl_pd, gl_chamgo) " &
                 "VALUES (@p0, '20261201', '-1.00/-0.75', '/', '/', '/', '/', '/', '64', '')", chart)
            Dim run = OnScreen(Sub()
                                   Plugin().ShowRecentEyeGlass(User(), chart)
                                   Dim frm = Form("Frm안경처방전")
                                   Dim sheet = CType(Member(frm, "spr"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                                   Using sign As New Drawing.Bitmap(40, 20)
                                       sheet.GetCellFromTag(Nothing, "Sign").Value = New Drawing.Bitmap(sign)
                                   End Using
                                   CType(Member(frm, "btnSave"), Button).PerformClick()
                               End Sub)
            Assert.Contains(run.Messages, Function(m) m.Contains("저장되었습니다"))
            Dim bytes = CType(Scalar("SELECT gl_sign FROM glasses WHERE gl_chart = @p0", chart), Byte())
            Assert.Equal(New Drawing.Size(40, 20), ImgLoad(bytes).Size)
        Finally
            DeleteChart(chart)
        End Try
    End Sub

    ' The glasses prescription print (Cls안경처방전출력.Print, as the form's 출력 calls it): the page names the patient
    ' and holds the values of both eyes and the PD.
    <Fact>
    Public Sub GlassesPrescriptionPrintsThePatientsValues()
        Dim chart = NewChart()
        Try
            Patient(chart, "처방출력환자")
            Dim gl As New GlassesModel With {.chart = chart, .ymd = "20261201", .sph = "-3.25/-2.75", .cyl = "-0.50/-0.25", .axis = "175/85", .pd = "63", .chamgo = "근거리용"}
            Dim since = Date.Now.AddSeconds(-1)
            OnScreen(Sub()
                         Dim c As New miteNo.Cls안경처방전출력(gl)
                         c.Print()
                         c.Dispose()
                     End Sub)
            Dim text = PrintedText(since, "처방출력환자")
            Assert.NotEmpty(text)
            For Each v In {"2026-12-01", "-3.25", "-2.75", "175", "85", "63", "근거리용"}
                Assert.Contains(v, text)
            Next
        Finally
            DeleteChart(chart)
        End Try
    End Sub

    ' Cls안과검사.FormLoad (the eye exam linked with the optometry room): the exam window opens on the patient under the
    ' user, AdminCheck answers for that user (ADMIN holds part 9), and the exam saved there is done under the user.
    <Fact>
    Public Sub EyeExamFormLoadOpensThePatientForTheUser()
        Dim chart = NewChart()
        Try
            Patient(chart, "안과검사환자")
            clsBaseList.Replace("검안실", "안과검사환자연동", "1")
            Dim run = OnScreen(Function()
                                   Dim ee = Plugin("Cls안과검사")
                                   ee.FormLoad(User(), Nothing, "검안실", chart, Today, "01")
                                   Dim frm = Form("Frm안과검사")
                                   Assert.Equal(chart, CType(Member(frm, "op"), OptometryModel).chart)
                                   Assert.Equal("안과검사환자", CType(Member(frm, "txtSuname"), Control).Text)
                                   AllTextBoxes(CType(Member(frm, "UserInputWithTab1"), Control)).First().Text = "0.6"
                                   CType(Member(frm, "btn검사저장"), Button).PerformClick()
                                   Return ee.AdminCheck()
                               End Function)
            Assert.True(CBool(run.Result))
            Assert.Equal(User().ID, Scalar("SELECT userid FROM optometry WHERE chart = @p0", chart))
            Assert.Equal("0.6", Scalar("SELECT ci_value FROM ctlinput WHERE ci_chart = @p0 AND ci_item = '나안시력 OD'", chart))
        Finally
            clsBaseList.Delete("검안실", "안과검사환자연동")
            DeleteChart(chart)
        End Try
    End Sub

    ' The eye exam's 출력 with a printer name saved that this machine has not: the print says so and the program goes on.
    <Fact>
    Public Sub EyeExamPrintOnAMissingPrinterSaysSo()
        Dim chart = NewChart()
        Dim settings As Object = Activator.CreateInstance(GetType(miteNo.Frm안과검사).Assembly.GetType("miteNo.My.MySettings"), True)
        Dim saved = settings.EyeExam_Printer
        Try
            Patient(chart, "출력환자")
            clsBaseList.Replace("검안실", "안과검사환자연동", "1")
            settings.EyeExam_Printer = "NoSuchPrinter" : settings.Save()
            Dim run = OnScreen(Sub()
                                   Plugin("Cls안과검사").FormLoad(User(), Nothing, "검안실", chart, Today, "01")
                                   Dim exam = CType(Member(Form("Frm안과검사"), "User안과검사1"), Control)
                                   AllTextBoxes(exam).First().Text = "1.0"
                                   AllControls(exam).OfType(Of Button)().First(Function(b) b.Text = "출력").PerformClick()
                               End Sub)
            Assert.Single(run.Messages)
            Assert.Contains("Frm안과검사", run.Opened)
        Finally
            settings.EyeExam_Printer = saved : settings.Save()
            clsBaseList.Delete("검안실", "안과검사환자연동")
            DeleteChart(chart)
        End Try
    End Sub

    ' Cls안과검사.HistoryFormLoad with a past exam opens the history; its 반복 hands the picked exam to the caller.
    <Fact>
    Public Sub EyeExamHistoryHandsThePickedExamBack()
        Dim chart = NewChart()
        Try
            Exec("INSERT INTO ctlinput (ci_chart, ci_ymd, ci_tab, ci_item, ci_value, ci_user) VALUES (@p0, '20261201', '안과검사', '시력 OD', '0.5', 'ADMIN')", chart)
            Dim picked As Object = Nothing
            Dim back As New cspControls.Controller.안과검사.안과검사Controller.delgDataLoad(Sub(ee) picked = ee)
            Dim run = OnScreen(Sub() Plugin("Cls안과검사").HistoryFormLoad(chart, back))
            Assert.Contains("Frm안과검사과거력", run.Messages)
            OnScreen(Sub()
                         Dim frm As New miteNo.Frm안과검사과거력(chart, back)
                         frm.Show()
                         CType(Member(frm, "btn반복"), Button).PerformClick()
                     End Sub, DialogResult.Yes)
            Assert.Equal("20261201", CType(picked, EyeExamModel).ymd)
            Assert.Equal(chart, CType(picked, EyeExamModel).chart)
        Finally
            DeleteChart(chart)
        End Try
    End Sub

    ' Without past exams HistoryFormLoad says so and opens nothing.
    <Fact>
    Public Sub EyeExamHistoryWithoutPastExamsSaysSoAndOpensNothing()
        Dim run = OnScreen(Sub() Plugin("Cls안과검사").HistoryFormLoad(NewChart(), Nothing))
        Assert.Contains(run.Messages, Function(m) m.Contains("과거력이 존재하지 않습니다"))
        Assert.Empty(run.Opened)
    End Sub

    ' The eye exam's 설정 drop-down shows its whole content at its place, on the screen, and the printer named there is kept.
    <Fact>
    Public Sub EyeExamSettingsShowWholeAndKeepThePrinter()
        Dim chart = NewChart()
        Dim settings As Object = Activator.CreateInstance(GetType(miteNo.Frm안과검사).Assembly.GetType("miteNo.My.MySettings"), True)
        Dim saved = settings.EyeExam_Printer
        Try
            Patient(chart, "설정환자")
            clsBaseList.Replace("검안실", "안과검사환자연동", "1")
            OnScreen(Sub()
                         Plugin("Cls안과검사").FormLoad(User(), Nothing, "검안실", chart, Today, "01")
                         Dim frm = Form("Frm안과검사")
                         CType(Member(frm, "btnSetting"), Button).PerformClick()
                         Dim content = CType(Member(frm, "User설정2"), Control)
                         Assert.Equal(Drawing.Point.Empty, content.Location)
                         For Each c As Control In content.Controls
                             Assert.True(content.ClientRectangle.Contains(c.Bounds), c.Name)
                         Next
                         Assert.True(Screen.FromControl(frm).Bounds.Contains(content.RectangleToScreen(content.ClientRectangle)))
                         CType(Member(content, "cmbPrinter"), Control).Text = "PDF"
                         CType(Member(content, "btnPrintSave"), Button).PerformClick()
                     End Sub)
            Assert.Equal("PDF", Activator.CreateInstance(settings.GetType(), True).EyeExam_Printer)
        Finally
            settings.EyeExam_Printer = saved : settings.Save()
            clsBaseList.Delete("검안실", "안과검사환자연동")
            DeleteChart(chart)
        End Try
    End Sub

    ' ShowForumLogin opens the viewer login; what is typed there is kept for the viewer as ID and password.
    <Fact>
    Public Sub ShowForumLoginKeepsTheViewerLogin()
        Dim id = SettingsText.ForumId, pwd = SettingsText.ForumPwd
        Try
            SettingsText.ForumId = "oldid"
            Dim run = OnScreen(Sub() Plugin().ShowForumLogin())
            Assert.Contains("FrmForumLogin", run.Messages)
            OnScreen(Sub()
                         Dim frm As New miteNo.FrmForumLogin()
                         frm.Show()
                         Dim user = CType(Member(frm, "txtUserID"), Control)
                         Assert.Equal("oldid", user.Text)
                         user.Text = "newid"
                         CType(Member(frm, "txtPassword"), Control).Text = "newpw"
                         CType(Member(frm, "btnOk"), Button).PerformClick()
                         Assert.True(frm.IsDisposed OrElse Not frm.Visible)
                     End Sub)
            Assert.Equal("newid", SettingsText.ForumId)
            Assert.Equal("newpw", SettingsText.ForumPwd)
        Finally
            SettingsText.ForumId = id : SettingsText.ForumPwd = pwd
        End Try
    End Sub

    Private Shared Iterator Function AllTextBoxes(c As Control) As IEnumerable(Of TextBox)
        For Each child As Control In c.Controls
            If TypeOf child Is TextBox Then Yield CType(child, TextBox)
            For Each t In AllTextBoxes(child)
                Yield t
            Next
        Next
    End Function
End Class
