' One test a job for the department rooms the host opens through clsEMRGallevel (jobs.md §1a): the room's screen opens
' and the opening is written to the login log under the user the host passed.
Imports System.Windows.Forms
Imports cspModCommon.modCommon

Public Class RoomJobs
    <Theory>
    <InlineData("TooSeok", "FrmEMRNewTooSeok", "투석실")>
    <InlineData("Besik", "FrmEMRBesik", "영양실")>
    Public Sub RoomOpensItsScreenAndLogsTheUser(entry As String, form As String, room As String)
        Dim g = Plugin(), usr = User()
        Dim before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim run = OnScreen(Function() CallByName(g, entry, CallType.Method, myCon, WSREC, CType(WKSREC, KwaSuRec()), usr, BasePath, 0))
            Assert.Contains(form, run.Opened)
            Dim log = Rows("SELECT ll_id, ll_name FROM loginlog WHERE ll_auto > @p0 AND ll_form = @p1", before, room)
            Assert.Equal(1, log.Rows.Count)
            Assert.Equal(usr.ID, log.Rows(0)("ll_id"))
            Assert.Equal(usr.Name, log.Rows(0)("ll_name"))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
        End Try
    End Sub

    <Fact>
    Public Sub JusaOpensTheInjectionRoomAndLogsTheUser()
        Dim usr = User()
        Dim before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            Dim run = OnScreen(Function() CallByName(Plugin(), "Jusa", CallType.Method, usr, BasePath, 0))
            Assert.Contains("FrmEMRJusa", run.Opened)
            Assert.Equal(usr.ID, Scalar("SELECT ll_id FROM loginlog WHERE ll_auto > @p0 AND ll_form = '주사실'", before))
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
        End Try
    End Sub

    ' Lab prepares the blood-bank tables before its screen opens.
    <Fact>
    Public Sub LabCreatesTheBloodBankTables()
        Start()
        Dim db = WSREC.DBDir
        For Each t In {"bloodbase", "bloodin", "bloodout"}
            If CLng(Scalar($"SELECT COUNT(*) FROM `{t}`")) = 0 Then Exec($"DROP TABLE `{t}`")
        Next
        Dim before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
        Try
            OnScreen(Sub() Plugin().Lab(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(), BasePath, 0))
            For Each t In {"bloodbase", "bloodin", "bloodout"}
                Assert.True(TableExists(db, t), t)
            Next
        Finally
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
            For Each t In {"bloodbase", "bloodin", "bloodout"}
                TableCreate(myCon, "", db, t)
            Next
        End Try
    End Sub

    ' The pharmacy opens only for a user holding the "약국" right; others are told so and get no screen.
    <Fact>
    Public Sub YakGukRefusesAUserWithoutThePharmacyRight()
        Dim id = NewChart()
        Exec("INSERT INTO member (user_id, user_name, user_part) VALUES (@p0, '시험사용자', '1')", id)
        Try
            Dim run = OnScreen(Sub() Plugin().YakGuk(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(id), BasePath, 0))
            Assert.DoesNotContain("DrugListForm", run.Opened)
            Assert.NotEmpty(run.Messages)
            Exec("INSERT INTO memberauth (ma_id, ma_form, ma_select) VALUES (@p0, '약국', '1')", id)
            Dim before = CLng(Scalar("SELECT IFNULL(MAX(ll_auto), 0) FROM loginlog"))
            run = OnScreen(Sub() Plugin().YakGuk(myCon, WSREC, CType(WKSREC, KwaSuRec()), User(id), BasePath, 0))
            Assert.Contains("DrugListForm", run.Opened)
            Exec("DELETE FROM loginlog WHERE ll_auto > @p0", before)
        Finally
            Exec("DELETE FROM memberauth WHERE ma_id = @p0", id)
            Exec("DELETE FROM member WHERE user_id = @p0", id)
        End Try
    End Sub
End Class
