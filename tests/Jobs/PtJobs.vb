' The physical-therapy jobs, each started as the host starts it and driven as its users drive it, on orders,
' order items and schedules (instrorder, instrorderlist, ptschedule) and wards (bsbase, it) the tests make; prints land
' as PDF pages of the default CUPS printer (~/PDF) and are read back with pdftotext.
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports cspModCommon.modCommon

Public Class PtJobs
    Private Shared ReadOnly Today As String = Format(Date.Today, "yyyyMMdd")

    ' Two wards of their own (stations 97 and 98, wards 971 and 981), so that a ward's list can be told from the other's.
    Private Shared Sub Wards()
        Exec("DELETE FROM bsbase WHERE bsb_station IN ('97', '98')")
        Exec("INSERT INTO bsbase (bsb_index, bsb_station, bsb_stationname, bsb_ward) VALUES ('1', '97', '시험97병동', ''), ('1', '98', '시험98병동', ''), " &
             "('2', '97', '', '971'), ('2', '98', '', '981')")
    End Sub

    ''' <summary>An order of the chart from today with one item (온열 B1 / 핫팩 E1) and its schedule today 09:00-09:30, as
    ''' InstrOrderEntry and the schedule desk write them; an inpatient (weibgu 1) also gets its admission row (it).</summary>
    Private Shared Function Order(chart As String, name As String, weibgu As String, bscode As String, Optional onset As String = "") As Long
        Dim io = Exec("INSERT INTO instrorder (io_saup, io_weibgu, io_chart, io_yuhyung, io_jinchal, io_ymd, io_lymd, io_suname, io_sex, io_age, io_bscode, " &
                      "io_orders, io_dc, io_dup, io_count, io_inuser, io_etc1) VALUES ('01', @p1, @p0, '1', '01', @p2, '99991231', @p3, 'M', '40', @p4, '핫팩', '0', 1, 1, 'ADMIN', @p5)",
                      chart, weibgu, Today, name, bscode, onset)
        Dim iol = Exec("INSERT INTO instrorderlist (iol_ioauto, iol_base, iol_baseetc, iol_basename, iol_etcname, iol_ilto, iol_ymd, iol_lymd, iol_dc, iol_dup, iol_inuser) " &
                       "VALUES (@p0, 'B1', 'E1', '온열치료', '핫팩', 1, @p1, '99991231', '0', 1, 'ADMIN')", io, Today)
        Exec("INSERT INTO ptschedule (ps_ioauto, ps_iolauto, ps_saup, ps_weibgu, ps_chart, ps_yuhyung, ps_jinchal, ps_ymd, ps_stime, ps_etime, ps_suname, ps_sex, " &
             "ps_age, ps_bscode, ps_base, ps_baseetc, ps_basename, ps_etcname, ps_chk, ps_dc, ps_dup, ps_ilto, ps_inuser) VALUES (@p0, @p1, '01', @p2, @p3, '1', '01', @p4, " &
             "'0900', '0930', @p5, 'M', '40', @p6, 'B1', 'E1', '온열치료', '핫팩', '0', '0', 1, 1, 'ADMIN')", io, iol, weibgu, chart, Today, name, bscode)
        If weibgu = "1" Then
            Exec("INSERT INTO it (it_chart, it_suname, it_sex, it_saup, it_jinchal, it_ibymd, it_teymd, it_bscode, it_gubun) VALUES (@p0, @p1, 'M', '01', '01', @p2, '', @p3, '1')",
                 chart, name, Today, bscode)
        End If
        Return io
    End Function

    Private Shared Sub Remove(ParamArray charts As String())
        For Each c In charts
            Exec("DELETE FROM instrorderlist WHERE iol_ioauto IN (SELECT io_auto FROM instrorder WHERE io_chart = @p0)", c)
            For Each t In {"instrorder:io", "ptschedule:ps", "it:it", "ptprogress:pp", "ptlist:pl", "wj:wj"}
                Dim p = t.Split(":"c)
                Exec($"DELETE FROM {p(0)} WHERE {p(1)}_chart = @p0", c)
            Next
        Next
    End Sub

    Private Shared Function OpenForm(name As String) As Form
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) f.GetType().Name = name)
    End Function

    Private Shared Function Grid(frm As Form, name As String) As FarPoint.Win.Spread.SheetView
        Return CType(frm.Controls.Find(name, True)(0), FarPoint.Win.Spread.FpSpread).ActiveSheet
    End Function

    Private Shared Function Click(frm As Form, button As String) As Form
        CType(frm.Controls.Find(button, True)(0), DevComponents.DotNetBar.ButtonX).PerformClick()
        Return frm
    End Function

    Private Shared Sub Tick(frm As Form, name As String)
        Dim box As Object = frm.Controls.Find(name, True)(0)
        box.Checked = True
    End Sub

    Private Shared Function Act(target As Object, method As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    ''' <summary>All the texts of a sheet's cells, a line a row.</summary>
    Private Shared Function Texts(sheet As FarPoint.Win.Spread.SheetView) As String
        Dim sb As New System.Text.StringBuilder()
        For r = 0 To sheet.RowCount - 1
            For c = 0 To sheet.ColumnCount - 1
                sb.Append(sheet.GetText(r, c)).Append(" "c)
            Next
            sb.AppendLine()
        Next
        Return sb.ToString()
    End Function

    ' PtScheduleEnd ends a chart's open orders, their items and the schedules after the end date, with the user the host
    ' handed in recorded on each.
    <Fact>
    Public Sub PtScheduleEndEndsTheOrdersWithTheUserRecorded()
        Dim chart = NewChart()
        Try
            Dim io = Order(chart, "종료환자", "2", "")
            Exec("UPDATE ptschedule SET ps_ymd = @p1 WHERE ps_chart = @p0", chart, Format(Date.Today.AddDays(3), "yyyyMMdd"))
            Dim ended = OnScreen(Function() Plugin().PtScheduleEnd(myCon, WSREC, CType(WKSREC, KwaSuRec()), chart, Today, User())).Result
            Assert.True(CBool(ended))
            Dim o = Rows("SELECT io_lymd, io_upuser FROM instrorder WHERE io_auto = @p0", io).Rows(0)
            Assert.Equal({Today, "ADMIN"}, {o(0).ToString(), o(1).ToString()})
            Dim l = Rows("SELECT iol_lymd, iol_upuser FROM instrorderlist WHERE iol_ioauto = @p0", io).Rows(0)
            Assert.Equal({Today, "ADMIN"}, {l(0).ToString(), l(1).ToString()})
            Dim s = Rows("SELECT ps_dc, ps_dcuser FROM ptschedule WHERE ps_chart = @p0", chart).Rows(0)
            Assert.Equal({"1", "ADMIN"}, {s(0).ToString(), s(1).ToString()})
        Finally
            Remove(chart)
        End Try
    End Sub

    ' An order that ended before the date is not touched.
    <Fact>
    Public Sub PtScheduleEndLeavesAnEndedOrderAlone()
        Dim chart = NewChart()
        Try
            Dim io = Order(chart, "종료환자", "2", "")
            Exec("UPDATE instrorder SET io_lymd = @p1 WHERE io_auto = @p0", io, Today)
            Dim ended = OnScreen(Function() Plugin().PtScheduleEnd(myCon, WSREC, CType(WKSREC, KwaSuRec()), chart, Today, User())).Result
            Assert.False(CBool(ended))
            Assert.Equal("", Scalar("SELECT io_upuser FROM instrorder WHERE io_auto = @p0", io).ToString())
        Finally
            Remove(chart)
        End Try
    End Sub

    ' InstrOrderEntry lists the PT codes; a double-clicked code joins the order, and 저장 writes the order and its item
    ' with dates yyyyMMdd and the open end date 99991231.
    <Fact>
    Public Sub InstrOrderEntrySavesAnOrderWithItsCodesAndTheOpenEndDate()
        Dim chart = NewChart(), code = "Z" & chart.Substring(4)
        Try
            Exec("INSERT INTO labbase (lb_index, lb_code, lb_myung, lb_subcode, lb_gubun, lb_enable) VALUES ('0', @p0, '시험분류', '0', '1', '1'), ('1', @p1, '시험치료', @p0, '1', '1')",
                 code & "B", code & "E")
            Exec("INSERT INTO ptcodelist (pcl_base, pcl_baseetc, pcl_code, pcl_name) VALUES (@p0, @p1, @p2, '시험치료')", code & "B", code & "E", code)
            OnScreen(Sub()
                         Plugin().InstrOrderEntry(myCon, WSREC, CType(WKSREC, KwaSuRec()), "01", "2", chart, "1", "01", Today, "", "지시환자", "M", "40", "", "", User())
                         Dim frm = OpenForm("FrmPtOrder")
                         Dim codes = Grid(frm, "sprSeek")
                         Dim row = Enumerable.Range(0, codes.RowCount).First(Function(r) codes.GetText(r, 3) = code & "E")
                         Act(frm, "sprSeek_CellDoubleClick", Nothing, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, row, 2, 0, 0, MouseButtons.Left, False, False))
                         Click(frm, "cmdSave")
                     End Sub)
            Dim o = Rows("SELECT io_auto, io_ymd, io_lymd, io_inuser, io_weibgu FROM instrorder WHERE io_chart = @p0", chart)
            Assert.Equal(1, o.Rows.Count)
            Assert.Equal({Today, "99991231", "ADMIN", "2"}, {o.Rows(0)(1).ToString(), o.Rows(0)(2).ToString(), o.Rows(0)(3).ToString(), o.Rows(0)(4).ToString()})
            Dim l = Rows("SELECT iol_base, iol_baseetc, iol_etcname, iol_ymd, iol_lymd FROM instrorderlist WHERE iol_ioauto = @p0", o.Rows(0)(0))
            Assert.Equal(1, l.Rows.Count)
            Assert.Equal({code & "B", code & "E", "시험치료", Today, "99991231"}, l.Rows(0).ItemArray.Select(Function(x) x.ToString()).ToArray())
        Finally
            Remove(chart)
            Exec("DELETE FROM labbase WHERE lb_code IN (@p0, @p1)", code & "B", code & "E")
            Exec("DELETE FROM ptcodelist WHERE pcl_code = @p0", code)
        End Try
    End Sub

    ' PtSickDateList opened for a ward lists the onset dates of that ward's inpatients only, and prints them.
    <Fact>
    Public Sub PtSickDateListListsAndPrintsOnlyTheWardAskedFor()
        Dim inWard = NewChart(), other = NewChart(), since = Date.UtcNow.AddSeconds(-1)
        Try
            Wards()
            Order(inWard, "병동환자", "1", "9710101", Today)
            Order(other, "딴병동", "1", "9810101", Today)
            Dim listed = ""
            OnScreen(Sub()
                         Plugin().PtSickDateList(myCon, WSREC, CType(WKSREC, KwaSuRec()), "97", User())
                         Dim frm = Click(OpenForm("FrmPtSickDateList"), "cmdStart")
                         listed = Texts(Grid(frm, "sprList"))
                         Click(frm, "cmdPrint")
                     End Sub)
            Assert.Contains(inWard, listed)
            Assert.DoesNotContain(other, listed)
            Assert.Contains(Format(Date.Today, "yyyy년 MM월 dd일"), PrintedText(since, "발병일자리스트"))
        Finally
            Remove(inWard, other)
        End Try
    End Sub

    ' ptScheduleDateList opened for a ward lists that ward's schedules of the day only, and prints them.
    <Fact>
    Public Sub PtScheduleDateListListsAndPrintsOnlyTheWardAskedFor()
        Dim inWard = NewChart(), other = NewChart(), since = Date.UtcNow.AddSeconds(-1)
        Try
            Wards()
            Order(inWard, "병동환자", "1", "9710101")
            Order(other, "딴병동", "1", "9810101")
            Dim listed = ""
            OnScreen(Sub()
                         Plugin().ptScheduleDateList(myCon, WSREC, CType(WKSREC, KwaSuRec()), "", "97", User())
                         Dim frm = OpenForm("FrmPtScheduleDateList")
                         Tick(frm, "optProcess3")
                         Click(frm, "cmdStart")
                         listed = Texts(Grid(frm, "sprList"))
                         Click(frm, "cmdPrint")
                     End Sub)
            Assert.Contains(inWard, listed)
            Assert.DoesNotContain(other, listed)
            Assert.Contains("97 병동", PrintedText(since, "일자별 물리치료 스케줄"))
        Finally
            Remove(inWard, other)
        End Try
    End Sub

    ' PtPatientStastics opened for a ward counts that ward's schedules only (a row a patient, by name), and prints the counts.
    <Fact>
    Public Sub PtPatientStasticsCountsAndPrintsOnlyTheWardAskedFor()
        Dim inWard = NewChart(), other = NewChart(), since = Date.UtcNow.AddSeconds(-1)
        Try
            Wards()
            Order(inWard, "병동환자", "1", "9710101")
            Order(other, "딴병동", "1", "9810101")
            Dim listed = ""
            OnScreen(Sub()
                         Plugin().PtPatientStastics(myCon, WSREC, CType(WKSREC, KwaSuRec()), "97", User())
                         Dim frm = OpenForm("FrmPtPatientStastics")
                         Tick(frm, "optProcess3")
                         Click(frm, "cmdStart")
                         listed = Texts(Grid(frm, "sprSchedule"))
                         Click(frm, "cmdPrint")
                     End Sub)
            Assert.Contains("병동환자", listed)
            Assert.DoesNotContain("딴병동", listed)
            Assert.Contains("97 병동", PrintedText(since, "환자별스케줄통계"))
        Finally
            Remove(inWard, other)
        End Try
    End Sub

    ' PtPatientScheduleList shows the patient's month with the day's schedule, Sundays in red and Saturdays in blue, and
    ' prints it.
    <Fact>
    Public Sub PtPatientScheduleListShowsTheMonthWithWeekendsColouredAndPrints()
        Dim chart = NewChart(), since = Date.UtcNow.AddSeconds(-1)
        Try
            Order(chart, "달력환자", "2", "")
            Dim listed = "", sunday As Color, saturday As Color
            OnScreen(Sub()
                         Plugin().PtPatientScheduleList(myCon, WSREC, CType(WKSREC, KwaSuRec()), chart, "달력환자", Today, "M", "40", "", "01", User())
                         Dim frm = OpenForm("FrmPtPatientSchedule")
                         Dim sheet = CType(frm.Controls.Find("sprSchedule", True)(0), FarPoint.Win.Spread.FpSpread).Sheets(0)
                         listed = Texts(sheet)
                         ' The second week (row 8) lies inside the month whatever day the month starts on.
                         sunday = sheet.Cells(8, 0).ForeColor
                         saturday = sheet.Cells(8, 24).ForeColor
                         Click(frm, "cmdPrint")
                     End Sub)
            Assert.Contains("핫팩", listed)
            Assert.Contains("09:00~09:30", listed)
            Assert.Equal(Color.Red, sunday)
            Assert.Equal(Color.Blue, saturday)
            Assert.Contains("달력환자", PrintedText(since, chart))
        Finally
            Remove(chart)
        End Try
    End Sub
    ' InstrOrderList lists the day's outpatient orders; picking a patient shows the schedules of the order, and 스케줄취소
    ' on one cancels it (ps_dc '1') with the user recorded.
    <Fact>
    Public Sub InstrOrderListShowsAPatientsSchedulesAndCancelsOne()
        Dim chart = NewChart()
        Try
            Order(chart, "오더환자", "2", "")
            Dim listed = "", shown = ""
            OnScreen(Sub()
                         Plugin().InstrOrderList(myCon, WSREC, CType(WKSREC, KwaSuRec()), User())
                         Dim frm = OpenForm("FrmPtOrderList")
                         Tick(frm, "optWe")
                         Dim orders = Grid(frm, "sprList")
                         listed = Texts(orders)
                         Act(frm, "PtListRead", Enumerable.Range(0, orders.RowCount).First(Function(r) orders.GetText(r, 1) = chart))
                         Dim schedules = Grid(frm, "sprSchedule")
                         shown = Texts(schedules)
                         schedules.SetActiveCell(0, 0)
                         Act(frm, "pt스케줄취소_Click", Nothing, EventArgs.Empty)
                     End Sub, DialogResult.Yes)
            Assert.Contains("오더환자", listed)
            Assert.Contains("핫팩", shown)
            Dim s = Rows("SELECT ps_dc, ps_dcuser FROM ptschedule WHERE ps_chart = @p0", chart).Rows(0)
            Assert.Equal({"1", "ADMIN"}, {s(0).ToString(), s(1).ToString()})
        Finally
            Remove(chart)
        End Try
    End Sub

    ' A treated schedule (ps_chk '1') is not cancelled: the desk says so and the row stays.
    <Fact>
    Public Sub InstrOrderListKeepsATreatedSchedule()
        Dim chart = NewChart()
        Try
            Order(chart, "오더환자", "2", "")
            Exec("UPDATE ptschedule SET ps_chk = '1' WHERE ps_chart = @p0", chart)
            Dim run = OnScreen(Sub()
                                   Plugin().InstrOrderList(myCon, WSREC, CType(WKSREC, KwaSuRec()), User())
                                   Dim frm = OpenForm("FrmPtOrderList")
                                   Tick(frm, "optWe")
                                   Dim orders = Grid(frm, "sprList")
                                   Act(frm, "PtListRead", Enumerable.Range(0, orders.RowCount).First(Function(r) orders.GetText(r, 1) = chart))
                                   Grid(frm, "sprSchedule").SetActiveCell(0, 0)
                                   Act(frm, "pt스케줄취소_Click", Nothing, EventArgs.Empty)
                               End Sub, DialogResult.Yes)
            Assert.Contains(run.Messages, Function(m) m.Contains("취소할 수 없습니다"))
            Assert.Equal("0", Scalar("SELECT ps_dc FROM ptschedule WHERE ps_chart = @p0", chart).ToString())
        Finally
            Remove(chart)
        End Try
    End Sub

    ' PtScheduleList (the schedule status) lays the day's schedules into their time slots, a second patient of a full
    ' slot (here the day's last) on a row of its own.
    <Fact>
    Public Sub PtScheduleListShowsTheSchedulesInTheirTimeSlots()
        Dim chart = NewChart(), second = NewChart()
        Try
            Order(chart, "일정환자", "2", "")
            Order(second, "같은시간", "2", "")
            Exec("INSERT INTO labbase (lb_index, lb_code, lb_subcode, lb_myung, lb_enable) VALUES ('2', '0000', '09000930', @p0, '0')", chart)
            Dim shown = ""
            OnScreen(Sub()
                         Plugin().PtScheduleList(myCon, WSREC, CType(WKSREC, KwaSuRec()), User())
                         Dim frm = Click(OpenForm("FrmPtSchedules"), "cmdStart")
                         shown = Texts(CType(frm.Controls.Find("sprSchedule", True)(0), FarPoint.Win.Spread.FpSpread).Sheets(0))
                     End Sub)
            Assert.Contains("일정환자", shown)
            Assert.Contains("같은시간", shown)
        Finally
            Remove(chart, second)
            Exec("DELETE FROM labbase WHERE lb_index = '2' AND lb_myung = @p0", chart)
        End Try
    End Sub
    ''' <summary>A PT visit of today as reception and the doctor's order leave it: the patient (wj), the PT room's queue row
    ''' (gd04, received), the order line (ch) and its PT line (ptlist), untreated or treated; the month's tables are made as
    ''' the EMR makes them. Returns the gd04 row.</summary>
    Private Shared Function Visit(chart As String, name As String, Optional treated As Boolean = False) As Long
        Dim ym = Today.Substring(0, 6), chk = If(treated, "1", "0")
        TableCreate(myCon, "", WSREC.DBDir, "ch" & ym)
        TableCreate(myCon, "", WSREC.JinryoDir & "01", "jy" & ym)
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_jumin, wj_birthday) VALUES (@p0, @p1, 'M', '8001011234567', '19800101')", chart, name)
        Dim gd = Exec("INSERT INTO gd04 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_jupchk, gd_chk, gd_dc, gd_okchk, " &
                      "gd_time, gd_suname, gd_sex, gd_nai, gd_jumin, gd_birthday, gd_etc3) VALUES ('01', '2', @p0, '01', '01', @p1, '04', '1', '1', @p3, '0', '0', '0900', @p2, " &
                      "'M', '46', '8001011234567', '19800101', '')", chart, Today, name, chk)
        Dim ch = Exec($"INSERT INTO ch{ym} (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_yscode, ch_myung, " &
                      "ch_mcodegubun, ch_dup, ch_dup1, ch_ilto, ch_haesu, ch_chongto, ch_dc, ch_etc3, ch_chk) VALUES ('01', '2', @p0, '01', '01', @p1, '04', '1', @p2, 'MM101', " &
                      "'온열치료(핫팩)', 'M', 1, 1, 1, 1, 1, '0', '1', @p3)", chart, Today, gd, chk)
        Exec("INSERT INTO ptlist (pl_chauto, pl_ymd, pl_chart, pl_saup, pl_weibgu, pl_yuhyung, pl_jinchal, pl_gdauto, pl_yscode, pl_myung, pl_chk, pl_dc, pl_ilto, " &
             "pl_haesu, pl_chongto) VALUES (@p0, @p1, @p2, '01', '2', '01', '01', @p3, 'MM101', '온열치료(핫팩)', @p4, '0', 1, 1, 1)", ch, Today, chart, gd, chk)
        Return gd
    End Function

    Private Shared Sub RemoveVisit(ParamArray charts As String())
        For Each c In charts
            Exec("DELETE FROM gd04 WHERE gd_chart = @p0", c)
            Exec($"DELETE FROM ch{Today.Substring(0, 6)} WHERE ch_chart = @p0", c)
            Exec($"DELETE FROM {WSREC.JinryoDir}01.jy{Today.Substring(0, 6)} WHERE jy_chart = @p0", c)
        Next
        Remove(charts)
    End Sub

    ''' <summary>Mulri (the PT room) with the patient of <paramref name="chart"/> opened from the day's list of waiting
    ''' (sheet 0) or treated (sheet 2) patients; today's list, or that of <paramref name="day"/>.</summary>
    Private Shared Function Room(chart As String, Optional sheet As Integer = 0, Optional day As Date? = Nothing) As Form
        Plugin().Mulri(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
        Dim frm = OpenForm("FrmEMRMulri")
        CType(frm.Controls.Find("sprMulri", True)(0), FarPoint.Win.Spread.FpSpread).ActiveSheetIndex = sheet
        If day.HasValue Then
            Dim picker As Object = frm.Controls.Find("dtpTDBDate", True)(0) : picker.Value = day.Value
            Act(frm, "ListLoad", sheet, "")
        End If
        Dim list = Grid(frm, "sprMulri")
        list.SetActiveCell(Enumerable.Range(0, list.RowCount).First(Function(r) list.GetText(r, list.Columns("차트번호").Index) = chart), 0)
        Act(frm, "MulriDoubleClick")
        Return frm
    End Function

    ' Mulri: the room opens (its opening logged under the user), the therapist opens the waiting patient, ticks the
    ' treatment line and saves: the queue row, the order line and the PT line are marked treated by the user; 대장출력
    ' then prints the patient's ledger.
    <Fact>
    Public Sub MulriSavesATreatmentAndPrintsItsLedger()
        Start()
        Dim chart = NewChart(), since = Date.UtcNow.AddSeconds(-1)
        Dim before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim gd = Visit(chart, "물리환자")
            OnScreen(Sub()
                         Dim frm = Room(chart)
                         Dim lines = Grid(frm, "sprHis")
                         lines.Cells(Enumerable.Range(0, lines.RowCount).First(Function(r) lines.GetText(r, 1) = "MM101"), 0).Value = True
                         Click(frm, "cmdSave")
                         Act(frm, "대장출력_Click", Nothing, EventArgs.Empty)
                         Dim ledger = OpenForm("frmPhysicalTherapy")
                         ledger.Controls.Find("txtChart", True)(0).Text = chart
                         CType(ledger.Controls.Find("optGain", True)(0), RadioButton).Checked = True
                         Act(ledger, "cmdStart_Click", Nothing, EventArgs.Empty)
                         Act(ledger, "cmdPrint_Click", Nothing, EventArgs.Empty)
                     End Sub)
            Dim g = Rows("SELECT gd_chk, gd_opuser FROM gd04 WHERE gd_auto = @p0", gd).Rows(0)
            Assert.Equal({"1", "ADMIN"}, {g(0).ToString(), g(1).ToString()})
            Assert.Equal("1", Scalar($"SELECT ch_chk FROM ch{Today.Substring(0, 6)} WHERE ch_gdauto = @p0", gd).ToString())
            Assert.Equal("1", Scalar("SELECT pl_chk FROM ptlist WHERE pl_gdauto = @p0", gd).ToString())
            Assert.Contains("PHYSICAL", PrintedText(since, chart))
            Assert.Equal("ADMIN", Scalar("SELECT ll_id FROM loginlog WHERE ll_auto > @p0 AND ll_form = '물리치료실'", before))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            RemoveVisit(chart)
        End Try
    End Sub

    ' 오더만전송취소 (from the PT room) searched over months that have no order table yet: the list stays empty.
    <Fact>
    Public Sub MulriOrderOnlyCancelSearchesMonthsWithoutOrders()
        Start()
        Dim listed = -1
        OnScreen(Sub()
                     Plugin().Mulri(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                     Act(OpenForm("FrmEMRMulri"), "btn스케줄_오더만전송취소_Click", Nothing, EventArgs.Empty)
                     Dim frm = OpenForm("frm오더만전송취소")
                     Dim since As Object = frm.Controls.Find("dtiSymd", True)(0), till As Object = frm.Controls.Find("dtiEymd", True)(0)
                     since.Value = New Date(2090, 1, 1)
                     till.Value = New Date(2090, 2, 28)
                     listed = Grid(Click(frm, "btn조회"), "spr").RowCount
                 End Sub)
        Assert.Equal(0, listed)
    End Sub

    ' Mulri on another day than today: the therapist opens that day's patient, enters the treatment's start and end times
    ' and saves; the PT line keeps them on the visit's day.
    <Fact>
    Public Sub MulriKeepsTheTreatmentTimesOnTheVisitsDay()
        Start()
        Dim chart = NewChart()
        Dim day = Date.Today.AddDays(If(Date.Today.Day > 1, -1, 1)), ymd = Format(day, "yyyyMMdd")
        Try
            Dim gd = Visit(chart, "지난환자")
            Exec("UPDATE gd04 SET gd_ymd = @p1 WHERE gd_auto = @p0", gd, ymd)
            Exec($"UPDATE ch{Today.Substring(0, 6)} SET ch_ymd = @p1 WHERE ch_gdauto = @p0", gd, ymd)
            Exec("UPDATE ptlist SET pl_ymd = @p1 WHERE pl_gdauto = @p0", gd, ymd)
            OnScreen(Sub()
                         Dim frm = Room(chart, day:=day)
                         Dim lines = Grid(frm, "sprHis")
                         Dim r0 = Enumerable.Range(0, lines.RowCount).First(Function(r) lines.GetText(r, 1) = "MM101")
                         lines.Cells(r0, 0).Value = True
                         lines.Cells(r0, 7).Value = "09:00"
                         lines.Cells(r0, 8).Value = "09:30"
                         Click(frm, "cmdSave")
                     End Sub)
            Dim pl = Rows("SELECT pl_stime, pl_etime FROM ptlist WHERE pl_gdauto = @p0", gd).Rows(0)
            Assert.Equal({ymd & "0900", ymd & "0930"}, {pl(0).ToString(), pl(1).ToString()})
        Finally
            RemoveVisit(chart)
        End Try
    End Sub

    ' Mulri's treatment history: a visit day with no treatment lines between two with lines, the older still listed.
    <Fact>
    Public Sub MulriHistoryListsTheVisitsPastADayWithoutLines()
        Start()
        Dim chart = NewChart(), older = Format(Date.Today.AddDays(-40), "yyyyMMdd"), empty = Format(Date.Today.AddDays(-20), "yyyyMMdd")
        Dim shown = ""
        Try
            Visit(chart, "이력환자")
            For Each ymd In {older, empty}
                TableCreate(myCon, "", WSREC.DBDir, "ch" & ymd.Substring(0, 6))
                Dim gd = Exec("INSERT INTO gd04 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_jupchk, gd_chk, gd_dc, " &
                              "gd_okchk, gd_suname) VALUES ('01', '2', @p0, '01', '01', @p1, '04', '1', '1', '1', '0', '0', '이력환자')", chart, ymd)
                If ymd = older Then Exec($"INSERT INTO ch{ymd.Substring(0, 6)} (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, " &
                                         "ch_gdauto, ch_yscode, ch_myung, ch_mcodegubun, ch_dup, ch_dup1, ch_ilto, ch_haesu, ch_chongto, ch_dc, ch_etc3, ch_chk) VALUES " &
                                         "('01', '2', @p0, '01', '01', @p1, '04', '1', @p2, 'MM102', '간섭파치료', 'G', 1, 1, 1, 1, 1, '0', '1', '1')", chart, ymd, gd)
            Next
            OnScreen(Sub()
                         Dim frm = Room(chart)
                         CType(frm.Controls.Find("sprHis", True)(0), FarPoint.Win.Spread.FpSpread).ActiveSheetIndex = 1
                         shown = Texts(Grid(frm, "sprHis"))
                     End Sub)
            Assert.Contains(Format(Val(older), "0000-00-00") & " ", shown)
        Finally
            Exec($"DELETE FROM ch{older.Substring(0, 6)} WHERE ch_chart = @p0", chart)
            RemoveVisit(chart)
        End Try
    End Sub

    ' UmuMulriPrt prints the ledger of one chart for a date range, without the other patients of those days.
    <Fact>
    Public Sub UmuMulriPrtPrintsOneChartsLedger()
        Start()
        Dim chart = NewChart(), other = NewChart(), since = Date.UtcNow.AddSeconds(-1)
        Try
            Visit(chart, "대장환자", True)
            Visit(other, "딴환자", True)
            OnScreen(Sub() Plugin().UmuMulriPrt(myCon, WSREC, CType(WKSREC, KwaSuRec()), chart, Today, Today))
            Dim page = PrintedText(since, chart)
            Assert.Contains("PHYSICAL", page)
            Assert.DoesNotContain(other, page)
        Finally
            RemoveVisit(chart, other)
        End Try
    End Sub

    ' ShowPtProgress from the PT room: on the treated line of the opened patient the therapist writes a note and saves
    ' it; the note is kept (ptprogress) and the line marked as having one (pl_pchk).
    <Fact>
    Public Sub ShowPtProgressSavesANoteFromThePtRoom()
        Start()
        Dim chart = NewChart()
        Try
            Dim gd = Visit(chart, "경과환자", True)
            OnScreen(Sub()
                         Dim frm = Room(chart, 2)
                         ' 경과 (cmdProcess) opens the notes of the room's patient as FormManager.ShowPtProgress does; as a modal
                         ' window the test host would close them unanswered, so they are shown modeless here.
                         Dim notes As New FrmPtProgress With {.CurrentPatient = CType(frm.GetType().GetField("CurrentRecord", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm), GdStruct)}
                         Assert.True(notes.ptProgress())
                         notes.Show()
                         Act(notes, "sprList_CellClick", Nothing, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, 0, 1, 0, 0, MouseButtons.Left, False, False))
                         notes.Controls.Find("txtProgress", True)(0).Text = "온열치료 후 통증 감소"
                         Click(notes, "cmdSave")
                     End Sub)
            Dim n = Rows("SELECT pp_progress, pp_inuser, pp_yscode FROM ptprogress WHERE pp_chart = @p0", chart)
            Assert.Equal(1, n.Rows.Count)
            Assert.Equal({"온열치료 후 통증 감소", "ADMIN", "MM101"}, n.Rows(0).ItemArray.Select(Function(x) x.ToString()).ToArray())
            Assert.Equal("1", Scalar("SELECT pl_pchk FROM ptlist WHERE pl_gdauto = @p0", gd).ToString())
        Finally
            RemoveVisit(chart)
        End Try
    End Sub

    ' 일괄조회 on the notes opens every category of the phrase codes at once (each category alone opens by its own box).
    <Fact>
    Public Sub ShowPtProgressBatchLookUpOpensEveryPhraseCategory()
        Start()
        Dim chart = NewChart(), shown As New List(Of String), hidden As New List(Of String)
        Try
            Dim gd = Visit(chart, "경과환자", True)
            Exec("INSERT INTO cc (cc_gubun, cc_jinchal, cc_bunryu, cc_code, cc_myung) VALUES ('05', '00', 'Y1', @p0, '통증 감소'), ('05', '00', 'Y2', @p1, '부종 감소')",
                 chart & "1", chart & "2")
            OnScreen(Sub()
                         Dim notes As New FrmPtProgress With {.CurrentPatient = New GdStruct With {.Auto = gd, .Saup = "01", .Weibgu = "2", .Chart = chart, .Ymd = Today, .SebuGubun = "1"}}
                         notes.ptProgress()
                         notes.Show()
                         Dim codes = Grid(notes, "sprCode")
                         Dim rows = Enumerable.Range(0, codes.RowCount).Where(Function(r) codes.GetText(r, 1).StartsWith(chart)).ToList()
                         hidden.AddRange(rows.Where(Function(r) codes.Rows(r).Visible).Select(Function(r) codes.GetText(r, 2)))
                         Click(notes, "cmdBatch")
                         shown.AddRange(rows.Where(Function(r) codes.Rows(r).Visible).Select(Function(r) codes.GetText(r, 2)))
                     End Sub)
            Assert.Empty(hidden)
            Assert.Equal({"통증 감소", "부종 감소"}, shown)
        Finally
            Exec("DELETE FROM cc WHERE cc_code IN (@p0, @p1)", chart & "1", chart & "2")
            RemoveVisit(chart)
        End Try
    End Sub

    ' MMSE in the PT room opens the EMR form list of the opened patient, titled with the chart and the name.
    <Fact>
    Public Sub MulriMmseOpensTheFormListOfThePatient()
        Start()
        Dim chart = NewChart(), title = ""
        Try
            Visit(chart, "검사환자")
            OnScreen(Sub()
                         Act(Room(chart), "btnMMSE_Click", Nothing, EventArgs.Empty)
                         title = OpenForm("FormListForm").Text
                     End Sub)
            Assert.Contains(chart & " 검사환자", title)
        Finally
            RemoveVisit(chart)
        End Try
    End Sub

    ' The schedule statistics by category, day by day, for the 15th only: a count typed before any kind is ticked draws
    ' nothing (no error), and ticking the kind draws the 15th alone, no blank days before it.
    <Fact>
    Public Sub PtScheduleStasticsGraphsOnlyTheDaysOfTheRange()
        Dim chart = NewChart(), days As String() = Nothing
        Try
            Order(chart, "통계환자", "2", "")
            Exec("UPDATE ptschedule SET ps_ymd = '19990115', ps_chk = '1' WHERE ps_chart = @p0", chart)
            OnScreen(Sub()
                         Plugin().Mulri(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Act(OpenForm("FrmEMRMulri"), "btnPtSchedueStastics_Click", Nothing, EventArgs.Empty)
                         Dim frm = OpenForm("FrmPtScheduleStastics")
                         CType(frm.Controls.Find("dtpSymd", True)(0), Object).Value = New Date(1999, 1, 15)
                         CType(frm.Controls.Find("dtpEymd", True)(0), Object).Value = New Date(1999, 1, 15)
                         Tick(frm, "optType1")
                         Dim g As Object = frm.Controls.Find("TongGraph1", True)(0)
                         g.SharedChkChecked = True
                         g.SharedCmbGubun = "일자별"
                         Act(frm, "TongGraph1_cmbGubunSelect", "일자별", EventArgs.Empty)
                         g.SharedCmbTxt = "온열치료"
                         Act(frm, "TongGraph1_cmbGraphMyungSelect", "온열치료", EventArgs.Empty)
                         g.SharedTxt = "3"
                         Act(frm, "TongGraph1_KeyDownValue", "3")
                         Act(frm, "TongGraph1_cmkGraphValueCheckList", New String() {"핫팩"}, EventArgs.Empty)
                         Dim graph As Object = frm.GetType().GetField("Graph", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm)
                         days = CType(graph.Points, IEnumerable(Of Object)).Select(Function(p) CStr(p.Category)).ToArray()
                     End Sub)
            Assert.Equal({"15일"}, days)
        Finally
            Remove(chart)
        End Try
    End Sub
End Class
