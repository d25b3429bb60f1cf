' One test a job for the library entries of clsEMRGallevel that work on the data,
' called as the host calls them; the effect is read back from the database. Rows carry a fresh chart number and are
' deleted after; the monthly tables of January 1999 are made from the schema as the code makes them.
Imports cspModCommon.modCommon

Public Class DataJobs
    Friend Const Ymd = "19990105"

    Friend Shared Sub MonthTables()
        For Each t In {"ch199901", "la199901"}
            TableCreate(myCon, "", WSREC.DBDir, t)
        Next
        TableCreate(myCon, "", WSREC.MisDir & "01", "jr199901")
    End Sub

    ' The numeric columns of a herbal prescription row (times, total, cc, cheop, pack, amount, seq, bseq).
    Friend Const Numbers = "cd_haesu, cd_chongto, cd_cc, cd_cheop, cd_pack, cd_kumak, cd_seq, cd_bseq"

    Friend Shared Function InstrOrder(chart As String, ymd As String, lymd As String) As (io As Long, iol As Long)
        Dim io = Exec("INSERT INTO instrorder (io_chart, io_ymd, io_lymd) VALUES (@p0, @p1, @p2)", chart, ymd, lymd)
        Dim iol = Exec("INSERT INTO instrorderlist (iol_ioauto, iol_ymd, iol_lymd) VALUES (@p0, @p1, @p2)", io, ymd, lymd)
        Return (io, iol)
    End Function

    ' The folder the dispensing machine reads (Setup145), empty.
    Friend Shared Function DispenserFolder() As String
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "miteNo-tests-jvm")
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        Return dir
    End Function

    Friend Shared Sub DeleteChart(chart As String)
        Exec("DELETE FROM instrorderlist WHERE iol_ioauto IN (SELECT io_auto FROM instrorder WHERE io_chart = @p0)", chart)
        For Each t In {"instrorder:io", "ptschedule:ps", "gd01:gd", "gd03:gd", "ch199901:ch", "phamilyun:pi", "hcheopdata:cd", "wj:wj"}
            Dim p = t.Split(":"c)
            If TableExists(WSREC.DBDir, p(0)) Then Exec($"DELETE FROM `{p(0)}` WHERE {p(1)}_chart = @p0", chart)
        Next
        If TableExists(WSREC.DBDir, "la199901") Then Exec("DELETE FROM la199901 WHERE la_key LIKE @p0", "%," & chart & ",%")
        If TableExists(WSREC.MisDir & "01", "jr199901") Then Exec($"DELETE FROM `{WSREC.MisDir}01`.jr199901 WHERE jr_chart = @p0", chart)
    End Sub

    ' Ends the open PT order and its line at the discharge date and cancels the schedules after it.
    <Fact>
    Public Sub PtScheduleEndEndsThePatientsPtOrders()
        Start()
        Dim chart = NewChart()
        Try
            Dim o = InstrOrder(chart, "20260101", "99991231")
            Exec("INSERT INTO ptschedule (ps_chart, ps_ioauto, ps_iolauto, ps_ymd, ps_chk) VALUES (@p0, @p1, @p2, '20260301', '0'), (@p0, @p1, @p2, '20260310', '0')", chart, o.io, o.iol)
            Dim run = OnScreen(Function() Plugin().PtScheduleEnd(myCon, WSREC, CType(WKSREC, KwaSuRec()), chart, "20260305", User()))
            Assert.True(CBool(run.Result))
            Assert.Equal("20260305", Scalar("SELECT io_lymd FROM instrorder WHERE io_auto = @p0", o.io))
            Assert.Equal("20260305", Scalar("SELECT iol_lymd FROM instrorderlist WHERE iol_auto = @p0", o.iol))
            Dim ps = Rows("SELECT ps_ymd, ps_dc FROM ptschedule WHERE ps_chart = @p0 ORDER BY ps_ymd", chart)
            Assert.Equal({"20260301:", "20260310:1"}, ps.Rows.Cast(Of DataRow)().Select(Function(r) r(0) & ":" & r(1)))
        Finally
            DeleteChart(chart)
        End Try
    End Sub

    ' Reads a herbal prescription row: the visit and patient come from jr*/wj, the herbs in their order.
    <Fact>
    Public Sub CheopDataReadFromDRMapsAHerbalPrescription()
        Start()
        MonthTables()
        Dim chart = NewChart()
        Try
            Dim jr = Exec($"INSERT INTO `{WSREC.MisDir}01`.jr199901 (jr_chart, jr_jinchal, jr_saup, jr_weibgu, jr_ymd, jr_yuhyung) VALUES (@p0, 'J1', '01', '2', @p1, '03')", chart, Ymd)
            Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday, wj_juso) VALUES (@p0, '시험', 'F', '19600101', '서울')", chart)
            Dim cd = Exec("INSERT INTO hcheopdata (cd_chart, cd_saup, cd_ymd, cd_jrauto, cd_myung, " & Numbers & ") VALUES (@p0, '01', @p1, @p2, '쌍화탕', '2', '20', '0', '20', '0', '30000', '1', '0')", chart, Ymd, jr)
            Exec("INSERT INTO hcheopdatalist (cdl_cdauto, cdl_dup, cdl_yakje, cdl_code, cdl_volumn, cdl_sungbun) VALUES (@p0, 2, '감초', 'H2', '4', 's2'), (@p0, 1, '당귀', 'H1', '8', 's1')", cd)
            Dim row = Rows("SELECT * FROM hcheopdata WHERE cd_auto = @p0", cd).Rows(0)
            Dim rec = Plugin().CheopDataReadFromDR(row)
            Assert.Equal("쌍화탕", rec.Myung)
            Assert.Equal("J1|2|03|F|서울", String.Join("|", rec.Jinchal, rec.Weibgu, rec.Yuhyung, rec.Sex, rec.Juso))
            Assert.Equal(39, CInt(rec.Age))
            Dim herbs = CType(rec.cheopList, IEnumerable).Cast(Of Object)().Select(Function(h) h.Yakjae & "/" & h.Sungbun).ToArray()
            Assert.Equal({"당귀/s1", "감초/s2"}, herbs)
            Exec("DELETE FROM hcheopdatalist WHERE cdl_cdauto = @p0", cd)
        Finally
            DeleteChart(chart)
        End Try
    End Sub

    ' PT progress notes open for a visit with PT lines (ptlist); a visit without any opens nothing and answers False.
    <Fact>
    Public Sub ShowPtProgressOpensTheNotesOfAVisitWithPtLines()
        Start()
        MonthTables()
        Dim chart = NewChart()
        Try
            Dim dto = Plugin("ShowPtProgressDto")
            dto.GdAuto = 990000001L : dto.Saup = "01" : dto.Weibgu = "2" : dto.Chart = chart : dto.Ymd = Ymd
            Dim run = OnScreen(Function() Plugin("FormManager").ShowPtProgress(dto))
            Assert.False(CBool(run.Result))
            Assert.Empty(run.Opened.Concat(run.Messages))
            Dim ch = Exec("INSERT INTO ch199901 (ch_chart, ch_ymd, ch_gdauto, ch_yscode, ch_myung) VALUES (@p0, @p1, 990000001, 'PT01', '온열')", chart, Ymd)
            Exec("INSERT INTO ptlist (pl_chauto, pl_ymd, pl_chart) VALUES (@p0, @p1, @p2)", ch, Ymd, chart)
            run = OnScreen(Function() Plugin("FormManager").ShowPtProgress(dto))
            Assert.True(CBool(run.Result))
            Assert.Contains("FrmPtProgress", run.Messages)
        Finally
            Exec("DELETE FROM ptlist WHERE pl_chart = @p0", chart)
            DeleteChart(chart)
        End Try
    End Sub

    ' The rights the host's record receives for PtScheduleEnd and the ledger print.
    <Fact>
    Public Sub UsrAuthSettingGivesTheCallersRecordEveryRight()
        Dim usr = User()
        usr.aSelect = "0" : usr.aDelete = "0" : usr.authIndex = "000000"
        Plugin().usrAuthSetting(usr)
        Assert.Equal("111111|111111", usr.All & usr.aSelect & usr.aInsert & usr.aUpdate & usr.aDelete & usr.aPrint & "|" & usr.authIndex)
    End Sub
End Class
