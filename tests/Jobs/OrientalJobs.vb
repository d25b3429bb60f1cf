' One test a job for the oriental-medicine rooms (hTangJe, hMulri, hGumsa, hChimGu), the herbal prescription sheet
' (CheopLoad), the pharmacy (YakGuk, PhamInterfaceSend) and the narcotic print (HyangJungPrint), called as the host
' calls them and driven as their users do; the result is read back from the database, the sheet or the printed PDF.
' Rows carry fresh chart numbers and are deleted after.
Imports System.Reflection
Imports System.Windows.Forms
Imports cspModCommon.modCommon

''' <summary>
''' Seeds a patient's rows in the host's database, opens one of the host's screens through Plugin
''' inside OnScreen, drives it as a user would, and then checks the database, the sheet or the
''' printed text. Patient calls MonthTables first, which calls Start, then inserts the patient, the
''' visit and, for each room, a queue row, a visit line and an order line. It returns their keys,
''' which the tests later pass to Scalar. Inside OnScreen, OpenForm finds the screen that was
''' opened, Field and Invoke reach its private controls and handlers, PickFromPatientList or
''' PickFromQueue selects the patient, and Click presses the buttons. Each Finally block runs
''' DeletePatient on every chart, deletes the loginlog rows with a key above the maximum captured at
''' the start, and restores WSREC wherever a test changed it.
''' </summary>
Public Class OrientalJobs
    ''' <summary>
    ''' Set once, when the class is first used, so every test in a run uses the same yyyyMMdd day,
    ''' even when the run crosses midnight.
    ''' </summary>
    Friend Shared ReadOnly Today As String = Format(Date.Today, "yyyyMMdd")
    ''' <summary>
    ''' The yyyyMM prefix that names this month's tables. For example, the order lines go to "hch"
    ''' or "ch" followed by this prefix.
    ''' </summary>
    Friend Shared ReadOnly Month As String = Left(Today, 6)

    ' The month tables of today as the EMR makes them: the order lines (ch*/hch*) and the visits (jr*/jy*/jc*).
    Friend Shared Sub MonthTables()
        ' Patient relies on this call, because it runs MonthTables before its first insert.
        Start()
        ' The order-line tables are created in the main database directory (DBDir), under both the
        ' oriental and the plain prefix.
        For Each t In {"ch", "hch"}
            TableCreate(myCon, "", WSREC.DBDir, t & Month)
        Next
        ' The visit tables are created in both the JinryoDir and MisDir databases (each with "01"
        ' appended), so a patient seeded either way finds its tables.
        For Each d In {WSREC.JinryoDir & "01", WSREC.MisDir & "01"}
            For Each t In {"jr", "jy", "jc"}
                TableCreate(myCon, "", d, t & Month)
            Next
        Next
    End Sub

    ' A patient (wj) with a visit (jr) and, for each room, a queue row (hgd<room>/gd01) with one order line (hch*/ch*)
    ' and its visit line (jy). Returns the keys by room: gd_auto, ch_auto, jy_auto.
    Friend Shared Function Patient(chart As String, name As String, oriental As Boolean, weibgu As String, ParamArray rooms As String()) As Dictionary(Of String, (gd As Long, ch As Long, jy As Long, jr As Long))
        ' Runs before any insert so that the month tables named below exist, even on the first day
        ' of a new month.
        MonthTables()
        ' Oriental patients get their visit and visit line in the MisDir database and other
        ' patients in the JinryoDir one. The tests read jy_gschk back from the same database.
        Dim visitDb = If(oriental, WSREC.MisDir, WSREC.JinryoDir) & "01"
        ' Only the chart and the name vary. The value Exec returns is not kept, because the
        ' patient row is found again by wj_chart.
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday, wj_juso, wj_tel) VALUES (@p0, @p1, 'M', '19700101', '서울', '010')", chart, name)
        ' The value Exec returns is used as the visit's key. It links the queue row (gd_jrauto),
        ' the visit line (jy_jrauto) and the order line (ch_jrauto) to this visit.
        Dim jr = Exec($"INSERT INTO `{visitDb}`.jr{Month} (jr_chart, jr_saup, jr_weibgu, jr_ymd, jr_yuhyung, jr_jinchal) VALUES (@p0, '01', @p1, @p2, '03', '01')", chart, weibgu, Today)
        Dim keys As New Dictionary(Of String, (gd As Long, ch As Long, jy As Long, jr As Long))
        ' Each room gets its own set of three rows. With no rooms, only the patient and the visit
        ' are written and an empty dictionary is returned. A repeated room writes a second set and
        ' overwrites that room's keys, but DeletePatient still removes both sets by chart.
        For Each room In rooms
            ' An oriental room maps to its own queue table (room "02" gives hgd02). A non-oriental
            ' patient always goes to gd01, whatever the room, and to the plain ch table.
            Dim gdTable = If(oriental, "hgd" & room, "gd01"), chTable = If(oriental, "hch", "ch") & Month
            ' The room code is stored as gd_gubun. gd_chk, gd_okchk and gd_dc start at '0', which
            ' is the pending state that the save tests expect to see change to "1|2".
            Dim gd = Exec($"INSERT INTO {gdTable} (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_suname, gd_sex, gd_nai, gd_time, gd_chk, gd_okchk, gd_dc, gd_jrauto) " &
                          "VALUES ('01', @p0, @p1, '03', '01', @p2, @p3, '1', @p4, 'M', '56', '0900', '0', '0', '0', @p5)", weibgu, chart, Today, room, name, jr)
            ' jy_dd is the day of the month, taken as the last two digits of Today. The line's
            ' code is "TY" plus the room, so room "04" gives "TY04", the code the acupuncture
            ' tests look for.
            Dim jy = Exec($"INSERT INTO `{visitDb}`.jy{Month} (jy_saup, jy_weibgu, jy_chart, jy_yuhyung, jy_jinchal, jy_ymd, jy_dd, jy_jrauto, jy_yscode, jy_myung, jy_hcode, jy_gschk, jy_dc, jy_ilto, jy_haesu, jy_chongto) " &
                          "VALUES ('01', @p0, @p1, '03', '01', @p2, @p3, @p4, @p5, '시험처치', @p6, '', '0', '1', '1', '1')", weibgu, chart, Today, Right(Today, 2), jr, "TY" & room, room)
            ' The order line carries all three keys (queue, visit and visit line). @p3 (the room)
            ' is reused as both ch_gubun and ch_hcode, and ch_indate is the day followed by
            ' "0900". ch_chk and ch_dc are '0', so the line starts open and not cancelled.
            Dim ch = Exec($"INSERT INTO {chTable} (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_jrauto, ch_jyauto, ch_yscode, ch_myung, ch_hcode, ch_ilto, ch_haesu, ch_chongto, ch_chk, ch_dc, ch_outage, ch_ordernumber, ch_orderday, ch_indate) " &
                          "VALUES ('01', @p0, @p1, '03', '01', @p2, @p3, '1', @p4, @p5, @p6, @p7, '시험처치', @p3, '1', '1', '1', '0', '0', '0', '1', @p2, @p8)", weibgu, chart, Today, room, gd, jr, jy, "TY" & room, Today & "0900")
            keys(room) = (gd, ch, jy, jr)
        Next
        Return keys
    End Function

    ''' <summary>
    ''' Deletes by chart number, so every row written for the chart is removed, however many rooms
    ''' or repeated calls created them.
    ''' </summary>
    Friend Shared Sub DeletePatient(chart As String)
        ' Runs first because the herb lines are found only through their hcheopdata parent. Once
        ' the parent rows are deleted, the subquery would match nothing.
        Exec("DELETE FROM hcheopdatalist WHERE cdl_cdauto IN (SELECT cd_auto FROM hcheopdata WHERE cd_chart = @p0)", chart)
        ' Each entry is "table:prefix", and the prefix is joined to "_chart" to name the column
        ' the rows are matched on. Only this month's order-line tables are listed, so tests that
        ' write to other months delete those rows themselves.
        For Each t In {"wj:wj", "hgd01:gd", "hgd02:gd", "hgd03:gd", "hgd04:gd", "gd01:gd", "hch" & Month & ":ch", "ch" & Month & ":ch", "hcheopdata:cd", "hptlist:pl", "phamilyun:pi"}
            Dim p = t.Split(":"c)
            ' Tables that do not exist in DBDir are skipped, so the cleanup also works in a
            ' database where, for example, hptlist or phamilyun has never been created.
            If TableExists(WSREC.DBDir, p(0)) Then Exec($"DELETE FROM `{p(0)}` WHERE {p(1)}_chart = @p0", chart)
        Next
        ' Both visit databases are cleared whatever the oriental flag was, since the chart's rows
        ' can only be in one of them.
        For Each d In {WSREC.JinryoDir & "01", WSREC.MisDir & "01"}
            Exec($"DELETE FROM `{d}`.jr{Month} WHERE jr_chart = @p0", chart)
            Exec($"DELETE FROM `{d}`.jy{Month} WHERE jy_chart = @p0", chart)
        Next
    End Sub

    ''' <summary>
    ''' Returns a field or a property, public or not, by name, and checks the runtime type first and
    ''' then each base type. DeclaredOnly limits each lookup to one level, so a private member
    ''' declared on a base class is found on the level that declares it. At each level a field wins
    ''' over a property. The result is Object, so callers reach its members late-bound (for example
    ''' list.Sv).
    ''' </summary>
    Friend Shared Function Field(target As Object, name As String) As Object
        Dim t = target.GetType()
        While t IsNot Nothing
            Dim f = t.GetField(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(target)
            Dim p = t.GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(target)
            t = t.BaseType
        End While
        ' Reached only when no level of the hierarchy declares the name, so a renamed control
        ' fails the test at this point with the type and member names.
        Throw New MissingMemberException(target.GetType().Name, name)
    End Function

    ''' <summary>
    ''' Calls a method by name, including non-public event handlers such as ListDblClickEvent,
    ''' passing args as they are. Unlike Field, it does not walk BaseType.
    ''' </summary>
    Friend Shared Function Invoke(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().InvokeMember(name, BindingFlags.InvokeMethod Or BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, target, args)
    End Function

    Friend Shared Function OpenForm(name As String) As Form
        ' Matches on the runtime type name. If no open form has that name, First throws
        ' InvalidOperationException; if several do, the first in OpenForms order is returned.
        Return Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = name)
    End Function

    ' Double-clicks the chart's row in a room's patient list (PatientList).
    Friend Shared Sub PickFromPatientList(form As Form, chart As String)
        ' The patient list is reached through its PatientList1 field. Its Sv sheet and its
        ' CallCellDoubleClick member are called late-bound.
        Dim list = Field(form, "PatientList1")
        Dim sv As FarPoint.Win.Spread.SheetView = list.Sv
        ' Compares the chart number with the text in column 0 of each row of the list's current
        ' sheet. The first match is double-clicked and the method returns; if no row matches, it
        ' throws.
        For r = 0 To sv.RowCount - 1
            If sv.Cells(r, 0).Text = chart Then list.CallCellDoubleClick(r) : Return
        Next
        Throw New Xunit.Sdk.XunitException(chart & " is not listed")
    End Sub

    ' Picks the chart's row in a queue sheet (sprList, rows tagged with their visit) as a double-click does.
    Friend Shared Sub PickFromQueue(form As Form, chart As String)
        ' Unlike PickFromPatientList, this looks in the sheet that is active at the moment and
        ' identifies rows by the record in their tag rather than by cell text.
        Dim spr As FarPoint.Win.Spread.FpSpread = Field(form, "sprList")
        Dim sv = spr.ActiveSheet
        For r = 0 To sv.RowCount - 1
            Dim tag = sv.Cells(r, 0).Tag
            ' Rows with no tag or a String tag are skipped. On every other row, the tag's Chart
            ' member is read late-bound and compared with the chart number.
            If tag IsNot Nothing AndAlso TypeOf tag IsNot String AndAlso tag.Chart = chart Then
                ' The active cell is set first because ListDblClickEvent is called directly, with
                ' False, rather than through a mouse event, so the row it acts on comes from the
                ' active cell.
                sv.SetActiveCell(r, 0)
                Invoke(form, "ListDblClickEvent", False)
                Return
            End If
        Next
        Throw New Xunit.Sdk.XunitException(chart & " is not in the queue")
    End Sub

    Private Shared Sub Click(form As Form, button As String)
        ' PerformClick is looked up on the control's runtime type, so the same call works for any
        ' control type that declares it. If the type has no such method, GetMethod returns Nothing
        ' and the Invoke call throws. The field is read twice, once for the type and once as the
        ' target.
        CType(Field(form, button), Control).GetType().GetMethod("PerformClick").Invoke(Field(form, button), Nothing)
    End Sub

    ' A herbal prescription with its herbs fills the prescription sheet (herbs between the rows tagged 시작 and 끝)
    ' and prints it.
    <Fact>
    Public Sub CheopLoadFillsAndPrintsAPrescriptionWithHerbs()
        ' NewChart gives a chart number not used by any other row, and the Finally block removes
        ' everything written under it.
        Dim chart = NewChart()
        Try
            Dim k = Patient(chart, "한약환자", True, "2", "01")("01")
            ' cd_auto comes back from Exec and becomes the parent key of the herb lines. The
            ' quoted numbers after '쌍화탕' fill the columns named by DataJobs.Numbers, in that
            ' order.
            Dim cd = Exec("INSERT INTO hcheopdata (cd_index, cd_chart, cd_saup, cd_ymd, cd_jrauto, cd_jyauto, cd_myung, " & DataJobs.Numbers & ") " &
                          "VALUES (1, @p0, '01', @p1, @p2, @p3, '쌍화탕', '2', '20', '120', '20', '30', '30000', '1', '0')", chart, Today, k.jr, k.jy)
            ' Two herbs with cdl_dup 1 and 2, both linked to the prescription through @p0 = cd.
            ' The test expects both names on the sheet and in the print.
            Exec("INSERT INTO hcheopdatalist (cdl_cdauto, cdl_dup, cdl_yakje, cdl_code, cdl_volumn, cdl_danwi) VALUES (@p0, 1, '당귀', 'H1', '8', 'g'), (@p0, 2, '감초', 'H2', '4', 'g')", cd)
            Dim g = Plugin()
            ' The record is built from the row as it was stored, so the screen works from the same
            ' data the host would read back.
            Dim rec = g.CheopDataReadFromDR(Rows("SELECT * FROM hcheopdata WHERE cd_auto = @p0", cd).Rows(0))
            Dim cells As String = ""
            Dim start = Date.Now
            ' Both CheopLoad calls run inside OnScreen, and the messages shown during the run are
            ' collected in run.Messages, which must stay empty.
            Dim run = OnScreen(Sub()
                                   Dim spread As New FarPoint.Win.Spread.FpSpread()
                                   ' The new spread starts without sheets, so one is added before
                                   ' CheopLoad is given sheet index 0.
                                   spread.Sheets.Add(New FarPoint.Win.Spread.SheetView())
                                   g.CheopLoad(spread, 0, rec)
                                   Dim sv = spread.Sheets(0)
                                   ' Every cell's text is joined with "|" into one string, so the
                                   ' asserts can find the herb and prescription names wherever
                                   ' CheopLoad placed them.
                                   For r = 0 To sv.RowCount - 1
                                       For c = 0 To sv.ColumnCount - 1
                                           cells &= sv.Cells(r, c).Text & "|"
                                       Next
                                   Next
                                   ' The second call passes no spread and True for the last
                                   ' argument. This is the printing call that PrintedText checks
                                   ' afterwards.
                                   g.CheopLoad(Nothing, 0, rec, True)
                               End Sub)
            Assert.Empty(run.Messages)
            Assert.Contains("당귀", cells)
            Assert.Contains("감초", cells)
            Assert.Contains("쌍화탕", cells)
            ' PrintedText receives the time captured before the run, so it is expected to find
            ' output printed after that time that contains both herbs and the chart.
            Assert.NotEmpty(PrintedText(start, "당귀", "감초", chart))
        Finally
            DeletePatient(chart)
        End Try
    End Sub
    ' The day's psychotropic lines of the ward's inpatients show in the order pane on opening; 출력 with the boxes
    ' labelled 향정 처방전 and 마약 처방전 ticked prints the 향정 slip and marks its visit line printed (jy_etc12); with no
    ' 마약 slip form set no 마약 slip prints, and the 마약 line stays unprinted.
    <Fact>
    Public Sub HyangJungPrintShowsTheDaysNarcoticLinesAndPrintsThem()
        Start()
        ' before is the highest loginlog key at the start (0 when the table is empty); the Finally
        ' block deletes only rows above it. WSREC is kept in saved because the test changes
        ' HyPrint_InForm and DrugPrint_InForm.
        Dim chart = NewChart(), saved = WSREC, before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            ' Removes any TYSH row left by an earlier run before inserting, so the code matches a
            ' single ys row.
            Exec("DELETE FROM ys WHERE ys_code = 'TYSH'")
            ' TYSH and TYSM, inserted below, differ only in code, name and ys_etc2 ('1' here, '2'
            ' for TYSM).
            Exec("INSERT INTO ys (ys_code, ys_myung, ys_etc2, ys_hcode, ys_hmcode) VALUES ('TYSH', '시험향정', '1', '03', '0301')")
            Dim k = Patient(chart, "향정환자", False, "1", "01")("01")
            ' jy_bs is set to '1' on this visit line, and the TYSM line copies it through its
            ' SELECT.
            Exec($"UPDATE `{WSREC.JinryoDir}01`.jy{Month} SET jy_bs = '1' WHERE jy_auto = @p0", k.jy)
            ' Turns the order line Patient created into the TYSH line, with ch_mcodegubun 'J'.
            Exec($"UPDATE ch{Month} SET ch_yscode = 'TYSH', ch_myung = '시험향정', ch_mcodegubun = 'J' WHERE ch_auto = @p0", k.ch)
            Exec("INSERT INTO ys (ys_code, ys_myung, ys_etc2, ys_hcode, ys_hmcode) VALUES ('TYSM', '시험마약', '2', '03', '0301')")
            ' Copies the visit line's keys and day into a second line with code TYSM. Its new key
            ' maJy is what the final asserts read jy_etc12 from.
            Dim maJy = Exec($"INSERT INTO `{WSREC.JinryoDir}01`.jy{Month} (jy_saup, jy_weibgu, jy_chart, jy_yuhyung, jy_jinchal, jy_ymd, jy_dd, jy_jrauto, jy_yscode, jy_bs) " &
                            $"SELECT jy_saup, jy_weibgu, jy_chart, jy_yuhyung, jy_jinchal, jy_ymd, jy_dd, jy_jrauto, 'TYSM', jy_bs FROM `{WSREC.JinryoDir}01`.jy{Month} WHERE jy_auto = @p0", k.jy)
            ' Copies the order line with its jyauto replaced by @p1 (maJy), so each of the two
            ' drugs has its own order line and its own visit line under the same visit.
            Exec($"INSERT INTO ch{Month} (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_jrauto, ch_jyauto, ch_yscode, ch_myung, ch_hcode, ch_ilto, ch_haesu, ch_chongto, ch_chk, ch_dc, ch_outage, ch_ordernumber, ch_orderday, ch_indate, ch_mcodegubun) " &
                 $"SELECT ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_jrauto, @p1, 'TYSM', '시험마약', ch_hcode, ch_ilto, ch_haesu, ch_chongto, ch_chk, ch_dc, ch_outage, ch_ordernumber, ch_orderday, ch_indate, ch_mcodegubun FROM ch{Month} WHERE ch_auto = @p0", k.ch, maJy)
            ' The psychotropic slip form is set to "1" and the narcotic slip form is left empty.
            ' The last two asserts depend on this pair.
            WSREC.HyPrint_InForm = "1"
            WSREC.DrugPrint_InForm = ""
            Dim shown As New List(Of String)
            Dim top As Integer = -1
            Dim start = Date.Now
            OnScreen(Sub()
                         ' Opened for the day and the chart. The empty string and 0 are passed as
                         ' they stand.
                         Plugin().HyangJungPrint(myCon, WSREC, CType(WKSREC, KwaSuRec()), Today, User(), "", 0, chart)
                         Dim f = OpenForm("FrmEMRWardPrint")
                         Dim spr As FarPoint.Win.Spread.FpSpread = Field(f, "sprOrder")
                         ' Lets pending window messages run before the order pane is read and
                         ' scrolled.
                         Application.DoEvents()
                         Dim sv = spr.Sheets(0)
                         ' Collects the text of column 5 in every row, where TYSH is expected to
                         ' appear.
                         For r = 0 To sv.RowCount - 1
                             shown.Add(sv.Cells(r, 5).Text)
                         Next
                         ' The viewport's top row must be 0, meaning the pane shows its first row
                         ' on opening.
                         top = spr.GetViewportTopRow(0)
                         For Each label In {"향정 처방전", "마약 처방전"}
                             ' Single throws unless exactly one visible CheckBoxX carries the
                             ' label, so the test finds the right box even if hidden copies exist.
                             Dim box As Object = AllControls(f).Single(Function(c) c.GetType().Name = "CheckBoxX" AndAlso c.Text = label AndAlso c.Visible)
                             box.Checked = True
                         Next
                         Click(f, "btnPrint")
                     End Sub)
            Assert.Contains("TYSH", shown)
            Assert.Equal(0, top)
            ' The psychotropic line is marked "1" in jy_etc12, and the narcotic line is not,
            ' because no narcotic slip form was set.
            Assert.Equal("1", Scalar($"SELECT jy_etc12 FROM `{WSREC.JinryoDir}01`.jy{Month} WHERE jy_auto = @p0", k.jy))
            Assert.NotEqual("1", Scalar($"SELECT jy_etc12 FROM `{WSREC.JinryoDir}01`.jy{Month} WHERE jy_auto = @p0", maJy))
            ' "향정처방전" must appear in text printed after start, together with the chart.
            Assert.NotEmpty(PrintedText(start, "향정처방전", chart))
        Finally
            ' Restored first in the Finally block, so the changed form settings do not reach later
            ' tests even if cleanup below fails.
            WSREC = saved
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            Exec("DELETE FROM ys WHERE ys_code IN ('TYSH', 'TYSM')")
            DeletePatient(chart)
        End Try
    End Sub
    ' The decoction room saves a picked patient's ticked line: hch ch_chk, hgd01 gd_chk/okchk and the visit line's jy_gschk.
    <Fact>
    Public Sub HTangJeSavesAPickedPatientsLines()
        Dim chart = NewChart(), other = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "탕제환자", True, "2", "01")("01")
            ' A second patient in the same room. Their queue row must stay "0|0", which shows the
            ' save touched only the picked patient.
            Dim o = Patient(other, "탕제환자2", True, "2", "01")("01")
            Dim run = OnScreen(Sub()
                                   Plugin().hTangJe(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                                   Dim f = OpenForm("frmhEMRTangJe")
                                   PickFromPatientList(f, chart)
                                   ' Column 14 of the history sheet holds the order line's key.
                                   ' Val reads the cell value as a number, and only the row
                                   ' matching k.ch gets its tick in column 0.
                                   Dim sv = CType(Field(f, "HistorySheet"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                                   For r = 0 To sv.RowCount - 1
                                       If Val(sv.Cells(r, 14).Value) = k.ch Then sv.Cells(r, 0).Value = True
                                   Next
                                   Click(f, "cmdSave")
                               End Sub)
            ' A saved tick sets ch_chk to "1", gd_chk and gd_okchk to "1|2", and jy_gschk to "Y"
            ' on the MisDir visit line.
            Assert.Equal("1", Scalar($"SELECT ch_chk FROM hch{Month} WHERE ch_auto = @p0", k.ch))
            Assert.Equal("1|2", Scalar("SELECT CONCAT(gd_chk, '|', gd_okchk) FROM hgd01 WHERE gd_auto = @p0", k.gd))
            Assert.Equal("Y", Scalar($"SELECT jy_gschk FROM `{WSREC.MisDir}01`.jy{Month} WHERE jy_auto = @p0", k.jy))
            Assert.Equal("0|0", Scalar("SELECT CONCAT(gd_chk, '|', gd_okchk) FROM hgd01 WHERE gd_auto = @p0", o.gd))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            DeletePatient(chart)
            DeletePatient(other)
        End Try
    End Sub

    ' A line whose original dose and count (ch_oilto, ch_ohaesu) are NULL lists in the decoction room and in its batch
    ' print list (탕제실 일괄출력, 조회).
    <Fact>
    Public Sub HTangJeListsALineWithoutOriginalDoseAndCount()
        Dim chart = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "탕제환자", True, "2", "01")("01")
            ' NULL in both original columns is what the decoction room and its batch list must
            ' still list.
            Exec($"UPDATE hch{Month} SET ch_oilto = NULL, ch_ohaesu = NULL WHERE ch_auto = @p0", k.ch)
            Dim codes As String = "", listed As String = ""
            OnScreen(Sub()
                         Plugin().hTangJe(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("frmhEMRTangJe")
                         PickFromPatientList(f, chart)
                         ' Column 2 of the history sheet is collected with "|" after each code,
                         ' and the assert looks for "TY01|".
                         Dim sv = CType(Field(f, "HistorySheet"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                         For r = 0 To sv.RowCount - 1
                             codes &= sv.Cells(r, 2).Text & "|"
                         Next
                         ' cmdAllPrint opens frmhEMRTangjeAllPrint, and cmdStart runs its query.
                         ' Column 2 (chart) and column 9 (code) are paired as "chart:code|".
                         Click(f, "cmdAllPrint")
                         Dim a = OpenForm("frmhEMRTangjeAllPrint")
                         Click(a, "cmdStart")
                         Dim lv = CType(Field(a, "sprList"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                         For r = 0 To lv.RowCount - 1
                             listed &= lv.Cells(r, 2).Text & ":" & lv.Cells(r, 9).Text & "|"
                         Next
                     End Sub)
            Assert.Contains("TY01|", codes)
            Assert.Contains(chart & ":TY01|", listed)
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            DeletePatient(chart)
        End Try
    End Sub

    ' Saving a patient with a memo in the decoction room leaves the memo of another patient in progress
    ' (gd_jinryochk '1') as it was.
    <Fact>
    Public Sub HTangJeSavesTheMemoOnlyForThePickedPatient()
        Dim chart = NewChart(), other = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "탕제환자", True, "2", "01")("01")
            ' The second patient is seeded with the same room and day, so both queue rows are in
            ' the same table when the memo is saved.
            Dim o = Patient(other, "탕제환자2", True, "2", "01")("01")
            OnScreen(Sub()
                         Plugin().hTangJe(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("frmhEMRTangJe")
                         PickFromPatientList(f, chart)
                         ' Done after the pick, so the form has already loaded its rows. The other
                         ' patient is marked in progress with their own memo directly in the
                         ' database, and that memo must survive the save.
                         Exec("UPDATE hgd01 SET gd_jinryochk = '1', gd_chamgo = '다른메모' WHERE gd_auto = @p0", o.gd)
                         ' txtMemo is reached through Field and its Text is set late-bound, as a
                         ' user would type it before cmdSave.
                         Field(f, "txtMemo").Text = "탕제메모"
                         Click(f, "cmdSave")
                     End Sub)
            Assert.Equal("탕제메모", Scalar("SELECT gd_chamgo FROM hgd01 WHERE gd_auto = @p0", k.gd))
            Assert.Equal("다른메모", Scalar("SELECT gd_chamgo FROM hgd01 WHERE gd_auto = @p0", o.gd))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            DeletePatient(chart)
            DeletePatient(other)
        End Try
    End Sub

    ' The oriental PT room, for a user holding its rights, saves the picked patient's treatment with the start time
    ' typed as digits: hptlist, hch ch_chk, hgd02.
    <Fact>
    Public Sub HMulriSavesTheTreatmentWithItsTypedStartTime()
        Dim chart = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "물리환자", True, "2", "02")("02")
            Dim run = OnScreen(Sub()
                                   Plugin().hMulri(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                                   Dim f = OpenForm("frmhEMRMulri")
                                   PickFromPatientList(f, chart)
                                   Dim sv = CType(Field(f, "HistorySpread"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                                   ' Ticks the first row of the history sheet and types "0930" as
                                   ' digits in column 7. The expected pl_stime is the day followed
                                   ' by those digits, e.g. yyyyMMdd plus "0930".
                                   sv.Cells(0, 0).Value = True
                                   sv.Cells(0, 7).Text = "0930"
                                   Click(f, "cmdSave")
                               End Sub)
            ' No message containing "권한" may be shown, which is how a missing right would surface.
            Assert.DoesNotContain(run.Messages, Function(m) m.Contains("권한"))
            ' The session row is found through pl_chauto, the order line's key, and must carry the
            ' typed time and pl_chk "1".
            Assert.Equal(Today & "0930|1", Scalar("SELECT CONCAT(pl_stime, '|', pl_chk) FROM hptlist WHERE pl_chauto = @p0", k.ch))
            Assert.Equal("1", Scalar($"SELECT ch_chk FROM hch{Month} WHERE ch_auto = @p0", k.ch))
            Assert.Equal("1", Scalar("SELECT gd_chk FROM hgd02 WHERE gd_auto = @p0", k.gd))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            ' Runs before DeletePatient, because the subquery finds the hptlist rows only through
            ' this month's hch rows for the chart.
            Exec("DELETE FROM hptlist WHERE pl_chauto IN (SELECT ch_auto FROM hch" & Month & " WHERE ch_chart = @p0)", chart)
            DeletePatient(chart)
        End Try
    End Sub

    ' The oriental PT room refuses 다음 pressed on its history sheet; a plain save of the next patient then leaves the
    ' unticked line pending: hptlist pl_chk, hch ch_chk.
    <Fact>
    Public Sub HMulriSaveAfterARefusedNextLeavesUntickedLinesPending()
        Dim chart = NewChart(), other = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            ' This patient's keys are not needed, since only the next patient's line is checked.
            Patient(chart, "물리환자", True, "2", "02")
            Dim o = Patient(other, "다음환자", True, "2", "02")("02")
            Dim run = OnScreen(Sub()
                                   Plugin().hMulri(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                                   Dim f = OpenForm("frmhEMRMulri")
                                   PickFromPatientList(f, chart)
                                   ' Switches the history spread to its second sheet before 다음,
                                   ' the case in which the screen must refuse.
                                   CType(Field(f, "HistorySpread"), FarPoint.Win.Spread.FpSpread).ActiveSheetIndex = 1
                                   Click(f, "cmdNext")
                                   PickFromPatientList(f, other)
                                   Click(f, "cmdSave")
                               End Sub)
            ' The refusal shows a message containing "처방내역란에서".
            Assert.Contains(run.Messages, Function(m) m.Contains("처방내역란에서"))
            ' Nothing was ticked for the next patient, so the save writes pl_chk "0" and leaves
            ' ch_chk "0".
            Assert.Equal("0", Scalar("SELECT pl_chk FROM hptlist WHERE pl_chauto = @p0", o.ch))
            Assert.Equal("0", Scalar($"SELECT ch_chk FROM hch{Month} WHERE ch_auto = @p0", o.ch))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            ' Removes the session rows of both charts through their order lines before the order
            ' lines themselves are deleted.
            Exec("DELETE FROM hptlist WHERE pl_chauto IN (SELECT ch_auto FROM hch" & Month & " WHERE ch_chart IN (@p0, @p1))", chart, other)
            DeletePatient(chart)
            DeletePatient(other)
        End Try
    End Sub

    ' The oriental PT room's 대기상태로 on a visit whose only line is cancelled (ch_dc '1') sets the visit back to
    ' waiting: hgd02 gd_chk/okchk.
    <Fact>
    Public Sub HMulriSetsAVisitWithoutOpenLinesBackToWaiting()
        Dim chart = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "대기환자", True, "2", "02")("02")
            ' Puts the visit in the done state ("1|2") before the screen opens, so it is listed on
            ' the patient list's second sheet.
            Exec("UPDATE hgd02 SET gd_chk = '1', gd_okchk = '2' WHERE gd_auto = @p0", k.gd)
            ' With its only line cancelled, the visit has no open lines, which is the case in
            ' which 대기상태로 must reset it to "0|0".
            Exec($"UPDATE hch{Month} SET ch_dc = '1' WHERE ch_auto = @p0", k.ch)
            OnScreen(Sub()
                         Plugin().hMulri(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("frmhEMRMulri")
                         ' The visit is done (gd_chk 1), so it is on the second sheet; a right-click on its row opens the menu.
                         Dim list = Field(f, "PatientList1")
                         list.ActiveSheetIndex = 1
                         Dim sv As FarPoint.Win.Spread.SheetView = list.Sv, row = 0
                         ' Steps down column 0 of the second sheet until the chart's row is
                         ' reached.
                         While sv.Cells(row, 0).Text <> chart : row += 1 : End While
                         ' A right-button CellClickEventArgs on that row is handed to the list's
                         ' own Spread_CellClick handler. The menu item's handler is then called as
                         ' if chosen from the menu.
                         Invoke(list, "Spread_CellClick", list, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, row, 0, 0, 0, MouseButtons.Right, False, False))
                         Invoke(f, "대기상태로ToolStripMenuItem_Click", f, EventArgs.Empty)
                     End Sub)
            Assert.Equal("0|0", Scalar("SELECT CONCAT(gd_chk, '|', gd_okchk) FROM hgd02 WHERE gd_auto = @p0", k.gd))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            DeletePatient(chart)
        End Try
    End Sub

    ' The oriental exam room saves the picked patient's ticked line: hch ch_chk and hgd03 gd_chk/okchk.
    <Fact>
    Public Sub HGumsaSavesAPickedPatientsLines()
        Dim chart = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "검사환자", True, "2", "03")("03")
            OnScreen(Sub()
                         Plugin().hGumsa(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("frmhEMRGumsa")
                         PickFromPatientList(f, chart)
                         ' Ticks the first row of the history sheet, the only line Patient created
                         ' for this chart.
                         CType(Field(f, "HistorySheet"), FarPoint.Win.Spread.FpSpread).Sheets(0).Cells(0, 0).Value = True
                         Click(f, "cmdSave")
                     End Sub)
            Assert.Equal("1", Scalar($"SELECT ch_chk FROM hch{Month} WHERE ch_auto = @p0", k.ch))
            ' The same "1|2" done state as the decoction room, but in hgd03.
            Assert.Equal("1|2", Scalar("SELECT CONCAT(gd_chk, '|', gd_okchk) FROM hgd03 WHERE gd_auto = @p0", k.gd))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            DeletePatient(chart)
        End Try
    End Sub

    ' The oriental exam room opens a day whose group test (two items in kgs) comes before another line: each item
    ' keeps its own row and the next line goes below them.
    <Fact>
    Public Sub HGumsaShowsEachItemOfAGroupTestAboveTheNextLine()
        Dim chart = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Dim shown As New List(Of String)
        Try
            Dim k = Patient(chart, "묶음환자", True, "2", "03")("03")
            Exec("DELETE FROM kgs WHERE gs_code = 'TGJ1'")
            ' Two items of the group test, in gs_dup order 1 and 2. Both are deleted by code
            ' first, so a leftover row from an earlier run cannot add a third.
            Exec("INSERT INTO kgs (gs_code, gs_dup, gs_subcode, gs_submyung) VALUES ('TGJ1', 1, 'TS1', '항목1'), ('TGJ1', 2, 'TS2', '항목2')")
            ' Turns the seeded line into the group test TGJ1 with ch_dup1 1, so it comes before
            ' the next line.
            Exec($"UPDATE hch{Month} SET ch_yscode = 'TGJ1', ch_mcodegubun = 'J', ch_dup1 = 1 WHERE ch_auto = @p0", k.ch)
            ' The following line has ch_dup1 2, so it sorts after the group. It is linked to the
            ' same queue row through @p2 = k.gd and has no visit keys.
            Exec($"INSERT INTO hch{Month} (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_yscode, ch_myung, ch_mcodegubun, ch_dup1, ch_dup, ch_chk, ch_dc) " &
                 "VALUES ('01', '2', @p0, '03', '01', @p1, '03', '1', @p2, 'TGX2', '다음검사', 'M', 2, 1, '0', '0')", chart, Today, k.gd)
            OnScreen(Sub()
                         Plugin().hGumsa(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("frmhEMRGumsa")
                         PickFromPatientList(f, chart)
                         Dim sv = CType(Field(f, "HistorySheet"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                         ' Reads the first three rows as "column 1/column 4" text, i.e. the code
                         ' and the item.
                         For r = 0 To 2
                             shown.Add(sv.Cells(r, 1).Text & "/" & sv.Cells(r, 4).Text)
                         Next
                     End Sub)
            ' The group's code shows only on its first row ("TGJ1/TS1"), the second item has an
            ' empty column 1 ("/TS2"), and the next line follows with no item ("TGX2/").
            Assert.Equal({"TGJ1/TS1", "/TS2", "TGX2/"}, shown)
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            Exec("DELETE FROM kgs WHERE gs_code = 'TGJ1'")
            DeletePatient(chart)
        End Try
    End Sub

    ' The oriental exam room's history (its second sheet): a past test day without lines between two with lines, the
    ' older still listed.
    <Fact>
    Public Sub HGumsaHistoryListsTheDaysPastADayWithoutLines()
        Dim chart = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        ' Two past days, 40 and 20 days back, so they can fall in different months and so in
        ' different order-line tables.
        Dim older = Format(Date.Today.AddDays(-40), "yyyyMMdd"), empty = Format(Date.Today.AddDays(-20), "yyyyMMdd"), shown = ""
        Try
            Patient(chart, "이력환자", True, "2", "03")
            ' Each past day gets its month's hch table and a done queue row in hgd03. Only the
            ' older day also gets an order line, below.
            For Each ymd In {older, empty}
                TableCreate(myCon, "", WSREC.DBDir, "hch" & ymd.Substring(0, 6))
                Exec("INSERT INTO hgd03 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_suname, gd_chk, gd_okchk, gd_dc) " &
                     "VALUES ('01', '2', @p0, '03', '01', @p1, '03', '1', '이력환자', '1', '2', '0')", chart, ymd)
            Next
            ' The order line goes into the older day's month table, whose name is taken from the
            ' first six digits of older.
            Exec($"INSERT INTO hch{older.Substring(0, 6)} (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_yscode, ch_myung, ch_mcodegubun, ch_dup1, ch_dup, ch_chk, ch_dc) " &
                 "VALUES ('01', '2', @p0, '03', '01', @p1, '03', '1', 'TY03', '지난검사', 'M', 1, 1, '1', '0')", chart, older)
            OnScreen(Sub()
                         Plugin().hGumsa(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("frmhEMRGumsa")
                         PickFromPatientList(f, chart)
                         Dim spr = CType(Field(f, "HistorySheet"), FarPoint.Win.Spread.FpSpread)
                         ' The history is on the second sheet. Column 0 of every row is joined
                         ' with a space after each value.
                         spr.ActiveSheetIndex = 1
                         For r = 0 To spr.Sheets(1).RowCount - 1
                             shown &= spr.Sheets(1).Cells(r, 0).Text & " "
                         Next
                     End Sub)
            ' The older day must be listed in the "0000-00-00" form; Val turns the digits into a
            ' number that the mask splits, e.g. 12345678 becomes "1234-56-78".
            Assert.Contains(Format(Val(older), "0000-00-00") & " ", shown)
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            ' This table can belong to an earlier month, which DeletePatient does not cover, so
            ' the chart's rows are removed here.
            Exec($"DELETE FROM hch{older.Substring(0, 6)} WHERE ch_chart = @p0", chart)
            DeletePatient(chart)
        End Try
    End Sub

    ' The oriental PT room's progress note: another therapist's note of the day, edited and saved, records the editor
    ' as its updater; deleting it leaves the day's note of another sub-category.
    <Fact>
    Public Sub HMulriProgressNoteRecordsItsEditorAndDeletesOnlyItsOwnKind()
        Dim chart = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Patient(chart, "경과환자", True, "2", "02")
            ' The same insert serves for both notes. Both are written by 'OTHER', not the test
            ' user, and they differ only in text and prog_etc3.
            Dim note = "INSERT INTO progressnote (prog_gubun, prog_saup, prog_weibgu, prog_chart, prog_yuhyung, prog_jinchal, prog_ymd, prog_dup, prog_progress, prog_username, prog_etc3, prog_dc) " &
                       "VALUES ('G', '01', '2', @p0, '03', '01', @p1, 1, @p2, 'OTHER', @p3, '0')"
            ' mine has prog_etc3 "1" and other "2". Their keys are used to read each note back.
            Dim mine = Exec(note, chart, Today, "처음 경과", "1"), other = Exec(note, chart, Today, "다른 경과", "2")
            OnScreen(Sub()
                         Plugin().hMulri(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("frmhEMRMulri")
                         PickFromPatientList(f, chart)
                         CType(Field(f, "txtProgress"), Control).Text = "고친 경과"
                         ' The save and delete handlers are called directly with the form as
                         ' sender. The text is set again before the delete so that the box holds
                         ' the saved note's text.
                         Invoke(f, "cmdPSave_Click", f, EventArgs.Empty)
                         CType(Field(f, "txtProgress"), Control).Text = "고친 경과"
                         Invoke(f, "cmdPDelete_Click", f, EventArgs.Empty)
                     End Sub, DialogResult.Yes)
            ' The saved note records the test user's ID as prog_upuser and, once deleted, prog_dc
            ' "1".
            Assert.Equal(User().ID & "|1", Scalar("SELECT CONCAT(prog_upuser, '|', prog_dc) FROM progressnote WHERE prog_auto = @p0", mine))
            ' The other note is of a different prog_etc3, so the delete must leave its prog_dc at
            ' "0".
            Assert.Equal("0", Scalar("SELECT prog_dc FROM progressnote WHERE prog_auto = @p0", other))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            Exec("DELETE FROM progressnote WHERE prog_chart = @p0", chart)
            DeletePatient(chart)
        End Try
    End Sub

    ' The oriental PT room's history (its second sheet): a line treated in two sessions shows each session's time.
    <Fact>
    Public Sub HMulriHistoryShowsEachSessionsTime()
        Dim chart = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog")), shown = ""
        Try
            Dim k = Patient(chart, "회차환자", True, "2", "02")("02")
            ' ch_ilto 2 means two sessions, matching the two hptlist rows below with pl_dup 1 and
            ' 2.
            Exec($"UPDATE hch{Month} SET ch_ilto = '2' WHERE ch_auto = @p0", k.ch)
            ' The sessions start at 0900 and 1000 on the day and are stored as the day followed by
            ' the time. The history must show them as "09:00" and "10:00".
            Exec("INSERT INTO hptlist (pl_ymd, pl_chauto, pl_dup, pl_dc, pl_chk, pl_yscode, pl_stime) VALUES (@p0, @p1, 1, '0', '1', 'TY02', @p2), (@p0, @p1, 2, '0', '1', 'TY02', @p3)",
                 Today, k.ch, Today & "0900", Today & "1000")
            OnScreen(Sub()
                         Plugin().hMulri(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("frmhEMRMulri")
                         PickFromPatientList(f, chart)
                         ' The queue row is marked done after the pick and before the history
                         ' sheet is read.
                         Exec("UPDATE hgd02 SET gd_chk = '1' WHERE gd_auto = @p0", k.gd)
                         Dim spr = CType(Field(f, "HistorySpread"), FarPoint.Win.Spread.FpSpread)
                         spr.ActiveSheetIndex = 1
                         ' Column 8 of every row on the second sheet is joined with a space after
                         ' each value.
                         For r = 0 To spr.Sheets(1).RowCount - 1
                             shown &= spr.Sheets(1).Cells(r, 8).Text & " "
                         Next
                     End Sub)
            Assert.Contains("09:00 ", shown)
            Assert.Contains("10:00 ", shown)
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            Exec("DELETE FROM hptlist WHERE pl_chauto IN (SELECT ch_auto FROM hch" & Month & " WHERE ch_chart = @p0)", chart)
            DeletePatient(chart)
        End Try
    End Sub

    ' The acupuncture room saves the picked patient's ticked lines through its check worker: hch ch_chk/ch_joje,
    ' hgd04 gd_chk/okchk and jy_gschk.
    <Fact>
    Public Sub HChimGuSavesAPickedPatientsLines()
        Dim chart = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "침구환자", True, "2", "04")("04")
            OnScreen(Sub()
                         Plugin().hChimGu(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("frmhEMRChimGu")
                         ' The acupuncture room lists its patients in a tagged queue, so the
                         ' patient is picked with PickFromQueue rather than from a patient list.
                         PickFromQueue(f, chart)
                         Dim sv = CType(Field(f, "sprHOrder"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                         For r = 0 To sv.RowCount - 1
                             ' Only rows whose column 1 tag is a record (not Nothing, not a
                             ' String) are order lines; those are ticked and the others are left
                             ' alone.
                             If TypeOf sv.Cells(r, 1).Tag IsNot String AndAlso sv.Cells(r, 1).Tag IsNot Nothing Then sv.Cells(r, 1).Value = True
                         Next
                         Click(f, "btnSave")
                     End Sub)
            ' This room also sets ch_joje to "1", next to ch_chk.
            Assert.Equal("1|1", Scalar($"SELECT CONCAT(ch_chk, '|', ch_joje) FROM hch{Month} WHERE ch_auto = @p0", k.ch))
            Assert.Equal("1|2", Scalar("SELECT CONCAT(gd_chk, '|', gd_okchk) FROM hgd04 WHERE gd_auto = @p0", k.gd))
            Assert.Equal("Y", Scalar($"SELECT jy_gschk FROM `{WSREC.MisDir}01`.jy{Month} WHERE jy_auto = @p0", k.jy))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            DeletePatient(chart)
        End Try
    End Sub

    ' The pharmacy lists the day's patients in its queue and, with the in-house slip set to print, dispenses the
    ' picked patient's ticked drugs on 출력: the slip prints; ch_chk, gd01 gd_chk/okchk, jy_gschk.
    <Fact>
    Public Sub YakGukListsItsQueueAndDispensesOnPrint()
        Start()
        Dim chart = NewChart(), saved = WSREC, before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "약국환자", False, "2", "01")("01")
            ' Removes any leftover TY01 before inserting it, so the code the seeded line carries
            ' ("TY" plus room "01") matches one ys row.
            Exec("DELETE FROM ys WHERE ys_code = 'TY01'")
            Exec("INSERT INTO ys (ys_code, ys_myung, ys_etc2, ys_hcode, ys_hmcode) VALUES ('TY01', '시험정', '0', '03', '0301')")
            ' Turns pharmacy printing on with slip form "5", so the 출력 press prints the slip that
            ' PrintedText looks for.
            WSREC.YakukPrt = "Y" : WSREC.YakukPrint_InForm = "5"
            Dim queued As Boolean
            Dim start = Date.Now
            OnScreen(Sub()
                         Plugin().YakGuk(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("DrugListForm")
                         PickFromQueue(f, chart)
                         ' Becomes True only after PickFromQueue has returned without throwing,
                         ' and Assert.True checks it after OnScreen.
                         queued = True
                         Dim sv = CType(Field(f, "sprOrder"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                         For r = 0 To sv.RowCount - 1
                             ' Every row with any tag is ticked, whether it is an order line or a
                             ' group row.
                             If sv.Cells(r, 1).Tag IsNot Nothing Then sv.Cells(r, 1).Value = True
                         Next
                         Click(f, "btnPrint")
                         ' Pumps messages for about a second (20 × 50 ms) after the click, before
                         ' the lambda returns and the asserts read the database.
                         For i = 1 To 20
                             Application.DoEvents()
                             Threading.Thread.Sleep(50)
                         Next
                     End Sub, DialogResult.Yes)
            Assert.True(queued)
            ' A non-oriental patient's rows are in the plain ch and gd01 tables and in the
            ' JinryoDir visit line.
            Assert.Equal("1", Scalar($"SELECT ch_chk FROM ch{Month} WHERE ch_auto = @p0", k.ch))
            Assert.Equal("1|2", Scalar("SELECT CONCAT(gd_chk, '|', gd_okchk) FROM gd01 WHERE gd_auto = @p0", k.gd))
            Assert.Equal("Y", Scalar($"SELECT jy_gschk FROM `{WSREC.JinryoDir}01`.jy{Month} WHERE jy_auto = @p0", k.jy))
            Assert.NotEmpty(PrintedText(start, "처방전", chart, "TY01"))
        Finally
            WSREC = saved
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            Exec("DELETE FROM ys WHERE ys_code = 'TY01'")
            DeletePatient(chart)
        End Try
    End Sub
    ' The pharmacy lists a line whose original dose and count (ch_oilto, ch_ohaesu) are blank.
    <Fact>
    Public Sub YakGukListsALineWithoutOriginalDoseAndCount()
        Start()
        Dim chart = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "약국환자", False, "2", "01")("01")
            ' Empty strings here, where the decoction room test used NULL.
            Exec($"UPDATE ch{Month} SET ch_oilto = '', ch_ohaesu = '' WHERE ch_auto = @p0", k.ch)
            Dim codes As String = ""
            OnScreen(Sub()
                         Plugin().YakGuk(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("DrugListForm")
                         PickFromQueue(f, chart)
                         Dim sv = CType(Field(f, "sprOrder"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                         For r = 0 To sv.RowCount - 1
                             ' Collects ysCode from each record tag, read late-bound. Group rows
                             ' with String tags are skipped.
                             If sv.Cells(r, 1).Tag IsNot Nothing AndAlso TypeOf sv.Cells(r, 1).Tag IsNot String Then codes &= sv.Cells(r, 1).Tag.ysCode & "|"
                         Next
                     End Sub)
            Assert.Contains("TY01|", codes)
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            DeletePatient(chart)
        End Try
    End Sub
    ' The pharmacy's summary row of an order given twice with the same daily dose but another total marks the total
    ' column (14) in blue, and leaves the daily dose column (12) plain.
    <Fact>
    Public Sub YakGukMarksAChangedTotalOnTheOrdersSummaryRow()
        Start()
        Dim chart = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "약국환자", False, "2", "01")("01")
            ' A second order line for the same drug, identical except for ch_chongto '2' against
            ' the first line's '1', so the daily dose matches and the total differs.
            Exec($"INSERT INTO ch{Month} (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_jrauto, ch_jyauto, ch_yscode, ch_myung, ch_hcode, ch_ilto, ch_haesu, ch_chongto, ch_chk, ch_dc, ch_outage, ch_ordernumber, ch_orderday, ch_indate) " &
                 $"SELECT ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_jrauto, ch_jyauto, ch_yscode, ch_myung, ch_hcode, ch_ilto, ch_haesu, '2', ch_chk, ch_dc, ch_outage, ch_ordernumber, ch_orderday, ch_indate FROM ch{Month} WHERE ch_auto = @p0", k.ch)
            ' Both colours start as Color.Empty. found shows that the "odr_1" row was present, so
            ' the asserts do not pass on colours that were never read.
            Dim total As Drawing.Color = Nothing, dose As Drawing.Color = Nothing, found As Boolean
            OnScreen(Sub()
                         Plugin().YakGuk(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("DrugListForm")
                         PickFromQueue(f, chart)
                         Dim sv = CType(Field(f, "sprOrder"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                         For r = 0 To sv.RowCount - 1
                             ' The summary row is the one whose column 1 tag is the String
                             ' "odr_1". Its columns 14 (total) and 12 (daily dose) are read.
                             If TypeOf sv.Cells(r, 1).Tag Is String AndAlso CStr(sv.Cells(r, 1).Tag) = "odr_1" Then
                                 found = True : total = sv.Cells(r, 14).ForeColor : dose = sv.Cells(r, 12).ForeColor
                             End If
                         Next
                     End Sub)
            Assert.True(found)
            Assert.Equal(Drawing.Color.Blue, total)
            Assert.NotEqual(Drawing.Color.Blue, dose)
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            DeletePatient(chart)
        End Try
    End Sub
    ' With the custom medicine envelope on, an envelope layout line without a font size is left out: the slip still
    ' prints and the drugs are dispensed.
    <Fact>
    Public Sub YakGukPrintsTheEnvelopeWhenALayoutLineHasNoSize()
        Start()
        Dim chart = NewChart(), saved = WSREC, before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "봉투환자", False, "2", "01")("01")
            Exec("DELETE FROM ys WHERE ys_code = 'TY01'")
            Exec("INSERT INTO ys (ys_code, ys_myung, ys_etc2, ys_hcode, ys_hmcode) VALUES ('TY01', '시험정', '0', '03', '0301')")
            ' Two layout lines joined by a newline. The first has four values; the second,
            ' "{차트번호},10,40", has only three, which is the line without a size that must be left
            ' out.
            Exec("INSERT INTO baselist (bl_gubun, bl_etc1, bl_etc2, bl_etc5) VALUES ('CustomYakBongTuPrint', @p0, '0', '5')", "{수진자명},10,20,12" & Environment.NewLine & "{차트번호},10,40")
            WSREC.YakukPrt = "Y" : WSREC.YakukPrint_InForm = "5"
            Dim start = Date.Now
            OnScreen(Sub()
                         Plugin().YakGuk(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("DrugListForm")
                         ' The envelope options are set on the form before the pick.
                         ' txtYakBongTuPrint is given "PDF" as its text.
                         Field(f, "chkYakBongTuUse").Checked = True : Field(f, "chkYBTInPrint").Checked = True : Field(f, "txtYakBongTuPrint").Text = "PDF"
                         PickFromQueue(f, chart)
                         Dim sv = CType(Field(f, "sprOrder"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                         For r = 0 To sv.RowCount - 1
                             If sv.Cells(r, 1).Tag IsNot Nothing Then sv.Cells(r, 1).Value = True
                         Next
                         Click(f, "btnPrint")
                         For i = 1 To 20
                             Application.DoEvents()
                             Threading.Thread.Sleep(50)
                         Next
                     End Sub, DialogResult.Yes)
            ' The order line must still be dispensed (ch_chk "1") despite the short layout line.
            Assert.Equal("1", Scalar($"SELECT ch_chk FROM ch{Month} WHERE ch_auto = @p0", k.ch))
            Assert.NotEmpty(PrintedText(start, "처방전", chart, "TY01"))
        Finally
            WSREC = saved
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            Exec("DELETE FROM baselist WHERE bl_gubun = 'CustomYakBongTuPrint'")
            Exec("DELETE FROM ys WHERE ys_code = 'TY01'")
            DeletePatient(chart)
        End Try
    End Sub
    ' With the custom medicine envelope on and its maximum line count (bl_etc5) left blank, the envelope prints every
    ' drug line, and the slip prints and the drugs are dispensed.
    <Fact>
    Public Sub YakGukPrintsTheEnvelopeWhenItsLineCountIsBlank()
        Start()
        Dim chart = NewChart(), saved = WSREC, before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "봉투환자", False, "2", "01")("01")
            Exec("DELETE FROM ys WHERE ys_code = 'TY01'")
            Exec("INSERT INTO ys (ys_code, ys_myung, ys_etc2, ys_hcode, ys_hmcode) VALUES ('TY01', '시험정', '0', '03', '0301')")
            ' bl_etc5 is stored as an empty string here, where the other envelope test stores '5'.
            Exec("INSERT INTO baselist (bl_gubun, bl_etc1, bl_etc2, bl_etc5) VALUES ('CustomYakBongTuPrint', @p0, '0', '')", "{차트번호},10,20,12")
            WSREC.YakukPrt = "Y" : WSREC.YakukPrint_InForm = "5"
            Dim start = Date.Now
            OnScreen(Sub()
                         Plugin().YakGuk(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("DrugListForm")
                         Field(f, "chkYakBongTuUse").Checked = True : Field(f, "chkYBTInPrint").Checked = True : Field(f, "txtYakBongTuPrint").Text = "PDF"
                         PickFromQueue(f, chart)
                         Dim sv = CType(Field(f, "sprOrder"), FarPoint.Win.Spread.FpSpread).Sheets(0)
                         For r = 0 To sv.RowCount - 1
                             If sv.Cells(r, 1).Tag IsNot Nothing Then sv.Cells(r, 1).Value = True
                         Next
                         Click(f, "btnPrint")
                         For i = 1 To 20
                             Application.DoEvents()
                             Threading.Thread.Sleep(50)
                         Next
                     End Sub, DialogResult.Yes)
            Assert.Equal("1", Scalar($"SELECT ch_chk FROM ch{Month} WHERE ch_auto = @p0", k.ch))
            Assert.NotEmpty(PrintedText(start, "처방전", chart, "TY01"))
        Finally
            WSREC = saved
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            Exec("DELETE FROM baselist WHERE bl_gubun = 'CustomYakBongTuPrint'")
            Exec("DELETE FROM ys WHERE ys_code = 'TY01'")
            DeletePatient(chart)
        End Try
    End Sub
    ' The pharmacy history's stock sheet (재고현황) counts a psychotropic drug's dispensing as used; its
    ' cancelled-and-discarded lines in the period add nothing back.
    <Fact>
    Public Sub YakGukHistoryStockCountsUsageApartFromDiscards()
        Start()
        ' The stock sheet reads this year's phamsub table, which is named "phamsub" plus the
        ' four-digit year.
        Dim chart = NewChart(), phamsub = "phamsub" & Left(Today, 4), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        ' Created outside Try, together with the pham row below, and that row's key ph is used by
        ' the cleanup.
        TableCreate(myCon, "pham", WSREC.DBDir, phamsub)
        Dim ph = Exec("INSERT INTO pham (pham_jojeymd, pham_symd, pham_eymd, pham_num) VALUES (@p0, @p0, @p0, 1)", Today)
        Try
            Exec("INSERT INTO ys (ys_code, ys_myung, ys_etc2, ys_bucode, ys_yakgu) VALUES ('TJ01', '재고정', '1', '01', '3')")
            ' The opening stock for TJ01 on the day is 100.
            Exec("INSERT INTO initjego (ij_ymd, ij_yscode, ij_su) VALUES (@p0, 'TJ01', '100')", Today)
            ' Two lines for TJ01. The live one has pl_ilto 2, pl_chongto 3 and pl_dc '0'; the
            ' other has pl_ilto 1, pl_chongto 3, pl_gubun '3' and pl_dc '1', with a cancel time on
            ' the same day.
            Exec($"INSERT INTO {phamsub} (pl_phamauto, pl_saup, pl_weibgu, pl_chart, pl_ymd, pl_yscode, pl_ilto, pl_chongto, pl_chk, pl_gubun, pl_dc, pl_dcdate, pl_outage) " &
                 "VALUES (@p0, '01', '2', @p1, @p2, 'TJ01', 2, 3, '0', '0', '0', '', '0'), (@p0, '01', '2', @p1, @p2, 'TJ01', 1, 3, '0', '3', '1', @p3, '0')", ph, chart, Today, Today & "0900")
            Dim used As Object = Nothing, now As Object = Nothing
            OnScreen(Sub()
                         Plugin().YakGuk(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         ' btnJoje on the pharmacy form opens the history form, where the search
                         ' is set to the day and to TJ01.
                         Click(OpenForm("DrugListForm"), "btnJoje")
                         Dim h = OpenForm("FrmEMRYakGukHistory")
                         Field(h, "dtiSymd").Value = Date.Today : Field(h, "EndDatePicker").Value = Date.Today
                         Field(h, "chk관리대장").Checked = True : Field(h, "chk재고현황").Checked = True
                         Field(h, "txtYsCode").Text = "TJ01"
                         Click(h, "btnSearch")
                         ' The sheet is taken by its name, "재고현황". Columns 6 (used) and 10
                         ' (current) of its first row are read.
                         Dim sv As FarPoint.Win.Spread.SheetView = Field(h, "sprJoje").Sheets("재고현황")
                         used = sv.Cells(0, 6).Value : now = sv.Cells(0, 10).Value
                     End Sub)
            ' 6 equals the live line's pl_ilto 2 × pl_chongto 3, and 94 is the opening 100 less
            ' that 6. The cancelled line's 1 × 3 = 3 therefore appears in neither figure.
            Assert.Equal(6D, CDec(used))
            Assert.Equal(94D, CDec(now))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            Exec($"DELETE FROM {phamsub} WHERE pl_phamauto = @p0", ph)
            Exec("DELETE FROM pham WHERE pham_auto = @p0", ph)
            Exec("DELETE FROM initjego WHERE ij_yscode = 'TJ01'")
            Exec("DELETE FROM ys WHERE ys_code = 'TJ01'")
        End Try
    End Sub
    ' Sends one visit's pharmacy order to the dispensing machine: the visit gets the day's first dispensing number. An
    ' order line with a blank daily dose is sent as dose 0, not dropped with the whole visit.
    <Theory>
    <InlineData("3")>
    <InlineData("")>
    Public Sub PhamInterfaceSendNumbersTheVisitForTheDispenser(dose As String)
        Start()
        DataJobs.MonthTables()
        Dim chart = NewChart(), saved = WSREC
        Try
            ' Clears the day's dispensing numbers first, so this visit gets number 00001.
            Exec("DELETE FROM phamilyun WHERE pi_ymd = @p0", DataJobs.Ymd)
            Exec("INSERT INTO gd01 (gd_saup, gd_weibgu, gd_chart, gd_ymd, gd_gubun, gd_sebugubun, gd_time, gd_suname) VALUES ('01', '2', @p0, @p1, '01', '1', '0930', '시험')", chart, DataJobs.Ymd)
            ' The order line goes into the fixed ch199901 table with jinchal 'J1'. @p2 is the
            ' daily dose under test.
            Exec("INSERT INTO ch199901 (ch_saup, ch_weibgu, ch_chart, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_hcode, ch_yscode, ch_myung, ch_ilto, ch_haesu, ch_chongto) " &
                 "VALUES ('01', '2', @p0, 'J1', @p1, '01', '1', '03', 'TESTYS', '시험약', @p2, '3', '3')", chart, DataJobs.Ymd, dose)
            ' Setup143, Setup144 and Setup145 are set on WSREC. Setup145 is the folder where the
            ' file for the dispensing machine must appear, and WSREC is restored in Finally.
            WSREC.Setup143 = "Y" : WSREC.Setup144 = "1" : WSREC.Setup145 = DataJobs.DispenserFolder()
            OnScreen(Sub() Plugin().PhamInterfaceSend(myCon, WSREC, CType(WKSREC, KwaSuRec()), "01", "2", chart, "1", "J1", DataJobs.Ymd, "01", "1", "", "", tUser:=User().ID))
            ' Exactly one file matching "n*" followed by the chart, the day and ".txt" must be
            ' written.
            Assert.Single(IO.Directory.GetFiles(WSREC.Setup145, "n*" & chart & DataJobs.Ymd & ".txt"))
            Dim pi = Rows("SELECT pi_no, pi_weibgu, pi_jinchal, pi_gubun FROM phamilyun WHERE pi_chart = @p0", chart)
            Assert.Equal(1, pi.Rows.Count)
            ' The number is the day followed by five digits, e.g. yyyyMMdd plus "00001", compared
            ' as a decimal.
            Assert.Equal(CDec(DataJobs.Ymd & "00001"), CDec(pi.Rows(0)("pi_no")))
            ' The phamilyun row keeps the visit's weibgu, jinchal and gubun ("2,J1,01").
            Assert.Equal("2,J1,01", pi.Rows(0)("pi_weibgu") & "," & pi.Rows(0)("pi_jinchal") & "," & pi.Rows(0)("pi_gubun"))
        Finally
            WSREC = saved
            DataJobs.DeleteChart(chart)
        End Try
    End Sub

    ' A discard (job 5) sends to stock only its own unsent lines: a line already sent as dispensed is not sent again.
    <Fact>
    Public Sub JegoInterfaceForADiscardLeavesSentLinesAlone()
        Start()
        Dim y = Left(Today, 4), phamsub = "phamsub" & Left(Today, 4)
        ' Creates this year's phamsub and cj tables, so that both the source line and the target
        ' table exist before the call.
        TableCreate(myCon, "pham", WSREC.DBDir, phamsub) : TableCreate(myCon, "jego", WSREC.DBDir, "cj" & y)
        Try
            Exec("INSERT INTO sm (sm_code) VALUES ('TJ05')")
            ' A single line with pl_gubun '0' and stock number '001'. Job "5" must send nothing
            ' for it to cj.
            Exec($"INSERT INTO {phamsub} (pl_saup, pl_ymd, pl_yscode, pl_hcode, pl_somo, pl_danga, pl_gubun, pl_jegonum, pl_gmcode) VALUES ('01', @p0, 'TJ05', '03', 3, 100, '0', '001', 'TGM5')", Today)
            ' JegoInterface is called with the day as each date argument and job "5".
            OnScreen(Sub() Fn("modEMRYakGuk", "JegoInterface", Today, "5", Today, Today))
            Assert.Equal(0L, CLng(Scalar($"SELECT COUNT(*) FROM cj{y} WHERE cj_smcode = 'TJ05'")))
        Finally
            Exec("DELETE FROM sm WHERE sm_code = 'TJ05'")
            Exec($"DELETE FROM {phamsub} WHERE pl_yscode = 'TJ05'")
            Exec($"DELETE FROM cj{y} WHERE cj_smcode = 'TJ05'")
            ' The cp table is cleaned only when it exists; its rows are matched by the line's
            ' pl_gmcode, TGM5.
            If TableExists(WSREC.DBDir, "cp" & y) Then Exec($"DELETE FROM cp{y} WHERE cp_gmcode = 'TGM5'")
        End Try
    End Sub

    ' A doctor whose stop date lies before the day is not taken as the day's doctor.
    <Fact>
    Public Sub DoctorUserQuerySkipsAStoppedDoctor()
        Start()
        Try
            ' The doctor's user_jungji is a day in the past, so it lies before the day passed
            ' below.
            Exec("INSERT INTO member (user_id, user_name, user_bu, user_jinchal, user_jungji) VALUES ('TDOC05', '퇴직의', '06', 'J5', '20200101')")
            ' The same array is passed to Fn, so a value the query writes to its third argument
            ' can be read back from args(2). It starts as "X", so an empty result shows it was
            ' overwritten.
            Dim args As Object() = {"TDOC05", Today, "X"}
            Fn("modEMRYakGuk", "DoctorUserQuery", args)
            Assert.Equal("", args(2))
        Finally
            Exec("DELETE FROM member WHERE user_id = 'TDOC05'")
        End Try
    End Sub

    ' Ticking an acupuncture order's group row ticks the order's lines (rows tagged with their chimguRecord).
    <Fact>
    Public Sub TickingAChimGuGroupRowTicksItsLines()
        Dim chart = NewChart(), before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim k = Patient(chart, "침구환자", True, "2", "04")("04")
            ' A second order line for the same visit, with code TY05, so the group holds two
            ' lines: TY04 from Patient's room "04" and TY05.
            Exec($"INSERT INTO hch{Month} (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_jrauto, ch_jyauto, ch_yscode, ch_myung, ch_hcode, ch_ilto, ch_haesu, ch_chongto, ch_chk, ch_dc, ch_outage, ch_ordernumber, ch_orderday, ch_indate) " &
                 $"SELECT ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_jrauto, ch_jyauto, 'TY05', '시험처치2', ch_hcode, ch_ilto, ch_haesu, ch_chongto, ch_chk, ch_dc, ch_outage, ch_ordernumber, ch_orderday, ch_indate FROM hch{Month} WHERE ch_auto = @p0", k.ch)
            Dim ticks As New List(Of String)
            OnScreen(Sub()
                         Plugin().hChimGu(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0)
                         Dim f = OpenForm("frmhEMRChimGu")
                         PickFromQueue(f, chart)
                         Dim spr As FarPoint.Win.Spread.FpSpread = Field(f, "sprHOrder")
                         Dim sv = spr.Sheets(0)
                         ' The group row is the first row whose column 1 tag is a String.
                         Dim group = Enumerable.Range(0, sv.RowCount).First(Function(r) TypeOf sv.Cells(r, 1).Tag Is String)
                         sv.Cells(group, 1).Value = True
                         ' After the cell is set from code, the ButtonClicked handler is called
                         ' directly with event arguments for that cell, as a click on the box
                         ' would raise it.
                         Fn("modEMRYakGuk", "SprSub_ButtonClicked", spr, New FarPoint.Win.Spread.EditorNotifyEventArgs(spr.GetRootWorkbook, Nothing, group, 1))
                         ' Every tagged row after the group row is read as "code=tick", with the
                         ' code from column 3 and the tick from column 1.
                         For r = group + 1 To sv.RowCount - 1
                             If sv.Cells(r, 1).Tag IsNot Nothing Then ticks.Add(sv.Cells(r, 3).Text & "=" & sv.Cells(r, 1).Value)
                         Next
                     End Sub)
            ' The two lines are sorted before comparing, so their order on the sheet does not
            ' matter.
            Assert.Equal({"TY04=True", "TY05=True"}, ticks.OrderBy(Function(t) t))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            DeletePatient(chart)
        End Try
    End Sub
End Class
