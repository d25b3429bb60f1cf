' Job tests of the social work, results and surgery entries (with ShowSearchPatient and clsSusul),
' called as the host calls them and driven as a user would; each checks the job's result on rows it makes (fresh chart
' numbers, the month tables of March 1999 for the results, today for the surgery lists that open on today) and deletes
' them after.
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon

''' <summary>
''' Tests that each seed database rows under fresh chart numbers with Exec, open one screen through
''' Plugin inside an OnScreen callback, and drive it the way a user would. Screen finds the opened
''' form by its type name. Ctl and Raise use reflection to reach the form's non-public controls and
''' handlers. Values read from the grids are captured in locals during the callback and asserted
''' after OnScreen returns. Rows are inserted before the screen opens: Start or MonthTables comes
''' first, and Book comes first for the surgery tests. Every test removes its own rows in a Finally
''' block, through DeleteLab, Cancel or explicit deletes.
''' </summary>
Public Class ResultJobs
    ''' <summary>
    ''' The day falls in March 1999, so rows written with it belong in ch199903 and la199903, the
    ''' tables MonthTables prepares. The result and statistics tests use it as the visit day and
    ''' search a range that covers the 15th.
    ''' </summary>
    Private Const Ymd = "19990315"
    ''' <summary>
    ''' Formatted as eight digits, like the op_y_symd and yk_ykymd values it is written into. It is
    ''' a Shared ReadOnly, so it is computed once when the class initializes and every test in a run
    ''' shares that one value.
    ''' </summary>
    Private Shared ReadOnly Today As String = Format(Date.Today, "yyyyMMdd")

    ''' <summary>
    ''' Runs Start, then TableCreate for ch199903 and la199903. LabResult and several gallevel tests
    ''' insert into these two tables, so this must run before those inserts.
    ''' </summary>
    Private Shared Sub MonthTables()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "ch199903")
        TableCreate(myCon, "", WSREC.DBDir, "la199903")
    End Sub

    ''' <summary>
    ''' Compares only the runtime type name, not the namespace. First throws
    ''' InvalidOperationException when no open form matches, so a job that never showed its screen
    ''' fails right here.
    ''' </summary>
    Private Shared Function Screen(name As String) As Form
        Return Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = name)
    End Function

    ' The screen's own control <paramref name="name"/> (a field of its class, as its code reaches it).
    Private Shared Function Ctl(f As Control, name As String) As Object
        ' Looked up as a property, because VB exposes a WithEvents control field as a property of
        ' the same name. A wrong name makes GetProperty return Nothing, and the call then throws
        ' NullReferenceException. The result is Object, so callers set .Text, .Value or .Checked
        ' late-bound.
        Return f.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
    End Function

    ' A handler the screen joins to a grid event, called as the grid calls it.
    Private Shared Sub Raise(target As Object, handler As String, ParamArray args As Object())
        ' Looks the handler up by name alone, so an overloaded name would raise an ambiguous-match
        ' error. An exception thrown inside the handler reaches the test wrapped in a
        ' TargetInvocationException.
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Sub

    ''' <summary>
    ''' Carries only the row: column 0, zero coordinates, left button, no Shift or Control, and no
    ''' view. Callers pass RowOf's result straight in, so a -1 for a chart that is not listed goes
    ''' to the handler unchanged.
    ''' </summary>
    Private Shared Function Click(row As Integer) As CellClickEventArgs
        Return New CellClickEventArgs(Nothing, row, 0, 0, 0, MouseButtons.Left, False, False)
    End Function

    ' The row of sheet <paramref name="sv"/> whose column <paramref name="column"/> shows <paramref name="text"/>; -1 if none.
    Private Shared Function RowOf(sv As SheetView, column As String, text As String) As Integer
        ' The column is found by the name passed. The loop returns the first row whose trimmed
        ' text matches exactly, so with duplicate values the topmost row wins.
        Dim c = sv.Columns(column).Index
        For r = 0 To sv.RowCount - 1
            If Trim(sv.Cells(r, c).Text) = text Then Return r
        Next
        Return -1
    End Function

    ''' <summary>
    ''' One trimmed string per column, with array index equal to column index. Callers read
    ''' positions directly: Skip(4) drops the leading columns, and drug(16) is one column.
    ''' </summary>
    Private Shared Function Texts(sv As SheetView, row As Integer) As String()
        Return Enumerable.Range(0, sv.ColumnCount).Select(Function(c) Trim(sv.Cells(row, c).Text)).ToArray()
    End Function

    ''' <summary>
    ''' Gives the chart a wj row with the supplied name and sex, plus a constant birthday and phone.
    ''' Each caller deletes it again by wj_chart.
    ''' </summary>
    Private Shared Sub Patient(chart As String, name As String, sex As String)
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday, wj_hptel) VALUES (@p0, @p1, @p2, '19700101', '010-1234-5678')", chart, name, sex)
    End Sub

    ' A lab visit (gd03) of <paramref name="ymd"/> with one test line (ch) and its result (la) as the lab writes them.
    Private Shared Sub LabResult(chart As String, ymd As String, value As String, Optional weibgu As String = "1")
        ' The inserts must stay in this order. The value Exec returns for the gd03 row becomes
        ' ch_gdauto, and the value returned for the ch row becomes la_chauto.
        Dim gd = Exec("INSERT INTO gd03 (gd_saup, gd_weibgu, gd_chart, gd_suname, gd_sex, gd_nai, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_dc) " &
                      "VALUES ('01', @p0, @p1, '시험', 'M', '29', '04', 'J1', @p2, '03', '1', '0')", weibgu, chart, ymd)
        ' Always writes to ch199903, whatever ymd is. Callers therefore pass only March 1999 days:
        ' 19990305, 19990315 or 19990320.
        Dim ch = Exec("INSERT INTO ch199903 (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_mcodegubun, ch_chk, ch_yscode, ch_myung, ch_dup1, ch_dc) " &
                      "VALUES ('01', @p0, @p1, '04', 'J1', @p2, '03', '1', @p3, 'J', '1', 'C3710', '일반혈액검사', 1, '0')", weibgu, chart, ymd, gd)
        ' la_key joins the visit's fields with commas. For weibgu "1" and ymd 19990315 it becomes
        ' "01,1,<chart>,04,J1,19990315,03,1,1", the same layout the blood issue key uses.
        Exec("INSERT INTO la199903 (la_key, la_gdauto, la_chauto, la_yscode, la_subcode, la_submyung, la_values, la_danwi, la_jungsang, la_chk, la_dc, la_labs, la_dup) " &
             "VALUES (@p0, @p1, @p2, 'C3710', 'WBC', 'WBC', @p3, '10^3/uL', '4.0-10.0', '1', '0', '00', 1)", $"01,{weibgu},{chart},04,J1,{ymd},03,1,1", gd, ch, value)
    End Sub

    ''' <summary>
    ''' For each chart, rows are removed from la, ch, gd03, gd01, bloodout and wj. A chart with none
    ''' of these rows simply deletes nothing. Other month tables, such as ch199902, are cleared by
    ''' their callers.
    ''' </summary>
    Private Shared Sub DeleteLab(ParamArray charts As String())
        For Each c In charts
            ' The commas on both sides keep one chart from matching a longer chart that contains
            ' it. For example, "%,123,%" does not match ",1234,".
            Exec("DELETE FROM la199903 WHERE la_key LIKE @p0", "%," & c & ",%")
            Exec("DELETE FROM ch199903 WHERE ch_chart = @p0", c)
            Exec("DELETE FROM gd03 WHERE gd_chart = @p0", c)
            Exec("DELETE FROM gd01 WHERE gd_chart = @p0", c)
            ' In a key like "01,1,<chart>,...", the first five characters are "01,1,". MID from
            ' position 6 with length 8 therefore compares the chart exactly when it has eight
            ' characters.
            Exec("DELETE FROM bloodout WHERE MID(bo_key, 6, 8) = @p0", c)
            Exec("DELETE FROM wj WHERE wj_chart = @p0", c)
        Next
    End Sub

    ' ---- social work ----------------------------------------------------------------------------------------------

    ' Two inpatients loaded in turn share one EMR viewer, on the patient loaded last; two counsellings recorded for the
    ' first are listed and printed.
    <Fact>
    Public Sub SocialWorkLoadOpensPatientsWithOneViewerRecordsAndPrintsTheCounselling()
        Start()
        ' Creates the ch table named "ch" plus the current year and month, unlike the March 1999
        ' tables the other tests use.
        TableCreate(myCon, "", WSREC.DBDir, "ch" & Format(Date.Today, "yyyyMM"))
        ' Two fresh charts let every row made here be found and deleted by chart alone.
        Dim c1 = NewChart(), c2 = NewChart()
        Try
            For Each c In {c1, c2}
                Patient(c, "상담" & Right(c, 3), "F")
                ' The it row goes in first, because the ich row stores the value Exec returns for
                ' it in ch_itauto. Both admission rows leave their end-day columns empty.
                Dim it = Exec("INSERT INTO it (it_saup, it_chart, it_suname, it_sex, it_birthday, it_ibymd, it_fymd, it_teymd, it_gubun, it_dc, it_jinchal, it_bscode) " &
                              "VALUES ('01', @p0, @p1, 'F', '19700101', '19990301', '19990301', '', '1', '0', 'J1', '101')", c, "상담" & Right(c, 3))
                Exec("INSERT INTO ich (ch_itauto, ch_chart, ch_ibymd, ch_startymd, ch_endymd, ch_saup, ch_yuhyung, ch_jabo, ch_dc, ch_gubun) " &
                     "VALUES (@p0, @p1, '19990301', '19990301', '', '01', '04', '0', '0', '2')", it, c)
            Next
            ' Taken in UTC and moved one second earlier as a margin. PrintedText receives it as
            ' the start of the window for this test's print.
            Dim started = Date.UtcNow.AddSeconds(-1)
            ' These locals are filled inside the OnScreen callback and only asserted after it
            ' returns.
            Dim viewers = 0, viewed = "", listed As String() = Nothing
            OnScreen(Sub()
                         Plugin().SocialWorkLoad(User())
                         Dim f = Screen("frmSocialWork")
                         Dim it = CType(Ctl(f, "ItSpread"), FpSpread)
                         ' Loads c1, then c2, then c1 again. The assertions below need this third
                         ' load to reuse the single viewer and end on c1.
                         For Each c In {c1, c2, c1}
                             Raise(f, "SprIt_CellDoubleClick", it, Click(RowOf(it.Sheets(0), "차트번호", c)))
                         Next
                         ' Viewers are counted by their window title. shown(0) throws if no viewer
                         ' opened at all.
                         Dim shown = Application.OpenForms.Cast(Of Form)().Where(Function(v) v.Text = "기록지 열람").ToList()
                         viewers = shown.Count
                         ' The viewer's first single-line TextBox is taken as the field that shows
                         ' the loaded chart.
                         viewed = AllControls(shown(0)).OfType(Of TextBox)().First(Function(t) Not t.Multiline).Text
                         ' Each note is typed into txtNeyong and then btnInsert is clicked, so two
                         ' counsel rows are written in this order.
                         For Each t In {"첫 상담", "둘째 상담"}
                             Ctl(f, "txtNeyong").Text = t
                             Ctl(f, "btnInsert").PerformClick()
                         Next
                         Dim list = CType(Ctl(f, "sprList"), FpSpread).Sheets(0)
                         listed = Enumerable.Range(0, list.RowCount).Select(Function(r) Trim(list.Cells(r, list.Columns("상담내용").Index).Text)).ToArray()
                         ' Printed last, after both notes are saved and listed, so the page
                         ' printed after started holds both.
                         Ctl(f, "btnPrint_list").PerformClick()
                     End Sub)
            Assert.Equal(1, viewers)
            Assert.Equal(c1, viewed)
            ' Ordering by cs_auto checks that the stored notes follow the order they were inserted
            ' on screen.
            Assert.Equal({"첫 상담", "둘째 상담"}, Rows("SELECT cs_neayong FROM counsel WHERE cs_chart = @p0 ORDER BY cs_auto", c1).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
            Assert.Equal(2, listed.Length)
            ' The two notes are looked for in the text PrintedText returns for prints after
            ' started that involve c1.
            Dim printed = PrintedText(started, c1)
            Assert.Contains("첫 상담", printed)
            Assert.Contains("둘째 상담", printed)
        Finally
            ' Children go before parents: counsel and ich go before it, and it goes before the
            ' patient's wj row.
            For Each c In {c1, c2}
                Exec("DELETE FROM counsel WHERE cs_chart = @p0", c)
                Exec("DELETE FROM ich WHERE ch_chart = @p0", c)
                Exec("DELETE FROM it WHERE it_chart = @p0", c)
                Exec("DELETE FROM wj WHERE wj_chart = @p0", c)
            Next
        End Try
    End Sub

    ' ---- results ----------------------------------------------------------------------------------------------------

    ' The viewer opened on a patient's visit lists that visit's results, by day the month's visits side by side, and its
    ' blood tab the patient's blood issues; another patient's results stay out.
    <Fact>
    Public Sub GallevelResultShowsAPatientsResultsByListByDayAndItsBloodIssues()
        MonthTables()
        ' other gets a result on the same day, so the screen can be shown to keep other patients'
        ' values out.
        Dim chart = NewChart(), other = NewChart()
        Try
            Patient(chart, "결과", "M")
            ' The patient has two visits: 03-05 with 6.5 and 03-15 with 7.2. The screen is opened
            ' on the 15th, so the list view should show 7.2 only, while the by-day view shows
            ' both.
            LabResult(chart, "19990305", "6.5")
            LabResult(chart, Ymd, "7.2")
            LabResult(other, Ymd, "9.9")
            ' The issue key has the visit's layout with weibgu 1 and the 15th, and bo_outymd is
            ' Ymd. The issue-day combo is therefore expected to hold only 1999-03-15.
            Exec("INSERT INTO bloodin (bi_barno, bi_testymd, bi_inymd, bi_validymd) VALUES (@p0, '19990301', '19990302', '19990401')", chart)
            Exec("INSERT INTO bloodout (bo_key, bo_barno, bo_outymd, bo_yscode, bo_myung, bo_dc) VALUES (@p0, @p1, @p2, 'X2011', '농축적혈구', '0')",
                 $"01,1,{chart},04,J1,{Ymd},03,1,1", chart, Ymd)
            Dim usr = User()
            usr.aSelect = "1"
            ' The record fields repeat those of LabResult's visit on the 15th (saup 01, weibgu 1,
            ' yuhyung 04, jinchal J1), so the screen opens on that visit.
            Dim jr As New cspCalculateStructure.clsCalculateStructure.jrRecord With {.Chart = chart, .Saup = "01", .Ymd = Ymd, .Sex = "M", .birthDay = "19700101", .Suname = "결과", .Weibgu = "1", .Yuhyung = "04", .Jinchal = "J1"}
            Dim wj As New cspCalculateStructure.clsCalculateStructure.wjtRecord With {.Chart = chart, .Suname = "결과"}
            Dim byList As String() = Nothing, days As String() = Nothing, byDay As String() = Nothing, outDays As String() = Nothing, issued = 0, shown = 0
            OnScreen(Sub()
                         Plugin().GallevelResult(usr, False, "03", Ymd, "False", jr, wj, Nothing)
                         Dim f As Object = Screen("frmGallevelResult")
                         Dim sheets = CType(Ctl(f, "spr_GamsaResult"), FpSpread).Sheets
                         ' Every cell of sheet 0 is flattened into one array. The assertions only
                         ' check whether a value appears at all.
                         byList = Enumerable.Range(0, sheets(0).RowCount).SelectMany(Function(r) Texts(sheets(0), r)).ToArray()
                         Ctl(f, "opt_Day").Checked = True
                         ' Read right after opt_Day is checked, to show that the check alone
                         ' switched the grid to sheet 1.
                         shown = CType(Ctl(f, "spr_GamsaResult"), FpSpread).ActiveSheetIndex
                         Ctl(f, "dt_Gsymd").Value = New Date(1999, 3, 1)
                         Ctl(f, "dt_Geymd").Value = New Date(1999, 3, 31)
                         ' f is declared Object, so mSearch is called late-bound after the whole
                         ' of March is set as the range.
                         f.mSearch()
                         Dim sv = sheets(1)
                         ' Columns from index 4 onward hold one visit day each. Their header
                         ' labels are expected newest first: 1999-03-15, then 1999-03-05.
                         days = Enumerable.Range(4, sv.ColumnCount - 4).Select(Function(c) sv.ColumnHeader.Columns(c).Label).ToArray()
                         ' The WBC row read across all columns. After Skip(4), its values follow
                         ' the same day order: 7.2, then 6.5.
                         byDay = Texts(sv, RowOf(sv, "검사명", "WBC"))
                         Dim tabs = Ctl(f, "Tab_Main")
                         ' The blood tab is picked by its caption. mSearch runs again to fill the
                         ' issue combo and spr_BloodResult.
                         tabs.SelectedTab = CType(tabs.Tabs, IEnumerable).Cast(Of Object)().First(Function(t) t.Text = "혈액출고")
                         f.mSearch()
                         outDays = CType(Ctl(f, "com_Ymd").Items, IEnumerable).Cast(Of Object)().Select(Function(i) CStr(i)).ToArray()
                         issued = CType(Ctl(f, "spr_BloodResult"), FpSpread).Sheets(0).RowCount
                     End Sub)
            Assert.Contains("7.2", byList)
            Assert.DoesNotContain("6.5", byList)
            Assert.Equal(1, shown)
            Assert.Equal({"1999-03-15", "1999-03-05"}, days)
            Assert.Equal({"7.2", "6.5"}, byDay.Skip(4).ToArray())
            Assert.DoesNotContain("9.9", byDay)
            Assert.Equal({"1999-03-15"}, outDays)
            Assert.Equal(1, issued)
        Finally
            Exec("DELETE FROM bloodin WHERE bi_barno = @p0", chart)
            DeleteLab(chart, other)
        End Try
    End Sub

    ' 조회 lists the inpatients' lab visits of the chosen days; a visit after the range stays out. 출력 (its print dialog
    ' answered 확인) prints them with the print date and the period in the page's header.
    <Fact>
    Public Sub GallevelResultListListsTheLabVisitsOfADateRange()
        MonthTables()
        ' April's tables are created as well. The later visit of 19990410 is written only to gd03,
        ' with no ch or la lines.
        TableCreate(myCon, "", WSREC.DBDir, "ch199904")
        TableCreate(myCon, "", WSREC.DBDir, "la199904")
        Dim c1 = NewChart(), c2 = NewChart()
        Try
            LabResult(c1, "19990305", "6.5")
            LabResult(c2, "19990320", "7.2")
            Dim later = Exec("INSERT INTO gd03 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_dc) VALUES ('01', '1', @p0, '04', 'J1', '19990410', '03', '1', '0')", c1)
            Dim charts As String() = Nothing, started = Date.UtcNow.AddSeconds(-1)
            ' DialogResult.Yes is passed to OnScreen. The Messages assertion expects exactly the
            ' print question, so the search itself must raise no message.
            Dim run = OnScreen(Sub()
                                   Plugin().GallevelResultList(User(), False, "")
                                   Dim f = Screen("frmGallevelResultList")
                                   Ctl(f, "dt_Symd").Value = New Date(1999, 3, 1)
                                   Ctl(f, "dt_Eymd").Value = New Date(1999, 3, 31)
                                   Ctl(f, "btn_mSearch").PerformClick()
                                   Dim sv = CType(Ctl(f, "spr_GamsaResult"), FpSpread).Sheets(0)
                                   ' Rows with a blank chart cell are dropped, leaving one entry
                                   ' per listed visit.
                                   charts = Enumerable.Range(0, sv.RowCount).Select(Function(r) Trim(sv.Cells(r, sv.Columns("차트번호").Index).Text)).Where(Function(c) c <> "").ToArray()
                                   ' A WinForms timer ticks on this UI thread while the print
                                   ' dialog's modal loop runs. Each tick looks for a modal form
                                   ' titled Print and clicks its AcceptButton; ?. makes a tick
                                   ' with no dialog do nothing.
                                   Dim dialog As New Windows.Forms.Timer() With {.Interval = 10}
                                   AddHandler dialog.Tick, Sub() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(w) w.Modal AndAlso w.Text = "Print")?.AcceptButton.PerformClick()
                                   dialog.Start()
                                   Ctl(f, "btn_mPrint").PerformClick()
                                   ' Stopped once btn_mPrint returns, so no later tick can touch
                                   ' another window.
                                   dialog.Stop()
                               End Sub, DialogResult.Yes)
            Assert.Equal({"출력하시겠습니까?"}, run.Messages)
            Assert.Contains(c1, charts)
            Assert.Contains(c2, charts)
            ' Each of the two charts must appear exactly once. The April visit of c1 must not add
            ' a second row.
            Assert.Equal(2, charts.Count(Function(c) c = c1 OrElse c = c2))
            Dim page = PrintedText(started, c1, c2)
            Assert.Contains($"출력일자 : {Format(Date.Today, "yyyy년 MM월 dd일")}", page)
            ' The period text is matched exactly, including the missing space after the tilde.
            Assert.Contains("기간 : 1999년 03월 01일 ~1999년 03월 31일", page)
        Finally
            DeleteLab(c1, c2)
        End Try
    End Sub

    ' A result of an outsourced test (its la row's flag la_etc2 "1", as the receipt writes it) shows 위탁 in its column;
    ' one done in the house leaves the column empty.
    <Fact>
    Public Sub GallevelResultListMarksTheOutsourcedResults()
        MonthTables()
        Dim c1 = NewChart(), c2 = NewChart()
        Try
            LabResult(c1, Ymd, "6.5")
            LabResult(c2, Ymd, "7.2")
            ' The outsourced flag is set only on c1's la row, matched by the same comma-bounded
            ' key pattern DeleteLab uses.
            Exec("UPDATE la199903 SET la_etc2 = '1' WHERE la_key LIKE @p0", "%," & c1 & ",%")
            Dim marks As New Dictionary(Of String, String)
            OnScreen(Sub()
                         Plugin().GallevelResultList(User(), False, "")
                         Dim f = Screen("frmGallevelResultList")
                         Ctl(f, "dt_Symd").Value = New Date(1999, 3, 15)
                         Ctl(f, "dt_Eymd").Value = New Date(1999, 3, 15)
                         Ctl(f, "btn_mSearch").PerformClick()
                         Dim sv = CType(Ctl(f, "spr_GamsaResult"), FpSpread).Sheets(0)
                         For Each c In {c1, c2}
                             ' The mark is read one row below the chart's row, where the grid puts
                             ' the visit's result line. If RowOf returned -1, row 0 would be read
                             ' instead.
                             marks(c) = Trim(sv.Cells(RowOf(sv, "차트번호", c) + 1, sv.Columns("위탁").Index).Text)
                         Next
                     End Sub)
            Assert.Equal("위탁", marks(c1))
            Assert.Equal("", marks(c2))
        Finally
            DeleteLab(c1, c2)
        End Try
    End Sub

    ' A start day after the end day is refused before anything is listed.
    <Fact>
    Public Sub GallevelResultListRefusesARangeThatEndsBeforeItStarts()
        ' No rows or tables are needed here. The refusal has to come before any query runs.
        Dim run = OnScreen(Sub()
                               Plugin().GallevelResultList(User(), False, "")
                               Dim f = Screen("frmGallevelResultList")
                               Ctl(f, "dt_Symd").Value = New Date(1999, 3, 31)
                               Ctl(f, "dt_Eymd").Value = New Date(1999, 3, 1)
                               Ctl(f, "btn_mSearch").PerformClick()
                           End Sub)
        ' The message text must match exactly, including the trailing "!!".
        Assert.Equal({"시작일자가 종료일자보다 큽니다.!!"}, run.Messages)
    End Sub

    ' The pharmacy statistics count the day's orders of the codes picked by the search condition (투약: hcode 03) or
    ' picked one by one from the code list (an injection).
    <Fact>
    Public Sub GallevelGaeCountsTheCodesPickedByConditionOrByHand()
        MonthTables()
        ' Codes are derived from the fresh chart's tail. For chart 12345678: doctor D678, medicine
        ' M345678, injection I345678.
        Dim chart = NewChart(), doctor = "D" & Right(chart, 3), med = "M" & Right(chart, 6), inj = "I" & Right(chart, 6)
        Try
            Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_ymd, doctor_jungji, doctor_kwamok, doctor_myung) VALUES (@p0, '01', '19990101', '', '01', '시험의사')", doctor)
            ' The medicine gets hcode 03, which the search condition picks. The injection gets
            ' hcode 04, so only a pick by hand brings it in.
            Exec("INSERT INTO yj (ys_code, jk_kormyung, ys_hcode, ys_mcode) VALUES (@p0, '시험내복약', '03', '01'), (@p1, '시험주사약', '04', '12')", med, inj)
            ' ys_hmcode is hcode followed by mcode, as in yj: 03+01 gives "0301", and 04+12 gives
            ' "0412".
            Exec("INSERT INTO ys (ys_code, ys_myung, ys_hmcode) VALUES (@p0, '시험내복약', '0301'), (@p1, '시험주사약', '0412')", med, inj)
            ' The visit's gd_jinchal is the doctor code inserted above. Both ch lines below point
            ' at this visit through ch_gdauto.
            Dim gd = Exec("INSERT INTO gd01 (gd_saup, gd_weibgu, gd_chart, gd_suname, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_dc) VALUES ('01', '2', @p0, '시험', '04', @p1, @p2, '01', '1', '0')", chart, doctor, Ymd)
            ' The medicine line has ch_chongto 3 and is expected to count 3.0. The injection is
            ' expected to count 2.0, the value of both its ch_ilto and its ch_dup1.
            Exec("INSERT INTO ch199903 (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_yscode, ch_myung, ch_ilto, ch_haesu, ch_chongto, ch_dup1, ch_dup, ch_chk, ch_dc, ch_outage) " &
                 "VALUES ('01', '2', @p0, '04', @p1, @p2, '01', '1', @p3, @p4, '시험내복약', '1', '3', '3', 1, 1, '0', '0', 0), ('01', '2', @p0, '04', @p1, @p2, '01', '1', @p3, @p5, '시험주사약', '2', '1', '1', 2, 1, '0', '0', 0)",
                 chart, doctor, Ymd, gd, med, inj)
            Dim byCondition As String() = Nothing, byHand As String() = Nothing, picked As String() = Nothing
            OnScreen(Sub()
                         Plugin().GallevelGae(User())
                         Dim f = Screen("GallevelForm")
                         Ctl(f, "StartDatePicker").Value = New Date(1999, 3, 15)
                         Ctl(f, "EndDatePicker").Value = New Date(1999, 3, 15)
                         Dim codes = CType(Ctl(f, "CodeGrid"), FpSpread).Sheets(0)
                         ' Returns the cells of the first row on sprList's active sheet that
                         ' contains the name. First throws if the name is not listed.
                         Dim result As Func(Of String, String()) =
                             Function(name)
                                 Dim sv = CType(Ctl(f, "sprList"), FpSpread).ActiveSheet
                                 Dim r = Enumerable.Range(0, sv.RowCount).First(Function(i) Texts(sv, i).Contains(name))
                                 Return Texts(sv, r)
                             End Function
                         ' Choosing condition 1 loads CodeGrid. picked is read before the search,
                         ' so it shows what the condition alone selected.
                         Ctl(f, "cmbJogun").SelectedIndex = 1
                         picked = Enumerable.Range(0, codes.RowCount).Select(Function(r) Trim(codes.Cells(r, 0).Text)).Where(Function(c) c <> "").ToArray()
                         Ctl(f, "cmdSearch").PerformClick()
                         byCondition = result("시험내복약")
                         ' With the condition reset to 0, the injection is added by
                         ' double-clicking its row, found through the 코드 column.
                         Ctl(f, "cmbJogun").SelectedIndex = 0
                         Dim ys = CType(Ctl(f, "sprYs"), FpSpread)
                         Raise(f, "sprYs_CellDoubleClick", ys, Click(RowOf(ys.Sheets(0), "코드", inj)))
                         Ctl(f, "cmdSearch").PerformClick()
                         byHand = result("시험주사약")
                     End Sub)
            Assert.Contains(med, picked)
            Assert.DoesNotContain(inj, picked)
            ' Last() is the row's final column, which holds the counted quantity.
            Assert.Equal("3.0", byCondition.Last())
            Assert.Equal("2.0", byHand.Last())
        Finally
            Exec("DELETE FROM ch199903 WHERE ch_chart = @p0", chart)
            Exec("DELETE FROM gd01 WHERE gd_chart = @p0", chart)
            Exec("DELETE FROM yj WHERE ys_code IN (@p0, @p1)", med, inj)
            Exec("DELETE FROM ys WHERE ys_code IN (@p0, @p1)", med, inj)
            Exec("DELETE FROM doctor WHERE doctor_code = @p0", doctor)
        End Try
    End Sub

    ' Picking by condition walks the whole code list with a progress bar of 100 steps: a list of over a thousand codes
    ' still loads the condition's codes.
    <Fact>
    Public Sub GallevelGaePicksTheConditionsCodesFromALongCodeList()
        Start()
        ' With a chart ending 12345, the prefix is L12345 and the doctor is D345. The codes
        ' inserted below are L123450001 to L123451100, plus L12345M.
        Dim prefix = "L" & Right(NewChart(), 5), doctor = "D" & Right(prefix, 3)
        Try
            Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_ymd, doctor_jungji, doctor_kwamok, doctor_myung) VALUES (@p0, '01', '19990101', '', '01', '시험의사')", doctor)
            ' Uses MariaDB's sequence engine table seq_1_to_1100, giving 1100 codes with hcode 13.
            ' These lie outside the condition and must stay unpicked.
            Exec("INSERT INTO yj (ys_code, jk_kormyung, ys_hcode, ys_mcode) SELECT CONCAT(@p0, LPAD(seq, 4, '0')), '시험처치', '13', '01' FROM seq_1_to_1100", prefix)
            Exec("INSERT INTO yj (ys_code, jk_kormyung, ys_hcode, ys_mcode) VALUES (@p0, '시험내복약', '03', '01')", prefix & "M")
            Dim picked As String() = Nothing
            OnScreen(Sub()
                         Plugin().GallevelGae(User())
                         Dim f = Screen("GallevelForm")
                         Ctl(f, "cmbJogun").SelectedIndex = 1
                         Dim codes = CType(Ctl(f, "CodeGrid"), FpSpread).Sheets(0)
                         picked = Enumerable.Range(0, codes.RowCount).Select(Function(r) Trim(codes.Cells(r, 0).Text)).Where(Function(c) c <> "").ToArray()
                     End Sub)
            Assert.Contains(prefix & "M", picked)
            Assert.DoesNotContain(prefix & "0001", picked)
        Finally
            ' The LIKE on the prefix removes all 1101 codes made by this test.
            Exec("DELETE FROM yj WHERE ys_code LIKE @p0", prefix & "%")
            Exec("DELETE FROM doctor WHERE doctor_code = @p0", doctor)
        End Try
    End Sub

    ' Moving in the picked code list with the arrow keys leaves its codes; the Delete key takes out the active row.
    <Fact>
    Public Sub GallevelGaeCodeListKeepsItsCodesWhenMovedInByKey()
        Start()
        Dim med = "M" & Right(NewChart(), 6), doctor = "D" & Right(med, 3)
        Try
            Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_ymd, doctor_jungji, doctor_kwamok, doctor_myung) VALUES (@p0, '01', '19990101', '', '01', '시험의사')", doctor)
            Exec("INSERT INTO yj (ys_code, jk_kormyung, ys_hcode, ys_mcode) VALUES (@p0, '시험내복약', '03', '01')", med)
            Dim picked As String() = Nothing, moved As String() = Nothing, deleted As String() = Nothing
            OnScreen(Sub()
                         Plugin().GallevelGae(User())
                         Dim f = Screen("GallevelForm")
                         Ctl(f, "cmbJogun").SelectedIndex = 1
                         Dim grid = CType(Ctl(f, "CodeGrid"), FpSpread), codes = grid.Sheets(0)
                         Dim listed As Func(Of String()) = Function() Enumerable.Range(0, codes.RowCount).Select(Function(r) Trim(codes.Cells(r, 0).Text)).Where(Function(c) c <> "").ToArray()
                         picked = listed()
                         ' The code's index in the list of non-blank codes is used as its grid
                         ' row.
                         codes.SetActiveCell(Array.IndexOf(picked, med), 0)
                         ' The Down key goes through the screen's own key handler. The comparison
                         ' afterwards expects no code to be added, lost or moved.
                         Raise(f, "spr_KeyDown", grid, New KeyEventArgs(Keys.Down))
                         moved = listed()
                         codes.SetActiveCell(Array.IndexOf(moved, med), 0)
                         Raise(f, "spr_KeyDown", grid, New KeyEventArgs(Keys.Delete))
                         deleted = listed()
                     End Sub)
            Assert.Contains(med, picked)
            Assert.Equal(picked, moved)
            ' Only the medicine is removed, and the remaining codes keep their order.
            Assert.Equal(picked.Where(Function(c) c <> med), deleted)
        Finally
            Exec("DELETE FROM yj WHERE ys_code = @p0", med)
            Exec("DELETE FROM doctor WHERE doctor_code = @p0", doctor)
        End Try
    End Sub

    ' The lab room's statistics (지원실 03, which a master user (부서 99) may pick) list the test lines of its visits with their quantity.
    <Fact>
    Public Sub GallevelGaeCountsTheLabRoomsTestLines()
        MonthTables()
        Dim chart = NewChart(), doctor = "D" & Right(chart, 3)
        Try
            Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_ymd, doctor_jungji, doctor_kwamok, doctor_myung) VALUES (@p0, '01', '19990101', '', '01', '시험의사')", doctor)
            LabResult(chart, Ymd, "6.5")
            ' ch_myung is set to the chart so the counted row can be found by the chart's text.
            ' ch_chongto 2 is the quantity expected as 2.0.
            Exec("UPDATE ch199903 SET ch_ilto = '1', ch_chongto = '2', ch_myung = @p0 WHERE ch_chart = @p0", chart)
            Dim counted As String() = Nothing, usr = User()
            usr.Bu = "99"
            OnScreen(Sub()
                         Plugin().GallevelGae(usr)
                         Dim f = Screen("GallevelForm")
                         ' Index 2 is the lab room choice, which the master department set on the
                         ' user allows.
                         Ctl(f, "cmbGubun").SelectedIndex = 2
                         Ctl(f, "StartDatePicker").Value = New Date(1999, 3, 15)
                         Ctl(f, "EndDatePicker").Value = New Date(1999, 3, 15)
                         Ctl(f, "cmdSearch").PerformClick()
                         Dim sv = CType(Ctl(f, "sprList"), FpSpread).ActiveSheet
                         counted = Enumerable.Range(0, sv.RowCount).Select(Function(r) Texts(sv, r)).FirstOrDefault(Function(t) t.Contains(chart))
                     End Sub)
            Assert.NotNull(counted)
            Assert.Equal("2.0", counted.Last())
        Finally
            DeleteLab(chart)
            Exec("DELETE FROM doctor WHERE doctor_code = @p0", doctor)
        End Try
    End Sub

    ' By date (날짜별), a drug given on the 15th of two months shows both quantities in the day's column, as its total does.
    <Fact>
    Public Sub GallevelGaeByDateAddsUpTheSameDayOfTwoMonths()
        MonthTables()
        ' February's ch table is added. The loop writes to ch plus Left(d, 6), so 19990215 lands
        ' in ch199902 and 19990315 in ch199903.
        TableCreate(myCon, "", WSREC.DBDir, "ch199902")
        Dim chart = NewChart(), doctor = "D" & Right(chart, 3), med = "M" & Right(chart, 6)
        Try
            Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_ymd, doctor_jungji, doctor_kwamok, doctor_myung) VALUES (@p0, '01', '19990101', '', '01', '시험의사')", doctor)
            ' Each day gets its own gd01 visit and one medicine line with ch_chongto 3. The same
            ' day-of-month in two months then sums to 3 + 3 = 6.
            For Each d In {"19990215", Ymd}
                Dim gd = Exec("INSERT INTO gd01 (gd_saup, gd_weibgu, gd_chart, gd_suname, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_dc) VALUES ('01', '2', @p0, '시험', '04', @p1, @p2, '01', '1', '0')", chart, doctor, d)
                Exec($"INSERT INTO ch{Left(d, 6)} (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_yscode, ch_myung, ch_ilto, ch_haesu, ch_chongto, ch_dup1, ch_dup, ch_chk, ch_dc, ch_outage) " &
                     "VALUES ('01', '2', @p0, '04', @p1, @p2, '01', '1', @p3, @p4, '시험내복약', '1', '3', '3', 1, 1, '0', '0', 0)", chart, doctor, d, gd, med)
            Next
            Dim drug As String() = Nothing
            OnScreen(Sub()
                         Plugin().GallevelGae(User())
                         Dim f = Screen("GallevelForm")
                         Ctl(f, "StartDatePicker").Value = New Date(1999, 2, 1)
                         Ctl(f, "EndDatePicker").Value = New Date(1999, 3, 31)
                         Ctl(f, "optGan1").Checked = True
                         Ctl(f, "cmdSearch").PerformClick()
                         ' Sheet 2 holds the by-date list. Column 1 is matched against the
                         ' medicine's name to find its row.
                         Dim sv = CType(Ctl(f, "sprList"), FpSpread).Sheets(2)
                         drug = Enumerable.Range(0, sv.RowCount).Select(Function(r) Texts(sv, r)).First(Function(t) t(1) = "시험내복약")
                     End Sub)
            ' Column 16 is read as the 15th's column and column 33 as the total. Both should hold
            ' the 6.0 summed from the two months.
            Assert.Equal("6.0", drug(16))
            Assert.Equal("6.0", drug(33))
        Finally
            ' DeleteLab only covers ch199903, so February's line is deleted here first.
            Exec("DELETE FROM ch199902 WHERE ch_chart = @p0", chart)
            DeleteLab(chart)
            Exec("DELETE FROM doctor WHERE doctor_code = @p0", doctor)
        End Try
    End Sub

    ' 취소 ends the pharmacy's count: the lists are emptied, the progress bar hidden, and 조회 can be pressed again.
    <Fact>
    Public Sub GallevelGaeCancelEndsTheCountAndFreesTheScreen()
        MonthTables()
        Dim chart = NewChart(), doctor = "D" & Right(chart, 3)
        Try
            Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_ymd, doctor_jungji, doctor_kwamok, doctor_myung) VALUES (@p0, '01', '19990101', '', '01', '시험의사')", doctor)
            ' A visit with no ch lines is enough, because the count is cancelled before it yields
            ' rows.
            Exec("INSERT INTO gd01 (gd_saup, gd_weibgu, gd_chart, gd_suname, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_dc) VALUES ('01', '2', @p0, '시험', '04', @p1, @p2, '01', '1', '0')", chart, doctor, Ymd)
            Dim free As Boolean, barShown As Boolean = True, rows = -1
            OnScreen(Sub()
                         Plugin().GallevelGae(User())
                         Dim f = Screen("GallevelForm")
                         Ctl(f, "StartDatePicker").Value = New Date(1999, 3, 15)
                         Ctl(f, "EndDatePicker").Value = New Date(1999, 3, 15)
                         ' Cancel is pressed before search. The values read after the search show
                         ' that the screen is back in its idle state.
                         Ctl(f, "cmdCancel").PerformClick()
                         Ctl(f, "cmdSearch").PerformClick()
                         free = Ctl(f, "cmdSearch").Enabled
                         barShown = Ctl(f, "Bar").Visible
                         rows = CType(Ctl(f, "sprList"), FpSpread).ActiveSheet.RowCount
                     End Sub)
            Assert.True(free)
            Assert.False(barShown)
            Assert.Equal(0, rows)
        Finally
            DeleteLab(chart)
            Exec("DELETE FROM doctor WHERE doctor_code = @p0", doctor)
        End Try
    End Sub

    ' The patient search lists the patients matching the words; the one picked comes back with the type of his last visit.
    <Fact>
    Public Sub ShowSearchPatientHandsBackThePatientPicked()
        Start()
        Dim chart = NewChart()
        Try
            Patient(chart, "검색환자", "M")
            ' The visit's gd_yuhyung '05' is the third value expected back in the tuple the caller
            ' receives.
            Exec("INSERT INTO gd01 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_ymd, gd_gubun, gd_dc) VALUES ('01', '2', @p0, '05', '19990301', '01', '0')", chart)
            ' Written on the screen thread and read only after Join returns, which makes those
            ' writes visible to this thread.
            Dim found As Boolean, chosen As (String, String, String)
            ' Its own screen thread: the pick list is a modal window the user answers, not a message to close.
            Dim t As New Thread(
                Sub()
                    ' Created on the new thread, this timer ticks only when that thread pumps
                    ' messages, which the pick dialog's modal loop does.
                    Dim timer As New Windows.Forms.Timer With {.Interval = 20}
                    AddHandler timer.Tick,
                        Sub()
                            Dim pick = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(p) p.GetType().Name = "PickDialog")
                            If pick Is Nothing Then Return
                            ' Stopped before the click, so the pick is made only once even if the
                            ' dialog stays open briefly.
                            timer.Stop()
                            Dim grid = pick.Controls.OfType(Of DataGridView)().First()
                            ' The row whose first cell holds the chart is made current, so 선택
                            ' returns this patient.
                            grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = chart).Cells(0)
                            AllControls(pick).OfType(Of Button)().First(Function(b) b.Text = "선택").PerformClick()
                        End Sub
                    timer.Start()
                    Dim act As Action(Of (String, String, String)) = Sub(v) chosen = v
                    ' Plugin("FormManager") is called late-bound, and its result is converted with
                    ' CBool.
                    found = CBool(Plugin("FormManager").ShowSearchPatient(chart, act))
                End Sub)
            ' WinForms windows and timers need a single-threaded apartment.
            t.SetApartmentState(ApartmentState.STA)
            ' Background, so a dialog that never closes cannot keep the test process alive. Join's
            ' one-minute limit is asserted.
            t.IsBackground = True
            t.Start()
            Assert.True(t.Join(TimeSpan.FromMinutes(1)))
            Assert.True(found)
            Assert.Equal((chart, "검색환자", "05"), chosen)
        Finally
            Exec("DELETE FROM gd01 WHERE gd_chart = @p0", chart)
            Exec("DELETE FROM wj WHERE wj_chart = @p0", chart)
        End Try
    End Sub

    ' ---- surgery --------------------------------------------------------------------------------------------------

    Private Class Surgery
        ''' <summary>
        ''' Chart, doctor and room are derived from one fresh chart; Cancel deletes by each of them.
        ''' </summary>
        Public Chart, Doctor, Room As String
        ''' <summary>
        ''' The value Exec returned for the operation insert, used as op_auto and os_opauto in every
        ''' lookup and delete.
        ''' </summary>
        Public Op As Long
    End Class

    ' A patient booked for an operation today at 14:00 (two operation names), with the surgeon and the room it names.
    Private Shared Function Book() As Surgery
        ' With a chart ending 678, the surgeon is S678 and the room R678. Each booking gets its
        ' own doctor and operationbase rows.
        Start()
        Dim s As New Surgery With {.Chart = NewChart()}
        s.Doctor = "S" & Right(s.Chart, 3) : s.Room = "R" & Right(s.Chart, 3)
        Patient(s.Chart, "수술환자", "M")
        Exec("INSERT INTO doctor (doctor_code, doctor_name, doctor_myung, doctor_saup, doctor_ymd, doctor_jungji, doctor_kwamok) VALUES (@p0, '집도의', '집도의', '01', '19990101', '', '01')", s.Doctor)
        Exec("INSERT INTO operationbase (ob_gubun, ob_code, ob_myung, ob_name) VALUES ('A', @p0, '시험수술실', '시험수술실')", s.Room)
        ' Booked on Today from 1400 to 1500 with op_gubun '1'. The two operation names are joined
        ' by CRLF, which FrmOpSub lists as two items and the booking list shows unsplit.
        s.Op = Exec("INSERT INTO operation (op_saup, op_chart, op_suname, op_weibgu, op_sex, op_age, op_gubun, op_y_symd, op_y_stime, op_y_eymd, op_y_etime, op_susulmyung, " &
                    "op_doctor, op_doctorname, op_room, op_roomname, op_dc) VALUES ('01', @p0, '수술환자', '2', 'M', '56', '1', @p1, '1400', @p1, '1500', @p2, @p3, '집도의', @p4, '시험수술실', '0')",
                    s.Chart, Today, "충수절제술" & vbCrLf & "탈장수술", s.Doctor, s.Room)
        Return s
    End Function

    Private Shared Sub Cancel(s As Surgery)
        ' Runs first, because its subquery reads the operationsub rows deleted next. It removes
        ' log rows whose where text ends in the operation's op_auto or names one of its os_auto
        ' values.
        Exec("DELETE FROM cslog WHERE cl_where LIKE @p0 OR cl_where IN (SELECT CONCAT('AND os_auto = ', os_auto) FROM operationsub WHERE os_opauto = @p1)", "%op_auto = " & s.Op, s.Op)
        Exec("DELETE FROM operationsub WHERE os_opauto = @p0", s.Op)
        Exec("DELETE FROM operationlog WHERE op_auto = @p0", s.Op)
        Exec("DELETE FROM operation WHERE op_auto = @p0", s.Op)
        Exec("DELETE FROM operationbase WHERE ob_gubun = 'A' AND ob_code = @p0", s.Room)
        Exec("DELETE FROM doctor WHERE doctor_code = @p0", s.Doctor)
        Exec("DELETE FROM wj WHERE wj_chart = @p0", s.Chart)
    End Sub

    ' The operating room, opened under the user's name, opens the booked patient; the first operation name's record is
    ' written with its times (FrmOpSub from the name's row button) and printed with the operation names, then the
    ' operation is saved as under way with its start.
    <Fact>
    Public Sub SusulLoadSavesAnOperationsRecordAndItsTimes()
        Dim s = Book()
        ' IFNULL gives 0 on an empty loginlog, so later queries for rows above this mark still
        ' work.
        Dim before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Dim since = Date.Now.AddSeconds(-1)
        Try
            Dim day = Date.Today
            Dim names As String() = Nothing
            Dim run = OnScreen(Sub()
                                   Plugin("clsSusul").SusulLoad(User(), 0, "", "", Today)
                                   Dim f = Screen("frmSusul")
                                   Dim list = CType(Ctl(f, "sprList"), FpSpread)
                                   ' The booked patient's row is found by its Chart column, and
                                   ' double-clicking it loads the operation.
                                   Raise(f, "sprList_CellDoubleClick", list, Click(RowOf(list.ActiveSheet, "Chart", s.Chart)))
                                   Dim opNames = Ctl(f, "txtSusul")
                                   ' Raises the inner grid's button event for row 0, column 1: the
                                   ' first operation name's row button, which opens FrmOpSub.
                                   Raise(opNames, "FpSpread1_ButtonClicked", Ctl(opNames, "FpSpread1"), New EditorNotifyEventArgs(Nothing, Nothing, 0, 1))
                                   Dim sf = Screen("FrmOpSub")
                                   names = CType(Ctl(Ctl(sf, "OpList"), "ItemList").Items, IEnumerable).Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
                                   ' Start 14:05 and end 15:20 today, expected back in
                                   ' operationsub as Today followed by 1405 and 1520.
                                   Ctl(Ctl(sf, "OpInfo"), "dtiStartDate").Value = day.AddHours(14).AddMinutes(5)
                                   Ctl(Ctl(sf, "OpInfo"), "dtiEndDate").Value = day.AddHours(15).AddMinutes(20)
                                   Ctl(sf, "txtProcedure").Text = "복강경"
                                   Ctl(sf, "btnSave").PerformClick()
                                   ' A non-empty signature value is written straight to the saved
                                   ' row before printing, so the print has one to read.
                                   Exec("UPDATE operationsub SET os_sign = @p1 WHERE os_opauto = @p0", s.Op, New Byte() {1, 2, 3})
                                   Ctl(sf, "btnPrint").PerformClick()
                                   ' Under-way state plus a start at 14:10 is expected to save
                                   ' op_gubun "3", op_symd Today and op_stime "1410".
                                   Ctl(f, "optGubun3").Checked = True
                                   Ctl(f, "dtiSDate").Value = day.AddHours(14).AddMinutes(10)
                                   Ctl(f, "btnSave").PerformClick()
                               End Sub)
            Assert.Equal(User().ID, Scalar("SELECT ll_id FROM loginlog WHERE ll_auto > @p0 AND ll_form = '수술실'", before))
            Assert.Equal({"충수절제술", "탈장수술"}, names)
            ' The messages are expected in this order: the save confirmation from FrmOpSub, then
            ' the print question.
            Assert.Equal({"저장되었습니다. !!", "출력하시겠습니까?"}, run.Messages)
            Dim os = Rows("SELECT os_opname, os_startdate, os_enddate, os_procedure FROM operationsub WHERE os_opauto = @p0", s.Op)
            Assert.Equal(1, os.Rows.Count)
            Assert.Equal({"충수절제술", Today & "1405", Today & "1520", "복강경"}, os.Rows(0).ItemArray.Select(Function(v) CStr(v)))
            Dim op = Rows("SELECT op_gubun, op_symd, op_stime FROM operation WHERE op_auto = @p0", s.Op).Rows(0)
            Assert.Equal({"3", Today, "1410"}, op.ItemArray.Select(Function(v) CStr(v)))
            Dim page = PrintedText(since, "수술기록", s.Chart)
            Assert.Contains("충수절제술, 탈장수술", page)
            ' No .NET type name may appear on the page, meaning no field was printed as an
            ' object's default text.
            Assert.DoesNotContain("System.", page)
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            Cancel(s)
        End Try
    End Sub

    ' 경과기록: F9 after a word that is no hotkey code leaves the note as typed; after a code it puts the code's two-line
    ' phrase in its place, the caret right after the phrase.
    <Fact>
    Public Sub SusulProgressF9ExpandsOnlyAHotkeyCode()
        Start()
        Dim before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        ' The hotkey phrase is stored as two lines under code ZQ9, in group 15.
        Exec("INSERT INTO cc (cc_gubun, cc_code, cc_myung) VALUES ('15', 'ZQ9', @p0)", "첫줄" & vbCrLf & "둘째줄")
        Try
            Dim plain = "", phrase = "", caret = -1
            OnScreen(Sub()
                         Plugin("clsSusul").SusulLoad(User(), 0, "", "", Today)
                         Dim f = Screen("frmSusul")
                         Dim t = CType(Ctl(f, "txtProgress"), RichTextBox)
                         ' The caret sits at 5, the end of "12". 12 is no code, so F9 must leave
                         ' the text alone.
                         t.Text = "BP 12" : t.SelectionStart = 5
                         Raise(f, "txtProgress_KeyDown", t, New KeyEventArgs(Keys.F9))
                         plain = t.Text
                         ' The caret at 3 sits right after ZQ9. F9 should replace the code,
                         ' keeping " 끝" after the phrase.
                         t.Text = "ZQ9 끝" : t.SelectionStart = 3
                         Raise(f, "txtProgress_KeyDown", t, New KeyEventArgs(Keys.F9))
                         phrase = t.Text : caret = t.SelectionStart
                     End Sub)
            Assert.Equal("BP 12", plain)
            ' CR is removed before comparing, because a RichTextBox keeps its line breaks as LF.
            Assert.Equal("첫줄" & vbLf & "둘째줄 끝", phrase.Replace(vbCr, ""))
            Assert.Equal(" 끝", phrase.Substring(caret))
        Finally
            Exec("DELETE FROM cc WHERE cc_gubun = '15' AND cc_code = 'ZQ9'")
            ' SusulLoad writes a loginlog row, as the previous test checks. Rows above the mark
            ' are removed here.
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
        End Try
    End Sub

    ' A cancel from outside the operating room (the booking desk) leaves an operation under way as it is.
    <Fact>
    Public Sub OpDeleteFromOutsideTheRoomKeepsAnOperationUnderWay()
        Dim s = Book()
        Try
            ' State 3 is the under-way state that the operating room saves.
            Exec("UPDATE operation SET op_gubun = '3' WHERE op_auto = @p0", s.Op)
            ' The call is expected to return False and leave op_dc at "0", so the booking is not
            ' cancelled.
            Assert.False(miteNo.Op.Controller.OpController.Instance.Delete(s.Op, User().ID, ""))
            Assert.Equal("0", Scalar("SELECT op_dc FROM operation WHERE op_auto = @p0", s.Op))
        Finally
            Cancel(s)
        End Try
    End Sub

    ' With a reservation item of type 2 (surgery) the booking screen opens on today's bookings.
    <Fact>
    Public Sub SusulYeyakLoadListsTodaysBookings()
        Dim s = Book()
        Try
            ' The room's labbase row has subcode 2, the surgery type the booking screen is
            ' expected to list.
            Exec("INSERT INTO labbase (lb_index, lb_gubun, lb_code, lb_subcode, lb_myung) VALUES ('S', '0', @p0, '2', '수술')", s.Room)
            Dim booked As String() = Nothing
            OnScreen(Sub()
                         ' Asserted inside the callback, because the load's result decides whether
                         ' the screen exists to read.
                         Assert.True(CBool(Plugin("clsSusul").SusulYeyakLoad(User(), 0, "", "")))
                         Dim sv = CType(Ctl(Screen("frmSusulYeyak"), "spr_S_List"), FpSpread).Sheets(0)
                         Dim r = RowOf(sv, "Chart", s.Chart)
                         ' "1400" is expected to show as 14:00, the operation names with their
                         ' CRLF kept, and op_gubun '1' as 예약.
                         booked = {sv.Cells(r, sv.Columns("Time").Index).Text, sv.Cells(r, sv.Columns("Op.Name").Index).Text, sv.Cells(r, sv.Columns("State").Index).Text}
                     End Sub)
            Assert.Equal({"14:00", "충수절제술" & vbCrLf & "탈장수술", "예약"}, booked)
        Finally
            Exec("DELETE FROM labbase WHERE lb_index = 'S' AND lb_code = @p0", s.Room)
            Cancel(s)
        End Try
    End Sub

    ' The schedule lists the week's operations; the one double-clicked hands its start and room to the caller.
    <Fact>
    Public Sub SusulScheduleLoadHandsThePickedOperationsStartAndRoom()
        Dim s = Book()
        Try
            Dim picked As (Date, String)
            OnScreen(Sub()
                         ' The callback stores what the schedule hands back. The assertion expects
                         ' today at 14:00 and the room's code, not its name.
                         Dim act As Action(Of Date, String) = Sub(d, room) picked = (d, room)
                         Plugin("clsSusul").SusulScheduleLoad(User(), Date.Today, act)
                         Dim f = Screen("frmSusulSchedule")
                         Dim grid = f.Controls.OfType(Of FpSpread)().First()
                         ' The operation's row is found by the chart in column 4. First throws if
                         ' the week's list does not hold it.
                         Raise(f, "sprSchedule_CellDoubleClick", grid, Click(Enumerable.Range(0, grid.Sheets(0).RowCount).First(Function(r) grid.Sheets(0).Cells(r, 4).Text = s.Chart)))
                     End Sub)
            Assert.Equal((Date.Today.AddHours(14), s.Room), picked)
        Finally
            Cancel(s)
        End Try
    End Sub

    ' Today's reservations show their time as hh:mm; the one double-clicked goes to the caller.
    <Fact>
    Public Sub ShowReservationShowsTheTimeAndHandsThePickedReservation()
        Start()
        Dim chart = NewChart()
        Try
            Patient(chart, "예약환자", "F")
            ' yk_yktime is six digits. "140000" is expected to show as 14:00.
            Exec("INSERT INTO yk (yk_gubun, yk_chart, yk_suname, yk_ykymd, yk_yktime, yk_sayu, yk_dc) VALUES ('2', @p0, '예약환자', @p1, '140000', '수술예약', '0')", chart, Today)
            Dim time As String = "", picked As String = ""
            OnScreen(Sub()
                         Dim act As Action(Of cspModCommon.YkModel) = Sub(yk) picked = yk.chart
                         Plugin("clsSusul").ShowReservation(act)
                         Dim f = Screen("frm예약리스트")
                         Dim grid = f.Controls.OfType(Of FpSpread)().First()
                         ' Column 2 holds the chart and column 1 the time. The row is found first,
                         ' then its time is read and the row is double-clicked.
                         Dim r = Enumerable.Range(0, grid.Sheets(0).RowCount).First(Function(i) grid.Sheets(0).Cells(i, 2).Text = chart)
                         time = grid.Sheets(0).Cells(r, 1).Text
                         Raise(f, "sprList_CellDoubleClick", grid, Click(r))
                     End Sub)
            Assert.Equal("14:00", time)
            Assert.Equal(chart, picked)
        Finally
            Exec("DELETE FROM yk WHERE yk_chart = @p0", chart)
            Exec("DELETE FROM wj WHERE wj_chart = @p0", chart)
        End Try
    End Sub
End Class
