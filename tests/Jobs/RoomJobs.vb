' The department rooms' rules that stand beside their job tests: Lab's blood-bank tables and the pharmacy's
' right.
Imports System.Windows.Forms
Imports cspModCommon.modCommon

Public Class RoomJobs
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
