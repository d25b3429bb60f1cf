' Job tests of the injection, nutrition, dialysis, capture and endoscopy entries: each entry is
' called as the host calls it, the screen is driven as a user would, and the rows it writes or lists are checked.
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon

Public Class CareJobs
    ''' <summary>
    ''' Today's date as eight digits, year then month then day, taken once when the class is first
    ''' used, so a run that passes midnight keeps writing and reading rows under the earlier day.
    ''' </summary>
    Private Shared ReadOnly Today As String = Format(Date.Today, "yyyyMMdd")

    ''' <summary>
    ''' Matches on the runtime type name, not on the form's Name property, and takes the last match
    ''' in Application.OpenForms; Last throws InvalidOperationException when no such form is open,
    ''' so a test fails at this point when its screen did not open.
    ''' </summary>
    Private Shared Function Open(name As String) As Form
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) f.GetType().Name = name)
    End Function

    ''' <summary>A control or other field of the form, by its name in the designer.</summary>
    Private Shared Function Part(Of T)(form As Object, name As String) As T
        ' IgnoreCase lets a name such as "Sv" match whatever casing the member has; both public
        ' and non-public instance members are searched.
        Dim f = form.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase)
        ' When the field exists its value is cast to T, and a value of another type throws
        ' InvalidCastException here.
        If f IsNot Nothing Then Return CType(f.GetValue(form), T)
        ' With no field of that name, a property is tried next; when neither exists GetProperty
        ' returns Nothing and this line throws NullReferenceException.
        Return CType(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Works on any object found by Part, whatever its control type, so the same call serves
    ''' WinForms buttons and other toolkits' items.
    ''' </summary>
    Private Shared Sub Click(form As Object, button As String)
        Dim b = Part(Of Object)(form, button)
        ' A DotNetBar item (ButtonItem) is clicked as a user's click on it does.
        Dim m = If(b.GetType().GetMethod("PerformClick"), b.GetType().GetMethod("DoClick", BindingFlags.Instance Or BindingFlags.NonPublic))
        ' If the object has neither a public PerformClick nor a non-public DoClick, m is Nothing
        ' and Invoke throws, which fails the test at the click.
        m.Invoke(b, Nothing)
    End Sub

    ''' <summary>The row of <paramref name="sheet"/> whose column <paramref name="col"/> shows <paramref name="text"/> (-1: none).</summary>
    Private Shared Function RowOf(sheet As SheetView, col As Integer, text As String) As Integer
        ' Scans from the top and returns the first matching row, so with duplicate texts the
        ' earliest row wins; only the sheet's text is trimmed, so callers pass text without
        ' padding.
        For r = 0 To sheet.RowCount - 1
            If Trim(sheet.GetText(r, col)) = text Then Return r
        Next
        ' Callers hand -1 on to GetText or SetActiveCell unchecked, so a missing row shows up as a
        ' wrong value or an exception in the caller.
        Return -1
    End Function

    ''' <summary>Waits a little for CUPS to write a page printed since <paramref name="since"/> (the PDF folder is the
    ''' machine's, shared by every print) and tells whether a line of one of them begins with <paramref name="text"/>.</summary>
    Private Shared Function Printed(since As Date, text As String) As Boolean
        ' pdftotext is run on every PDF in this folder written since the given time; because other
        ' prints land in the same folder, a match can come from any print in that window.
        Dim dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Fifty passes with a 200 ms pause each give the printer roughly ten seconds to write the
        ' file before the method gives up.
        For i = 1 To 50
            If Directory.Exists(dir) Then
                ' Compares last-write time with since; callers take since one second before their
                ' actions, so a file written during that second also counts.
                For Each f In Directory.GetFiles(dir, "*.pdf").Where(Function(p) File.GetLastWriteTime(p) >= since)
                    ' The trailing "-" makes pdftotext send the text to standard output, which is
                    ' redirected and read here instead of going to a file.
                    Dim psi As New ProcessStartInfo("pdftotext", """" & f & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
                    Using p = Process.Start(psi)
                        ' Standard output is read to its end before WaitForExit, so the child
                        ' never blocks on a full pipe while this thread waits for it to exit.
                        Dim t = p.StandardOutput.ReadToEnd()
                        p.WaitForExit()
                        ' Lines are split on LF, and spaces are removed from both the line and
                        ' text, so "처 방 전" and "처방전" match each other; only the start of a line is
                        ' compared.
                        If t.Split(ChrW(10)).Any(Function(l) l.Replace(" ", "").StartsWith(text.Replace(" ", ""))) Then Return True
                    End Using
                Next
            End If
            ' The pause also happens after a pass that found files but no matching line, since a
            ' PDF may still be mid-write on the next pass.
            Threading.Thread.Sleep(200)
        Next
        ' Reached only after all fifty passes fail, including when the folder never appears.
        Return False
    End Function

    ''' <summary>
    ''' The birthday comes from jumin: if its seventh character sorts below "3", "19" is put before
    ''' the first six digits, otherwise "20". For "7202022234567" the seventh character is "2", so
    ''' the birthday is "19" followed by "720202". jumin must have at least seven characters.
    ''' </summary>
    Private Shared Sub Patient(chart As String, name As String, jumin As String)
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday, wj_jumin) VALUES (@p0, @p1, @p2, @p3, @p4)",
             chart, name, sexSeek(jumin), If(jumin.Substring(6, 1) < "3", "19", "20") & jumin.Substring(0, 6), jumin)
    End Sub

    ' ShowEndo: a reservation received for a patient is listed with the patient's own sex and completed.
    <Fact>
    Public Sub ShowEndoReceivesAndCompletesAReservationWithThePatientsSex()
        ' Fresh chart numbers keep these rows apart from real data and from other tests, and the
        ' Finally block deletes by them.
        Dim male = NewChart(), female = NewChart()
        ' The two numbers differ in their seventh character; the test expects sexSeek to yield M
        ' for this one and F for the next.
        Patient(male, "내시남", "7001011234567")
        Patient(female, "내시녀", "7202022234567")
        Try
            Dim sexes As New List(Of String)
            ' The second argument of OnScreen is the answer given to the screen's questions; here
            ' any confirmation on 완료 is answered Yes.
            OnScreen(Sub()
                         Plugin().ShowEndo(User())
                         Dim frm = Open("frmEndo")
                         ' Each chart is typed and received in turn, as a user at the desk would,
                         ' so both end up in the list before it is read.
                         For Each c In {male, female}
                             Part(Of TextBox)(frm, "txtChart").Text = c
                             Click(frm, "btnReceipt")
                         Next
                         Dim sv = Part(Of SheetView)(frm, "Sv")
                         For Each c In {male, female}
                             ' Columns are found by their header text, not by position, so
                             ' reordering the sheet's columns does not break the lookup.
                             sexes.Add(sv.GetText(RowOf(sv, sv.Columns("차트번호").Index, c), sv.Columns("성별").Index))
                         Next
                         ' Completion acts on the active row, so only the male patient's row is
                         ' made active.
                         sv.SetActiveCell(RowOf(sv, sv.Columns("차트번호").Index, male), 0)
                         Click(frm, "btnComplete")
                     End Sub, DialogResult.Yes)
            ' The order matches the {male, female} loop, so each sex is checked against the right
            ' patient.
            Assert.Equal({"M", "F"}, sexes.ToArray())
            ' The male row must be "1" and the female row "0"; together they show that 완료 touched
            ' only the active row.
            Assert.Equal("1", Scalar("SELECT endo_check FROM endo WHERE endo_chart = @p0", male))
            Assert.Equal("0", Scalar("SELECT endo_check FROM endo WHERE endo_chart = @p0", female))
        Finally
            ' Runs even after a failed assert, deleting every row that receipt and completion
            ' could have left for either chart.
            For Each c In {male, female}
                Exec("DELETE FROM endo WHERE endo_chart = @p0", c)
                Exec("DELETE FROM yk WHERE yk_chart = @p0", c)
                Exec("DELETE FROM wj WHERE wj_chart = @p0", c)
            Next
        End Try
    End Sub

    ' ShowEndo: 대기자 삭제 on a day with no one waiting asks the user to choose a patient first.
    <Fact>
    Public Sub ShowEndoDeleteWithNoOneWaitingAsksForAPatient()
        Dim count = -1
        Dim run = OnScreen(Sub()
                               Plugin().ShowEndo(User())
                               Dim frm = Open("frmEndo")
                               ' JupsuDate is set through reflection to a fixed past day, so the
                               ' refresh finds no one waiting.
                               frm.GetType().GetProperty("JupsuDate").SetValue(frm, New Date(1999, 2, 10))
                               Click(frm, "btnRefreash")
                               ' The count is taken after the refresh, to confirm the list really
                               ' is empty before delete is clicked.
                               count = Part(Of SheetView)(frm, "Sv").RowCount
                               ' With no row to act on, the delete should only show the message;
                               ' answering No keeps any other question from going ahead.
                               Click(frm, "예약삭제Spr")
                           End Sub, DialogResult.No)
        ' A non-zero count would mean the fixed day had data, and the message check below would
        ' not be meaningful.
        Assert.Equal(0, count)
        Assert.Contains("환자를 선택하시고 삭제하여 주십시요.", run.Messages)
    End Sub

    ' Besik: the day's meal orders show on opening (on the sheets the user sees, a 9-character bed code as 301-0001-01); a meal
    ' check is saved and printed.
    <Fact>
    Public Sub BesikShowsTheDaysMealsSavesACheckAndPrints()
        ' fd_bscode is nine characters, '301000101'; the sheet should show it split into 3, 4 and
        ' 2 characters as 301-0001-01.
        Dim a = NewChart(), b = NewChart()
        For Each c In {a, b}
            Exec("INSERT INTO fd (fd_saup, fd_ymd, fd_chart, fd_yscode, fd_bscode, fd_suname, fd_sex, fd_age, fd_brcode, fd_bchk) VALUES ('01', @p0, @p1, 'FTEST', '301000101', '영양시험', 'M', '70', '1', '0')", Today, c)
        Next
        ' Taken just before the screen runs, so Printed accepts only PDFs written by this test or
        ' later.
        Dim since = Date.Now.AddSeconds(-1)
        Try
            Dim shown As New List(Of String), sheetName As String = "", rowOfA As String = ""
            OnScreen(Sub()
                         ' Setup202 is left as it stands here, so the screen opens on the old
                         ' layout, as the sheet-name check below expects.
                         Plugin().Besik(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim frm = Open("FrmEMRBesik")
                         Dim spr = Part(Of FpSpread)(frm, "sprFood")
                         Dim s = spr.ActiveSheet
                         sheetName = s.SheetName
                         ' Column 4 holds the chart number on this layout; every row is collected
                         ' so both charts can be looked for.
                         For r = 0 To s.RowCount - 1
                             shown.Add(Trim(s.GetText(r, 4)))
                         Next
                         ' All cells of a's row are joined with "|", so the split below takes item
                         ' 1 as the bed column, e.g. "…|301-0001-01|…".
                         rowOfA = String.Join("|", Enumerable.Range(0, s.ColumnCount).Select(Function(c) s.GetText(RowOf(s, 4, a), c)))
                         ' Ticks the check box in column 0 of a's row only; b's row stays unticked
                         ' so the save can be seen to touch one row.
                         s.Cells(RowOf(s, 4, a), 0).Value = True
                         Click(frm, "cmdSave")
                         ' Print runs after save, so the page reflects the saved check.
                         Click(frm, "cmdPrint")
                     End Sub, DialogResult.Yes)
            Assert.Contains(a, shown) : Assert.Contains(b, shown)
            Assert.Contains("영양시험", rowOfA)
            Assert.Equal("301-0001-01", rowOfA.Split("|"c)(1))
            ' The sheet name is passed as the failure message, so a wrong layout shows its name.
            Assert.True(sheetName.EndsWith("(구)"), sheetName)
            ' fd_bchk goes from '0' to '1' for the ticked row, and b's row stays '0'.
            Assert.Equal("1", Scalar("SELECT fd_bchk FROM fd WHERE fd_chart = @p0", a))
            Assert.Equal("0", Scalar("SELECT fd_bchk FROM fd WHERE fd_chart = @p0", b))
            Assert.True(Printed(since, "배식명단"), "no PDF printed")
        Finally
            For Each c In {a, b}
                Exec("DELETE FROM fd WHERE fd_chart = @p0", c)
            Next
        End Try
    End Sub
    ' Besik's 배식집계 (old layout): on its 리스트 tab the day's meals are listed and 출력 prints that list.
    <Fact>
    Public Sub BesikCountPrintsTheListOnItsListTab()
        Dim a = NewChart()
        Exec("INSERT INTO fd (fd_saup, fd_ymd, fd_chart, fd_yscode, fd_bscode, fd_suname, fd_sex, fd_age, fd_brcode, fd_bchk) VALUES ('01', @p0, @p1, 'FTEST', '301000101', '영양시험', 'M', '70', '1', '0')", Today, a)
        ' The new chart number doubles as a doctor code unlikely to clash with real ones, and the
        ' Finally block deletes it by that code.
        Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_myung) VALUES (@p0, '01', '시험의사')", a)
        Dim since = Date.Now.AddSeconds(-1)
        Try
            Dim run = OnScreen(Sub()
                                   Plugin().Besik(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                                   ' btnNewCount on the old layout opens FrmBesikCount, which the
                                   ' next line looks up.
                                   Click(Open("FrmEMRBesik"), "btnNewCount")
                                   Dim frm = Open("FrmBesikCount")
                                   ' cmdOk lists the day's meals before cmdPrint prints that list.
                                   Click(frm, "cmdOk")
                                   Click(frm, "cmdPrint")
                               End Sub)
            ' The screen's messages are the failure text, so a print refused with a message says
            ' why.
            Assert.True(Printed(since, "배식리스트"), String.Join("|", run.Messages))
        Finally
            Exec("DELETE FROM fd WHERE fd_chart = @p0", a)
            Exec("DELETE FROM doctor WHERE doctor_code = @p0", a)
        End Try
    End Sub
    ' Besik's 배식집계 on the new meal layout (Setup202 'Y', besiklist): a patient's day with the same diet at breakfast
    ' (served) and lunch (not served) is counted on 식이별집계 under the diet's name, once per meal.
    <Fact>
    Public Sub BesikNewCountCountsEachMealOfADay()
        ' The last four characters of the chart are added so the diet name is unique to this run
        ' and its row can be found by name.
        Dim a = NewChart(), diet = "시험식" & Right(a, 4)
        ' Breakfast and lunch share the same diet code and name; only bl_b_chk '1' and bl_l_chk
        ' '0' differ, giving one served and one unserved meal.
        Exec("INSERT INTO besiklist (bl_saup, bl_ymd, bl_chart, bl_suname, bl_sex, bl_nai, bl_bscode, bl_b_gubun, bl_b_name, bl_b_chk, bl_l_gubun, bl_l_name, bl_l_chk) " &
             "VALUES ('01', @p0, @p1, '영양시험', 'M', '70', '301000101', '0101', @p2, '1', '0101', @p2, '0')", Today, a, diet)
        Exec("INSERT INTO ich (ch_chart, ch_yuhyung, ch_ibymd, ch_startymd, ch_endymd, ch_jabo) VALUES (@p0, '04', @p1, @p1, '', '0')", a, Today)
        Exec("INSERT INTO doctor (doctor_code, doctor_saup, doctor_myung) VALUES (@p0, '01', '시험의사')", a)
        ' WSREC is shared by every test, so both settings are saved here and put back in Finally.
        Dim setup = (WSREC.Setup202, WSREC.Setup203)
        WSREC.Setup202 = "Y" : WSREC.Setup203 = "20200101"
        Try
            Dim counted As String = ""
            OnScreen(Sub()
                         Plugin().Besik(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Click(Open("FrmEMRBesik"), "btnNewCount")
                         Dim frm = Open("FrmNewBesikCount")
                         Dim spr = Part(Of FpSpread)(frm, "sprListCount")
                         ' Sheet index 4 is the 식이별집계 tab named in the test's heading.
                         spr.ActiveSheetIndex = 4
                         Dim s = spr.ActiveSheet
                         Dim r = RowOf(s, s.Columns("식이").Index, diet)
                         ' If the diet row is missing, counted stays empty and the assert below
                         ' fails showing "".
                         If r >= 0 Then counted = String.Join(" ", {"아침배식", "아침미배식", "점심배식", "점심미배식"}.Select(Function(c) s.GetText(r, s.Columns(c).Index)))
                     End Sub, DialogResult.Yes)
            ' The four numbers follow the order of the column list: breakfast served 1, breakfast
            ' unserved 0, lunch served 0, lunch unserved 1.
            Assert.Equal("1 0 0 1", counted)
        Finally
            WSREC.Setup202 = setup.Item1 : WSREC.Setup203 = setup.Item2
            Exec("DELETE FROM besiklist WHERE bl_chart = @p0", a)
            Exec("DELETE FROM ich WHERE ch_chart = @p0", a)
            Exec("DELETE FROM doctor WHERE doctor_code = @p0", a)
        End Try
    End Sub
    ' Besik on the new meal layout (Setup202 'Y', besiklist): the day's orders show with their calories and notes; a
    ' breakfast marked 처리완료 is saved as served by the user, and the list prints.
    <Fact>
    Public Sub BesikNewLayoutShowsCaloriesAndSavesAServedMeal()
        Dim a = NewChart(), b = NewChart()
        For Each c In {a, b}
            ' Only breakfast columns are filled; bl_b_chk is left out, so what it holds is set by
            ' the table, not by the test.
            Exec("INSERT INTO besiklist (bl_saup, bl_ymd, bl_chart, bl_suname, bl_sex, bl_nai, bl_b_gubun, bl_b_name, bl_b_calory, bl_b_memo) VALUES ('01', @p0, @p1, '영양시험', 'M', '70', '01', '일반식', '1800', '저염')", Today, c)
            ' An it row with an empty discharge day is inserted next to each meal row for the same
            ' chart.
            Exec("INSERT INTO it (it_chart, it_ibymd, it_teymd) VALUES (@p0, @p1, '')", c, Today)
        Next
        Dim setup = (WSREC.Setup202, WSREC.Setup203)
        WSREC.Setup202 = "Y" : WSREC.Setup203 = "20200101"
        Dim since = Date.Now.AddSeconds(-1)
        Try
            Dim rowOfA As String = ""
            OnScreen(Sub()
                         Plugin().Besik(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim frm = Open("FrmEMRBesik")
                         Dim s = Part(Of FpSpread)(frm, "sprFood").ActiveSheet
                         Dim r = RowOf(s, s.Columns("차트번호").Index, a)
                         rowOfA = s.GetText(r, s.Columns("칼로리").Index) & " " & s.GetText(r, s.Columns("참고사항").Index)
                         ' 처리완료 acts on the active row, so a's row is made active at column 1.
                         s.SetActiveCell(r, 1)
                         Click(frm, "처리완료")
                         Click(frm, "cmdSave")
                         Click(frm, "cmdPrint")
                     End Sub, DialogResult.Yes)
            Assert.Equal("1800 저염", rowOfA)
            ' Only a's breakfast is marked served, and the saving user is stored in bl_b_user.
            Assert.Equal("1", Scalar("SELECT bl_b_chk FROM besiklist WHERE bl_chart = @p0", a))
            Assert.Equal(User().ID, Scalar("SELECT bl_b_user FROM besiklist WHERE bl_chart = @p0", a))
            ' NotEqual rather than Equal "0", because b's bl_b_chk was never written and may hold
            ' the table's own value.
            Assert.NotEqual("1", Scalar("SELECT bl_b_chk FROM besiklist WHERE bl_chart = @p0", b))
            Assert.True(Printed(since, "배식명단"), "no PDF printed")
        Finally
            WSREC.Setup202 = setup.Item1 : WSREC.Setup203 = setup.Item2
            For Each c In {a, b}
                Exec("DELETE FROM besiklist WHERE bl_chart = @p0", c)
                Exec("DELETE FROM it WHERE it_chart = @p0", c)
            Next
        End Try
    End Sub
    ' Besik's 미배식 list (Setup202 'Y'): the room asks on opening about earlier days' unserved meals and, answered Yes,
    ' opens the list; a breakfast of three days ago ticked there is saved as served by the user, the other stays unserved.
    <Fact>
    Public Sub BesikUnservedListSavesATickedMealAsServed()
        ' Three days back makes the meals fall on an earlier day, which is where the 미배식 list
        ' looks, while staying clear of today's rows.
        Dim a = NewChart(), b = NewChart(), day = Format(Date.Today.AddDays(-3), "yyyyMMdd")
        For Each c In {a, b}
            Exec("INSERT INTO besiklist (bl_saup, bl_ymd, bl_chart, bl_suname, bl_sex, bl_nai, bl_b_gubun, bl_b_name, bl_b_chk) VALUES ('01', @p0, @p1, '영양시험', 'M', '70', '01', '일반식', '0')", day, c)
        Next
        Dim setup = (WSREC.Setup202, WSREC.Setup203)
        WSREC.Setup202 = "Y" : WSREC.Setup203 = "20200101"
        Try
            Dim listed = False
            Dim run = OnScreen(Sub()
                                   Plugin().Besik(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                                   ' Lets pending window messages run before the list form is
                                   ' looked up by name.
                                   Application.DoEvents()
                                   Dim frm = Open("frm미배식리스트")
                                   Dim s = Part(Of FpSpread)(frm, "sprList").Sheets(0)
                                   Dim col = s.Columns("차트번호").Index
                                   ' Both charts have to be listed before one is ticked; otherwise
                                   ' the save result says nothing about choosing.
                                   listed = RowOf(s, col, a) >= 0 AndAlso RowOf(s, col, b) >= 0
                                   ' The check column is found by its header "C", and only a's row
                                   ' is ticked.
                                   s.Cells(RowOf(s, col, a), s.Columns("C").Index).Value = True
                                   Click(frm, "btn저장")
                               End Sub, DialogResult.Yes)
            Assert.True(listed)
            ' Messages.Contains is used instead of Assert.Contains so that every message appears
            ' when it fails.
            Assert.True(run.Messages.Contains("처리완료되었습니다."), String.Join("|", run.Messages))
            Assert.Equal("1", Scalar("SELECT bl_b_chk FROM besiklist WHERE bl_chart = @p0", a))
            ' Saving from this list stores the user in bl_b_upuser, a different column from the
            ' bl_b_user that 처리완료 writes.
            Assert.Equal(User().ID, Scalar("SELECT bl_b_upuser FROM besiklist WHERE bl_chart = @p0", a))
            Assert.NotEqual("1", Scalar("SELECT bl_b_chk FROM besiklist WHERE bl_chart = @p0", b))
        Finally
            WSREC.Setup202 = setup.Item1 : WSREC.Setup203 = setup.Item2
            For Each c In {a, b}
                Exec("DELETE FROM besiklist WHERE bl_chart = @p0", c)
            Next
        End Try
    End Sub
    ' Besik's 미배식 list: a cancelled lunch, its diet still set, of a patient whose breakfast is unserved is not listed.
    <Fact>
    Public Sub BesikUnservedListLeavesOutACancelledMeal()
        Dim a = NewChart(), day = Format(Date.Today.AddDays(-3), "yyyyMMdd")
        ' Lunch keeps its diet code and name but has bl_l_cancel '1'; breakfast is unserved and
        ' not cancelled, so exactly one meal should be listed.
        Exec("INSERT INTO besiklist (bl_saup, bl_ymd, bl_chart, bl_suname, bl_sex, bl_nai, bl_b_gubun, bl_b_name, bl_b_chk, bl_l_gubun, bl_l_name, bl_l_chk, bl_l_cancel) " &
             "VALUES ('01', @p0, @p1, '영양시험', 'M', '70', '01', '일반식', '0', '01', '일반식', '0', '1')", day, a)
        Dim setup = (WSREC.Setup202, WSREC.Setup203)
        WSREC.Setup202 = "Y" : WSREC.Setup203 = "20200101"
        Try
            Dim listed As String() = Nothing
            OnScreen(Sub()
                         Plugin().Besik(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Application.DoEvents()
                         Dim s = Part(Of FpSpread)(Open("frm미배식리스트"), "sprList").Sheets(0)
                         ' Every row for chart a is collected with its 구분, so a wrongly listed
                         ' lunch shows up as a second item and not just as a missing one.
                         listed = Enumerable.Range(0, s.RowCount).Where(Function(r) Trim(s.GetText(r, s.Columns("차트번호").Index)) = a).Select(Function(r) Trim(s.GetText(r, s.Columns("구분").Index))).ToArray()
                     End Sub, DialogResult.Yes)
            ' Exactly one entry, 아침, shows that breakfast is listed once and the cancelled lunch
            ' is left out.
            Assert.Equal({"아침"}, listed)
        Finally
            WSREC.Setup202 = setup.Item1 : WSREC.Setup203 = setup.Item2
            Exec("DELETE FROM besiklist WHERE bl_chart = @p0", a)
        End Try
    End Sub
    ' Capture: the device set-up (설정) is saved for this computer; 캡쳐 stores the device's frame for the patient under its
    ' kind, 소견서 opens on that frame and its 출력 saves and prints the findings, the finding is saved on the capture's
    ' header row, the page prints, and 삭제 removes both.
    <Fact>
    Public Sub CaptureStoresTheSetUpAFrameAndAFindingPrintsAndDeletes()
        Start()
        Dim chart = NewChart()
        Patient(chart, "캡쳐시험", "6505051234567")
        ' A bh row for today is inserted for the patient the capture screen opens on.
        Exec("INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung) VALUES (@p0, @p1, '01')", chart, Today)
        Dim since = Date.Now.AddSeconds(-1)
        ' The capture table is chosen by the year, the first four characters of Today.
        Dim capTable = "cap" & Left(Today, 4)
        ' The hospital's capture kinds (its setup; empty on a new install).
        Dim kinds = WSREC.CapEtc
        WSREC.CapEtc = "위내시경,대장내시경"
        ' The existing set-up rows for this computer are kept, so the test can delete them and
        ' restore them exactly in Finally.
        Dim kept = Rows("SELECT * FROM caset WHERE caset_comname = @p0", COMNAME)
        Try
            Dim stored As Long, finding As Object = Nothing, setUp As DataTable = Nothing, frame As String = "", path As Object = Nothing
            OnScreen(Sub()
                         Plugin().Capture(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0, "01", "2", chart, "01", "", Today)
                         Dim frm = Open("FrmEMRCapture")
                         ' OnModal clicks BtnCapSet and works the set-up dialog while it is shown;
                         ' saving writes the caset row read on the next line.
                         OnModal("FrmEMRCapdeviceSet", Sub() Click(frm, "BtnCapSet"),
                                 Sub(f)
                                     Part(Of Object)(f, "CmbEtc").SelectedItem = "대장내시경"
                                     Part(Of Object)(f, "CmbType").SelectedItem = "JPG"
                                     Click(f, "BtnSave")
                                 End Sub)
                         setUp = Rows("SELECT caset_etc, caset_type, caset_etc1 FROM caset WHERE caset_comname = @p0", COMNAME)
                         Click(frm, "BtnCapture")
                         ' Counted before 삭제 runs, so it shows what 캡쳐 stored: one row for the
                         ' chart, day and kind, with an image.
                         stored = CLng(Scalar($"SELECT COUNT(*) FROM {capTable} WHERE cap_chart = @p0 AND cap_ymd = @p1 AND cap_etc = '대장내시경' AND cap_image IS NOT NULL", chart, Today))
                         ' The path is read at this step for the same reason; after BtnDel runs
                         ' the row is gone.
                         path = Scalar($"SELECT cap_path FROM {capTable} WHERE cap_chart = @p0", chart)
                         OnModal("FrmEMRCapSogyon", Sub() Click(frm, "BtnSogyon"),
                                 Sub(f)
                                     ' The frame is recorded as the label text, plus " shown" when
                                     ' the picture box holds an image; "001 shown" means frame 001
                                     ' was loaded.
                                     frame = Part(Of Control)(f, "LblSogyon1").Text & If(Part(Of PictureBox)(f, "ImgSogyon1").Image Is Nothing, "", " shown")
                                     Part(Of Control)(f, "TxtSogyon").Text = "용종 없음"
                                     Click(f, "BtnPrint")
                                 End Sub)
                         ' Typed on the main screen after the findings window closes; BtnSave
                         ' stores it in ca.ca_chamgo, read back right away.
                         Part(Of Control)(frm, "TxtChamgo").Text = "위염 소견"
                         Click(frm, "BtnSave")
                         finding = Scalar("SELECT ca_chamgo FROM ca WHERE ca_chart = @p0 AND ca_ymd = @p1", chart, Today)
                         Click(frm, "BtnPrint")
                         ' 삭제 runs last; the two COUNT(*) asserts after the screen closes show it
                         ' removed both the capture rows and the ca row.
                         Click(frm, "BtnDel")
                     End Sub, DialogResult.Yes)
            ' The three columns are compared as strings in the order of the SELECT: kind, file
            ' type, then caset_etc1.
            Assert.Equal({"대장내시경", "JPG", "1"}, setUp.Rows(0).ItemArray.Select(Function(v) CStr(v)).ToArray())
            Assert.Equal(1L, stored)
            ' The file path is StartupPath\CAPTURE\year\kind\ followed by the chart, the day and
            ' the frame number 001 with the chosen .JPG type.
            Assert.Equal(Application.StartupPath & "\CAPTURE\" & Left(Today, 4) & "\대장내시경\" & chart & Today & "001.JPG", path)
            Assert.Equal("001 shown", frame)
            ' caso_no1 = 1 selects the finding saved for the first frame, written by the 소견서
            ' window's 출력.
            Assert.Equal("용종 없음", Scalar("SELECT caso_sogyon FROM caso WHERE caso_chart = @p0 AND caso_no1 = 1", chart))
            Assert.NotEqual("", PrintedText(since, "대장내시경 소견서", "캡쳐시험", "용종 없음"))
            Assert.Equal("위염 소견", finding)
            Assert.True(Printed(since, "대장내시경 Findings"), "no PDF printed")
            Assert.Equal(0L, CLng(Scalar($"SELECT COUNT(*) FROM {capTable} WHERE cap_chart = @p0", chart)))
            Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM ca WHERE ca_chart = @p0", chart)))
        Finally
            WSREC.CapEtc = kinds
            Exec($"DELETE FROM {capTable} WHERE cap_chart = @p0", chart)
            Exec("DELETE FROM ca WHERE ca_chart = @p0", chart)
            Exec("DELETE FROM caso WHERE caso_chart = @p0", chart)
            Exec("DELETE FROM bh WHERE bh_chart = @p0", chart)
            Exec("DELETE FROM wj WHERE wj_chart = @p0", chart)
            Exec("DELETE FROM caset WHERE caset_comname = @p0", COMNAME)
            ' The saved rows are inserted again with one parameter per column, named @p plus its
            ' ordinal, so each value goes back under the same column it was read from.
            For Each r As DataRow In kept.Rows
                Exec("INSERT INTO caset (" & String.Join(", ", kept.Columns.Cast(Of DataColumn)().Select(Function(k) k.ColumnName)) & ") VALUES (" &
                     String.Join(", ", kept.Columns.Cast(Of DataColumn)().Select(Function(k) "@p" & k.Ordinal)) & ")", r.ItemArray)
            Next
        End Try
    End Sub

    ''' <summary>The capture screen opened on a new patient <paramref name="chart"/> of today, its device set up and a frame
    ''' captured, then 소견서 opened on it and worked with <paramref name="act"/>; every message is answered Yes. The findings
    ''' saved stay for the caller to read and delete.</summary>
    Private Shared Sub OnSogyon(chart As String, act As Action(Of Form))
        ' Same set-up as the capture test: a patient, a bh row for today, the two kinds and the
        ' kept caset rows.
        Patient(chart, "소견시험", "6505051234567")
        Exec("INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung) VALUES (@p0, @p1, '01')", chart, Today)
        Dim kinds = WSREC.CapEtc
        WSREC.CapEtc = "위내시경,대장내시경"
        Dim kept = Rows("SELECT * FROM caset WHERE caset_comname = @p0", COMNAME)
        Try
            OnScreen(Sub()
                         Plugin().Capture(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0, "01", "2", chart, "01", "", Today)
                         Dim frm = Open("FrmEMRCapture")
                         OnModal("FrmEMRCapdeviceSet", Sub() Click(frm, "BtnCapSet"),
                                 Sub(f)
                                     Part(Of Object)(f, "CmbEtc").SelectedItem = "대장내시경"
                                     Part(Of Object)(f, "CmbType").SelectedItem = "JPG"
                                     Click(f, "BtnSave")
                                 End Sub)
                         Click(frm, "BtnCapture")
                         ' act runs inside the findings window while it is shown; whatever it
                         ' saves to caso is left in place, since the Finally here does not touch
                         ' caso.
                         OnModal("FrmEMRCapSogyon", Sub() Click(frm, "BtnSogyon"), act)
                     End Sub, DialogResult.Yes)
        Finally
            WSREC.CapEtc = kinds
            ' The year table name is built here the same way as capTable in the capture test.
            Exec($"DELETE FROM cap{Left(Today, 4)} WHERE cap_chart = @p0", chart)
            Exec("DELETE FROM bh WHERE bh_chart = @p0", chart)
            Exec("DELETE FROM wj WHERE wj_chart = @p0", chart)
            Exec("DELETE FROM caset WHERE caset_comname = @p0", COMNAME)
            For Each r As DataRow In kept.Rows
                Exec("INSERT INTO caset (" & String.Join(", ", kept.Columns.Cast(Of DataColumn)().Select(Function(k) k.ColumnName)) & ") VALUES (" &
                     String.Join(", ", kept.Columns.Cast(Of DataColumn)().Select(Function(k) "@p" & k.Ordinal)) & ")", r.ItemArray)
            Next
        End Try
    End Sub

    ' Capture: a new finding is saved under a serial of its own when another workstation, open on a new finding at the
    ' same time, saved its finding first under the serial both screens showed; the other finding stays.
    <Fact>
    Public Sub CaptureNewFindingSavedSecondTakesTheNextSerial()
        Dim chart = NewChart(), other = NewChart(), shown = ""
        Try
            OnSogyon(chart, Sub(f)
                                ' The serial is read as the screen shows it and the "-" removed,
                                ' so it can be stored and compared as digits.
                                shown = Replace(Part(Of Control)(f, "TxtYeonNo").Text, "-", "")
                                ' Inserting a finding for another chart under the shown serial
                                ' stands for the other workstation saving first.
                                Exec("INSERT INTO caso (caso_yeonno, caso_chart, caso_ymd, caso_etc, caso_sogyon) VALUES (@p0, @p1, @p2, '위내시경', '위염')", shown, other, Today)
                                Part(Of Control)(f, "TxtSogyon").Text = "용종 없음"
                                Click(f, "BtnSave")
                            End Sub)
            Assert.Equal("위염", Scalar("SELECT caso_sogyon FROM caso WHERE caso_yeonno = @p0", shown))
            ' The finding has to land one above the shown serial: if the screen showed
            ' "0000-000005", the digits give 5 and the saved finding must be 6.
            Assert.Equal(CLng(shown) + 1, CLng(Scalar("SELECT caso_yeonno FROM caso WHERE caso_chart = @p0 AND caso_sogyon = '용종 없음'", chart)))
        Finally
            ' Deletes the findings of both charts, since OnSogyon leaves caso rows behind.
            Exec("DELETE FROM caso WHERE caso_chart IN (@p0, @p1)", chart, other)
        End Try
    End Sub

    ' Capture: double-clicking a listed finding that another workstation has deleted meanwhile says it is gone and leaves
    ' the finding screen empty.
    <Fact>
    Public Sub CaptureFindingDeletedMeanwhileLeavesTheScreenEmpty()
        ' The serial is the year, a "9", then the last five characters of other, ten digits in
        ' all, so it stays clear of the screen's own serials.
        Dim chart = NewChart(), other = NewChart(), serial = Left(Today, 4) & "9" & Right(other, 5)
        Exec("INSERT INTO caso (caso_yeonno, caso_chart, caso_ymd, caso_etc, caso_balymd, caso_sogyon) VALUES (@p0, @p1, @p2, '위내시경', @p2, '위염')", serial, other, Today)
        Try
            Dim failure As String = Nothing, shown As String = Nothing
            OnSogyon(chart, Sub(f)
                                Dim list = Part(Of FpSpread)(f, "SprSo")
                                ' The list shows serials formatted as four digits, a dash and six
                                ' digits, so the serial is formatted the same way to find its row.
                                list.Sheets(0).SetActiveCell(RowOf(list.Sheets(0), 0, Format(Val(serial), "0000-000000")), 0)
                                ' Deleted after the row is selected but before the double-click,
                                ' so the handler meets a finding that is already gone.
                                Exec("DELETE FROM caso WHERE caso_yeonno = @p0", serial)
                                Try
                                    ' The handler is called directly through reflection with the
                                    ' active row; reflection wraps any exception it throws in
                                    ' TargetInvocationException.
                                    f.GetType().GetMethod("SprSo_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {list, New CellClickEventArgs(Nothing, list.Sheets(0).ActiveRowIndex, 0, 0, 0, MouseButtons.Left, False, False)})
                                Catch ex As TargetInvocationException
                                    ' Keeps the handler's own exception message, so the assert
                                    ' below shows it.
                                    failure = ex.InnerException.Message
                                End Try
                                shown = Part(Of Control)(f, "TxtYeonNo").Text
                            End Sub)
            ' A null failure means the handler dealt with the missing finding itself rather than
            ' throwing.
            Assert.Null(failure)
            Assert.Equal("", shown)
        Finally
            Exec("DELETE FROM caso WHERE caso_chart = @p0", other)
        End Try
    End Sub

    ' ShowVideoCapture (called by the endoscopy desk) opens the capture screen on the patient of its dto, and with no dto
    ' on no patient.
    <Fact>
    Public Sub ShowVideoCaptureOpensWithAndWithoutAPatient()
        Dim chart = NewChart()
        Patient(chart, "영상시험", "6606061234567")
        Try
            Dim charts As New List(Of String)
            ' The same body runs once with a filled dto and once with Nothing; charts collects the
            ' chart box text of each run in that order.
            For Each dto In {New VideoCaptureDto With {.Saup = "01", .Weibgu = "2", .Chart = chart, .Yuhyung = "01", .Jinchal = "", .Ymd = Today}, Nothing}
                OnScreen(Sub()
                             ' Plugin("FormManager") is expected to return True for both dtos, the
                             ' Nothing one included.
                             Assert.True(CBool(Plugin("FormManager").ShowVideoCapture(dto)))
                             charts.Add(Part(Of Control)(Open("FrmEMRCapture"), "txtChartNum").Text)
                         End Sub)
            Next
            Assert.Equal({chart, ""}, charts.ToArray())
        Finally
            Exec("DELETE FROM wj WHERE wj_chart = @p0", chart)
        End Try
    End Sub
    ' TooSeok: a picked-up dialysis patient (처리) opens with the day's order rows; 다음 saves every order as acted, with
    ' the start and end time of the moment when none was typed, and opens the next patient of the sheet.
    <Fact>
    Public Sub TooSeokSavesAndMovesToTheNextPatient()
        Start()
        ' Month is the year and month, the first six characters of Today, and names the monthly ch
        ' and jy tables created below.
        Dim month = Left(Today, 6), first = NewChart(), second = NewChart()
        TableCreate(myCon, "", WSREC.DBDir, "ch" & month)
        TableCreate(myCon, "", WSREC.JinryoDir & "01", "jy" & month)
        Dim n = 0
        For Each c In {first, second}
            ' The numbers differ only in their second character: "5001011234567" for the first
            ' patient and "5101011234567" for the second.
            Patient(c, "투석" & n, "5" & n & "01011234567")
            ' gd_juptime is "090000" for the first patient and "090001" for the second; gd_okchk
            ' starts at '1' so the assert below can see it become '2'.
            Exec("INSERT INTO gd20 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_suname, gd_okchk, gd_juptime) VALUES ('01', '2', @p0, '01', 'J1', @p1, '20', '1', @p2, '1', @p3)", c, Today, "투석" & n, "09000" & n)
            Exec($"INSERT INTO ch{month} (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_yscode, ch_myung, ch_ilto, ch_haesu, ch_oilto, ch_ohaesu, ch_chk, ch_dc) VALUES ('01', '2', @p0, '01', 'J1', @p1, '20', '1', 'HD001', '혈액투석', '1', '1', '1', '1', '1', '0')", c, Today)
            n += 1
        Next
        Try
            Dim orders As New List(Of String), opened As String = ""
            OnScreen(Sub()
                         ' CallByName calls TooSeok late-bound by name, passing the same arguments
                         ' as the other entries.
                         CallByName(Plugin(), "TooSeok", CallType.Method, myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim frm = Open("FrmEMRNewTooSeok")
                         Dim list = Part(Of FpSpread)(frm, "sprList")
                         ' Sheet 1 of the list is where the test expects the two picked-up
                         ' patients.
                         list.ActiveSheetIndex = 1
                         list.ActiveSheet.SetActiveCell(RowOf(list.ActiveSheet, 1, first), 1)
                         ' The double-click handler is called directly with no arguments, and it
                         ' opens the patient on the active row.
                         frm.GetType().GetMethod("ListDblClickEvent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, Nothing)
                         Dim o = Part(Of FpSpread)(frm, "sprOrder").Sheets(0)
                         ' Only the first order row is read; the expected list has one entry, the
                         ' single ch row inserted above.
                         orders.Add(Trim(o.GetText(0, o.Columns("코드").Index)) & " " & Trim(o.GetText(0, o.Columns("명칭").Index)))
                         Click(frm, "btnNext")
                         ' The chart box after 다음 shows which patient was opened next.
                         opened = Part(Of Control)(frm, "txtChart").Text
                     End Sub, DialogResult.Yes)
            Assert.Equal({"HD001 혈액투석"}, orders.ToArray())
            Assert.Equal(second, opened)
            Dim ch = Rows($"SELECT ch_chk, ch_savechk, ch_etc4, ch_etc5 FROM ch{month} WHERE ch_chart = @p0", first).Rows(0)
            Assert.Equal("1", ch("ch_chk")) : Assert.Equal("1", ch("ch_savechk"))
            ' No time was typed, so the stored start time is the save moment to the minute, with
            ' the seconds always ":00".
            Assert.Matches("^" & Format(Date.Today, "yyyy-MM-dd") & " \d\d:\d\d:00$", CStr(ch("ch_etc4")))
            Assert.Matches("^" & Format(Date.Today, "yyyy-MM-dd") & " \d\d:\d\d:00$", CStr(ch("ch_etc5")))
            ' Saving moves the queue row's gd_okchk from '1' to '2'.
            Assert.Equal("2", Scalar("SELECT gd_okchk FROM gd20 WHERE gd_chart = @p0", first))
        Finally
            For Each c In {first, second}
                Exec("DELETE FROM gd20 WHERE gd_chart = @p0", c)
                Exec($"DELETE FROM ch{month} WHERE ch_chart = @p0", c)
                Exec("DELETE FROM wj WHERE wj_chart = @p0", c)
            Next
        End Try
    End Sub
    ' TooSeok's codes (코드관리): 저장 of a staff member with none picked asks for one.
    <Fact>
    Public Sub TooSeokCodesAskForAStaffMemberBeforeSaving()
        Dim run = OnScreen(Sub()
                               CallByName(Plugin(), "TooSeok", CallType.Method, myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                               Dim frm = Open("FrmEMRNewTooSeok"), codes As Form = Nothing
                               ' The button handler is called by reflection with the main form as
                               ' sender, which opens the code window that OnModal waits for.
                               OnModal("FrmEMRTooSeokCode", Sub() frm.GetType().GetMethod("btnLabbase_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {frm, EventArgs.Empty}),
                                       Sub(f)
                                           codes = f
                                           ' The staff box is cleared so that no staff member is
                                           ' picked when 저장 is clicked.
                                           Part(Of Control)(f, "cmbUserO").Text = ""
                                           Click(f, "btnSaveO")
                                       End Sub)
                               ' The code window is disposed once OnModal returns, after the test
                               ' has finished with it.
                               codes.Dispose()
                           End Sub)
        Assert.Contains("담당자를 선택해 주세요.", run.Messages)
    End Sub
    ''' <summary>Runs <paramref name="entry"/>, which shows the modal window <paramref name="name"/>, and works that window
    ''' with <paramref name="act"/> once it is shown.</summary>
    Private Shared Sub OnModal(name As String, entry As Action, act As Action(Of Form))
        ' Both flags are shared between the watcher thread and the UI thread. seen ends the watch,
        ' and acted lets the window close.
        Dim acted = False, seen = False
        ' A background thread is used because entry blocks on the modal window; IsBackground keeps
        ' a watcher that finds nothing from holding the process open.
        Dim watch As New Threading.Thread(
            Sub()
                Do Until seen
                    ' ToList copies OpenForms first, since the UI thread can open or close forms
                    ' during the scan; only a form whose handle exists is taken, because
                    ' BeginInvoke needs one.
                    Dim f = Application.OpenForms.Cast(Of Form)().ToList().FirstOrDefault(Function(x) x.GetType().Name = name AndAlso x.IsHandleCreated)
                    ' Polls every millisecond until the window appears or seen is set from
                    ' outside.
                    If f Is Nothing Then Threading.Thread.Sleep(1) : Continue Do
                    seen = True
                    ' The host's answering of modal windows closes it: it stays open until worked.
                    f.BeginInvoke(Sub()
                                      AddHandler f.FormClosing, Sub(s, e) e.Cancel = Not acted
                                      ' Set before act, so a close that act itself causes (a 닫기
                                      ' button, say) is allowed.
                                      acted = True
                                      act(f)
                                  End Sub)
                Loop
            End Sub) With {.IsBackground = True}
        ' Started before entry, since entry does not return until the modal window closes.
        watch.Start()
        Try
            entry()
        Finally
            ' Stops the watcher even when the window never appeared or entry threw.
            seen = True
        End Try
    End Sub

    ' TooSeokBase and TooSukKichoBase: the dialysis base settings typed in the modal dialog are saved for its kind.
    <Fact>
    Public Sub TooSeokBaseAndKichoBaseSaveTheDialysisSettings()
        Start()
        Dim kind = NewChart()
        ' The rows under the tab with no kind (the one TooSukKichoBase saves) are kept, so they
        ' can be restored after the test writes to it.
        Dim kept = Rows("SELECT * FROM ctlinput WHERE ci_chart = '' AND ci_ymd = '' AND ci_tab = '투석기초설정_'")
        Try
            ' The first case uses a new chart number as a unique kind; the second uses an empty
            ' kind, which writes to the kept tab '투석기초설정_'.
            For Each c In {New With {.Form = "FrmTooSeokBase", .Kind = kind, .Entry = CType(Sub() Plugin().TooSeokBase(User(), kind), Action)},
                           New With {.Form = "FrmToosukKichoBase", .Kind = "", .Entry = CType(Sub() Plugin().TooSukKichoBase(User()), Action)}}
                OnScreen(Sub() OnModal(c.Form, c.Entry,
                                       Sub(f)
                                           ' The value goes into the first TextBox found in the
                                           ' dialog's control tree, and the buttons are then found
                                           ' by their captions.
                                           AllControls(f).OfType(Of TextBox)().First().Text = "AK-200 " & c.Kind
                                           AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "저장").PerformClick()
                                           AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "닫기").PerformClick()
                                       End Sub))
                ' Trim handles the empty kind: "AK-200 " with nothing added is stored as "AK-200".
                ' The tab is '투석기초설정_' plus the kind.
                Assert.Equal(Trim("AK-200 " & c.Kind), Scalar("SELECT ci_value FROM ctlinput WHERE ci_chart = '' AND ci_ymd = '' AND ci_tab = @p0 AND ci_item = '투석기'", "투석기초설정_" & c.Kind))
            Next
        Finally
            ' Deletes both tabs the test wrote, then restores the kept rows of the empty-kind tab.
            Exec("DELETE FROM ctlinput WHERE ci_chart = '' AND ci_ymd = '' AND ci_tab IN (@p0, '투석기초설정_')", "투석기초설정_" & kind)
            For Each r As DataRow In kept.Rows
                Exec("INSERT INTO ctlinput (" & String.Join(", ", kept.Columns.Cast(Of DataColumn)().Select(Function(k) k.ColumnName)) & ") VALUES (" &
                     String.Join(", ", kept.Columns.Cast(Of DataColumn)().Select(Function(k) "@p" & k.Ordinal)) & ")", r.ItemArray)
            Next
        End Try
    End Sub
    ' Jusa: a waiting patient's injection, checked as given, is saved on the order and the patient's queue row; checked
    ' again, the injection room's prescription prints.
    <Fact>
    Public Sub JusaGivesAndSavesAPatientsInjectionAndPrints()
        Start()
        Dim month = Left(Today, 6), chart = NewChart(), name = "주사" & Right(chart, 4)
        TableCreate(myCon, "", WSREC.DBDir, "ch" & month)
        TableCreate(myCon, "", WSREC.JinryoDir & "01", "jy" & month)
        TableCreate(myCon, "", WSREC.JinryoDir & "01", "jc" & month)
        Patient(chart, name, "6101011234567")
        ' The value Exec returns here is used as the queue row's key, both as ch_gdauto below and
        ' as gd_auto in the assert.
        Dim gd = Exec("INSERT INTO gd02 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_suname, gd_okchk, gd_time, gd_snchk) VALUES ('01', '2', @p0, '01', 'J1', @p1, '02', '1', @p2, '0', '0900', '1')", chart, Today, name)
        ' One order for the queue row with ch_chk '0', so saving can be seen to set it to '1'.
        Exec($"INSERT INTO ch{month} (ch_gdauto, ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_yscode, ch_myung, ch_ilto, ch_haesu, ch_oilto, ch_ohaesu, ch_ochongto, ch_ordercount, ch_chk, ch_dc, ch_orderday) VALUES (@p0, '01', '2', @p1, '01', 'J1', @p2, '02', '1', 'INJTEST', '생리식염수', '1', '1', '1', '1', '1', '1', '0', '0', @p2)", gd, chart, Today)
        Dim since = Date.Now.AddSeconds(-1)
        ' The hospital prints the injection room's prescriptions on a laser form (its setup; empty on a new install).
        Dim setup = (WSREC.JusaPrint_InTrue, WSREC.JusaPrint_InForm)
        WSREC.JusaPrint_InTrue = "Y" : WSREC.JusaPrint_InForm = "6"
        Try
            Dim orders = 0
            Dim run = OnScreen(Sub()
                         CallByName(Plugin(), "Jusa", CallType.Method, User(), BasePath, 0)
                         Dim frm = Open("FrmEMRJusa")
                         Dim list = Part(Of FpSpread)(frm, "sprList")
                         list.ActiveSheetIndex = 0
                         list.ActiveSheet.SetActiveCell(RowOf(list.ActiveSheet, 1, name), 1)
                         ' The list handler is called with False, and it loads the order sheet for
                         ' the patient on the active row.
                         frm.GetType().GetMethod("ListDblClickEvent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {False})
                         Dim o = Part(Of FpSpread)(frm, "sprOrder").Sheets(0)
                         ' Last non-empty row plus one gives the order count: 0 for an empty
                         ' sheet, 1 for the single inserted order.
                         orders = o.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                         ' Column 1 is the given check; after it is ticked, btnSave marks the
                         ' order as given.
                         o.Cells(0, 1).Value = True
                         Click(frm, "btnSave")
                         ' The row is ticked again before printing, since the print acts on
                         ' checked rows, as the test's heading describes.
                         o.Cells(0, 1).Value = True
                         Click(frm, "btnPrint")
                     End Sub, DialogResult.Yes)
            Assert.Equal(1, orders)
            Assert.Equal("1", Scalar($"SELECT ch_chk FROM ch{month} WHERE ch_chart = @p0", chart))
            ' Saving moves the queue row's gd_okchk from '0' to '2'.
            Assert.Equal("2", Scalar("SELECT gd_okchk FROM gd02 WHERE gd_auto = @p0", gd))
            ' The spaced title is matched whether or not pdftotext keeps the spaces, since Printed
            ' strips them from both sides.
            Assert.True(Printed(since, "처 방 전"), String.Join("|", run.Messages))
        Finally
            ' Puts the shared print settings back whatever the result, before the rows are
            ' deleted.
            WSREC.JusaPrint_InTrue = setup.Item1 : WSREC.JusaPrint_InForm = setup.Item2
            Exec("DELETE FROM gd02 WHERE gd_chart = @p0", chart)
            Exec($"DELETE FROM ch{month} WHERE ch_chart = @p0", chart)
            Exec("DELETE FROM wj WHERE wj_chart = @p0", chart)
        End Try
    End Sub
    ' Jusa: 원외 unticks 전체, and 전체 after 원외 shows the order tabs again.
    <Fact>
    Public Sub JusaAllModeAfterOutpatientModeShowsTheOrders()
        Dim allTicked = True, shown = False
        OnScreen(Sub()
                     CallByName(Plugin(), "Jusa", CallType.Method, User(), BasePath, 0)
                     Dim frm = Open("FrmEMRJusa")
                     Click(frm, "btnAll")
                     Click(frm, "btnWe")
                     ' Checked is read through Object, so it is bound late on whatever type btnAll
                     ' has.
                     allTicked = Part(Of Object)(frm, "btnAll").Checked
                     Click(frm, "btnAll")
                     ' 전체 is pressed again after 원외, and the order tabs have to be visible once
                     ' more.
                     shown = Part(Of Control)(frm, "sTabOrder").Visible
                 End Sub)
        Assert.False(allTicked)
        Assert.True(shown)
    End Sub
End Class
