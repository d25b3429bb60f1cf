' Sets up the database tables this form needs, saves chart entries, and handles the login, logout,
' division and date controls. TableCreate_Bang ensures the tables every setup uses, then a set
' chosen by the Setup19 code, and adjusts column types or names for some codes. Save and NextSave
' both check the insert right, call Ch1Save, refresh the day and month counts through InwonCount,
' and reload the patient list. The save buttons pass them to Transaction with myCon instead of
' calling them directly. Date changes reload the calendar, month, visit, chart and memo views for
' the chosen day in a fixed order.
Imports cspModCommon

Partial Public Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub TableCreate_Bang()
        ' With Resume Next, a failing create or ALTER (for example a column that already exists)
        ' is skipped and the next line runs, so the whole routine can run again on an already
        ' updated database; On Error GoTo 0 near the end restores normal errors.
        On Error Resume Next
        Err.Clear()
        ' Four-digit year followed by two-digit month gives a six-digit suffix, so each calendar
        ' month gets its own ch table in the support schema.
        Dim sYY$ = Format(Date.Now, "yyyy")
        Dim sMM$ = Format(Date.Now, "MM")

        Dim combination$ = sYY & sMM

        TableCreate(myCon, "", WSREC.DBDir, "gd05")
        TableCreate(myCon, "support", WSREC.DBDir, "ch" & combination)

        TableExist(myCon, "", WSREC.DBDir, "me", True)

        Dim Query As String
        ' Setup19 is trimmed and upper-cased before matching, so "a" behaves like "A"; any value
        ' not listed, including empty, ensures no interface tables here.
        Dim JupdoubYN As String = UCase(Trim(WSREC.Setup19))
        Select Case JupdoubYN
            Case "M"
                TableCreate(myCon, "", WSREC.DBDir, "order_table")
            Case "1", "5", "6", "E"
                TableExist(myCon, "", WSREC.DBDir, "resordertab", True)
                TableExist(myCon, "", WSREC.DBDir, "resresulttab", True)
            Case "2"
                TableExist(myCon, "", WSREC.DBDir, "orderqueue", True)
                TableExist(myCon, "", WSREC.DBDir, "reportqueue", True)
            Case "3", "A", "B", "C", "I", "J", "L"
                TableCreate(myCon, "", WSREC.DBDir, "mwl")
                TableExist(myCon, "", WSREC.DBDir, "reportwl", True)

                If JupdoubYN = "L" Then
                    If Not clsMysql.ColumnTypeExists(WSREC.DBDir, "mwl", "SCHEDULED_DTTM", "DATE") Then
                        Query = " ALTER TABLE mwl "
                        Query &= " MODIFY SCHEDULED_DTTM DATE  "
                        My_EXECUTE(myCon, Query, WSREC.DBDir)
                    End If

                    ' The composite primary key (EXAM_ID, REPORTWL_KEY) lets several reportwl rows
                    ' share one EXAM_ID, which the old key did not allow.
                    If Not clsMysql.ColumnExists(WSREC.DBDir, "reportwl", "REPORTWL_KEY") Then
                        Query = " ALTER TABLE reportwl "
                        Query &= " DROP PRIMARY KEY, "
                        Query &= " ADD COLUMN REPORTWL_KEY BIGINT NOT NULL FIRST, "
                        Query &= " ADD PRIMARY KEY(EXAM_ID, REPORTWL_KEY) "
                        My_EXECUTE(myCon, Query, WSREC.DBDir)
                    End If

                    ' For L the birth column ends as PATIENT_BIRTH_DTTM VARCHAR(8), either by
                    ' renaming the old PATIENT_BIRTH_DATE or by retyping an existing
                    ' PATIENT_BIRTH_DTTM.
                    If clsMysql.ColumnExists(WSREC.DBDir, "mwl", "PATIENT_BIRTH_DATE") Then
                        Query = " ALTER TABLE mwl "
                        Query &= " CHANGE COLUMN PATIENT_BIRTH_DATE PATIENT_BIRTH_DTTM VARCHAR(8) NOT NULL "
                        My_EXECUTE(myCon, Query, WSREC.DBDir)
                    ElseIf Not clsMysql.ColumnTypeExists(WSREC.DBDir, "mwl", "PATIENT_BIRTH_DTTM", "VARCHAR(8)") Then
                        Query = " ALTER TABLE mwl "
                        Query &= " MODIFY COLUMN PATIENT_BIRTH_DTTM VARCHAR(8) NOT NULL "
                        My_EXECUTE(myCon, Query, WSREC.DBDir)
                    End If
                ElseIf JupdoubYN = "A" Then
                    ' Both SCHEDULED_DTTM and IMAGING_REQUEST_DTTM are changed, but only
                    ' SCHEDULED_DTTM is checked; once it is DATETIME, the statement is not run
                    ' again.
                    If Not clsMysql.ColumnTypeExists(WSREC.DBDir, "mwl", "SCHEDULED_DTTM", "DATETIME") Then
                        Query = "
                                ALTER TABLE mwl 
                                MODIFY SCHEDULED_DTTM DATETIME,
                                MODIFY IMAGING_REQUEST_DTTM DATETIME "
                        My_EXECUTE(myCon, Query, WSREC.DBDir)
                    End If
                ElseIf JupdoubYN = "B" Then
                    If Not clsMysql.ColumnTypeExists(WSREC.DBDir, "mwl", "SCHEDULED_DTTM", "VARCHAR(20)") Then
                        Query = " ALTER TABLE mwl "
                        Query &= " MODIFY SCHEDULED_DTTM VARCHAR(20) NOT NULL  "
                        My_EXECUTE(myCon, Query, WSREC.DBDir)
                    End If
                Else
                    If Not clsMysql.ColumnTypeExists(WSREC.DBDir, "mwl", "SCHEDULED_DTTM", "DATE") Then
                        Query = " ALTER TABLE mwl "
                        Query &= " MODIFY SCHEDULED_DTTM DATE  "
                        My_EXECUTE(myCon, Query, WSREC.DBDir)
                    End If
                End If
                ' This runs for every code in this case, including L; after a successful L rename
                ' above, PATIENT_BIRTH_DATE no longer exists, so the VARCHAR(8) type is kept.
                If clsMysql.ColumnExists(WSREC.DBDir, "mwl", "PATIENT_BIRTH_DATE") Then
                    Query = " ALTER TABLE mwl "
                    Query &= " CHANGE COLUMN PATIENT_BIRTH_DATE PATIENT_BIRTH_DTTM DATE "
                    My_EXECUTE(myCon, Query, WSREC.DBDir)
                End If
            Case "4"
                TableExist(myCon, "", WSREC.DBDir, "queuerecord", True)
                TableExist(myCon, "", WSREC.DBDir, "pacs_report", True)
            Case "7"
                TableCreate(myCon, "", WSREC.DBDir, "pacs")
                TableCreate(myCon, "", WSREC.DBDir, "iView_Report")
            Case "8"
                TableCreate(myCon, "", WSREC.DBDir, "mwl")
                ' Code 8 renames in the opposite direction with no existence check; once the
                ' column is PATIENT_BIRTH_DATE, later runs fail here and Resume Next skips the
                ' error.
                Query = " ALTER TABLE mwl "
                Query &= " CHANGE COLUMN PATIENT_BIRTH_DTTM PATIENT_BIRTH_DATE DATE "
                My_EXECUTE(myCon, Query, WSREC.DBDir)
            Case "9"
                TableExist(myCon, "", WSREC.DBDir, "T_HL_EXAM", True)
                TableExist(myCon, "", WSREC.DBDir, "T_HL_REPORT", True)
            Case "D"
                TableExist(myCon, "", WSREC.DBDir, "rayinterface", True)
            Case "F"
                TableExist(myCon, "", WSREC.DBDir, "histab", True)
                TableExist(myCon, "", WSREC.DBDir, "hisreadingtab", True)
            Case "G"
                TableCreate(myCon, "", WSREC.DBDir, "zettapacs")
                TableCreate(myCon, "", WSREC.DBDir, "zettapacsreport")
            Case "H"
                TableExist(myCon, "", WSREC.DBDir, "emtech", True)
                TableExist(myCon, "", WSREC.DBDir, "emtechReport", True)
            Case "K"
                TableCreate(myCon, "", WSREC.DBDir, "mwl")
                TableCreate(myCon, "", WSREC.DBDir, "report_inviz")
                If Not clsMysql.ColumnTypeExists(WSREC.DBDir, "mwl", "SCHEDULED_DTTM", "DATETIME") Then
                    Query = " ALTER TABLE mwl "
                    Query &= " MODIFY SCHEDULED_DTTM DATETIME  "
                    My_EXECUTE(myCon, Query, WSREC.DBDir)
                End If
        End Select

        ' No UCase is needed because 5 and 6 are digits; these codes extend the tables that the
        ' Select only ensured.
        If Trim(WSREC.Setup19) = "5" Or Trim(WSREC.Setup19) = "6" Then
            Query = " ALTER TABLE resordertab "
            Query &= " ADD ResOrderKey VARCHAR(17) NOT NULL FIRST, "
            Query &= " ADD ReadingPriority INTEGER DEFAULT 0 "
            Err.Clear()
            ' Err is cleared just before this ALTER, so the check below sees only this statement's
            ' result.
            My_EXECUTE(myCon, Query, WSREC.DBDir)

            ' Err is cleared just before the ADD, so Err.Number is zero only if the ADD itself did
            ' not raise. So the key backfill and primary-key swap run only on the pass
            ' that first adds ResOrderKey.
            If Err.Number = 0 Then
                ' Existing rows get an empty ResOrderKey from the new NOT NULL column, so copying
                ' AccessNumber into them gives each row a value before the primary key moves to
                ' ResOrderKey.
                Query = " UPDATE resordertab SET "
                Query &= " ResOrderKey = AccessNumber "
                Query &= " WHERE resOrderkey = '' "
                My_EXECUTE(myCon, Query, WSREC.DBDir)

                Query = " ALTER TABLE resordertab "
                Query &= " DROP PRIMARY KEY, "
                Query &= " ADD PRIMARY KEY ( ResOrderKey ) "
                My_EXECUTE(myCon, Query, WSREC.DBDir)
            End If

            ' Once the column is named ModalityCode, later runs fail on this rename and the error
            ' is skipped.
            Query = " ALTER TABLE resordertab "
            Query &= " CHANGE ModaliltyCode ModalityCode VARCHAR(16) DEFAULT ' ' "
            My_EXECUTE(myCon, Query, WSREC.DBDir)

            ' A multi-part ALTER succeeds or fails as a whole, so if ResResultKey already exists
            ' none of these columns are added again. Each AFTER Opinion puts the new column right
            ' after Opinion, so adding 3, 2, 1 in that order leaves Opinion, Opinion1, Opinion2,
            ' Opinion3; the two name columns end as ReadingDr1Name, ReadingDr2Name.
            Query = " ALTER TABLE resresulttab "
            Query &= " DROP PRIMARY KEY, "
            Query &= " ADD ResResultKey VARCHAR(17) NOT NULL FIRST, "
            Query &= " ADD ReadingDr2Name VARCHAR(64) DEFAULT ' ' AFTER ReadingDoctor2, "
            Query &= " ADD ReadingDr1Name VARCHAR(64) DEFAULT ' ' AFTER ReadingDoctor2, "
            Query &= " ADD Opinion3 TEXT AFTER Opinion, "
            Query &= " ADD Opinion2 TEXT AFTER Opinion, "
            Query &= " ADD Opinion1 TEXT AFTER Opinion, "
            Query &= " ADD PRIMARY KEY ( ResResultKey, AccessNumber ) "
            My_EXECUTE(myCon, Query, WSREC.DBDir)

            ' Only code 6 adds the three HisAddedInfo columns.
            If Trim(WSREC.Setup19) = "6" Then
                Query = " ALTER TABLE resordertab "
                Query &= " ADD HisAddedInfo1 VARCHAR(255), "
                Query &= " ADD HisAddedInfo2 VARCHAR(255), "
                Query &= " ADD HisAddedInfo3 VARCHAR(255) "
                My_EXECUTE(myCon, Query, WSREC.DBDir)
            End If
        End If
        On Error GoTo 0

        ' This comes after On Error GoTo 0, so a failure here raises instead of being skipped.
        TableCreate(myCon, "", WSREC.DBDir, "patienttriplist")
    End Sub

    Private Sub Save()
        ' Only an aInsert value of "1" (after trimming) allows saving; anything else shows the
        ' message and returns with nothing written.
        If Trim(bUsrR.aInsert) <> "1" Then
            Msg(String.Concat(bUsrR.Name, "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf, "권한관리자에게 문의하세요.!!"), MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Ch1Save(False, True, False, True)

        ' Counts are computed after Ch1Save, so they include the entry just saved; the division
        ' comes from GetSeBu().
        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd05", dtpTDBDate.Value, GetSeBu())

        TickLoadPatients()
    End Sub

    Private Sub NextSave()
        If Trim(bUsrR.aInsert) <> "1" Then
            Msg(String.Concat(bUsrR.Name, "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf, "권한관리자에게 문의하세요.!!"), MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' NextCHk is set before Ch1Save runs, so any code reading it during the save sees "1".
        NextCHk = "1"

        ' With an empty chart number nothing is saved, but the list still moves to its first row
        ' below.
        If Not String.IsNullOrEmpty(txtChartNum.Text) Then
            ' Here the division is the first two characters of the combo text, while Save and the
            ' combo handler use GetSeBu().
            Dim bu As String = Strings.Left(cmbGubun.Text, 2)

            Ch1Save(False, False, False, True)

            InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd05", dtpTDBDate.Value, bu)

            TickLoadPatients()

        End If

        ' Opens the first patient row after every NextSave call that passes the permission check.
        PatientList1.CallCellDoubleClick(0)
    End Sub

    Private Sub btnLOGIN_Click(sender As Object, e As EventArgs)
        ' PassYn gates both login and logout; when it is False these buttons do nothing.
        If WSREC.PassYn Then
            If LogIn("방사선실", bUsrR, 0, "", "", False) Then
                Logchk(True)
                Init()
                Me.Text = ""
                ' Text is cleared and then set to the user's ID and name in brackets after a
                ' successful login.
                Me.Text = "방사선" & "[" & bUsrR.ID & "-" & bUsrR.Name & "]"
            End If
        End If
    End Sub

    Private Sub btnLOGOUT_Click(sender As Object, e As EventArgs)
        If WSREC.PassYn Then
            Init()
            Logchk(False)
        End If
    End Sub

    Private Sub cmbGubun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGubun.SelectedIndexChanged
        ' ListLoad is skipped while the form is still loading, but the counts are refreshed either
        ' way.
        If Not FormLoad Then
            ListLoad(Nothing)
        End If

        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd05", dtpTDBDate.Value, GetSeBu())

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Init()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Dim Query As String

        ' Before closing, rows for this division and date still marked gd_jinryochk = '1' are set
        ' back to '0'; the values from ChartData are placed into the SQL with String.Format.
        Query = " " & vbCrLf &
                String.Format("UPDATE gd05 SET " & vbCrLf &
                              "gd_jinryochk = '0' " & vbCrLf &
                              "WHERE gd_gubun = '{0}' " & vbCrLf &
                              "AND gd_ymd = '{1}' " & vbCrLf &
                              "AND gd_jinryochk = '1' ",
                              ChartData.Gubun,
                              ChartData.Ymd
                              )
        My_EXECUTE(myCon, Query, WSREC.DBDir)

        Me.Close()
    End Sub

    Private Sub cmdJupsu_Click(sender As Object, e As EventArgs) Handles cmdJupsu.Click
        Dim NewForm As New FrmBangJupsu(PatientList1.Weibgu)
        ' "05" is the same division code that pairs with the gd05 table used throughout this form.
        NewForm.gdGubun = "05"
        NewForm.Show()
    End Sub

    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click
        Transaction(myCon, AddressOf NextSave)
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Dim tPrint As New FrmGallevelPrint With {.tUsrR = bUsrR}
        ' This sets the form's own ChartData.Gubun, which cmdExit later uses in its UPDATE.
        ChartData.Gubun = "05"
        tPrint.Gd = ChartData
        tPrint.Show()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Transaction(myCon, AddressOf Save)
    End Sub

    ''' <summary>
    ''' The chart number is read before the reloads, so the detail queries use the number shown when
    ''' the key was pressed.
    ''' </summary>
    Private Sub dtpTDBDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpTDBDate.KeyDown
        Dim ChNum As String = txtChartNum.Text

        If e.KeyCode = Keys.Enter Then

            Dim yymmdd$ = Format(dtpTDBDate.Value, "yyyyMMdd")

            ' Unlike ValueChanged, Enter passes an empty string to TableChk and leaves
            ' ChartData.Ymd unchanged, using a local yyyyMMdd string instead.
            TableChk("")

            Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)

            ChangeM(yymmdd)

            JinryoChkQuery()

            SkQuery(sprSk, ChartData, yymmdd, False)

            ' The day, weekly and reference loads run only when ChQuery returns True for this
            ' chart and date.
            If ChQuery(ChNum, yymmdd) Then
                Dayjung()
                Jujung(ChNum, txtJujung, txtWardMemo, False, True)
                ChamgoQuery()
            End If
        End If
    End Sub

    Private Sub dtpTDBDate_LostFocus(sender As Object, e As EventArgs) Handles dtpTDBDate.LostFocus
        TableChk("")
    End Sub

    Private Sub dtpTDBDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpTDBDate.ValueChanged
        Dim ChNum As String = txtChartNum.Text
        ' Ymd is stored first because the calls below read it from ChartData or receive it as the
        ' date.
        ChartData.Ymd = Format(dtpTDBDate.Value, "yyyyMMdd")

        TableChk(ChartData.Ymd)

        Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)

        ChangeM(ChartData.Ymd)

        JinryoChkQuery()

        SkQuery(sprSk, ChartData, ChartData.Ymd, False)

        If ChQuery(ChNum, ChartData.Ymd) Then
            Dayjung()
            Jujung(ChNum, txtJujung, txtWardMemo, False, True)
            ChamgoQuery()
        End If
    End Sub

End Class
