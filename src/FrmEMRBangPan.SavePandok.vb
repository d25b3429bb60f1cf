' Handles a radiology reading-room form: it looks up the doctor for the chosen room and date,
' validates and saves a reading, loads earlier report results, and finds or creates the report
' number for a visit. It also wires the login, logout, message, lookup and exit buttons. Every
' query builds SQL text from values passed through SqlText and runs on the shared myCon
' connection. Failed queries are logged with ErrLog2 and end the method early.
Imports cspModCommon
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRBangPan
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted MySQL literal; Nothing becomes an empty
    ''' string, so the query still builds.
    ''' </summary>
    Private Shared Function SqlText(ByVal sValue As String) As String
        If sValue Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(sValue)
    End Function

    ''' <summary>
    ''' Fills the licence and name boxes from the first two characters of cmbBang, which are used as
    ''' the doctor code.
    ''' </summary>
    Private Sub pandokJinchalLoad()
        Dim Rs As DataTable = Nothing
        Dim SQL As String = ""
        Dim sDate As String = ""
        Dim jincha As String
        Dim sMeonheo As String
        Dim sName As String

        JupYmd(dtpTDBDate, sDate)

        jincha = Strings.Left(cmbBang.Text, 2)
        Try
            SQL = " SELECT doctor_meonheo, doctor_name FROM doctor "
            SQL = SQL & " WHERE doctor_code = '" & SqlText(jincha) & "' "
            ' A doctor matches when there is no stop date and the start date is on or before
            ' sDate, or when sDate falls between the start and stop dates.
            SQL = SQL & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(sDate) & "' ) "
            SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(sDate) & "' AND doctor_jungji >= '" & SqlText(sDate) & "' )) "
            SQL = SQL & " AND doctor_kwamok = '16' "
            ' Sorting by doctor_ymd descending makes row 0 the newest matching entry.
            SQL = SQL & " ORDER BY doctor_code ASC, doctor_ymd DESC "
            Rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try
        ' When no doctor matches, the boxes keep their earlier values.
        If Rs.Rows.Count > 0 Then
            sMeonheo = Trim(Rs.Rows(0).Item("doctor_meonheo") & "")
            sName = Trim(Rs.Rows(0).Item("doctor_name") & "")
            txtMeonheo.Text = sMeonheo
            txtDoctorName.Text = sName
        End If
        Rs = Nothing
    End Sub
    ''' <summary>
    ''' The steps run in a fixed order: validate and save, write the reading, recount, reset the
    ''' screen, then reload the patient list.
    ''' </summary>
    Private Sub SavePandok()

        Save()
        GdPandokSave(1)
        InwonCount()
        Init()
        TickLoadPatients()
    End Sub

    Public Sub Save()
        Dim sDate As String = ""

        JupYmd(dtpTDBDate, sDate)
        '비예약일 경우 임시 테이블에 자료 저장
        TableChk("")

        With CurrentPatient
            ' Jinchal is set before the check below, so bad input still leaves a value: "3 Room"
            ' gives Left "3 ", Val 3 and "03", while "Room" gives "00".
            .Jinchal = Format(Val(Strings.Left(cmbJinchal.Text, 2)), "00")
            ' Rejects an empty room or one whose first character is not a digit, and returns focus
            ' to the combo box.
            If Len(Trim(cmbJinchal.Text)) = 0 OrElse Not Char.IsDigit(Trim(cmbJinchal.Text), 0) Then
                Msg("진료실을 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
                cmbJinchal.Focus()
                Exit Sub
            End If
        End With
    End Sub

    Private Sub Soquery()
        Dim SQL As String = ""
        Dim Rs As DataTable = Nothing
        Dim sResult As String

        Try
            ' Joins every result for the current report number and chart, skipping rows with
            ' bre_dc '1', in bre_dup order.
            SQL = " SELECT bre_result FROM breport "
            SQL = SQL & " WHERE bre_num = '" & SqlText(BR.Num) & "'"
            SQL = SQL & " AND bre_chart = '" & SqlText(CurrentPatient.Chart) & "' "
            SQL = SQL & " AND bre_dc <> '1' "
            SQL = SQL & " ORDER BY bre_dup "
            Rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        sResult = ""
        If Rs.Rows.Count > 0 Then
            For Each Rw As DataRow In Rs.Rows
                ' Two line breaks go before each result, so the text starts with a blank line and
                ' the results are separated by one. With no rows, txtSo is cleared.
                sResult = sResult & vbCrLf & vbCrLf & Trim(Rw.Item("bre_result") & "")
            Next
        End If

        txtSo.Text = sResult

        Rs = Nothing
    End Sub
    Private Sub TableCreate()
        ' Errors are ignored, so a table that already exists or an index that was already added
        ' does not stop the remaining steps.
        On Error Resume Next

        ' The month table's name is "ch" plus the current year and month as six digits.
        Dim dbyy As String = Format(Date.Now, "yyyyMM")
        Dim SQL As String

        Call TableExist(myCon, "", WSREC.DBDir, "gd09", True)
        Call TableExist(myCon, "support", WSREC.DBDir, "ch" & dbyy, True)

        Call TableExist(myCon, "", WSREC.DBDir, "me", True)

        SQL = " ALTER TABLE gd09  "
        SQL = SQL & " ADD INDEX GdIndex3 ( gd_jupymd, gd_spchk, gd_techk, gd_bscode, gd_juptime ) "
        Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Returns the report number of the visit that matches all six patient keys and is not marked
    ''' bre_dc '1'. With no match, or on a query error, it falls back to MaxYearNo.
    ''' </summary>
    Private Function yeonNOSeek() As String
        Dim SQL As String = ""
        Dim Rs As DataTable = Nothing

        Try
            SQL = " SELECT bre_num FROM breport "
            SQL = SQL & " WHERE bre_saup =  '" & SqlText(CurrentPatient.Saup) & "'  "
            SQL = SQL & " AND bre_weibgu = '" & SqlText(CurrentPatient.Weibgu) & "'  "
            SQL = SQL & " AND bre_chart = '" & SqlText(CurrentPatient.Chart) & "'  "
            SQL = SQL & " AND bre_yuhyung = '" & SqlText(CurrentPatient.Yuhyung) & "'  "
            SQL = SQL & " AND bre_jinchal = '" & SqlText(CurrentPatient.Jinchal) & "'  "
            SQL = SQL & " AND bre_ymd = '" & SqlText(CurrentPatient.Ymd) & "'  "
            SQL = SQL & " AND bre_dc <> '1' "
            Rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            yeonNOSeek = MaxYearNo()
            Exit Function
        End Try
        If Rs.Rows.Count = 0 Then
            yeonNOSeek = MaxYearNo()
        Else
            yeonNOSeek = Trim(Rs.Rows(0).Item("bre_num") & "")
        End If
        Rs = Nothing
    End Function

    Private Sub btnDemon_Click(sender As Object, e As EventArgs) Handles btnDemon.Click
        Dim bpCls As Object

        ' The DLL class is late-bound, so the method call is resolved at run time.
        bpCls = DllReflection("cspBojo.dll", "clsBojo")
        bpCls.clickmessageShow(True, bpUsrR.ID)
    End Sub

    Private Sub btnLOGIN_Click(sender As Object, e As EventArgs) Handles btnLOGIN.Click
        Const msName As String = "방사선판독실"

        ' Login and logout do nothing unless WSREC.PassYn is set.
        If WSREC.PassYn = False Then Exit Sub
        If LogIn(msName, bpUsrR, 0, "", "", False) = False Then Exit Sub
        Logchk(True)
        Init()
        Me.Text = ""
        Me.Text = msName & "[" & bpUsrR.ID & "-" & bpUsrR.Name & "]"
    End Sub

    Private Sub btnLOGOUT_Click(sender As Object, e As EventArgs) Handles btnLOGOUT.Click
        If WSREC.PassYn = False Then Exit Sub
        Init()
        Logchk(False)
    End Sub

    Private Sub btnMessage_Click(sender As Object, e As EventArgs) Handles btnMessage.Click
        Try
            Dim sParam = "처방추가삭제메세지"
            ' Starts the loader without waiting for it. A launch failure, such as a missing
            ' executable, is shown in a message box.
            Shell(BasePath & "\prjLoading.exe " & sParam, AppWinStyle.NormalFocus, False, -1)

        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnMGumsaJo_Click(sender As Object, e As EventArgs) Handles btnMGumsaJo.Click
        Dim sDate As String = ""
        ' The dialog is created before the permission check, so it is disposed on every exit path.
        Dim L As New FrmGumsaJo

        JupYmd(dtpTDBDate, sDate)

        ' Only users whose aSelect is "1" may open the lookup.
        If Trim(bpUsrR.aSelect) <> "1" Then
            Msg(bpUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                "권한관리자에게 문의하세요.!!!", MessageBoxButtons.OK, 1, "")
            L.Dispose()
            Exit Sub
        End If

        With L
            .GumsaData = CurrentPatient
            If .GDRead(CurrentPatient.Gubun, sDate, "gd") = True Then
                .txtChart.Text = CurrentPatient.Ymd
                .txtChart.Visible = True
                .txtChart.Text = "" : .txtChart.ImeMode = Windows.Forms.ImeMode.Hangul
                .DataQuery("날짜") : .txtChart.Text = ""
                ' The dialog's GumsaData replaces CurrentPatient, and everything after this
                ' reloads the screen for that patient.
                .ShowDialog() : CurrentPatient = .GumsaData
                PatientList1.Weibgu = CurrentPatient.Weibgu
                PatientList1.ActiveSheetIndex = 0
                Clear()
                txtChartNum.Text = CurrentPatient.Chart

                GumsaWJCHQuery(CurrentPatient.Suname, CurrentPatient.Jumin, CurrentPatient.Tel, CurrentPatient.Juso, True)
                CheckCalendarEntries(CurrentPatient.Ymd)
                ' The report number is split into two boxes: "1234560007" gives "123456" and
                ' "0007".
                BR.Num = yeonNOSeek()
                txtNum1.Text = Strings.Left(BR.Num, 6)
                txtNum2.Text = Mid(BR.Num, 7, 4)
                AllReportQuery()

                HistorySpread.Sheets(1).SetActiveCell(0, 0)
                HistorySpread.Sheets(0).SetActiveCell(0, 0)
                HistorySpread.ActiveSheetIndex = 0
                cls열람.EMRViewerLoad(bpUsrR, CurrentPatient.Chart, Nothing, True, Nothing, CurrentPatient.Ymd, Nothing, CurrentPatient.Weibgu)

                PopUp_WjBunryu(CurrentPatient.Chart, CurrentPatient.Ymd)
            Else
                Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                txtChartNum.Focus()
                L.Dispose()
                Exit Sub
            End If
        End With

        L.Dispose()
        L = Nothing
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Init()
    End Sub

    Private Sub cmdCMC_Click(sender As Object, e As EventArgs)
        Dim bpCls = DllReflection("cspSeek.dll", "clsSeek")
        ' The "so" table is made sure to exist before the search uses it.
        Call TableExist(myCon, "support", WSREC.DBDir, "so", True)

        If bpCls.SoSearch(WSREC, myCon, "1", RECODE) = False Then Exit Sub
        ' RECODE is cleared afterwards, so the next search starts empty.
        If RECODE <> "" Then JNSOResult()
        RECODE = ""
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Dispose()
    End Sub
End Class
