' The optometry room, the eye exam and the glasses prescription (jobs.md §1c #40-42, Cls안과검사, Cls안경처방전출력),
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

    Private Shared Sub DeleteChart(chart As String)
        For Each t In {"optometry:chart", "wj:wj_chart", "glasses:gl_chart", "ctlinput:ci_chart", "eyeexam:ee_chart"}
            Dim p = t.Split(":"c)
            Exec($"DELETE FROM `{p(0)}` WHERE {p(1)} = @p0", chart)
        Next
    End Sub

    ' A control or other member the form keeps to itself (WithEvents controls are properties).
    Private Shared Function Member(owner As Object, name As String) As Object
        Dim f = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p = owner.GetType().GetProperty(name, f)
        Return If(p IsNot Nothing, p.GetValue(owner), owner.GetType().GetField(name, f).GetValue(owner))
    End Function

    Private Shared Function Form(name As String) As Form
        Return Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = name)
    End Function

    ' The text of the first PDF the printer writes after <paramref name="since"/> that holds <paramref name="text"/>.
    Private Shared Function PrintedPdf(since As Date, text As String) As String
        Dim dir = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        For i = 1 To 60
            For Each f In New IO.DirectoryInfo(dir).GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= since)
                Dim p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", $"""{f.FullName}"" -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim s = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If s.Contains(text) Then Return s
            Next
            Threading.Thread.Sleep(500)
        Next
        Return Nothing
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
            Dim text = PrintedPdf(since, "처방출력환자")
            Assert.NotNull(text)
            For Each v In {"2026-12-01", "-3.25", "-2.75", "175", "85", "63", "근거리용"}
                Assert.Contains(v, text)
            Next
        Finally
            DeleteChart(chart)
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
