' The lab and radiology jobs (with ShowLsHistory), started as the host starts them, on two patients'
' rows made as the EMR writes them (wj, gd03/gd05/gd09, ch, la, kgs, blwait): each job's result is read back from
' the database or the screen. The rows carry fresh chart numbers and the lab codes ZT*; all are deleted after.
Imports System.Reflection
Imports System.Windows.Forms
Imports cspModCommon.modCommon

Public Class LabJobs
    Private Const Ymd = DataJobs.Ymd

    ' Two lab codes with one sub item each and their own sample tubes, so a visit has two barcodes.
    Private Shared Sub LabCodes()
        Exec("DELETE FROM kgs WHERE gs_code LIKE 'ZT%'")
        Exec("INSERT INTO kgs (gs_code, gs_dup, gs_myung, gs_subcode, gs_submyung, gs_danwi, gs_malelow, gs_malehigh, gs_bartype, gs_labs, gs_midcode, gs_equipno) VALUES " &
             "('ZTGLU', 1, '혈당', 'ZTGLU', '혈당', 'mg/dL', '70', '110', 'ZTB1', '생화학', 'ZTM', 0), " &
             "('ZTHB', 1, '혈색소', 'ZTHB', '혈색소', 'g/dL', '13', '17', 'ZTB2', '혈액', 'ZTM', 0)")
    End Sub

    ''' <summary>A patient and a lab visit of Ymd (weibgu 1 inpatient, 2 outpatient) with the orders ZTGLU and ZTHB (or
    ''' the given ones), as the doctor's order writes them: wj, gd03 and the ch lines of gubun 03, ch_dup1 1..n.</summary>
    Private Shared Function LabVisit(chart As String, weibgu As String, Optional name As String = "검사환자", Optional orders As (Code As String, Name As String)() = Nothing) As Long
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday) VALUES (@p0, @p1, 'M', '19800101')", chart, name)
        Dim gd = Exec("INSERT INTO gd03 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_suname, gd_sex, gd_nai, gd_time, gd_indate, gd_jupchk) " &
                      "VALUES ('01', @p1, @p0, '01', '01', @p2, '03', '1', @p3, 'M', '19', '0900', CONCAT(@p2, '090000'), '0')", chart, weibgu, Ymd, name)
        Dim lines = If(orders, {("ZTGLU", "혈당"), ("ZTHB", "혈색소")})
        For i = 0 To lines.Length - 1
            Exec("INSERT INTO ch199901 (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_mcodegubun, ch_yscode, ch_myung, ch_dup1) " &
                 "VALUES ('01', @p1, @p0, '01', '01', @p2, '03', '1', @p3, 'J', @p4, @p5, @p6)", chart, weibgu, Ymd, gd, lines(i).Code, lines(i).Name, i + 1)
        Next
        Return gd
    End Function

    ' A user of its own (part 9, all rights), so a job that keeps the previous user shows another ID.
    Private Shared Function LabUser() As String
        Dim id = NewChart()
        Exec("INSERT INTO member (user_id, user_name, user_part) VALUES (@p0, '검사기사', '9')", id)
        Return id
    End Function

    ' The visit's lab rows as labCodeMaking builds them, each sample then drawn at 09:30 of Ymd as the blood-draw
    ' desk writes it (blwait under the visit key, la_etc4 1 and la_acdate).
    Private Shared Sub Drawn(gd As Long, chart As String, weibgu As String)
        OnScreen(Sub() Plugin().labCodeMaking(CDbl(gd)))
        Dim key = $"01,{weibgu},{chart},01,01,{Ymd},03,1"
        Exec("INSERT INTO blwait (bw_ymd, bw_barno, bw_gdauto, bw_chk, bw_end, bw_bartype, bw_suname, bw_key, bw_beginymd, bw_begintime, bw_username) " &
             "SELECT DISTINCT @p1, la_barno, la_gdauto, '0', '0', la_bartype, '검사환자', @p2, @p1, '093000', 'ADMIN' FROM la199901 WHERE la_gdauto = @p0", gd, Ymd, key)
        Exec("UPDATE la199901 SET la_etc4 = '1', la_acdate = CONCAT(@p1, '093000'), la_acuser = 'ADMIN' WHERE la_gdauto = @p0", gd, Ymd)
        Exec("UPDATE gd03 SET gd_jupchk = '2', gd_jupymd = @p1, gd_juptime = '093000' WHERE gd_auto = @p0", gd, Ymd)
    End Sub

    ' The results of a drawn visit as the lab room saves them (la values done, ch_chk, gd03 chk/okchk).
    Private Shared Sub Resulted(gd As Long, glu As String, hb As String)
        Exec("UPDATE la199901 SET la_values = IF(la_subcode = 'ZTGLU', @p1, @p2), la_chk = '1', la_finishymd = @p3, la_opdate = CONCAT(@p3, '110000'), la_opuser = 'ADMIN' WHERE la_gdauto = @p0", gd, glu, hb, Ymd)
        Exec("UPDATE ch199901 SET ch_chk = '1', ch_opuser = 'ADMIN' WHERE ch_gdauto = @p0", gd)
        Exec("UPDATE gd03 SET gd_chk = '1', gd_okchk = '2', gd_opuser = 'ADMIN', gd_opdate = CONCAT(@p1, '110000') WHERE gd_auto = @p0", gd, Ymd)
    End Sub

    ' Every text of a sheet, one line a row.
    Private Shared Function SheetText(sheet As FarPoint.Win.Spread.SheetView) As String
        Return String.Join(vbLf, Enumerable.Range(0, sheet.RowCount).Select(Function(r) String.Join("|", Enumerable.Range(0, sheet.ColumnCount).Select(Function(c) Trim(sheet.GetText(r, c))))))
    End Function

    ''' <summary>A patient and a radiology visit of Ymd (gd05, gd_jupchk 0) with two X-ray orders (ch lines of gubun 05).</summary>
    Private Shared Function XrayVisit(chart As String, weibgu As String, name As String) As Long
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday) VALUES (@p0, @p1, 'F', '19700101')", chart, name)
        Dim gd = Exec("INSERT INTO gd05 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_suname, gd_sex, gd_nai, gd_time, gd_indate, gd_chk, gd_jupchk) " &
                      "VALUES ('01', @p1, @p0, '01', '01', @p2, '05', '1', @p3, 'F', '29', '1000', CONCAT(@p2, '100000'), '0', '0')", chart, weibgu, Ymd, name)
        Exec("INSERT INTO ch199901 (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_jyauto, ch_mcodegubun, ch_yscode, ch_myung, ch_dup1) VALUES " &
             "('01', @p1, @p0, '01', '01', @p2, '05', '1', @p3, @p3 * 10 + 1, 'M', 'ZTX01', '흉부 정면', 1), ('01', @p1, @p0, '01', '01', @p2, '05', '1', @p3, @p3 * 10 + 2, 'M', 'ZTX02', '흉부 측면', 2)", chart, weibgu, Ymd, gd)
        Return gd
    End Function

    ' The exams of a radiology visit done and handed to reading as the radiology room saves them: gd05 and its lines
    ' done, a gd09 row (gubun 09, waiting) for the reading desk.
    Private Shared Function Taken(gd As Long, chart As String, weibgu As String, name As String) As Long
        Exec("UPDATE gd05 SET gd_chk = '1', gd_okchk = '2', gd_jupchk = '1', gd_jupymd = @p1 WHERE gd_auto = @p0", gd, Ymd)
        Exec("UPDATE ch199901 SET ch_chk = '1', ch_sutakchk = '1', ch_savechk = '1', ch_opuser = 'ADMIN' WHERE ch_gdauto = @p0", gd)
        Return Exec("INSERT INTO gd09 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_time, gd_gubun, gd_sebugubun, gd_chk, gd_jupymd, gd_juptime, gd_jupchk, gd_suname, gd_sex, gd_nai, gd_okchk, gd_username) " &
                    "VALUES ('01', @p1, @p0, '01', '01', @p2, '110000', '09', '09', '0', @p2, '110000', '1', @p3, 'F', '29', '0', 'ADMIN')", chart, weibgu, Ymd, name)
    End Function

    Private Shared Sub Clean(ParamArray charts As String())
        For Each chart In charts
            Exec("DELETE FROM blwait WHERE bw_key LIKE @p0", "%," & chart & ",%")
            Exec("DELETE FROM ls199901 WHERE ls_key LIKE @p0", "%," & chart & ",%")
            Exec("DELETE FROM barlist WHERE bar_gdauto IN (SELECT gd_auto FROM gd03 WHERE gd_chart = @p0)", chart)
            For Each t In {"gd05", "gd09"}
                Exec($"DELETE FROM {t} WHERE gd_chart = @p0", chart)
            Next
            Exec("DELETE FROM breport WHERE bre_chart = @p0", chart)
            DataJobs.DeleteChart(chart)
        Next
        Exec("DELETE FROM kgs WHERE gs_code LIKE 'ZT%'")
    End Sub

    Private Shared Sub DropUser(id As String)
        Exec("DELETE FROM member WHERE user_id = @p0", id)
        Exec("DELETE FROM loginlog WHERE ll_id = @p0", id)
    End Sub

    Private Shared Sub Tables()
        DataJobs.MonthTables()
        TableCreate(myCon, "", WSREC.JinryoDir & "01", "jy199901")
        TableCreate(myCon, "", WSREC.DBDir, "ls199901")
    End Sub

    Private Shared Function OpenForm(name As String) As Form
        Return Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = name)
    End Function

    ' A control or field of the form (a WithEvents control is a property).
    Private Shared Function Field(form As Object, name As String) As Object
        Const flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim p = form.GetType().GetProperty(name, flags)
        Return If(p IsNot Nothing, p.GetValue(form), form.GetType().GetField(name, flags).GetValue(form))
    End Function

    Private Shared Function Handler(form As Object, name As String, ParamArray args As Object()) As Object
        Return form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(form, args)
    End Function

    ' The row of the sheet whose column shows the chart.
    Private Shared Function RowOf(sheet As FarPoint.Win.Spread.SheetView, column As Integer, chart As String) As Integer
        For r = 0 To sheet.RowCount - 1
            If Trim(sheet.GetText(r, column)) = chart Then Return r
        Next
        Return -1
    End Function

    ' The lab room (FrmEMRLab) opened by user id (default: the login user) on Ymd's list, with the chart's patient opened.
    Private Shared Function LabRoom(chart As String, Optional id As String = Nothing) As Form
        Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(id), BasePath, 0)
        Dim f = OpenForm("FrmEMRLab")
        Handler(f, "DateChanged", Date.ParseExact(Ymd, "yyyyMMdd", Nothing))
        Dim sv = CType(Field(f, "LabSpread"), FarPoint.Win.Spread.FpSpread).ActiveSheet
        Handler(f, "ListDoubleClick", RowOf(sv, sv.Columns("차트번호").Index, chart))
        Return f
    End Function

    ' The blood-draw desk: an outpatient and an inpatient (no ich row) wait; the first one's samples are drawn
    ' (blwait, la_etc4, gd03 reception), then picked on the 채혈완료 tab and the draw cancelled.
    <Fact>
    Public Sub LabReceiptShowDrawsAndCancelsASample()
        Start()
        Tables()
        Dim c1 = NewChart(), c2 = NewChart()
        Try
            LabCodes()
            Dim gd = LabVisit(c1, "2", "채혈환자")
            LabVisit(c2, "1", "입원환자")
            Dim run = OnScreen(Sub()
                                   Plugin().LabReceiptShow(User())
                                   Dim f = OpenForm("FrmLabReceipt")
                                   Field(f, "dtpTDBDate").Value = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                                   Field(f, "optAll").Checked = True
                                   Handler(f, "ListRead")
                                   Dim spr = CType(Field(f, "sprLabReceipt"), FarPoint.Win.Spread.FpSpread)
                                   Dim sv = spr.Sheets(0)
                                   Dim row = RowOf(sv, sv.Columns("차트번호").Index, c1)
                                   Assert.True(row >= 0, "waiting list")
                                   Assert.True(RowOf(sv, sv.Columns("차트번호").Index, c2) >= 0, "inpatient in the waiting list")
                                   sv.SetActiveCell(row, 0)
                                   Handler(f, "sprLabReceipt_CellClick", spr, Nothing)
                                   Dim inList = CType(Field(f, "sprInList"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                                   For r = 0 To inList.RowCount - 1
                                       If TypeOf inList.Cells(r, 0).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then inList.Cells(r, 0).Value = True
                                   Next
                                   Field(f, "cmdEqSend").PerformClick()
                                   Assert.Equal("2", Scalar("SELECT gd_jupchk FROM gd03 WHERE gd_auto = @p0", gd))
                                   Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM blwait WHERE bw_gdauto = @p0", gd)))
                                   Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM la199901 WHERE la_gdauto = @p0 AND la_etc4 <> '1'", gd)))

                                   Field(f, "sTabLabList").SelectedTabIndex = 1
                                   Dim done = spr.Sheets(1)
                                   row = RowOf(done, 1, c1)
                                   Assert.True(row >= 0, "done list")
                                   done.SetActiveCell(row, 0)
                                   Handler(f, "sprLabReceipt_CellClick", spr, Nothing)
                                   Assert.Equal(2, Enumerable.Range(0, inList.RowCount).Count(Function(r) TypeOf inList.Cells(r, 0).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType AndAlso CBool(inList.Cells(r, 0).Value)))
                                   Field(f, "cmdBlCancel").PerformClick()
                               End Sub)
            Assert.DoesNotContain(run.Messages, Function(m) m.Contains("취소할 대기자"))
            Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM blwait WHERE bw_gdauto = @p0", gd)))
            Assert.Equal("0", Scalar("SELECT gd_jupchk FROM gd03 WHERE gd_auto = @p0", gd))
        Finally
            Clean(c1, c2)
        End Try
    End Sub
    ' With auto-end on (Setup75, the tube's labbase F row enabled) a draw marks the samples finished; cancelling that
    ' draw leaves them undone and uncollected again (la_chk 0, no value, no collection date).
    <Fact>
    Public Sub LabReceiptShowCancelsAnAutoEndedDrawAsUndone()
        Start()
        Tables()
        Dim c1 = NewChart(), setup75 = WSREC.Setup75
        Try
            LabCodes()
            Exec("INSERT INTO labbase (lb_index, lb_code, lb_myung, lb_enable) VALUES ('F', 'ZTB1', '자동완료', '1'), ('F', 'ZTB2', '자동완료', '1')")
            WSREC.Setup75 = "Y"
            Dim gd = LabVisit(c1, "2", "채혈환자")
            OnScreen(Sub()
                                   Plugin().LabReceiptShow(User())
                                   Dim f = OpenForm("FrmLabReceipt")
                                   Field(f, "dtpTDBDate").Value = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                                   Field(f, "optAll").Checked = True
                                   Handler(f, "ListRead")
                                   Dim spr = CType(Field(f, "sprLabReceipt"), FarPoint.Win.Spread.FpSpread)
                                   Dim sv = spr.Sheets(0)
                                   sv.SetActiveCell(RowOf(sv, sv.Columns("차트번호").Index, c1), 0)
                                   Handler(f, "sprLabReceipt_CellClick", spr, Nothing)
                                   Dim inList = CType(Field(f, "sprInList"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                                   For r = 0 To inList.RowCount - 1
                                       If TypeOf inList.Cells(r, 0).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then inList.Cells(r, 0).Value = True
                                   Next
                                   Field(f, "cmdEqSend").PerformClick()
                                   Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM la199901 WHERE la_gdauto = @p0 AND la_chk <> '1'", gd)))

                                   Field(f, "sTabLabList").SelectedTabIndex = 1
                                   Dim done = spr.Sheets(1)
                                   done.SetActiveCell(RowOf(done, 1, c1), 0)
                                   Handler(f, "sprLabReceipt_CellClick", spr, Nothing)
                                   Field(f, "cmdBlCancel").PerformClick()
                               End Sub)
            Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM blwait WHERE bw_gdauto = @p0", gd)))
            Dim la = Rows("SELECT la_chk, la_values, la_acdate, la_etc4 FROM la199901 WHERE la_gdauto = @p0", gd)
            Assert.Equal(2, la.Rows.Count)
            For Each r As DataRow In la.Rows
                Assert.Equal("0///0", $"{r(0)}/{Trim(r(1) & "")}/{Trim(r(2) & "")}/{r(3)}")
            Next
        Finally
            WSREC.Setup75 = setup75
            Exec("DELETE FROM labbase WHERE lb_index = 'F' AND lb_code LIKE 'ZT%'")
            Clean(c1)
        End Try
    End Sub
    ' The sample desk (검사실 접수, FrmLabSample, Setup102 on): a drawn sample's barcode scanned (digit keys, then Enter)
    ' is sent to its equipment: its blwait row is marked sent (bw_end 1) and an eqwait row is queued for the visit.
    <Fact>
    Public Sub LabSampleScanSendsTheDrawnSampleToItsEquipment()
        Start()
        Tables()
        Dim c1 = NewChart(), setup102 = WSREC.Setup102
        Dim gd As Long = 0
        Try
            LabCodes()
            gd = LabVisit(c1, "2")
            Drawn(gd, c1, "2")
            Exec("UPDATE la199901 SET la_equipno = 1 WHERE la_gdauto = @p0 AND la_subcode = 'ZTGLU'", gd)
            Dim barNo = CStr(Scalar("SELECT la_barno FROM la199901 WHERE la_gdauto = @p0 AND la_subcode = 'ZTGLU'", gd))
            WSREC.Setup102 = "Y"
            OnScreen(Sub()
                         Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Field(OpenForm("FrmEMRLab"), "cmdJupsu").PerformClick()
                         Dim f = OpenForm("FrmLabSample")
                         For Each c In barNo & vbCr
                             Handler(f, "FrmLabSample_KeyDown", f, New KeyEventArgs(If(c = vbCr, Keys.Enter, CType(AscW(c), Keys))))
                         Next
                     End Sub)
            Assert.Equal("1", Scalar("SELECT bw_end FROM blwait WHERE bw_gdauto = @p0 AND bw_barno = @p1", gd, barNo))
            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM eqwait WHERE ew_gdauto = @p0 AND ew_barno = @p1 AND ew_equipno = 1", gd, barNo)))
        Finally
            WSREC.Setup102 = setup102
            Exec("DELETE FROM eqwait WHERE ew_gdauto = @p0", gd)
            Clean(c1)
        End Try
    End Sub
    ' The draw-time correction: both patients' drawn samples are listed, all ticked and moved to 10:20:30 of the
    ' next day; every sample's blwait and la rows take the new time under the user who made the change.
    <Fact>
    Public Sub LabReceiptTimeChagedShowChangesEveryTickedSample()
        Start()
        Tables()
        Dim c1 = NewChart(), c2 = NewChart(), id = LabUser()
        Try
            LabCodes()
            Dim g1 = LabVisit(c1, "2"), g2 = LabVisit(c2, "1")
            Drawn(g1, c1, "2")
            Drawn(g2, c2, "1")
            Dim run = OnScreen(Sub()
                                   Plugin().LabReceiptTimeChagedShow(User(id))
                                   Dim f = OpenForm("FrmLabReceiptTimeChaged")
                                   Dim day = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                                   Field(f, "dtpSymd").Value = day
                                   Field(f, "dtpEymd").Value = day
                                   Field(f, "cmdStart").PerformClick()
                                   Field(f, "chkReYmd").Checked = True
                                   Field(f, "chkReTime").Checked = True
                                   Field(f, "dptYmd").EditValue = day.AddDays(1)
                                   Field(f, "dptTime").EditValue = day.AddHours(10).AddMinutes(20).AddSeconds(30)
                                   Handler(f, "CheckAll", True)
                                   Field(f, "btnSave").PerformClick()
                               End Sub)
            Assert.Empty(run.Messages)
            Dim times = Rows("SELECT bw_beginymd, bw_begintime, bw_username FROM blwait WHERE bw_gdauto IN (@p0, @p1)", g1, g2)
            Assert.Equal(4, times.Rows.Count)
            For Each r As DataRow In times.Rows
                Assert.Equal("19990106/102030/" & id, $"{r(0)}/{r(1)}/{r(2)}")
            Next
            Dim la = Rows("SELECT la_acdate, la_acuser FROM la199901 WHERE la_gdauto IN (@p0, @p1)", g1, g2)
            Assert.Equal(4, la.Rows.Count)
            For Each r As DataRow In la.Rows
                Assert.Equal("19990106102030/" & id, $"{r(0)}/{r(1)}")
            Next
        Finally
            Clean(c1, c2)
            DropUser(id)
        End Try
    End Sub
    ' Result entry for one drawn visit, opened by the host with the visit's key: the results typed in are saved as
    ' done (완료) with the user in la/ch/gd03 opuser; the other patient's rows stay untouched.
    <Fact>
    Public Sub LabResultSavesTheResultsWithTheUser()
        Start()
        Tables()
        Dim c1 = NewChart(), c2 = NewChart(), id = LabUser()
        Try
            LabCodes()
            Dim g1 = LabVisit(c1, "2"), g2 = LabVisit(c2, "2")
            Drawn(g1, c1, "2")
            Drawn(g2, c2, "2")
            Dim title = ""
            OnScreen(Sub()
                         Plugin().LabResult(User(id), "ZTM", "시험검사", CInt(g1), c1, "01", "2", "01", "01", Ymd, "03", "1", "", "", "검사환자", "M", "19", "19800101", "")
                         Dim f = OpenForm("frmLabInResult")
                         title = f.Text
                         Dim sv = CType(Field(f, "sprInResult"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                         For r = 0 To sv.RowCount - 1
                             If Trim(sv.GetText(r, sv.Columns("검사명칭").Index)) = "혈당" Then sv.Cells(r, 2).Value = "95"
                             If Trim(sv.GetText(r, sv.Columns("검사명칭").Index)) = "혈색소" Then sv.Cells(r, 2).Value = "14.2"
                         Next
                         Field(f, "cmbTester").Text = "검사기사"
                         Field(f, "btnAllSave").PerformClick()
                     End Sub)
            Assert.Contains(id & "-검사기사", title)
            Dim la = Rows("SELECT la_subcode, la_values, la_chk, la_opuser FROM la199901 WHERE la_gdauto = @p0 ORDER BY la_subcode", g1)
            Assert.Equal({"ZTGLU/95/1/" & id, "ZTHB/14.2/1/" & id}, la.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)}/{r(1)}/{r(2)}/{r(3)}").ToArray())
            Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM ch199901 WHERE ch_gdauto = @p0 AND ch_chk = '1' AND ch_opuser = @p1", g1, id)))
            Assert.Equal($"1/{id}", $"{Scalar("SELECT gd_chk FROM gd03 WHERE gd_auto = @p0", g1)}/{Scalar("SELECT gd_opuser FROM gd03 WHERE gd_auto = @p0", g1)}")
            Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM la199901 WHERE la_gdauto = @p0 AND (la_values <> '' OR la_opuser <> '')", g2)))
        Finally
            Clean(c1, c2)
            DropUser(id)
        End Try
    End Sub
    ' 저장 (not 모두저장) of a barcode's two results with only the later one typed in: the earlier result is missing, so
    ' the sample stays on its equipment's list (eqwait ew_end not 3).
    <Fact>
    Public Sub LabResultSaveKeepsAPartlyResultedSampleOnItsEquipment()
        Start()
        Tables()
        Dim c1 = NewChart(), id = LabUser(), g1 As Long = 0
        Try
            LabCodes()
            Exec("UPDATE kgs SET gs_bartype = 'ZTB1' WHERE gs_code = 'ZTHB'")
            g1 = LabVisit(c1, "2")
            Drawn(g1, c1, "2")
            Exec("INSERT INTO eqwait (ew_ymd, ew_equipno, ew_barno, ew_gdauto, ew_key, ew_beginymd, ew_end) SELECT @p1, 1, MIN(la_barno), @p0, 'ZT', @p1, '1' FROM la199901 WHERE la_gdauto = @p0", g1, Ymd)
            OnScreen(Sub()
                         Plugin().LabResult(User(id), "ZTM", "시험검사", CInt(g1), c1, "01", "2", "01", "01", Ymd, "03", "1", "", "", "검사환자", "M", "19", "19800101", "")
                         Dim f = OpenForm("frmLabInResult")
                         Dim sv = CType(Field(f, "sprInResult"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                         Dim col = sv.Columns("검사명칭").Index
                         sv.Cells(Math.Max(RowOf(sv, col, "혈당"), RowOf(sv, col, "혈색소")), 2).Value = "14.2"
                         Field(f, "cmbTester").Text = "검사기사"
                         Field(f, "btnSave").PerformClick()
                     End Sub)
            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(DISTINCT la_barno) FROM la199901 WHERE la_gdauto = @p0", g1)))
            Assert.Equal("1", Scalar("SELECT ew_end FROM eqwait WHERE ew_gdauto = @p0", g1))
        Finally
            Exec("DELETE FROM eqwait WHERE ew_gdauto = @p0", g1)
            Clean(c1)
            DropUser(id)
        End Try
    End Sub
    ' The lab room: the day's list shows both patients; the first one is opened, its two results typed in and ticked
    ' done, and 저장 writes them (la values, ch_chk, gd03 chk/okchk) with who tested them (the tester combo, la_etc3)
    ' and the exam date of the orders (ch_gumymd), while the other patient stays waiting.
    <Fact>
    Public Sub LabSavesTheResultsOfAPatient()
        Start()
        Tables()
        Dim c1 = NewChart(), c2 = NewChart(), id = LabUser()
        Try
            LabCodes()
            Dim g1 = LabVisit(c1, "2"), g2 = LabVisit(c2, "1")
            Drawn(g1, c1, "2")
            Drawn(g2, c2, "1")
            OnScreen(Sub()
                         Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(id), BasePath, 0)
                         Dim f = OpenForm("FrmEMRLab")
                         Handler(f, "DateChanged", Date.ParseExact(Ymd, "yyyyMMdd", Nothing))
                         Dim sv = CType(Field(f, "LabSpread"), FarPoint.Win.Spread.FpSpread).ActiveSheet
                         Dim row = RowOf(sv, sv.Columns("차트번호").Index, c1)
                         Assert.True(row >= 0, "lab list")
                         Assert.True(RowOf(sv, sv.Columns("차트번호").Index, c2) >= 0, "inpatient in the lab list")
                         Handler(f, "ListDoubleClick", row)
                         Dim res = CType(Field(f, "sprResult"), FarPoint.Win.Spread.FpSpread).ActiveSheet
                         Dim typed = 0
                         For r = 0 To res.RowCount - 1
                             Dim v = ResultOf(Trim(res.GetText(r, 12)))
                             If v = "" Then Continue For
                             res.Cells(r, 7).Value = v
                             res.Cells(r, 0).Value = True
                             res.Cells(r, 4).Value = True
                             typed += 1
                         Next
                         Assert.Equal(2, typed)
                         Field(f, "cmdSave").PerformClick()
                     End Sub)
            Dim la = Rows("SELECT la_subcode, la_values, la_chk, la_opuser FROM la199901 WHERE la_gdauto = @p0 ORDER BY la_subcode", g1)
            Assert.Equal({"ZTGLU/95/1/" & id, "ZTHB/14.2/1/" & id}, la.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)}/{r(1)}/{r(2)}/{r(3)}").ToArray())
            Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM ch199901 WHERE ch_gdauto = @p0 AND ch_chk = '1'", g1)))
            Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM la199901 WHERE la_gdauto = @p0 AND la_chk = '1' AND la_etc3 = '검사기사'", g1)))
            Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM ch199901 WHERE ch_gdauto = @p0 AND ch_gumymd = @p1", g1, Format(Date.Now, "yyyyMMdd"))))
            Dim gd = Rows("SELECT gd_chk, gd_okchk, gd_opuser FROM gd03 WHERE gd_auto IN (@p0, @p1) ORDER BY gd_auto", g1, g2)
            Assert.Equal($"1/2/{id}", $"{gd.Rows(0)(0)}/{gd.Rows(0)(1)}/{gd.Rows(0)(2)}")
            Assert.Equal("0", gd.Rows(1)(1) & "")
            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM loginlog WHERE ll_id = @p0 AND ll_form = '검사실'", id)))
        Finally
            Clean(c1, c2)
            DropUser(id)
        End Try
    End Sub

    ' Items with only a low bound (the high one blank): the lab room shows 95 above a low of 70 as normal, not in red,
    ' and 12 below a low of 13 still as low (blue).
    <Fact>
    Public Sub LabShowsAResultAboveALowBoundWithoutAHighOneAsNormal()
        Start()
        Tables()
        Dim c1 = NewChart()
        Try
            LabCodes()
            Exec("UPDATE kgs SET gs_malehigh = '' WHERE gs_code LIKE 'ZT%'")
            Dim g1 = LabVisit(c1, "2")
            Drawn(g1, c1, "2")
            Exec("UPDATE la199901 SET la_values = IF(la_subcode = 'ZTGLU', '95', '12') WHERE la_gdauto = @p0", g1)
            Dim shown = ""
            OnScreen(Sub()
                         Dim res = CType(Field(LabRoom(c1), "sprResult"), FarPoint.Win.Spread.FpSpread).ActiveSheet
                         shown = String.Join(" ", {"ZTGLU", "ZTHB"}.Select(Function(c) $"{c}/{res.GetText(RowOf(res, 12, c), 31)}/{res.Cells(RowOf(res, 12, c), 7).ForeColor.Name}"))
                     End Sub)
            Assert.StartsWith("ZTGLU/0/", shown)
            Assert.DoesNotContain("Red", shown.Split(" "c)(0))
            Assert.EndsWith("ZTHB/1/Blue", shown)
        Finally
            Clean(c1)
        End Try
    End Sub

    ' 출력 of a patient with 34 results in the hospital's layout 4 (two pages): every result line is printed once, none
    ' again at the top of the second page.
    <Fact>
    Public Sub LabPrintPrintsEachResultLineOnce()
        Start()
        Tables()
        Dim c1 = NewChart(), since = Date.Now
        Dim codes = Enumerable.Range(1, 34).Select(Function(i) "ZTP" & i.ToString("00")).ToArray()
        Try
            Exec("DELETE FROM kgs WHERE gs_code LIKE 'ZT%'")
            For Each c In codes
                Exec("INSERT INTO kgs (gs_code, gs_dup, gs_myung, gs_subcode, gs_submyung, gs_bartype, gs_labs, gs_midcode, gs_equipno) VALUES (@p0, 1, '항목', @p0, '항목', 'ZTB1', '생화학', 'ZTM', 0)", c)
            Next
            Dim g1 = LabVisit(c1, "2", orders:=codes.Select(Function(c) (c, "항목")).ToArray())
            Drawn(g1, c1, "2")
            OnScreen(Sub()
                         Field(LabRoom(c1), "cmdPrint").PerformClick()
                     End Sub)
            Dim printed = System.Text.RegularExpressions.Regex.Matches(PrintedText(since, c1, "ZTP34"), "ZTP\d\d").Cast(Of System.Text.RegularExpressions.Match)().Select(Function(m) m.Value).ToList()
            Assert.Equal(codes, printed.Distinct().OrderBy(Function(c) c).ToArray())
            Assert.Equal(34, printed.Count)
        Finally
            Clean(c1)
        End Try
    End Sub
    ' An eGFR order listed first (row 0 of the results, flagged in gs_etc3) gets its value from the creatinine typed
    ' in below it when 저장 is pressed.
    <Fact>
    Public Sub LabSaveCalculatesTheEGFROfTheFirstRow()
        Start()
        Tables()
        Dim c1 = NewChart(), id = LabUser()
        Try
            Exec("DELETE FROM kgs WHERE gs_code LIKE 'ZT%'")
            Exec("INSERT INTO kgs (gs_code, gs_dup, gs_myung, gs_subcode, gs_submyung, gs_danwi, gs_bartype, gs_labs, gs_midcode, gs_equipno, gs_etc3) VALUES " &
                 "('ZTEGF', 1, '사구체여과율', 'ZTEGF', 'eGFR', 'mL/min', 'ZTB1', '생화학', 'ZTM', 0, '012'), " &
                 "('ZTCRE', 1, '크레아티닌', 'ZTCRE', '크레아티닌', 'mg/dL', 'ZTB1', '생화학', 'ZTM', 0, '1')")
            Dim g1 = LabVisit(c1, "2", orders:={("ZTEGF", "사구체여과율"), ("ZTCRE", "크레아티닌")})
            Drawn(g1, c1, "2")
            OnScreen(Sub()
                         Dim f = LabRoom(c1, id)
                         Dim res = CType(Field(f, "sprResult"), FarPoint.Win.Spread.FpSpread).ActiveSheet
                         Dim r = RowOf(res, 12, "ZTCRE")
                         res.Cells(r, 7).Value = "1.0"
                         res.Cells(r, 0).Value = True
                         res.Cells(r, 4).Value = True
                         Field(f, "cmdSave").PerformClick()
                     End Sub)
            Dim egfr = CStr(Scalar("SELECT la_values FROM la199901 WHERE la_gdauto = @p0 AND la_subcode = 'ZTEGF'", g1))
            Assert.True(Val(egfr) > 0, "eGFR " & egfr)
        Finally
            Clean(c1)
            DropUser(id)
        End Try
    End Sub

    ' Enter on the lab list opens the patient as a double-click does, so a user without the view right (조회) is told
    ' so and the results stay closed.
    <Fact>
    Public Sub LabListEnterNeedsTheViewRight()
        Start()
        Tables()
        Dim c1 = NewChart(), id = NewChart()
        Exec("INSERT INTO member (user_id, user_name, user_part) VALUES (@p0, '시험사용자', '1')", id)
        Try
            LabCodes()
            Dim g1 = LabVisit(c1, "2")
            Drawn(g1, c1, "2")
            Dim opened = 0
            Dim run = OnScreen(Sub()
                                   Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(id), BasePath, 0)
                                   Dim f = OpenForm("FrmEMRLab")
                                   Handler(f, "DateChanged", Date.ParseExact(Ymd, "yyyyMMdd", Nothing))
                                   Dim sv = CType(Field(f, "LabSpread"), FarPoint.Win.Spread.FpSpread).ActiveSheet
                                   sv.SetActiveCell(RowOf(sv, sv.Columns("차트번호").Index, c1), 0)
                                   Handler(f, "sprLab_KeyDown", Field(f, "sprLab"), New KeyEventArgs(Keys.Enter))
                                   opened = RowOf(CType(Field(f, "sprResult"), FarPoint.Win.Spread.FpSpread).ActiveSheet, 12, "ZTGLU") + 1
                               End Sub)
            Assert.Contains(run.Messages, Function(m) m.Contains("`조회`권한"))
            Assert.Equal(0, opened)
        Finally
            Clean(c1)
            DropUser(id)
        End Try
    End Sub

    ' The result typed in for a sub code.
    Private Shared Function ResultOf(subCode As String) As String
        Return If(subCode = "ZTGLU", "95", If(subCode = "ZTHB", "14.2", ""))
    End Function
    ' The lab's equipment screen (장비설정): 삭제 with a device number that is not a whole number deletes no device.
    <Fact>
    Public Sub EquipmentDeletesNoDeviceForANumberThatIsNotWhole()
        Exec("DELETE FROM equipment WHERE eq_no = 9002")
        Exec("INSERT INTO equipment (eq_no, eq_name) VALUES (9002, '시험장비')")
        Try
            Dim run = OnScreen(Sub()
                                   Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                                   Dim lab = OpenForm("FrmEMRLab"), eq As Form = Nothing
                                   lab.BeginInvoke(Sub()
                                                       eq = OpenForm("FrmEquipment")
                                                       CType(Field(eq, "txtEquipNO"), Control).Text = "9002.4"
                                                       Field(eq, "cmdDelete").PerformClick()
                                                       eq.Close()
                                                   End Sub)
                                   Handler(lab, "btnEquipMent_Click", lab, EventArgs.Empty)
                                   eq.Dispose()
                               End Sub, DialogResult.Yes)
            Assert.Contains("장비번호 입력이 잘 못 되었습니다.", run.Messages)
            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM equipment WHERE eq_no = 9002")))
        Finally
            Exec("DELETE FROM equipment WHERE eq_no = 9002")
        End Try
    End Sub
    ' The history of one patient (opened by the host with the chart): its results of the day are listed, the other
    ' patient's are not.
    <Fact>
    Public Sub LabHistoryListsThePatientsResults()
        Start()
        Tables()
        Dim c1 = NewChart(), c2 = NewChart()
        Try
            LabCodes()
            Dim g1 = LabVisit(c1, "2"), g2 = LabVisit(c2, "1")
            Drawn(g1, c1, "2") : Resulted(g1, "95", "14.2")
            Drawn(g2, c2, "1") : Resulted(g2, "250", "9.1")
            Dim text = ""
            Dim run = OnScreen(Sub()
                                   Plugin().LabHistory(User(), c1, Ymd, "01")
                                   Dim f = OpenForm("FrmLabHistory")
                                   Dim day = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                                   Field(f, "dtpSymd").Value = day
                                   Field(f, "dtpEymd").Value = day
                                   Field(f, "optList").Checked = True
                                   Field(f, "cmdStart").PerformClick()
                                   text = SheetText(CType(Field(f, "sprHistory"), FarPoint.Win.Spread.FpSpread).Sheets(0))
                               End Sub)
            Assert.Empty(run.Messages)
            Assert.Contains("|ZTGLU|혈당|혈당||95|", text)
            Assert.Contains("|ZTHB|혈색소|혈색소||14.2|", text)
            Assert.DoesNotContain("250", text)
        Finally
            Clean(c1, c2)
        End Try
    End Sub

    ' The day's result list: both patients' visits with their results.
    <Fact>
    Public Sub LabResultListListsTheDaysResults()
        Start()
        Tables()
        Dim c1 = NewChart(), c2 = NewChart()
        Try
            LabCodes()
            Dim g1 = LabVisit(c1, "2"), g2 = LabVisit(c2, "1")
            Drawn(g1, c1, "2") : Resulted(g1, "95", "14.2")
            Drawn(g2, c2, "1") : Resulted(g2, "250", "9.1")
            Dim text = ""
            Dim run = OnScreen(Sub()
                                   Plugin().LabResultList(User())
                                   Dim f = OpenForm("FrmLabResultList")
                                   Dim day = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                                   Field(f, "dtpSymd").Value = day
                                   Field(f, "dtpEymd").Value = day
                                   Field(f, "cmdStart").PerformClick()
                                   text = SheetText(CType(Field(f, "sprResult"), FarPoint.Win.Spread.FpSpread).ActiveSheet)
                               End Sub)
            Assert.Empty(run.Messages)
            For Each want In {c1, c2, "95", "14.2", "250", "9.1"}
                Assert.Contains(want, text)
            Next
        Finally
            Clean(c1, c2)
        End Try
    End Sub
    ' The blood bank (혈액관리, FrmBloodOut) as the lab room's button opens it.
    Private Shared Function BloodBank() As Form
        Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
        Dim lab = OpenForm("FrmEMRLab")
        Handler(lab, "btnBlood_Click", lab, EventArgs.Empty)
        Return OpenForm("FrmBloodOut")
    End Function
    ' The blood bank (혈액관리, then 혈액입고): a disposed bag called up by its number and saved again stays disposed
    ' with its cause.
    <Fact>
    Public Sub LabBloodInKeepsADisposedBagDisposedWhenSavedAgain()
        Dim bag = NewChart()
        Exec("INSERT INTO bloodin (bi_barno, bi_used, bi_conformed, bi_type, bi_inymd, bi_validymd, bi_disused, bi_disusedcause) VALUES (@p0, '0', '0', 'ZT', CONCAT(@p1, '090000'), @p1, '1', '파손')", bag, Ymd)
        Try
            OnScreen(Sub()
                         Dim blood = BloodBank()
                         Handler(blood, "stiBloodIn_Click", blood, EventArgs.Empty)
                         Dim f = OpenForm("FrmBloodIn")
                         Handler(f, "BloodIDLoad", bag)
                         Field(f, "cmdSave").PerformClick()
                     End Sub, DialogResult.Yes)
            Assert.Equal("1/파손", Scalar("SELECT CONCAT(bi_disused, '/', bi_disusedcause) FROM bloodin WHERE bi_barno = @p0", bag))
        Finally
            Exec("DELETE FROM bloodin WHERE bi_barno = @p0", bag)
        End Try
    End Sub
    ' 혈액입고: a validity month and day typed in with the year box still empty (nothing fills it) and the day box left:
    ' the day is kept as typed, nothing throws.
    <Fact>
    Public Sub LabBloodInTakesAValidityDayBeforeItsYear()
        Dim day = ""
        OnScreen(Sub()
                     Dim blood = BloodBank()
                     Handler(blood, "stiBloodIn_Click", blood, EventArgs.Empty)
                     Dim f = OpenForm("FrmBloodIn")
                     Field(f, "txtValYy").Text = ""
                     Field(f, "txtValMm").Text = "12"
                     Field(f, "txtValDd").Text = "31"
                     Handler(f, "txtValdd_Leave", f, EventArgs.Empty)
                     day = Field(f, "txtValDd").Text
                 End Sub)
        Assert.Equal("31", day)
    End Sub
    ' 혈액관리 lists every blood request of the patient's day, the one whose bag number has no stock-in row too.
    <Fact>
    Public Sub LabBloodOutListsEveryRequestOfTheDay()
        Dim chart = NewChart(), day = Format(Date.Today, "yyyyMMdd"), listed = -1
        For Each k In {"1", "2"}
            Exec("INSERT INTO bloodout (bo_key, bo_yscode, bo_myung, bo_chk, bo_dc, bo_barno, bo_suname) VALUES (@p0, 'ZTRBC', '농축적혈구', '0', '0', @p1, '혈액환자')",
                 $"01,2,{chart},01,01,{day},{k}", If(k = "1", "ZT" & chart, ""))
        Next
        Try
            OnScreen(Sub()
                         Dim f = BloodBank()
                         Dim wait = CType(Field(f, "sprBloodWait"), FarPoint.Win.Spread.FpSpread)
                         Dim row = RowOf(wait.ActiveSheet, 0, chart)
                         Handler(f, "sprBloodWait_CellDoubleClick", wait, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, row, 0, 0, 0, MouseButtons.Left, False, False))
                         listed = CType(Field(f, "sprBloodOut"), FarPoint.Win.Spread.FpSpread).ActiveSheet.RowCount
                     End Sub)
            Assert.Equal(2, listed)
        Finally
            Exec("DELETE FROM bloodout WHERE bo_key LIKE @p0", $"%,{chart},%")
        End Try
    End Sub
    ' 혈액관리's test dialog, opened on a request row for a bag as the bag's choice opens it, lets the bag out on its
    ' expiry day.
    <Fact>
    Public Sub LabBloodTestLetsABagOutOnItsExpiryDay()
        Dim chart = NewChart(), day = Format(Date.Today, "yyyyMMdd"), passed = False
        Exec("INSERT INTO bloodout (bo_key, bo_yscode, bo_myung, bo_chk, bo_dc, bo_suname) VALUES (@p0, 'ZTRBC', '농축적혈구', '0', '0', '혈액환자')", $"01,2,{chart},01,01,{day},1")
        Exec("INSERT INTO bloodin (bi_barno, bi_used, bi_type, bi_inymd, bi_validymd, bi_testymd, bi_disused) VALUES (@p0, '0', 'ZTRBC', CONCAT(@p1, '090000'), @p1, CONCAT(@p1, '093000'), '0')", "ZT" & chart, day)
        Try
            Dim run = OnScreen(Sub()
                                   Dim f = BloodBank()
                                   Dim wait = CType(Field(f, "sprBloodWait"), FarPoint.Win.Spread.FpSpread)
                                   Handler(f, "sprBloodWait_CellDoubleClick", wait, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, RowOf(wait.ActiveSheet, 0, chart), 0, 0, 0, MouseButtons.Left, False, False))
                                   Dim t As New miteNo.FrmBloodTest With {.mForm = f}
                                   Field(t, "lblBloodID").Text = "ZT" & chart
                                   Field(t, "lblRow").Text = "0"
                                   Dim stamp = Format(Date.Now, "yyyyMMddHHmmss"), boxes = {"Yy", "Mm", "Dd", "Hh", "Min", "Ss"}
                                   For i = 0 To 5
                                       Field(t, "txtOut" & boxes(i)).Text = If(i = 0, Left(stamp, 4), Mid(stamp, 2 * i + 3, 2))
                                   Next
                                   t.Show()
                                   Field(t, "cmbTester").Text = "검사자"
                                   Field(t, "cmbOuter").Text = "출고자"
                                   Field(t, "txtAccepter").Text = "수령인"
                                   Field(t, "cmdOk").PerformClick()
                                   passed = CBool(Field(f, "TestOk"))
                               End Sub)
            Assert.True(passed, String.Join("|", run.Messages))
        Finally
            Exec("DELETE FROM bloodout WHERE bo_key LIKE @p0", $"%,{chart},%")
            Exec("DELETE FROM bloodin WHERE bi_barno = @p0", "ZT" & chart)
        End Try
    End Sub
    ' The lab counts (검사별 집계) of a day whose only counted items are treatments (jy rows of a code with an enabled
    ' 'G' status): they are listed, not "no data".
    <Fact>
    Public Sub LabCountListsADayWithOnlyTreatments()
        Start()
        Tables()
        Dim c1 = NewChart()
        Try
            Exec("DELETE FROM kgs WHERE gs_code LIKE 'ZT%'")
            Exec("DELETE FROM labbase WHERE lb_index = 'G' AND lb_code = 'ZTG'")
            Exec("INSERT INTO labbase (lb_index, lb_code, lb_myung, lb_enable) VALUES ('G', 'ZTG', '처치', '1')")
            Exec("INSERT INTO kgs (gs_code, gs_dup, gs_myung, gs_subcode, gs_submyung, gs_midcode, gs_statcode) VALUES ('ZTTR', 1, '처치검사', 'ZTTR', '처치검사', 'ZTM', 'ZTG')")
            Exec("INSERT INTO jinryo01.jy199901 (jy_chart, jy_ymd, jy_dd, jy_yscode, jy_ilto, jy_chongto, jy_weibgu, jy_jinchal, jy_dc) VALUES (@p0, @p1, '05', 'ZTTR', '1', '2', '2', '01', '0')", c1, Ymd)
            Dim text = ""
            Dim run = OnScreen(Sub()
                                   Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                                   Dim f As New miteNo.FrmLabCount()
                                   f.Show()
                                   Dim day = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                                   Field(f, "dtpSymd").Value = day
                                   Field(f, "dtpEymd").Value = day
                                   Field(f, "cmbJinchal").SelectedIndex = 0
                                   Field(f, "cmdStart").PerformClick()
                                   text = SheetText(CType(Field(f, "sprLabCount"), FarPoint.Win.Spread.FpSpread).ActiveSheet)
                               End Sub)
            Assert.Empty(run.Messages)
            Assert.Matches("\|ZTG\|+2\|", text)
        Finally
            Exec("DELETE FROM jinryo01.jy199901 WHERE jy_chart = @p0", c1)
            Exec("DELETE FROM labbase WHERE lb_index = 'G' AND lb_code = 'ZTG'")
            Clean(c1)
        End Try
    End Sub

    ' The TAT summary by lab type (검사종류별): a lab type with no labbase E row (no TAT standard) still gets its row,
    ' with the draw-to-report time of its results (09:30 to 11:00).
    <Fact>
    Public Sub LabResultListSumsTheTurnaroundByLabType()
        Start()
        Tables()
        Dim c1 = NewChart()
        Try
            LabCodes()
            Dim g1 = LabVisit(c1, "2")
            Drawn(g1, c1, "2") : Resulted(g1, "95", "14.2")
            Dim text = ""
            Dim run = OnScreen(Sub()
                                   Plugin().LabResultList(User())
                                   Dim f = OpenForm("FrmLabResultList")
                                   Dim day = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                                   Field(f, "dtpSymd").Value = day
                                   Field(f, "dtpEymd").Value = day
                                   Field(f, "optOption3").Checked = True
                                   Field(f, "cmdStart").PerformClick()
                                   text = SheetText(CType(Field(f, "sprResult"), FarPoint.Win.Spread.FpSpread).ActiveSheet)
                               End Sub)
            Assert.Empty(run.Messages)
            Assert.Contains(text.Split(CChar(vbLf)), Function(l) l.StartsWith("생화학|") AndAlso l.Contains("1h 30m"))
        Finally
            Clean(c1)
        End Try
    End Sub
    ' labCodeMaking builds the lab rows of a visit from its order lines (one a kgs sub item, each with a barcode of
    ' its tube) and answers True; an unknown visit answers False and builds nothing.
    <Fact>
    Public Sub LabCodeMakingBuildsTheLabRowsOfAVisit()
        Start()
        Tables()
        Dim c1 = NewChart(), c2 = NewChart()
        Try
            LabCodes()
            Dim g1 = LabVisit(c1, "2"), g2 = LabVisit(c2, "1")
            Dim run = OnScreen(Function() Plugin().labCodeMaking(CDbl(g1)))
            Assert.True(CBool(run.Result))
            Dim la = Rows("SELECT la_key, la_subcode, la_bartype, la_barno FROM la199901 WHERE la_gdauto = @p0 ORDER BY la_subcode", g1)
            Assert.Equal({$"01,2,{c1},01,01,{Ymd},03,1,1/ZTGLU/ZTB1", $"01,2,{c1},01,01,{Ymd},03,1,2/ZTHB/ZTB2"},
                         la.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)}/{r(1)}/{r(2)}").ToArray())
            Assert.NotEqual(la.Rows(0)("la_barno"), la.Rows(1)("la_barno"))
            Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM la199901 WHERE la_gdauto = @p0", g2)))
            run = OnScreen(Function() Plugin().labCodeMaking(CDbl(g2 + 1000000)))
            Assert.False(CBool(run.Result))
        Finally
            Clean(c1, c2)
        End Try
    End Sub

    ' The lab code set-up's equipment tab (검사코드등록, 장비): a sub-name with one comma (English and second name only)
    ' is saved like a plain one.
    <Fact>
    Public Sub GumsaCodeSavesAnEquipmentRowWithAShortCommaName()
        Start()
        Const eq = 97
        Exec("DELETE FROM eqvalue WHERE ev_equipno = @p0", eq)
        Exec("DELETE FROM equipment WHERE eq_no = @p0", eq)
        Exec("INSERT INTO equipment (eq_no, eq_name) VALUES (@p0, '시험장비')", eq)
        Try
            OnScreen(Sub()
                         Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f As New miteNo.FrmGumsaCode()
                         f.Show()
                         Field(f, "sTabCode").SelectedTabIndex = 1
                         Dim cmb = Field(f, "cmbEquip")
                         cmb.SelectedIndex = cmb.Items.IndexOf("97 시험장비")
                         Dim sv = CType(Field(f, "sprEqSub"), FarPoint.Win.Spread.FpSpread).ActiveSheet
                         sv.Cells(0, 0).Value = 1 : sv.Cells(0, 1).Value = "WBC, White cells"
                         sv.Cells(1, 0).Value = 2 : sv.Cells(1, 1).Value = "RBC"
                         Field(f, "cmdSave").PerformClick()
                     End Sub)
            Dim ev = Rows("SELECT ev_link, ev_submyung, ev_subcode FROM eqvalue WHERE ev_equipno = @p0 ORDER BY ev_link", eq)
            Assert.Equal({"1/WBC/White cells", "2/RBC/"}, ev.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)}/{r(1)}/{r(2)}").ToArray())
        Finally
            Exec("DELETE FROM eqvalue WHERE ev_equipno = @p0", eq)
            Exec("DELETE FROM equipment WHERE eq_no = @p0", eq)
        End Try
    End Sub

    ' The lab code set-up's code colour tab (코드색상등록) with more coloured codes than its 100 blank rows: all are listed,
    ' so saving the tab keeps every one of them.
    <Fact>
    Public Sub GumsaCodeKeepsEveryColouredCodePastAHundred()
        Start()
        Const gubun = "코드색상등록_검사실"
        Dim before = Rows("SELECT bl_code, bl_myung, bl_etc1 FROM baselist WHERE bl_gubun = @p0", gubun)
        Exec("DELETE FROM baselist WHERE bl_gubun = @p0", gubun)
        Try
            For i = 1 To 101
                Exec("INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_etc1) VALUES (@p0, @p1, '255,0,0', @p2)", gubun, $"ZC{i:000}", i)
            Next
            OnScreen(Sub()
                         Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f As New miteNo.FrmGumsaCode()
                         f.Show()
                         Field(f, "sTabCode").SelectedTabIndex = 5
                         Field(f, "cmdSave").PerformClick()
                     End Sub)
            Assert.Equal(101L, CLng(Scalar("SELECT COUNT(*) FROM baselist WHERE bl_gubun = @p0", gubun)))
        Finally
            Exec("DELETE FROM baselist WHERE bl_gubun = @p0", gubun)
            For Each r As DataRow In before.Rows
                Exec("INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_etc1) VALUES (@p0, @p1, @p2, @p3)", gubun, r(0), r(1), r(2))
            Next
        End Try
    End Sub

    ' The equipment tab (검사코드등록, 장비) loads each row's preset results (labbase D, list 0) into that row's own
    ' lists in columns 7 and 8, so two tests of one equipment each show their own results.
    <Fact>
    Public Sub GumsaCodeListsEachEquipmentRowsOwnResults()
        Start()
        Const eq = 96
        Exec("DELETE FROM eqvalue WHERE ev_equipno = @p0", eq)
        Exec("DELETE FROM equipment WHERE eq_no = @p0", eq)
        Exec("DELETE FROM labbase WHERE lb_index = 'D' AND lb_code LIKE 'ZT%'")
        Exec("INSERT INTO equipment (eq_no, eq_name) VALUES (@p0, '시험장비')", eq)
        Exec("INSERT INTO eqvalue (ev_equipno, ev_link, ev_code, ev_subcode, ev_dup, ev_submyung) VALUES (@p0, 1, 'ZTA', 'ZTA', 1, 'A'), (@p0, 2, 'ZTB', 'ZTB', 1, 'B')", eq)
        Exec("INSERT INTO labbase (lb_index, lb_gubun, lb_code, lb_subcode, lb_dup, lb_myung) VALUES ('D', '0', 'ZTA', 'ZTA', 1, '양성'), ('D', '0', 'ZTB', 'ZTB', 1, 'High')")
        Try
            Dim lists As New List(Of String)
            OnScreen(Sub()
                         Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f As New miteNo.FrmGumsaCode()
                         f.Show()
                         Field(f, "sTabCode").SelectedTabIndex = 1
                         Dim cmb = Field(f, "cmbEquip")
                         cmb.SelectedIndex = cmb.Items.IndexOf("96 시험장비")
                         Dim sv = CType(Field(f, "sprEqSub"), FarPoint.Win.Spread.FpSpread).ActiveSheet
                         For r = 0 To 1
                             For c = 7 To 8
                                 Dim cbo = TryCast(sv.Cells(r, c).CellType, FarPoint.Win.Spread.CellType.ComboBoxCellType)
                                 lists.Add(If(cbo Is Nothing, "", String.Join(",", cbo.Items)))
                             Next
                         Next
                     End Sub)
            Assert.Equal({"양성", "양성", "High", "High"}, lists.ToArray())
        Finally
            Exec("DELETE FROM labbase WHERE lb_index = 'D' AND lb_code LIKE 'ZT%'")
            Exec("DELETE FROM eqvalue WHERE ev_equipno = @p0", eq)
            Exec("DELETE FROM equipment WHERE eq_no = @p0", eq)
        End Try
    End Sub

    ' Saving the equipment tab rewrites its rows as one whole: a row that can't be stored (a link number past the
    ' program's range, 3000000000) cancels the save with a message, and every stored row stays.
    <Fact>
    Public Sub GumsaCodeKeepsTheEquipmentRowsWhenARowFailsToSave()
        Start()
        Const eq = 95
        Exec("DELETE FROM eqvalue WHERE ev_equipno = @p0", eq)
        Exec("DELETE FROM equipment WHERE eq_no = @p0", eq)
        Exec("INSERT INTO equipment (eq_no, eq_name) VALUES (@p0, '시험장비')", eq)
        Exec("INSERT INTO eqvalue (ev_equipno, ev_link, ev_submyung) VALUES (@p0, 1, 'WBC'), (@p0, 2, 'RBC'), (@p0, 3, 'PLT')", eq)
        Try
            Dim run = OnScreen(Sub()
                                   Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                                   Dim f As New miteNo.FrmGumsaCode()
                                   f.Show()
                                   Field(f, "sTabCode").SelectedTabIndex = 1
                                   Dim cmb = Field(f, "cmbEquip")
                                   cmb.SelectedIndex = cmb.Items.IndexOf("95 시험장비")
                                   Dim sv = CType(Field(f, "sprEqSub"), FarPoint.Win.Spread.FpSpread).ActiveSheet
                                   sv.Cells(1, 0).Value = "3000000000"
                                   Field(f, "cmdSave").PerformClick()
                               End Sub)
            Assert.NotEmpty(run.Messages)
            Dim ev = Rows("SELECT ev_link, ev_submyung FROM eqvalue WHERE ev_equipno = @p0 ORDER BY ev_link", eq)
            Assert.Equal({"1/WBC", "2/RBC", "3/PLT"}, ev.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)}/{r(1)}").ToArray())
        Finally
            Exec("DELETE FROM eqvalue WHERE ev_equipno = @p0", eq)
            Exec("DELETE FROM equipment WHERE eq_no = @p0", eq)
        End Try
    End Sub

    ' The result presets of the lab set-up (검사분류등록, 실시간관리): a test with values only in list 1 shows them there,
    ' and saving the tab keeps them (numbered again from 1).
    <Fact>
    Public Sub LabMidShowsAndKeepsAResultListOfItsSecondListOnly()
        Start()
        Try
            LabCodes()
            Exec("DELETE FROM labbase WHERE lb_index = 'D' AND lb_code LIKE 'ZT%'")
            Exec("INSERT INTO labbase (lb_index, lb_gubun, lb_code, lb_subcode, lb_dup, lb_myung, lb_enable) VALUES ('D', '1', 'ZTGLU', 'ZTGLU', 2, '양성', '1')")
            Dim text = ""
            OnScreen(Sub()
                         Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f As New miteNo.FrmLabMid()
                         f.Show()
                         Field(f, "tabLab").SelectedTabIndex = 3
                         Handler(f, "LabCodeLoad", "ZTM")
                         Dim codes = CType(Field(f, "sprLabCode1"), FarPoint.Win.Spread.FpSpread)
                         Dim row = RowOf(codes.ActiveSheet, 2, "ZTGLU")
                         codes.ActiveSheet.SetActiveCell(row, 0)
                         Handler(f, "sprLabCode1_CellDoubleClick", codes, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, row, 0, 0, 0, MouseButtons.Left, False, False))
                         text = Trim(CType(Field(f, "sprLabRlt1"), FarPoint.Win.Spread.FpSpread).ActiveSheet.GetText(0, 0))
                         Field(f, "cmdSave").PerformClick()
                     End Sub)
            Assert.Equal("양성", text)
            Assert.Equal("1/양성", Scalar("SELECT CONCAT(lb_dup, '/', lb_myung) FROM labbase WHERE lb_index = 'D' AND lb_gubun = '1' AND lb_code = 'ZTGLU'"))
        Finally
            Exec("DELETE FROM labbase WHERE lb_index = 'D' AND lb_code LIKE 'ZT%'")
            Clean()
        End Try
    End Sub

    ' The exam list (FrmGumsaJo) hands back a picked patient without a stored ID number as male, its default.
    <Fact>
    Public Sub GumsaJoPicksAPatientWithoutAnIDNumberAsMale()
        Start()
        Tables()
        Dim c1 = NewChart()
        Try
            LabCodes()
            LabVisit(c1, "2")
            Dim sex = ""
            OnScreen(Sub()
                         Dim f As New miteNo.FrmGumsaJo()
                         Dim data = GetType(miteNo.FrmGumsaJo).GetField("GumsaData", BindingFlags.Instance Or BindingFlags.NonPublic)
                         data.SetValue(f, New miteNo.GdStruct With {.Gubun = "03"})
                         f.GDRead("03", Ymd)
                         f.DataQuery("날짜")
                         Dim list = CType(Field(f, "sprChSearch"), FarPoint.Win.Spread.FpSpread)
                         Handler(f, "SprChSearch_CellDoubleClick", list, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, RowOf(list.ActiveSheet, 3, c1), 0, 0, 0, MouseButtons.Left, False, False))
                         sex = CType(data.GetValue(f), miteNo.GdStruct).Sex
                     End Sub)
            Assert.Equal("M", sex)
        Finally
            Clean(c1)
        End Try
    End Sub

    ' The change history of one lab row (EMR History menu): the ls rows of that la row, newest first, with the
    ' patient's name; the other patient's history is not shown.
    <Fact>
    Public Sub ShowLsHistoryListsTheChangesOfALabRow()
        Start()
        Tables()
        Dim c1 = NewChart(), c2 = NewChart()
        Try
            LabCodes()
            Dim g1 = LabVisit(c1, "2", "이력환자"), g2 = LabVisit(c2, "1")
            Drawn(g1, c1, "2")
            Drawn(g2, c2, "1")
            Dim la1 = CLng(Scalar("SELECT la_auto FROM la199901 WHERE la_gdauto = @p0 AND la_subcode = 'ZTGLU'", g1))
            Dim la2 = CLng(Scalar("SELECT la_auto FROM la199901 WHERE la_gdauto = @p0 AND la_subcode = 'ZTGLU'", g2))
            For Each v In {(la1, "90", "R", "19990105110000"), (la1, "95", "A", "19990105120000"), (la2, "250", "A", "19990105110000")}
                Exec("INSERT INTO ls199901 (ls_laauto, ls_key, ls_dup, ls_gubun, ls_time, ls_yscode, ls_subcode, ls_submyung, ls_chk, ls_values, ls_danwi, ls_username, ls_etc5) " &
                     "SELECT la_auto, la_key, la_dup, @p2, @p3, la_yscode, la_subcode, la_submyung, '1', @p1, la_danwi, 'ADMIN', '70|110||||' FROM la199901 WHERE la_auto = @p0", v.Item1, v.Item2, v.Item3, v.Item4)
            Next
            Dim text = ""
            Dim run = OnScreen(Function()
                                   Dim ok = Plugin("FormManager").ShowLsHistory(Ymd, la1)
                                   text = SheetText(CType(Field(OpenForm("FrmLsHistory"), "sprList"), FarPoint.Win.Spread.FpSpread).Sheets(0))
                                   Return ok
                               End Function)
            Assert.True(CBool(run.Result))
            Assert.Equal({$"1999-01-05|19990105120000|{c1}|이력환자|ZTGLU|혈당|95|mg/dL||1||ADMIN",
                          $"1999-01-05|19990105110000|{c1}|이력환자|ZTGLU|혈당|90|mg/dL||1||ADMIN"}, text.Split(CChar(vbLf)))
        Finally
            Clean(c1, c2)
        End Try
    End Sub
    ' The radiology room of a hospital with the reading desk (Setup20 2): reception (접수) of the first patient's two
    ' X-rays in FrmBangJupsu, then the patient opened from the room's list, the exams ticked done with 판독 and saved:
    ' the orders received and done under the user, gd05 done, a reading row in gd09; the other patient still waits.
    <Fact>
    Public Sub BangsaReceivesAndSavesAnExam()
        Start()
        Tables()
        Dim c1 = NewChart(), c2 = NewChart(), id = LabUser(), setup20 = WSREC.Setup20
        Try
            Dim g1 = XrayVisit(c1, "2", "촬영환자"), g2 = XrayVisit(c2, "2", "대기환자")
            WSREC.Setup20 = "2"
            OnScreen(Sub()
                                   Plugin().Bangsa(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(id), BasePath, 0)
                                   Dim f = OpenForm("FrmEMRBang")
                                   Dim day = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                                   Handler(f, "cmdJupsu_Click", Nothing, EventArgs.Empty)
                                   Dim j = OpenForm("FrmBangJupsu")
                                   Field(j, "tabList").SelectedTabIndex = 1
                                   Field(j, "OrderDatePicker").Value = day
                                   Dim list = CType(Field(j, "sprList"), FarPoint.Win.Spread.FpSpread)
                                   Dim row = RowOf(list.Sheets(0), 0, c1)
                                   Assert.True(row >= 0, "reception list")
                                   Handler(j, "sprList_CellDoubleClick", list, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, row, 0, 0, 0, MouseButtons.Left, False, False))
                                   Dim xr = CType(Field(j, "sprXrayList"), FarPoint.Win.Spread.FpSpread).ActiveSheet
                                   Assert.Equal(2, xr.RowCount)
                                   For r = 0 To xr.RowCount - 1
                                       xr.Cells(r, 0).Value = True
                                   Next
                                   Field(j, "ReceiveButton").PerformClick()
                                   Assert.Equal("1", Scalar("SELECT gd_jupchk FROM gd05 WHERE gd_auto = @p0", g1))

                                   Dim pl = Field(f, "PatientList1")
                                   pl.ListLoad(Ymd)
                                   row = RowOf(CType(pl.Sv, FarPoint.Win.Spread.SheetView), 0, c1)
                                   Assert.True(row >= 0, "room list")
                                   pl.CallCellDoubleClick(row)
                                   Dim his = CType(Field(f, "sprHis"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                                   For r = 0 To his.RowCount - 1
                                       his.Cells(r, 0).Value = True
                                   Next
                                   Field(f, "chkPan").Checked = True
                                   Field(f, "cmdSave").PerformClick()
                               End Sub)
            Dim ch = Rows("SELECT ch_yscode, ch_sutakchk, ch_chk, ch_acuser, ch_opuser FROM ch199901 WHERE ch_gdauto = @p0 ORDER BY ch_dup1", g1)
            Assert.Equal({$"ZTX01/1/1/{id}/{id}", $"ZTX02/1/1/{id}/{id}"}, ch.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)}/{r(1)}/{r(2)}/{r(3)}/{r(4)}").ToArray())
            Assert.Equal($"1/{id}", $"{Scalar("SELECT gd_chk FROM gd05 WHERE gd_auto = @p0", g1)}/{Scalar("SELECT gd_opuser FROM gd05 WHERE gd_auto = @p0", g1)}")
            Assert.Equal("09/0/촬영환자", $"{Scalar("SELECT gd_gubun FROM gd09 WHERE gd_chart = @p0", c1)}/{Scalar("SELECT gd_chk FROM gd09 WHERE gd_chart = @p0", c1)}/{Scalar("SELECT gd_suname FROM gd09 WHERE gd_chart = @p0", c1)}")
            Assert.Equal("0/0", $"{Scalar("SELECT gd_jupchk FROM gd05 WHERE gd_auto = @p0", g2)}/{Scalar("SELECT COUNT(*) FROM gd09 WHERE gd_chart = @p0", c2)}")
            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM loginlog WHERE ll_id = @p0 AND ll_form = '방사선실'", id)))
        Finally
            WSREC.Setup20 = setup20
            Clean(c1, c2)
            DropUser(id)
        End Try
    End Sub
    ' Reception (접수) in FrmBangJupsu, opened from the radiology room: the patient picked from Ymd's order list and its
    ' first X-ray received.
    Private Shared Sub ReceiveTheFirstXray(chart As String)
        OnScreen(Sub()
                     Plugin().Bangsa(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                     Handler(OpenForm("FrmEMRBang"), "cmdJupsu_Click", Nothing, EventArgs.Empty)
                     Dim j = OpenForm("FrmBangJupsu")
                     Field(j, "tabList").SelectedTabIndex = 1
                     Field(j, "OrderDatePicker").Value = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                     Dim list = CType(Field(j, "sprList"), FarPoint.Win.Spread.FpSpread)
                     Handler(j, "sprList_CellDoubleClick", list, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, RowOf(list.Sheets(0), 0, chart), 0, 0, 0, MouseButtons.Left, False, False))
                     CType(Field(j, "sprXrayList"), FarPoint.Win.Spread.FpSpread).ActiveSheet.Cells(0, 0).Value = True
                     Field(j, "ReceiveButton").PerformClick()
                 End Sub)
    End Sub
    ' Reception (접수) of an X-ray at a hospital whose archive is HealthHub (Setup19 M): the order handed to the archive
    ' names the visit's doctor as attending and as referring doctor.
    <Fact>
    Public Sub BangsaReceptionSendsTheReferringDoctorToHealthHub()
        Start()
        Tables()
        Dim c1 = NewChart(), setup19 = WSREC.Setup19, jaboyn = WSREC.Jaboyn
        Try
            Dim g1 = XrayVisit(c1, "2", "전송환자")
            Exec("INSERT INTO ak (ak_accessnumber, ak_chart, ak_jyauto, ak_linknumber, ak_saup, ak_ymd) VALUES (@p1, @p0, @p2, 1, '01', @p3)", c1, Ymd & "00001", g1 * 10 + 1, Ymd)
            Exec("INSERT INTO mc (mc_code, mc_etc1) VALUES ('ZTX01', 'CR')")
            Exec("INSERT INTO doctor (doctor_code, doctor_name, doctor_ymd, doctor_jungji) VALUES ('01', '전송의사', '19900101', '')")
            WSREC.Setup19 = "M" : WSREC.Jaboyn = True
            ReceiveTheFirstXray(c1)
            Dim o = Rows("SELECT AttendingDoctorName, RefferringDoctorName FROM order_table WHERE Pid = @p0", c1)
            Assert.Equal("전송의사/전송의사", $"{o.Rows(0)(0)}/{o.Rows(0)(1)}")
        Finally
            WSREC.Setup19 = setup19 : WSREC.Jaboyn = jaboyn
            Exec("DELETE FROM order_table WHERE Pid = @p0", c1)
            Exec("DELETE FROM ak WHERE ak_chart = @p0", c1)
            Exec("DELETE FROM mc WHERE mc_code = 'ZTX01'")
            Exec("DELETE FROM doctor WHERE doctor_name = '전송의사'")
            Clean(c1)
        End Try
    End Sub

    ' Reception of an X-ray already in the queue of a MAROTECH archive (Setup19 2): the order gets a new access and link
    ' number, and the queue row carries the same link number as the access key (ak).
    <Fact>
    Public Sub BangsaReceptionQueuesARekeyedOrderWithItsNewLinkNumber()
        Start()
        Tables()
        Dim c1 = NewChart(), setup19 = WSREC.Setup19, jaboyn = WSREC.Jaboyn
        Try
            Dim g1 = XrayVisit(c1, "2", "전송환자")
            Exec("INSERT INTO ak (ak_accessnumber, ak_chart, ak_jyauto, ak_linknumber, ak_saup, ak_ymd) VALUES (@p1, @p0, @p2, 1, '01', @p3)", c1, Ymd & "00001", g1 * 10 + 1, Ymd)
            Exec("INSERT INTO orderqueue (patID, HisOrderId, AccessionNO) VALUES (@p0, @p1, '1')", c1, Ymd & "00001")
            Exec("INSERT INTO mc (mc_code, mc_etc1) VALUES ('ZTX01', 'CR')")
            WSREC.Setup19 = "2" : WSREC.Jaboyn = True
            ReceiveTheFirstXray(c1)
            Dim ak = Rows("SELECT ak_accessnumber, ak_linknumber FROM ak WHERE ak_chart = @p0", c1).Rows(0)
            Assert.NotEqual(Ymd & "00001", ak(0).ToString())
            Assert.Equal(CLng(ak(1)), CLng(Scalar("SELECT AccessionNO FROM orderqueue WHERE HisOrderId = @p0", ak(0).ToString())))
        Finally
            WSREC.Setup19 = setup19 : WSREC.Jaboyn = jaboyn
            Exec("DELETE FROM orderqueue WHERE patID = @p0", c1)
            Exec("DELETE FROM ak WHERE ak_chart = @p0", c1)
            Exec("DELETE FROM mc WHERE mc_code = 'ZTX01'")
            Clean(c1)
        End Try
    End Sub
    ' A received X-ray moved to the next day at 14:30 (접수수정) at a hospital whose archive is INFINITY with a text
    ' scheduled time (Setup19 B), its work list entry already taken by the archive: the entry's scheduled time is
    ' written as the entry was made, yyyyMMddHHmmss.
    <Fact>
    Public Sub BangsaReceptionChangeReschedulesTheInfinityWorkList()
        Start()
        Tables()
        Dim c1 = NewChart(), setup19 = WSREC.Setup19, jaboyn = WSREC.Jaboyn
        Try
            Dim g1 = XrayVisit(c1, "2", "수정환자")
            Exec("INSERT INTO ak (ak_accessnumber, ak_chart, ak_jyauto, ak_linknumber, ak_saup, ak_ymd) VALUES (@p1, @p0, @p2, 1, '01', @p3)", c1, Ymd & "00001", g1 * 10 + 1, Ymd)
            Exec("INSERT INTO mc (mc_code, mc_etc1) VALUES ('ZTX01', 'CR')")
            WSREC.Setup19 = "B" : WSREC.Jaboyn = True
            ReceiveTheFirstXray(c1)
            Dim access = CStr(Scalar("SELECT ak_accessnumber FROM ak WHERE ak_chart = @p0", c1))
            Exec("UPDATE mwl SET replica_dttm = 'Y' WHERE accession_no = @p0", access)
            OnScreen(Sub()
                         Plugin().Bangsa(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Handler(OpenForm("FrmEMRBang"), "cmdJupsu_Click", Nothing, EventArgs.Empty)
                         Dim j = OpenForm("FrmBangJupsu")
                         Field(j, "tabList").SelectedTabIndex = 1
                         Field(j, "OrderDatePicker").Value = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                         Dim list = CType(Field(j, "sprList"), FarPoint.Win.Spread.FpSpread)
                         list.ActiveSheetIndex = 1
                         Dim row = RowOf(list.Sheets(1), 0, c1)
                         Assert.True(row >= 0, "received list")
                         Handler(j, "sprList_CellDoubleClick", list, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, row, 0, 0, 0, MouseButtons.Left, False, False))
                         Field(j, "ExamDatePicker").Value = Date.ParseExact(Ymd, "yyyyMMdd", Nothing).AddDays(1)
                         Field(j, "HoursBox").Text = "14" : Field(j, "MinutesBox").Text = "30" : Field(j, "txtJSs").Text = "00"
                         Handler(j, "cmdJupsuUpdate_Click", Nothing, EventArgs.Empty)
                     End Sub)
            Assert.Equal("19990106", Scalar("SELECT gd_jupymd FROM gd05 WHERE gd_auto = @p0", g1))
            Assert.Equal("19990106143000", Scalar("SELECT scheduled_dttm FROM mwl WHERE accession_no = @p0", access))
        Finally
            WSREC.Setup19 = setup19 : WSREC.Jaboyn = jaboyn
            Exec("DELETE FROM mwl WHERE patient_id = @p0", c1)
            Exec("ALTER TABLE mwl MODIFY Scheduled_dttm VARCHAR(20) NULL DEFAULT ''")
            Exec("DELETE FROM ak WHERE ak_chart = @p0", c1)
            Exec("DELETE FROM mc WHERE mc_code = 'ZTX01'")
            Clean(c1)
        End Try
    End Sub

    ' An inpatient discharged on the 3rd, whose X-ray of the 5th is opened by chart number in the radiology room: the
    ' warning names the discharge date.
    <Fact>
    Public Sub BangsaWarnsOfTheDischargeDateOfADischargedInpatient()
        Start()
        Tables()
        Dim c1 = NewChart()
        Try
            XrayVisit(c1, "1", "퇴원환자")
            Exec("INSERT INTO it (it_chart, it_ibymd, it_teymd) VALUES (@p0, '19990101', '19990103')", c1)
            Dim run = OnScreen(Sub()
                                   Plugin().Bangsa(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                                   Dim f = OpenForm("FrmEMRBang")
                                   Field(f, "dtpTDBDate").Value = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                                   Field(f, "PatientList1").Weibgu = "1"
                                   Handler(f, "txtChartNum_Set_ChartLoaded", c1)
                               End Sub)
            Assert.Contains("1999년 01월 03일에 이미 퇴원했거나 입퇴원 미등록 환자입니다.!!!", run.Messages)
        Finally
            Exec("DELETE FROM it WHERE it_chart = @p0", c1)
            Clean(c1)
        End Try
    End Sub
    ' An outpatient's received X-rays saved with only the last one ticked: the reception desk's row says the
    ' exams are partly done (부분완료).
    <Fact>
    Public Sub BangsaTellsTheDeskAPartlyTakenVisit()
        Start()
        Tables()
        Dim c1 = NewChart()
        Try
            Dim g1 = XrayVisit(c1, "2", "촬영환자")
            Exec("UPDATE gd05 SET gd_jupchk = '1', gd_jupymd = @p1 WHERE gd_auto = @p0", g1, Ymd)
            Exec("UPDATE ch199901 SET ch_sutakchk = '1' WHERE ch_gdauto = @p0", g1)
            Exec("INSERT INTO jd (jd_saup, jd_chart, jd_ymd, jd_yuhyung, jd_jinchal) VALUES ('01', @p0, @p1, '01', '01')", c1, Ymd)
            OnScreen(Sub()
                                   Plugin().Bangsa(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                                   Dim f = OpenForm("FrmEMRBang")
                                   Dim pl = Field(f, "PatientList1")
                                   pl.ListLoad(Ymd)
                                   pl.CallCellDoubleClick(RowOf(CType(pl.Sv, FarPoint.Win.Spread.SheetView), 0, c1))
                                   Dim his = CType(Field(f, "sprHis"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                                   his.Cells(his.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data), 0).Value = True
                                   Field(f, "cmdSave").PerformClick()
                               End Sub)
            Assert.Equal("부분완료", Scalar("SELECT jd_sayu FROM jd WHERE jd_chart = @p0", c1))
        Finally
            Exec("DELETE FROM jd WHERE jd_chart = @p0", c1)
            Clean(c1)
        End Try
    End Sub
    ' The X-ray count (방사선 통계, on a hospital without X-ray categories) over December and January, where only
    ' January has exams: the patient list holds the January patient.
    <Fact>
    Public Sub BangCountCountsEveryMonthOfTheRange()
        Start()
        Tables()
        TableCreate(myCon, "support", WSREC.DBDir, "ch199812")
        Dim c1 = NewChart(), text = ""
        Try
            XrayVisit(c1, "2", "통계환자")
            Exec("INSERT INTO mc (mc_code, mc_bu, mc_etc2, mc_etc3) VALUES ('ZTX01', '01', '0101', '0101'), ('ZTX02', '01', '0101', '0101')")
            OnScreen(Sub()
                                   Plugin().Bangsa(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                                   Handler(OpenForm("FrmEMRBang"), "btnBangCount_Click", Nothing, EventArgs.Empty)
                                   Dim f = OpenForm("FrmBangCount")
                                   Field(f, "dtpSymd").Value = New Date(1998, 12, 1)
                                   Field(f, "dtpEymd").Value = New Date(1999, 1, 31)
                                   Field(f, "chkAll").Checked = True
                                   Field(f, "optMyung").Checked = True
                                   Field(f, "cmdOk").PerformClick()
                                   text = SheetText(CType(Field(f, "ListSpread"), FarPoint.Win.Spread.FpSpread).Sheets(0))
                               End Sub)
            Assert.Contains(c1, text)
        Finally
            Exec("DELETE FROM mc WHERE mc_code IN ('ZTX01', 'ZTX02')")
            Exec("DROP TABLE IF EXISTS ch199812")
            Clean(c1)
        End Try
    End Sub
    ' The reading desk lists the reading queue gd09: the first patient is opened, a reading written for the chest
    ' X-ray (입력) and saved: the report is in breport and the patient's own gd09 row is read (chk 1, okchk 2); the
    ' other patient's row still waits. The room (진료실 01) has a computer registered: the completion message is written
    ' for that computer.
    <Fact>
    Public Sub BangPanWritesTheReadingOnThePatientsOwnRow()
        Start()
        Tables()
        Dim c1 = NewChart(), c2 = NewChart(), id = LabUser(), pc = "ZTPC" & c1
        Try
            Dim g2 = XrayVisit(c2, "2", "판독대기"), g1 = XrayVisit(c1, "2", "판독환자")
            Dim r2 = Taken(g2, c2, "2", "판독대기"), r1 = Taken(g1, c1, "2", "판독환자")
            Exec("INSERT INTO computer (computer_bigo, computer_name) VALUES ('0601', @p0)", pc)
            OnScreen(Sub()
                                   Plugin().BangPan(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(id), BasePath, 0)
                                   Dim f = OpenForm("FrmEMRBangPan")
                                   Field(f, "dtpTDBDate").Value = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                                   Dim pl = Field(f, "PatientList1")
                                   pl.ListLoad(Ymd)
                                   Dim row = RowOf(CType(pl.Sv, FarPoint.Win.Spread.SheetView), 0, c1)
                                   Assert.True(row >= 0, "reading list")
                                   pl.CallCellDoubleClick(row)
                                   Dim his = CType(Field(f, "HistorySpread"), FarPoint.Win.Spread.FpSpread)
                                   row = RowOf(his.Sheets(0), 1, "ZTX01")
                                   Assert.True(row >= 0, "exams")
                                   Handler(f, "sprHis_CellDoubleClick", his, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, row, 1, 0, 0, MouseButtons.Left, False, False))
                                   Field(f, "txtChReport").Text = "【흉부 정면】" & vbCrLf & "이상 소견 없음"
                                   Field(f, "cmdIN").PerformClick()
                                   Field(f, "cmdSave").PerformClick()
                               End Sub)
            Assert.Equal("흉부 정면/ZTX01/" & id, $"{Scalar("SELECT bre_myung FROM breport WHERE bre_chart = @p0", c1)}/{Scalar("SELECT bre_yscode FROM breport WHERE bre_chart = @p0", c1)}/{Scalar("SELECT bre_opuser FROM breport WHERE bre_chart = @p0", c1)}")
            Assert.Contains("이상 소견 없음", CStr(Scalar("SELECT bre_result FROM breport WHERE bre_chart = @p0", c1)))
            ' The film and reading dates are written yyyyMMdd, as the Korean short date gives them.
            Assert.Matches("^\d{8}/\d{8}$", CStr(Scalar("SELECT CONCAT(bre_etc1, '/', bre_etc2) FROM breport WHERE bre_chart = @p0", c1)))
            Dim gd = Rows("SELECT gd_auto, gd_chk, gd_okchk, gd_opuser FROM gd09 WHERE gd_auto IN (@p0, @p1) ORDER BY gd_auto = @p0 DESC", r1, r2)
            Assert.Equal({$"{r1}/1/2/{id}", $"{r2}/0/0/"}, gd.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)}/{r(1)}/{r(2)}/{r(3)}").ToArray())
            Assert.Contains(c1, CStr(Scalar("SELECT me_neyong FROM me WHERE me_susin = @p0", pc)))
        Finally
            Exec("DELETE FROM me WHERE me_susin = @p0", pc)
            Exec("DELETE FROM computer WHERE computer_name = @p0", pc)
            Clean(c1, c2)
            DropUser(id)
        End Try
    End Sub
    ' A reading saved as done (저장) at a hospital that signs the reading desk's records (Setup240 Y, Setup232 position
    ' 9 Y): the save asks for the signature and goes on: the patient's gd09 row is read.
    <Fact>
    Public Sub BangPanSavesASignedReading()
        Start()
        Tables()
        Dim c1 = NewChart(), setup240 = WSREC.Setup240, setup232 = WSREC.Setup232
        Try
            Dim r1 = Taken(XrayVisit(c1, "2", "서명환자"), c1, "2", "서명환자")
            WSREC.Setup240 = "Y" : WSREC.Setup232 = "NNNNNNNNY"
            OnScreen(Sub()
                         Plugin().BangPan(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("FrmEMRBangPan")
                         Field(f, "dtpTDBDate").Value = Date.ParseExact(Ymd, "yyyyMMdd", Nothing)
                         Dim pl = Field(f, "PatientList1")
                         pl.ListLoad(Ymd)
                         pl.CallCellDoubleClick(RowOf(CType(pl.Sv, FarPoint.Win.Spread.SheetView), 0, c1))
                         Dim his = CType(Field(f, "HistorySpread"), FarPoint.Win.Spread.FpSpread)
                         Handler(f, "sprHis_CellDoubleClick", his, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, RowOf(his.Sheets(0), 1, "ZTX01"), 1, 0, 0, MouseButtons.Left, False, False))
                         Field(f, "txtChReport").Text = "【흉부 정면】" & vbCrLf & "이상 소견 없음"
                         Field(f, "cmdIN").PerformClick()
                         Field(f, "cmdSave").PerformClick()
                     End Sub)
            Assert.Equal("1/2", $"{Scalar("SELECT gd_chk FROM gd09 WHERE gd_auto = @p0", r1)}/{Scalar("SELECT gd_okchk FROM gd09 WHERE gd_auto = @p0", r1)}")
        Finally
            WSREC.Setup240 = setup240 : WSREC.Setup232 = setup232
            Clean(c1)
        End Try
    End Sub
End Class
