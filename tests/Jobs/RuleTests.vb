' The rules, branches and error paths the jobs rest on: the PT order ending, dispensing numbers, the lab rows of a
' visit, the herbal prescription's ward, the entries' refusals and duplicate guards, and the lab computations of
' modEMRLab (flagging a result, eGFR, the numeric check of an entered value).
Imports System.Windows.Forms
Imports cspModCommon.modCommon

Public Class PtOrderEndingRules
    ' Lymd 20260305 throughout; an order ends only if it is open on that day, and at a discharge the user is asked first.
    <Theory>
    <InlineData("20260310", "99991231", False, False, DialogResult.OK, False)>
    <InlineData("20260101", "20260305", False, False, DialogResult.OK, False)>
    <InlineData("20260101", "99991231", True, False, DialogResult.No, False)>
    <InlineData("20260101", "99991231", True, True, DialogResult.No, True)>
    Public Sub AnOrderEndsOnlyWhenOpenOnTheDayAndConfirmedAtDischarge(ymd As String, lymd As String, tewon As Boolean, noMsg As Boolean,
                                                                       answer As DialogResult, ends As Boolean)
        Start()
        Dim chart = NewChart()
        Try
            Dim o = DataJobs.InstrOrder(chart, ymd, lymd)
            Exec("INSERT INTO ptschedule (ps_chart, ps_ioauto, ps_iolauto, ps_ymd) VALUES (@p0, @p1, @p2, '20260320')", chart, o.io, o.iol)
            Dim run = OnScreen(Function() Plugin().PtScheduleEnd(myCon, WSREC, CType(WKSREC, KwaSuRec()), chart, "20260305", User(), tewon, noMsg), answer)
            Assert.Equal(ends, CBool(run.Result))
            Assert.Equal(tewon AndAlso Not noMsg, run.Messages.Any(Function(m) m.Contains("퇴원")))
            Assert.Equal(If(ends, "20260305", lymd), Scalar("SELECT io_lymd FROM instrorder WHERE io_auto = @p0", o.io))
            Assert.Equal(If(ends, "1", ""), Scalar("SELECT ps_dc FROM ptschedule WHERE ps_chart = @p0", chart))
        Finally
            DataJobs.DeleteChart(chart)
        End Try
    End Sub

    ' A schedule already given (ps_chk "1") after the end date is kept.
    <Fact>
    Public Sub AGivenTreatmentIsNotCancelledByTheEnding()
        Start()
        Dim chart = NewChart()
        Try
            Dim o = DataJobs.InstrOrder(chart, "20260101", "99991231")
            Exec("INSERT INTO ptschedule (ps_chart, ps_ioauto, ps_iolauto, ps_ymd, ps_chk) VALUES (@p0, @p1, @p2, '20260310', '1')", chart, o.io, o.iol)
            OnScreen(Function() Plugin().PtScheduleEnd(myCon, WSREC, CType(WKSREC, KwaSuRec()), chart, "20260305", User()))
            Assert.Equal("", Scalar("SELECT ps_dc FROM ptschedule WHERE ps_chart = @p0", chart))
        Finally
            DataJobs.DeleteChart(chart)
        End Try
    End Sub
End Class

Public Class DispensingNumberRules
    ' Each visit of a day gets the next number; sending the same visit again keeps its number.
    <Fact>
    Public Sub VisitsOfADayAreNumberedInTurnAndKeepTheirNumber()
        Start()
        DataJobs.MonthTables()
        Dim a = NewChart(), b = NewChart(), saved = WSREC, ymd = DataJobs.Ymd
        Try
            Exec("DELETE FROM phamilyun WHERE pi_ymd = @p0", ymd)
            For Each c In {a, b}
                Exec("INSERT INTO gd01 (gd_saup, gd_weibgu, gd_chart, gd_ymd, gd_gubun, gd_sebugubun) VALUES ('01', '2', @p0, @p1, '01', '1')", c, ymd)
                Exec("INSERT INTO ch199901 (ch_saup, ch_weibgu, ch_chart, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_hcode, ch_yscode) VALUES ('01', '2', @p0, 'J1', @p1, '01', '1', '03', 'TESTYS')", c, ymd)
            Next
            WSREC.Setup143 = "Y" : WSREC.Setup144 = "1" : WSREC.Setup145 = DataJobs.DispenserFolder()
            For Each c In {a, b, a}
                OnScreen(Sub() Plugin().PhamInterfaceSend(myCon, WSREC, CType(WKSREC, KwaSuRec()), "01", "2", c, "1", "J1", ymd, "01", "1", "", "", tUser:="ADMIN"))
            Next
            Dim nos = Rows("SELECT pi_chart, pi_no FROM phamilyun WHERE pi_ymd = @p0 ORDER BY pi_no", ymd).Rows.Cast(Of DataRow)()
            Assert.Equal({a & ":" & ymd & "00001", b & ":" & ymd & "00002"}, nos.Select(Function(r) r(0) & ":" & CDec(r(1))))
        Finally
            WSREC = saved
            DataJobs.DeleteChart(a)
            DataJobs.DeleteChart(b)
        End Try
    End Sub
End Class

Public Class LabRowRules
    ' A code known to kgs gets one row per kgs entry (empty sub code/name fall back to the order's); making them again adds none.
    <Fact>
    Public Sub AKnownCodeGetsARowPerSubTestOnce()
        Start()
        DataJobs.MonthTables()
        Dim chart = NewChart(), code = "Z" & chart
        Try
            Exec("INSERT INTO kgs (gs_code, gs_dup, gs_subcode, gs_submyung, gs_bartype) VALUES (@p0, 1, 'S1', '혈색소', 'EDTA'), (@p0, 2, '', '', 'EDTA')", code)
            Dim gd = Exec("INSERT INTO gd03 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun) VALUES ('01', '2', @p0, '01', 'J1', @p1, '03', '1')", chart, DataJobs.Ymd)
            Exec("INSERT INTO ch199901 (ch_saup, ch_weibgu, ch_chart, ch_ymd, ch_gubun, ch_gdauto, ch_mcodegubun, ch_yscode, ch_myung, ch_dup1) VALUES ('01', '2', @p0, @p1, '03', @p2, 'J', @p3, '일반혈액', 1)", chart, DataJobs.Ymd, gd, code)
            OnScreen(Sub() Plugin().labCodeMaking(CDbl(gd)))
            OnScreen(Sub() Plugin().labCodeMaking(CDbl(gd)))
            Dim la = Rows("SELECT la_subcode, la_submyung FROM la199901 WHERE la_gdauto = @p0 ORDER BY la_dup", gd).Rows.Cast(Of DataRow)()
            Assert.Equal({"S1/혈색소", code & "/일반혈액"}, la.Select(Function(r) r(0) & "/" & r(1)))
        Finally
            Exec("DELETE FROM kgs WHERE gs_code = @p0", code)
            DataJobs.DeleteChart(chart)
        End Try
    End Sub
End Class

Public Class HerbalPrescriptionRules
    ' An inpatient's ward is the latest bed record on or before the visit day.
    <Fact>
    Public Sub AnInpatientsWardIsTheLatestBedOnOrBeforeTheVisit()
        Start()
        DataJobs.MonthTables()
        Dim chart = NewChart(), ymd = DataJobs.Ymd
        Try
            Dim jr = Exec($"INSERT INTO `{WSREC.MisDir}01`.jr199901 (jr_chart, jr_saup, jr_weibgu, jr_ymd, jr_yuhyung) VALUES (@p0, '01', '1', @p1, '03')", chart, ymd)
            Exec("INSERT INTO wj (wj_chart, wj_birthday) VALUES (@p0, '19600101')", chart)
            Exec("INSERT INTO bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES (@p0, '19981201', '19981201', '1010101'), (@p0, '19981201', '19990103', '2020202'), (@p0, '19981201', '19990110', '3030303')", chart)
            Dim cd = Exec("INSERT INTO hcheopdata (cd_chart, cd_saup, cd_ymd, cd_jrauto, " & DataJobs.Numbers & ") VALUES (@p0, '01', @p1, @p2, '2', '1', '0', '20', '0', '0', '1', '0')", chart, ymd, jr)
            Dim rec = Plugin().CheopDataReadFromDR(Rows("SELECT * FROM hcheopdata WHERE cd_auto = @p0", cd).Rows(0))
            Assert.Equal("2020202", rec.bsCode)
        Finally
            Exec("DELETE FROM bsh WHERE bsh_chart = @p0", chart)
            DataJobs.DeleteChart(chart)
        End Try
    End Sub
End Class

Public Class EntryGuardRules
    ' Each entry that needs a user, an administrator or a right says so and opens nothing.
    <Theory>
    <InlineData("LabResult", "사용자아이디가 없습니다")>
    <InlineData("SocialWorkLoad", "사용자아이디가 없습니다")>
    <InlineData("ScheduleCheck", "관리자만")>
    <InlineData("지시오더일괄종료", "관리자 사용자만")>
    <InlineData("GallevelResult", "`조회`권한이 없습니다")>
    Public Sub AnEntryRefusesAUserItIsNotFor(entry As String, message As String)
        Dim usr = User()
        usr.Part = "1" : usr.aSelect = "0"
        If entry <> "ScheduleCheck" AndAlso entry <> "지시오더일괄종료" AndAlso entry <> "GallevelResult" Then usr.ID = ""
        Dim args As Object() = If(entry = "LabResult", {usr, "", ""},
                               If(entry = "GallevelResult", {usr, False, "03", "19990105", "", Nothing, Nothing, Nothing}, {usr}))
        Dim run = OnScreen(Sub() CallByName(Plugin(), entry, CallType.Method, args))
        Assert.Contains(run.Messages, Function(m) m.Contains(message))
        Assert.Empty(run.Opened)
    End Sub

    ' A room already open is brought forward, not opened (nor logged) twice; the outside-lab screens say they are in use.
    <Theory>
    <InlineData("Lab", "FrmEMRLab", "")>
    <InlineData("OutLabDownLoad", "FrmOutLab", "이미 사용중")>
    Public Sub AnOpenScreenIsNotOpenedTwice(entry As String, form As String, message As String)
        Dim before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim g = Plugin()
            Dim args As Object() = If(entry = "Lab", {myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0}, {WSREC, myCon, User()})
            Dim run = OnScreen(Sub()
                                   CallByName(g, entry, CallType.Method, args)
                                   CallByName(g, entry, CallType.Method, args)
                               End Sub)
            Assert.Equal(1, run.Opened.Where(Function(f) f = form).Count())
            Assert.Equal(message <> "", run.Messages.Any(Function(m) m.Contains(message) AndAlso message <> ""))
            Assert.True(CLng(Scalar("SELECT COUNT(*) FROM loginlog WHERE ll_auto > @p0", before)) <= 1)
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
        End Try
    End Sub
End Class

Public Class LabComputationRules
    ' A result is flagged against the child range under 8, else the male or the female range; no range, no flag.
    <Theory>
    <InlineData("5", "M", "3", "1", "▼")>
    <InlineData("40", "M", "5.2", "1", "▲")>
    <InlineData("40", "F", "5.2", "0", "")>
    <InlineData("40", "F", "3.1", "1", "▼")>
    <InlineData("", "M", "9", "0", "")>
    Public Sub AResultIsFlaggedAgainstTheRangeOfAgeAndSex(nai As String, sex As String, value As String, flag As String, sign As String)
        Dim args As Object() = {nai, sex, value, "5.0", "3.5", "5.5", "3.2", "6", "4", ""}
        Assert.Equal(flag, Fn("modEMRLab", "abNormalCheck", args))
        Assert.Equal(sign, args(9))
        Assert.Equal("0", Fn("modEMRLab", "abNormalCheck", "40", "M", "99", "", "", "", "", "", "", ""))
    End Sub

    ' eGFR by MDRD (186), IDMS-MDRD (175, x0.742 for women) and CKD-EPI; no age or no type gives -1.
    <Theory>
    <InlineData(1.0, 60, "M", "1", 81.01)>
    <InlineData(1.0, 60, "F", "2", 56.56)>
    <InlineData(0.6, 40, "M", "3", 125.77)>
    <InlineData(1.4, 70, "F", "3", 38.09)>
    <InlineData(1.0, 0, "M", "1", -1.0)>
    <InlineData(1.0, 60, "M", "", -1.0)>
    Public Sub EGFRFollowsTheChosenFormula(crea As Double, age As Integer, sex As String, type As String, expected As Double)
        Assert.Equal(expected, CDbl(Fn("modEMRLab", "eGFRCalculate", crea, age, sex, type)), 2)
    End Sub

    ' An entered result counts as a number only with digits, at most one point, and no point at the end.
    <Fact>
    Public Sub AnEnteredResultIsANumberOnlyInPlainDecimalForm()
        Dim check = Function(v As String) CBool(Fn("modEMRLab", "NumericCheck", v))
        Assert.Equal({True, True, False, False, False, False, False},
                     {"12.5", " 7 ", "1.2.3", "5.", ".", "-1", ""}.Select(check).ToArray())
    End Sub
End Class
