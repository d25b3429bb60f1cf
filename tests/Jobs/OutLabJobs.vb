' Job tests of the outside-lab screens on the path that runs here: a lab whose dp row has
' dp_yoyangkiho 34322582 meets the hospital in table outlablist, where the lab's side is the rows it updates. Each test
' makes its lab (a dp code of its own), its patients (fresh chart numbers) and the month tables of February 1999, and
' deletes its rows after.
Imports System.Windows.Forms
Imports cspModCommon.modCommon

Public Class OutLabJobs
    Private Const Ymd = "19990210"
    Private Shared ReadOnly Day As New Date(1999, 2, 10)

    Private Shared Sub MonthTables()
        Start()
        TableCreate(myCon, "", WSREC.DBDir, "ch199902")
        TableCreate(myCon, "", WSREC.DBDir, "la199902")
        TableCreate(myCon, "", WSREC.JinryoDir & "01", "jy199902")
    End Sub

    ' A lab reached through outlablist, listed in the screens' lab combo; its care number (요양기호, which names the lab the
    ' screens send to), send type (dp_autoseek) and login as given.
    Private Shared Function NewLab(Optional kiho As String = "34322582", Optional autoseek As String = "1", Optional id As String = "", Optional password As String = "") As String
        Dim code = "L" & Right(NewChart(), 6)
        Exec("INSERT INTO dp (dp_gubun, dp_code, dp_myung, dp_yoyangkiho, dp_autoseek, dp_id, dp_password) VALUES ('01', @p0, '시험위탁', @p1, @p2, @p3, @p4)", code, kiho, autoseek, id, password)
        Return code
    End Function

    ' A patient's lab visit (gd03) with one order line a test to the lab (ch with its jy line naming the lab); the ch_auto.
    Private Shared Function Order(lab As String, chart As String, gd As Long, test As String, Optional sent As Boolean = False) As Long
        Dim jy = Exec($"INSERT INTO `{WSREC.JinryoDir}01`.jy199902 (jy_saup, jy_weibgu, jy_chart, jy_yuhyung, jy_jinchal, jy_ymd, jy_dpgubun, jy_dpcode) " &
                      "VALUES ('01', '1', @p0, '01', 'J1', @p1, '01', @p2)", chart, Ymd, lab)
        Return Exec("INSERT INTO ch199902 (ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd, ch_gubun, ch_sebugubun, ch_gdauto, ch_jyauto, " &
                    "ch_mcodegubun, ch_sutakchk, ch_yscode, ch_myung, ch_dup1, ch_dc, ch_savechk) " &
                    "VALUES ('01', '1', @p0, '01', 'J1', @p1, '03', '1', @p2, @p3, 'J', '1', @p4, @p4, 1, '0', @p5)", chart, Ymd, gd, jy, test, If(sent, "1", "0"))
    End Function

    Private Shared Function Visit(chart As String, name As String) As Long
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday, wj_hptel) VALUES (@p0, @p1, 'F', '19700101', '010-1234-5678')", chart, name)
        Return Exec("INSERT INTO gd03 (gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_sebugubun, gd_suname, gd_sex, gd_nai, gd_jupymd, gd_dc) " &
                    "VALUES ('01', '1', @p0, '01', 'J1', @p1, '03', '1', @p2, 'F', '29', @p1, '0')", chart, Ymd, name)
    End Function

    Private Shared Sub Delete(lab As String, ParamArray charts As String())
        Exec("DELETE FROM dp WHERE dp_code = @p0", lab)
        For Each c In charts
            Exec("DELETE FROM outlablist WHERE ol_chart = @p0", c)
            Exec("DELETE FROM la199902 WHERE la_key LIKE @p0", "%," & c & ",%")
            Exec("DELETE FROM ch199902 WHERE ch_chart = @p0", c)
            Exec($"DELETE FROM `{WSREC.JinryoDir}01`.jy199902 WHERE jy_chart = @p0", c)
            Exec("DELETE FROM gd03 WHERE gd_chart = @p0", c)
            Exec("DELETE FROM wj WHERE wj_chart = @p0", c)
        Next
    End Sub

    Private Shared Function Screen(name As String) As Form
        Return Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = name)
    End Function

    Private Shared Function Ctl(Of T As Control)(f As Form, name As String) As T
        Return CType(f.Controls.Find(name, True).First(), T)
    End Function

    ' The user picks the lab in the combo and the day in the date boxes.
    Private Shared Sub Choose(f As Form, lab As String, ParamArray dates As String())
        Dim cmb = Ctl(Of ComboBox)(f, "cmbSutakKiho")
        cmb.SelectedIndex = Enumerable.Range(0, cmb.Items.Count).First(Function(i) cmb.Items(i).ToString().StartsWith(lab & " "))
        For Each d In dates
            Ctl(Of DateTimePicker)(f, d).Value = Day
        Next
    End Sub

    Private Shared Function PdfFolder() As IO.DirectoryInfo
        Return New IO.DirectoryInfo(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"))
    End Function

    ' 조회 lists the day's ticked orders for the lab, 출력 prints the list, 전송 writes one outlablist row each (the lab's order
    ' list) and marks the order line sent with its number.
    <Fact>
    Public Sub OutLabUpLoadWritesTheDaysTickedOrdersIntoOutlablistAndPrintsTheList()
        MonthTables()
        Dim lab = NewLab()
        Dim a = NewChart(), b = NewChart()
        Try
            Dim ga = Visit(a, "김위탁"), gb = Visit(b, "이위탁")
            Dim ch = {Order(lab, a, ga, "OL1"), Order(lab, a, ga, "OL2"), Order(lab, b, gb, "OL1")}
            Dim started = Date.Now.AddSeconds(-1)
            Dim run = OnScreen(Sub()
                                   Plugin().OutLabUpLoad(WSREC, myCon, User())
                                   Dim f = Screen("FrmOutLabUpLoad")
                                   Choose(f, lab, "dtpYmd", "dtpSymd", "dtpEymd")
                                   Ctl(Of Button)(f, "cmdSearch").PerformClick()
                                   Ctl(Of Button)(f, "cmdPrint").PerformClick()
                                   Ctl(Of Button)(f, "cmdUpload").PerformClick()
                               End Sub)
            Assert.Contains("위탁검사가 전송되었습니다.!!", run.Messages)
            Dim list = Rows("SELECT ol_no, ol_chart, ol_name, ol_testcd, ol_date, ol_acptno, update_check FROM outlablist WHERE ol_chart IN (@p0, @p1) ORDER BY CAST(ol_no AS UNSIGNED)", a, b)
            Assert.Equal(ch.Select(Function(x) x.ToString()), list.Rows.Cast(Of DataRow)().Select(Function(r) r("ol_no").ToString()))
            Assert.Equal({a, a, b}, list.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ol_chart"))))
            Assert.Equal({"김위탁", "김위탁", "이위탁"}, list.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ol_name"))))
            Assert.Equal({"OL1", "OL2", "OL1"}, list.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ol_testcd"))))
            Assert.All(list.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal({Ymd, "1"}, {CStr(r("ol_date")), CStr(r("update_check"))}))
            For Each r As DataRow In list.Rows
                Assert.Equal({"1", CStr(r("ol_acptno"))}, {CStr(Scalar("SELECT ch_savechk FROM ch199902 WHERE ch_auto = @p0", r("ol_no"))), CStr(Scalar("SELECT ch_durnumber FROM ch199902 WHERE ch_auto = @p0", r("ol_no")))})
            Next
            Dim printed = Nothing
            For i = 1 To 100
                printed = PdfFolder().GetFiles("*.pdf").FirstOrDefault(Function(p) p.LastWriteTime >= started AndAlso p.Length > 0)
                If printed IsNot Nothing Then Exit For
                Threading.Thread.Sleep(200)
            Next
            Assert.NotNull(printed)
        Finally
            Delete(lab, a, b)
        End Try
    End Sub

    ' 전송 sends the lab only its own orders not sent yet: listed with 전체, an order already sent shows without its tick, and
    ' an order to another lab is not listed.
    <Fact>
    Public Sub OutLabUpLoadSendsTheLabOnlyItsOwnOrdersNotYetSent()
        MonthTables()
        Dim lab = NewLab(), other = NewLab()
        Dim a = NewChart()
        Try
            Dim g = Visit(a, "박위탁")
            Dim fresh = Order(lab, a, g, "OL1")
            Order(lab, a, g, "OL2", True)
            Order(other, a, g, "OL3")
            OnScreen(Sub()
                         Plugin().OutLabUpLoad(WSREC, myCon, User())
                         Dim f = Screen("FrmOutLabUpLoad")
                         Choose(f, lab, "dtpYmd", "dtpSymd", "dtpEymd")
                         Ctl(Of CheckBox)(f, "optEnding2").Checked = True
                         Ctl(Of Button)(f, "cmdSearch").PerformClick()
                         Ctl(Of Button)(f, "cmdUpload").PerformClick()
                     End Sub)
            Assert.Equal({fresh.ToString()}, Rows("SELECT ol_no FROM outlablist WHERE ol_chart = @p0", a).Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()))
        Finally
            Exec("DELETE FROM dp WHERE dp_code = @p0", other)
            Delete(lab, a)
        End Try
    End Sub

    ' 체크취소 on a block the user dragged upward (the active row at its bottom) unticks the rows of the block, so 전송 sends
    ' only the order below it.
    <Fact>
    Public Sub OutLabUpLoadUnticksTheBlockDraggedUpward()
        MonthTables()
        Dim lab = NewLab()
        Dim a = NewChart()
        Try
            Dim g = Visit(a, "최위탁")
            Dim ch = {Order(lab, a, g, "OL1"), Order(lab, a, g, "OL2"), Order(lab, a, g, "OL3")}
            OnScreen(Sub()
                         Plugin().OutLabUpLoad(WSREC, myCon, User())
                         Dim f = Screen("FrmOutLabUpLoad")
                         Choose(f, lab, "dtpYmd", "dtpSymd", "dtpEymd")
                         Ctl(Of Button)(f, "cmdSearch").PerformClick()
                         Dim sheet = Ctl(Of FarPoint.Win.Spread.FpSpread)(f, "sprOutLab").ActiveSheet
                         sheet.SetActiveCell(1, 3)
                         sheet.AddSelection(0, 3, 2, 1)
                         Dim item = f.GetType().GetProperty("mnuCheckCancel", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(f)
                         item.GetType().GetMethod("DoClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(item, Nothing)
                         Ctl(Of Button)(f, "cmdUpload").PerformClick()
                     End Sub)
            Assert.Equal({ch(2).ToString()}, Rows("SELECT ol_no FROM outlablist WHERE ol_chart = @p0", a).Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()))
        Finally
            Delete(lab, a)
        End Try
    End Sub

    ' 전송 with no order ticked for a lab sent through its own list (NTL, send type 1) says there is nothing to send and leaves
    ' the screen's buttons usable.
    <Fact>
    Public Sub OutLabUpLoadWithNothingToSendKeepsItsButtons()
        Dim lab = NewLab("41338995", "1", "id", "pw")
        Try
            Dim enabled = False
            Dim run = OnScreen(Sub()
                                   Plugin().OutLabUpLoad(WSREC, myCon, User())
                                   Dim f = Screen("FrmOutLabUpLoad")
                                   Choose(f, lab, "dtpYmd")
                                   Ctl(Of Button)(f, "cmdUpload").PerformClick()
                                   enabled = Ctl(Of Button)(f, "cmdUpload").Enabled
                               End Sub)
            Assert.Contains("전송할 항목이 없습니다.", run.Messages)
            Assert.True(enabled)
        Finally
            Delete(lab)
        End Try
    End Sub

    ' The lab has put its results into the rows it got (update_check '3' with result_date); 조회 lists them and 저장 saves
    ' each into the order's la row and marks the row taken ('4'). A row the lab has not finished ('1') is neither listed
    ' nor saved.
    <Fact>
    Public Sub OutLabDownLoadSavesTheResultsTheLabPutIntoOutlablist()
        MonthTables()
        Dim lab = NewLab()
        Dim a = NewChart(), b = NewChart()
        Try
            Dim ga = Visit(a, "최위탁"), gb = Visit(b, "정위탁")
            Dim done = {Order(lab, a, ga, "OL1"), Order(lab, b, gb, "OL1")}
            Dim open = Order(lab, a, ga, "OL2")
            Dim results = {"98", "130"}
            For i = 0 To 1
                Exec("INSERT INTO outlablist (ol_date, ol_no, ol_lano, ol_acptno, ol_name, ol_chart, ol_testcd, ol_testname, ol_result1, ol_unit, ol_reference, result_date, update_check) " &
                     "VALUES (@p0, @p1, '0', @p2, '', @p3, 'OL1', '혈당', @p4, 'mg/dL', '70-110', @p5, '3')", Ymd, done(i), Ymd & "0000" & i, {a, b}(i), results(i), Ymd & "143000")
            Next
            Exec("INSERT INTO outlablist (ol_date, ol_no, ol_lano, ol_acptno, ol_chart, ol_testcd, update_check) VALUES (@p0, @p1, '0', @p2, @p3, 'OL2', '1')", Ymd, open, Ymd & "00009", a)
            Dim listed As Integer
            Dim run = OnScreen(Sub()
                                   Plugin().OutLabDownLoad(WSREC, myCon, User())
                                   Dim f = Screen("FrmOutLab")
                                   Choose(f, lab, "dtpsYmd", "dtpeYmd")
                                   Ctl(Of Button)(f, "cmdSearch").PerformClick()
                                   listed = CInt(Scalar("SELECT COUNT(*) FROM test.outlab"))
                                   Ctl(Of Button)(f, "cmdDownLoad").PerformClick()
                               End Sub)
            Assert.Equal(2, listed)
            Assert.Contains("저장되었습니다.!!", run.Messages)
            For i = 0 To 1
                Assert.Equal({results(i), "1"}, Rows("SELECT la_values, la_chk FROM la199902 WHERE la_chauto = @p0", done(i)).Rows(0).ItemArray.Select(Function(v) CStr(v)))
                Assert.Equal("4", Scalar("SELECT update_check FROM outlablist WHERE ol_no = @p0", done(i)))
            Next
            Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM la199902 WHERE la_chauto = @p0 AND la_values <> ''", open)))
            Assert.Equal("1", Scalar("SELECT update_check FROM outlablist WHERE ol_no = @p0", open))
        Finally
            Delete(lab, a, b)
        End Try
    End Sub

    ' An order (or a result's download mark) the lab's server (SQLab, out of reach here) does not take is not lost in
    ' silence: after the last try the call fails, so the upload does not report the order sent.
    <Fact>
    Public Sub AnOrderTheLabsServerDoesNotTakeFailsItsUpload()
        Start()
        Dim order As New miteNo.SendLab With {.Ymd = Ymd, .BarNO = "1", .Chart = NewChart(), .Suname = "김위탁", .Jumin = "7001012", .ysCode = "OL1"}
        Assert.ThrowsAny(Of Exception)(Sub() miteNo.UploadMstRepository.Create("id", "pw").Insert(order, "C1", 1))
        Assert.ThrowsAny(Of Exception)(Sub() miteNo.ReqResult.UpdateDownYn("id", "pw", "R1", "OL1", "01", 0))
    End Sub

    ' 전송 to a lab that takes its orders into its own server (SQLab: SD, send type 2), out of reach here, tells the user
    ' the orders were not sent, leaves them unsent and the screen's buttons usable.
    <Fact>
    Public Sub OutLabUpLoadToALabServerOutOfReachSaysSoAndKeepsItsButtons()
        MonthTables()
        Dim lab = NewLab("41344502", "2", "id", "pw")
        Dim a = NewChart()
        Try
            Dim ch = Order(lab, a, Visit(a, "윤위탁"), "OL1")
            Dim enabled = False
            Dim run = OnScreen(Sub()
                                   Plugin().OutLabUpLoad(WSREC, myCon, User())
                                   Dim f = Screen("FrmOutLabUpLoad")
                                   Choose(f, lab, "dtpYmd", "dtpSymd", "dtpEymd")
                                   Ctl(Of Button)(f, "cmdSearch").PerformClick()
                                   Ctl(Of Button)(f, "cmdUpload").PerformClick()
                                   enabled = Ctl(Of Button)(f, "cmdUpload").Enabled
                               End Sub)
            Assert.Contains(run.Messages, Function(m) m.StartsWith("`SD의학연구소`로 위탁검사를 전송하지 못했습니다.!!"))
            Assert.True(enabled)
            Assert.Equal("0", Scalar("SELECT ch_savechk FROM ch199902 WHERE ch_auto = @p0", ch))
        Finally
            Delete(lab, a)
        End Try
    End Sub

    ' 저장 of a result listed from that lab's server (download type 2; listed here by hand, as the server is out of reach),
    ' which does not take the result's download mark, tells the user so instead of failing unhandled, and does not save it.
    <Fact>
    Public Sub OutLabDownLoadOfAResultTheLabServerDoesNotMarkSaysSo()
        MonthTables()
        Dim lab = NewLab("41344502", "2", "id", "pw")
        Dim a = NewChart()
        Try
            Dim ch = Order(lab, a, Visit(a, "한위탁"), "OL1")
            Dim run = OnScreen(Sub()
                                   Plugin().OutLabDownLoad(WSREC, myCon, User())
                                   Dim f = Screen("FrmOutLab")
                                   Choose(f, lab, "dtpsYmd", "dtpeYmd")
                                   Ctl(Of Button)(f, "cmdSearch").PerformClick()
                                   Exec("INSERT INTO test.outlab (ol_ymd, ol_chauto, ol_laauto, ol_chart, ol_yscode, ol_subcode, ol_dup, ol_values, ol_jungsang, ol_sutakkiho, ol_keyname, ol_key1) " &
                                        "VALUES (@p0, @p1, 0, @p2, 'OL1', 'OL1', 1, '98', '', @p3, 'sqlab', 'R1')", Ymd, ch, a, lab)
                                   f.GetType().GetMethod("outLabDisplay", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, Nothing)
                                   Ctl(Of Button)(f, "cmdDownLoad").PerformClick()
                               End Sub)
            Assert.Contains(run.Messages, Function(m) m.StartsWith("위탁검사 결과의 다운로드 완료를 기록하지 못했습니다.!!"))
            Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM la199902 WHERE la_chauto = @p0 AND la_values <> ''", ch)))
        Finally
            Delete(lab, a)
        End Try
    End Sub

    ' 기본의뢰기관설정.Save keeps the lab as the default: both outside-lab screens then open on it.
    <Fact>
    Public Sub 기본의뢰기관설정SaveOpensTheOutsideLabScreensOnTheSavedLab()
        Dim lab = NewLab()
        Dim setting As New miteNo.기본의뢰기관설정()
        Dim before = setting.GetCode()
        Try
            Dim shown As New List(Of String)
            Dim run = OnScreen(Sub()
                                   setting.Save(lab)
                                   Plugin().OutLabUpLoad(WSREC, myCon, User())
                                   Plugin().OutLabDownLoad(WSREC, myCon, User())
                                   shown.Add(Ctl(Of ComboBox)(Screen("FrmOutLabUpLoad"), "cmbSutakKiho").Text)
                                   shown.Add(Ctl(Of ComboBox)(Screen("FrmOutLab"), "cmbSutakKiho").Text)
                               End Sub)
            Assert.Contains("기본의뢰기관으로 설정되었습니다.!!", run.Messages)
            Assert.All(shown, Sub(t) Assert.StartsWith(lab & " ", t))
        Finally
            OnScreen(Sub() setting.Save(before))
            Exec("DELETE FROM dp WHERE dp_code = @p0", lab)
        End Try
    End Sub
End Class
