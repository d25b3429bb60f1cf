Imports ComPlusPublic
Imports System.IO
Imports System.Drawing.Printing
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports cspModCommon.ModelCommon
Imports cspModCommon.RefInterface
Imports cspModCommon

Partial Public Class FrmEMRBangPan
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Saves the reading report for the current order. After permission and certificate checks, it
    ''' looks for the order's report row that is not cancelled and updates it, or inserts a new one.
    ''' It may attach a signature image and may file a certification request. It then stamps the
    ''' order's charge row with BR.Num and refreshes the screen; an early Exit Sub skips every later
    ''' step.
    ''' </summary>
    Private Sub cmdIN_Click(sender As Object, e As EventArgs) Handles cmdIN.Click
        Dim AdoSel As DataTable = Nothing
        Dim AdoSel2 As DataTable = Nothing
        Dim SQL As String = ""
        Dim strSQL As String = ""

        Dim Num As Double

        Dim strChReport As String
        Dim strChHizune As String
        Dim StrPandokJinchal As String
        Dim StrMeonHeo As String
        Dim StrDocName As String
        Dim StrCerSign As String = ""
        Dim FilmDate As String
        Dim PdDate As String
        Dim PdTime As String

        Dim objType As Object
        ' Late-bound helper object; its only use here is SignUpdate, and it is set to Nothing
        ' after one signature upload.
        objType = DllReflection("cspEMRAuth.dll", "clsEMRAuth")
        Dim logKind As SaveLogKind
        Dim reqKind As RequestKind = RequestKind.요청_기본양식

        ' Only a user whose aInsert flag is exactly "1" may save; anyone else gets a message and
        ' nothing is written.
        If Trim(bpUsrR.aInsert) <> "1" Then
            Msg(bpUsrR.Name + "님은 `입력`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If clsCert.Permission(mUsrR) = False Then
            Exit Sub
        End If

        strChReport = txtChReport.Text
        strChReport = GetStr(strChReport, Len(strChReport))
        ' The date picker value is turned into text and its dashes are removed, so a yyyy-MM-dd
        ' rendering becomes eight digits; the result depends on the culture's date format
        ' containing dashes.
        strChHizune = Replace(dtpYmd.Value, "-", "")
        ' Only the first two characters of the combo text are stored as the reading department
        ' code.
        StrPandokJinchal = Strings.Left(cmbBang.Text, 2)
        StrMeonHeo = txtMeonheo.Text
        StrDocName = txtDoctorName.Text
        FilmDate = Replace(dtpChYmd.Value, "-", "")
        PdDate = Replace(dtpPanYmd.Value, "-", "")
        PdTime = Replace(mskPTime.Text, ":", "")

        ' A blank masked time falls back to the current clock time in HHmm, e.g. 14:07 gives
        ' "1407".
        If Trim(PdTime) = "" Then
            PdTime = Format(DateTime.Now, "HHmm")
        End If

        ' Only these four user-entered values are escaped for MySQL; the other values are placed
        ' into the SQL text as they stand.
        Dim escReport As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(strChReport)
        Dim escPandokJinchal As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(StrPandokJinchal)
        Dim escMeonHeo As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(StrMeonHeo)
        Dim escDocName As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(StrDocName)

        ' The certificate step must succeed before anything is written.
        If EMRCertProc(bpUsrR, "저장") = False Then
            Exit Sub
        End If

        Num = 0

        ' Finds the report for this patient, visit, department and order (bre_jyauto), skipping
        ' rows with bre_dc = '1'. This SQL text is kept and run again after an insert to confirm
        ' the row.
        SQL = " SELECT * FROM breport "
        SQL += " WHERE bre_saup = '" & CurrentPatient.Saup & "' "
        SQL += " AND bre_weibgu = '" & CurrentPatient.Weibgu & "' "
        SQL += " AND bre_chart = '" & CurrentPatient.Chart & "' "
        SQL += " AND bre_yuhyung = '" & CurrentPatient.Yuhyung & "' "
        SQL += " AND bre_jinchal = '" & CurrentPatient.Jinchal & "' "
        SQL += " AND bre_ymd = '" & CurrentPatient.Ymd & "' "
        SQL += " AND bre_jyauto = " & BR.jyAuto & " "
        SQL += " AND bre_dc <> '1' "

        AdoSel = My_SELECT(myCon, SQL, WSREC.DBDir)

        If AdoSel.Rows.Count > 0 Then
            ' An existing row supplies the key used by the UPDATE's WHERE clause and by the
            ' certification request.
            Num = AdoSel.Rows(0).Item("bre_auto")

            strSQL = " UPDATE breport SET "
            ' The operator fields are written only while bre_username is still blank, so the first
            ' operator is not overwritten once a username exists.
            If Trim(AdoSel.Rows(0).Item("bre_username") & "") = "" Then
                strSQL += " bre_opdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                strSQL += " bre_opuser = '" & bpUsrR.ID & "', "
                strSQL += " bre_opcert = '', "
            End If
            ' An empty report clears the result and reader fields but leaves bre_etc1 to bre_etc3
            ' unchanged; the last assignment in each branch has no comma so the WHERE clause
            ' follows cleanly.
            If strChReport = "" Then
                strSQL += " bre_result = '', "
                strSQL += " bre_balhangymd = '', "
                strSQL += " bre_pandokjinchal = '', "
                strSQL += " bre_meonheo = '', "
                strSQL += " bre_docname = '' "
            Else
                strSQL += " bre_result = '" & escReport & "', "
                strSQL += " bre_balhangymd = '" & strChHizune & "', "
                strSQL += " bre_pandokjinchal = '" & escPandokJinchal & "', "
                strSQL += " bre_meonheo =  '" & escMeonHeo & "', "
                strSQL += " bre_docname = '" & escDocName & "', "
                strSQL += " bre_etc1 = '" & FilmDate & "', "
                strSQL += " bre_etc2 = '" & PdDate & "', "
                strSQL += " bre_etc3 = '" & PdTime & "' "
            End If
            strSQL += " WHERE bre_auto = " & Num
            My_EXECUTE(myCon, strSQL, WSREC.DBDir)

            ' For a row that already has a username, the signature is requested only after the
            ' UPDATE has run. Cancelling it then leaves the update in place but skips the log
            ' request, the charge-row stamp and the refresh.
            If Trim(AdoSel.Rows(0).Item("bre_username") & "") <> "" Then
                '전자직인 사용이면
                If UCase(WSREC.Setup240) = "Y" And Mid(UCase(WSREC.Setup232), 9, 1) = "Y" Then
                    ' The returned value is used as an image file path; an empty string means the
                    ' user cancelled signing.
                    StrCerSign = EMRSignRequest_Check()

                    If StrCerSign = "" Then
                        Msg("서명이 취소되어 저장을 계속할 수 없습니다. 다시 저장하세요!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                End If
                ' The signature is uploaded only when electronic seals are on (Setup240 and the
                ' ninth character of Setup232 are "Y") and the returned file exists.
                If UCase(WSREC.Setup240) = "Y" And Mid(UCase(WSREC.Setup232), 9, 1) = "Y" And Dir(StrCerSign, vbNormal) <> "" Then
                    Dim pb As New PictureBox
                    pb.Image = Image.FromFile(StrCerSign)

                    objType.SignUpdate(myCon, strSQL, "bre_opsign", pb.Image)

                    objType = Nothing
                End If
            End If
            logKind = SaveLogKind.수정
        Else
            ' For a new row the signature is requested before the insert, so cancelling here
            ' writes nothing at all.
            If UCase(WSREC.Setup240) = "Y" And Mid(UCase(WSREC.Setup232), 9, 1) = "Y" Then
                StrCerSign = EMRSignRequest_Check()

                If StrCerSign = "" Then
                    Msg("서명이 취소되어 저장을 계속할 수 없습니다. 다시 저장하세요!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            End If
            Try
                ' Num is still 0 here and is given as bre_auto. The statement records a gubun and
                ' sebugubun of '09', an empty bre_jumin, bre_dc 0, a NULL signature and the saving
                ' user as bre_username.
                strSQL = " REPLACE INTO breport "
                strSQL += " ( bre_auto, bre_gdauto, bre_jrauto, bre_jyauto, bre_num, bre_saup, bre_weibgu, bre_chart, bre_yuhyung, bre_jinchal, bre_ymd, bre_gubun, bre_sebugubun, bre_dup, "
                strSQL += " bre_yscode, bre_myung, bre_suname, bre_jumin, bre_tel, bre_post, bre_juso, bre_result, bre_balhangymd, bre_pandokjinchal, bre_meonheo, bre_docname, bre_username, "
                strSQL += " bre_etc1, bre_etc2, bre_etc3, bre_etc4, bre_etc5, bre_dc, bre_indate, bre_opdate, bre_opuser, bre_opsign, bre_opcert ) "
                strSQL += " VALUES ( "
                strSQL += " " & Num & ", " & CurrentPatient.Auto & ", " & CurrentPatient.jrAuto & ", " & BR.jyAuto & ", '" & BR.Num & "', '" & CurrentPatient.Saup & "', '" & CurrentPatient.Weibgu & "', '" & CurrentPatient.Chart & "', "
                strSQL += " '" & CurrentPatient.Yuhyung & "', '" & CurrentPatient.Jinchal & "', '" & CurrentPatient.Ymd & "', '09', '09', " & BR.Dup & ", '" & BR.YsCode & "', '" & BR.Myung & "', '" & CurrentPatient.Suname & "', "
                strSQL += " '', '" & CurrentPatient.Tel & "', '" & CurrentPatient.Post & "', '" & CurrentPatient.Juso & "', '" & escReport & "', '" & strChHizune & "', '" & escPandokJinchal & "', "
                strSQL += " '" & escMeonHeo & "', '" & escDocName & "', '" & bpUsrR.ID & "', '" & FilmDate & "', '" & PdDate & "', '" & PdTime & "', '', '', 0, DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                strSQL += " DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), '" & bpUsrR.ID & "', NULL, '') "
                'DB File 저장

                My_EXECUTE(myCon, strSQL, WSREC.DBDir, Num)
            Catch ex As Exception
                ' A failed insert is logged with its SQL text and the save stops before any
                ' logging or charge update.
                ErrLog2(strSQL, True)
                Exit Sub
            End Try

            If UCase(WSREC.Setup240) = "Y" And Mid(UCase(WSREC.Setup232), 9, 1) = "Y" And Dir(StrCerSign, vbNormal) <> "" Then
                Try
                    ' Re-runs the original lookup so the signature is attached only if the new row
                    ' can be found.
                    AdoSel2 = My_SELECT(myCon, SQL, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(SQL, True)
                    Exit Sub
                End Try
                If AdoSel2.Rows.Count > 0 Then
                    Dim pb As New PictureBox
                    pb.Image = Image.FromFile(StrCerSign)

                    objType.SignUpdate(myCon, strSQL, "bre_opsign", pb.Image)

                    objType = Nothing
                End If
                AdoSel2 = Nothing
            End If

            logKind = SaveLogKind.입력
        End If

        ' When Setup30 is "Y", a certification request is sent with the saved values. Both save
        ' branches set logKind, so the inner test passes whenever this point is reached.
        If UCase(WSREC.Setup30) = "Y" Then
            If logKind = SaveLogKind.입력 OrElse logKind = SaveLogKind.수정 Then
                If clsCert.RequestE(mUsrR, logKind, reqKind, New cspModCommon.Cert.RequestKey(Num) With {.gdAuto = CurrentPatient.Auto, .jrAuto = CurrentPatient.jrAuto, .chart = CurrentPatient.Chart, .ymd = CurrentPatient.Ymd, .ysCode = BR.YsCode, .Myung = BR.Myung, .Result = strChReport, .jinchal = StrPandokJinchal, .MeonHeo = StrMeonHeo, .DocName = StrDocName, .FilmDate = FilmDate, .PdDate = PdDate, .PdTime = PdTime}, Nothing, Nothing) Then
                    ' A successful request is marked on the report row by setting bre_etc5 to '1'.
                    Dim updateSql = String.Format(" UPDATE breport SET bre_etc5 = '1' WHERE bre_auto = {0} ", Num)
                    My_EXECUTE(myCon, updateSql, WSREC.DBDir)
                End If
            End If
        End If

        AdoSel = Nothing

        Try
            ' Charge rows live in monthly tables named from the first six characters of Ymd, e.g.
            ' a Ymd starting 202403 gives table ch202403. The '05' row for this order gets the
            ' report number in ch_submyung.
            strSQL = " UPDATE ch" + Strings.Left(CurrentPatient.Ymd, 6) + " SET "
            strSQL += " ch_submyung   = '" & BR.Num & "' "
            strSQL += " WHERE ch_saup = '" & CurrentPatient.Saup & "' "
            strSQL += " AND ch_weibgu =  '" & CurrentPatient.Weibgu & "' "
            strSQL += " AND ch_chart =  '" & CurrentPatient.Chart & "' "
            strSQL += " AND ch_yuhyung = '" & CurrentPatient.Yuhyung & "' "
            strSQL += " AND ch_jinchal = '" & CurrentPatient.Jinchal & "' "
            strSQL += " AND ch_ymd = '" & CurrentPatient.Ymd & "'  "
            strSQL += " AND ch_gubun =  '05' "
            strSQL += " AND ch_jyauto =  " & BR.jyAuto & " "
            strSQL += " AND ch_dc <> '1' "
            My_EXECUTE(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSQL, True)
            Exit Sub
        End Try

        GdPandokSave(0)

        ' Closes the editor and disables the action button so the saved text cannot be
        ' resubmitted.
        txtChReport.Text = ""
        panReport.Visible = False
        ActionButton.Enabled = False

        ' Reloads the charge list and all reports so the screen shows what was just written.
        ChQuery(CurrentPatient.Chart, CurrentPatient.Ymd)
        AllReportQuery()
    End Sub
    ''' <summary>
    ''' Passes the trimmed report text, settings and connection to the late-bound Soapp call;
    ''' resultCode starts at 0 and is not read afterwards.
    ''' </summary>
    Private Sub cmdInputCMC_Click(sender As Object, e As EventArgs) Handles cmdInputCMC.Click
        Dim objType As Object
        objType = DllReflection("cspKicho.dll", "clsKicho")
        Dim resultCode As Integer = 0

        Dim strMsg As String
        strMsg = Trim(txtChReport.Text)

        objType.Soapp(WSREC, myCon, strMsg, resultCode)
    End Sub
    ''' <summary>
    ''' Picks a patient and order through FrmBangSo for the month shown in dtpYmd. It then rebuilds
    ''' every panel, grid and calendar for that patient.
    ''' </summary>
    Private Sub cmdNum_Click(sender As Object, e As EventArgs) Handles cmdNum.Click
        Dim frm As FrmBangSo
        Dim ChYymm As String
        Dim Age As String
        Dim strSex As String
        Dim i As Integer
        Dim SQL As String = ""
        Dim AdoProc As System.Data.DataTable = Nothing

        frm = New FrmBangSo

        panReport.Visible = False
        ChYymm = Format(dtpYmd.Value, "yyyyMM")
        With frm
            ' The dialog is shown, and CurrentPatient replaced, only when Pandok reports that
            ' there is something to choose.
            If .Pandok(ChYymm, "", "") = True Then
                .ShowDialog()
                CurrentPatient = .Gd
            End If
        End With

        ' A blank report number stops the reload and leaves the current screen as it was.
        If Trim(BR.Num) = "" Then
            Return
        End If

        lblJumin.Text = ""
        txtChartNum.Text = ""
        txtJuso.Text = ""
        txtSuname.Text = ""
        txtNai.Text = ""
        txtSex.Text = ""
        txtTel.Text = ""
        txtXray.Text = ""
        RemarksTextBox.Text = ""
        txtDayjung.Text = ""
        txtJujung.Text = ""
        txtSo.Text = ""
        panReport.Visible = False
        ActionButton.Enabled = False
        InsuranceCombo.Items.Clear()

        HosJungbo()
        InwonCount()
        CalClear()
        Makecal(CalendarSpread, dtpTDBDate, CurrentPatient.Ymd, CalendarCells)

        With RecordSpread.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            ' The grids are cleared and given fixed row counts (200 records, 200 and 500 history
            ' rows) before the queries refill them.
            .RowCount = 200
            .SetActiveCell(0, 0)
        End With

        For i = 0 To 1
            With HistorySpread.Sheets(i)
                If .RowCount > 0 Then
                    .RemoveRows(0, .RowCount)
                End If
            End With
        Next
        HistorySpread.Sheets(0).RowCount = 200
        HistorySpread.Sheets(1).RowCount = 500

        ' The report number is split after six characters, e.g. "ABC123XYZ" shows "ABC123" and
        ' "XYZ".
        txtNum1.Text = Strings.Left(BR.Num, 6)
        txtNum2.Text = Mid(BR.Num, 7)
        txtChartNum.Text = CurrentPatient.Chart
        txtSuname.Text = CurrentPatient.Suname

        Age = ""
        strSex = ""

        strSex = sexSeek(CurrentPatient.Jumin)
        ' Val reads the leading digits of the first three characters of the age text, so an age
        ' text beginning "45 " gives 45.
        Age = Val(Strings.Left(NaiGaesan(CurrentPatient.Ymd, CurrentPatient.Jumin), 3))
        txtNai.Text = Age
        ' Any value other than "F", including an empty one, is shown as male.
        If strSex = "F" Then
            strSex = "여"
        Else
            strSex = "남"
        End If
        txtSex.Text = strSex

        txtJuso.Text = CurrentPatient.Juso

        lblJumin.Text = ""
        If CurrentPatient.birthDay <> "" Then
            ' An eight-digit birthday is shown as four, two and two digits split by dashes in
            ' parentheses; a blank birthday leaves the label empty.
            lblJumin.Text = "( " & Format(Val(CurrentPatient.birthDay), "0000-00-00") & " )"
        End If

        txtTel.Text = CurrentPatient.Tel

        ' Only insurance codes 04 to 09 set the combo text; any other code leaves it unchanged.
        If CurrentPatient.Yuhyung = "04" Then
            InsuranceCombo.Text = "04  보 험"
        ElseIf CurrentPatient.Yuhyung = "05" Then
            InsuranceCombo.Text = "05  급 여"
        ElseIf CurrentPatient.Yuhyung = "06" Then
            InsuranceCombo.Text = "06  일 반"
        ElseIf CurrentPatient.Yuhyung = "07" Then
            InsuranceCombo.Text = "07  자 보"
        ElseIf CurrentPatient.Yuhyung = "08" Then
            InsuranceCombo.Text = "08  산 재"
        ElseIf CurrentPatient.Yuhyung = "09" Then
            InsuranceCombo.Text = "09  100%"
        End If

        SQL = " SELECT wj_xray, wj_chamgo, wj_rtf FROM wj "
        SQL += " WHERE wj_chart = '" & CurrentPatient.Chart & "'"
        AdoProc = My_SELECT(myCon, SQL, WSREC.DBDir)
        If AdoProc.Rows.Count > 0 Then
            txtXray.Text = Trim(AdoProc.Rows(0).Item("wj_xray") & "")
            ' Reads the patient's x-ray number and remarks by chart; the remarks go in both as
            ' plain text and as RTF.
            TkiSetting(RemarksTextBox, Trim(AdoProc.Rows(0).Item("wj_chamgo") & ""), Trim(AdoProc.Rows(0).Item("wj_rtf") & ""))
        End If
        AdoProc = Nothing

        dtpTDBDate.Value = CDate(Format(Val(CurrentPatient.Ymd), "0000-00-00"))

        Soquery()
        JinchalQuery(CurrentPatient.Jinchal, CurrentPatient.Ymd)
        ChHisQuery()

        SkQuery(RecordSpread, CurrentPatient, CurrentPatient.Ymd, False)

        ChQuery(CurrentPatient.Chart, CurrentPatient.Ymd)
        Dayjung()
        Jujung()
        CheckCalendarEntries(CurrentPatient.Ymd)
        PatientList1.ListLoad(Nothing, "00", Nothing)
        ' Characters 7 and 8 of Ymd give the day of the month and index CalendarCells, e.g. a Ymd
        ' ending in "15" selects the cell stored for day 15.
        CalendarSpread.ActiveSheet.SetActiveCell(CalendarCells(CInt(Mid(CurrentPatient.Ymd, 7, 2))).GHRow, CalendarCells(CInt(Mid(CurrentPatient.Ymd, 7, 2))).GHCol)
        CalendarSpread.Focus()
    End Sub
    ''' <summary>
    ''' Discards the edited text without writing and reloads the lists, matching the cleanup done
    ''' after a save.
    ''' </summary>
    Private Sub cmdOUT_Click(sender As Object, e As EventArgs) Handles cmdOUT.Click
        ActionButton.Enabled = False
        txtChReport.Text = ""
        panReport.Visible = False

        ChQuery(CurrentPatient.Chart, CurrentPatient.Ymd)
        AllReportQuery()
    End Sub
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Dim pDoc As PrintDocument

        ' Carriage returns are removed before splitting on line feeds, so CRLF and LF text both
        ' split into one line per entry. The lines are kept in the form-level view for the print
        ' handler.
        view = Split(txtSo.Text?.Replace(vbCr, Nothing), vbLf)

        ' Two or more lines ask "print?"; an empty or single-line text asks about printing the
        ' blank form. Cancelling either prompt ends without printing or calling Init.
        If UBound(view) > 0 Then
            If Msg("출력하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Else
            If Msg("폼지를 출력하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = Windows.Forms.DialogResult.Cancel Then GoTo L0
        End If

        pDoc = New PrintDocument()

        ' Characters from the third position onward of PandokPrt name the printer; when they are
        ' blank the system default printer is used.
        If Trim(Mid(WSREC.PandokPrt, 3)) <> "" Then
            pDoc.PrinterSettings.PrinterName = Trim(Mid(WSREC.PandokPrt, 3))
        End If
        Try
            ' The page handler is attached only for this one Print call and removed right after
            ' it.
            AddHandler pDoc.PrintPage, AddressOf Me.pDoc_PrintPage
            pDoc.Print()
            RemoveHandler pDoc.PrintPage, AddressOf Me.pDoc_PrintPage

        Catch ex As Exception
            Msg(ex.Message.ToString, MessageBoxButtons.OK, 1, "")
            Exit Sub
        End Try
        ' Init runs only after a print that raised no exception.
        Init()
L0:
    End Sub
End Class
