' Loads, lists and soft-deletes a patient's instruction orders on this order form. It reads the
' instrorder and instrorderlist tables through My_SELECT and writes through My_EXECUTE.
' InstrOrderLoad is the entry point: it clears and fills the shared _instrOrder record with the
' caller's keys, lets InstrOrderRead overwrite it from the stored order whose date span covers the
' requested day, then fills the header controls, the item grid sprList and the history grid
' sprOrder. InstrDelete and PatientScheduleShow work from that same _instrOrder, so they depend on
' InstrOrderLoad having run first. Every read of instrorder and instrorderlist skips rows whose dc
' flag is '1', and that is how a delete hides an order.
Imports cspModCommon.modCommon
Imports MySql.Data.MySqlClient

Partial Public Class FrmPtOrder
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Schedule form used by PatientScheduleShow, which either restores it when FormActing reports
    ''' it open or loads it with this patient and shows it modally.
    ''' </summary>
    Dim PtPatientSchedule As FrmPtPatientSchedule

    ''' <summary>
    ''' Finds the one active order matching all seven keys in ioR and copies its stored columns back
    ''' into ioR. ioR.Ymd is the lookup day, and it must fall inside the order's io_ymd to io_lymd
    ''' span.
    ''' </summary>
    Private Sub InstrOrderRead(ByRef ioR As InstrOrderRecord)
        ' Structure copy taken before any field is overwritten, so the restore in the Catch block
        ' has an untouched version.
        Dim ioSaved As InstrOrderRecord = ioR
        Dim dt As DataTable = Nothing
        Dim strSql As String = ""
        Try

            strSql = " SELECT * FROM instrorder "
            strSql = strSql & " WHERE io_saup = '" & MySqlHelper.EscapeString(ioR.Saup & "") & "' "
            strSql = strSql & " AND io_weibgu = '" & MySqlHelper.EscapeString(ioR.Weibgu & "") & "' "
            strSql = strSql & " AND io_chart = '" & MySqlHelper.EscapeString(ioR.Chart & "") & "' "
            strSql = strSql & " AND io_yuhyung = '" & MySqlHelper.EscapeString(ioR.Yuhyung & "") & "' "
            strSql = strSql & " AND io_jinchal = '" & MySqlHelper.EscapeString(ioR.Jinchal & "") & "' "
            ' The day is matched by range, not equality: an order stored with io_ymd to io_lymd
            ' still matches when ioR.Ymd is any eight-digit day between them, because yyyyMMdd
            ' strings compare in date order.
            strSql = strSql & " AND ( io_ymd <= '" & MySqlHelper.EscapeString(ioR.Ymd & "") & "' "
            strSql = strSql & " AND io_lymd >= '" & MySqlHelper.EscapeString(ioR.Ymd & "") & "' ) "
            strSql = strSql & " AND io_bcode = '" & MySqlHelper.EscapeString(ioR.bCode & "") & "' "
            strSql = strSql + " AND io_dc <> '1' "

            dt = My_SELECT(myCon, strSql, WSREC.DBDir)

            ' With no match, ioR keeps exactly what the caller set, including any Lymd preset such
            ' as the 99991231 set by InstrOrderLoad.
            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If

            ' Only the first returned row is used if several orders overlap the day.
            ioR.Auto = dt.Rows(0).Item("io_auto")
            ioR.Dup = dt.Rows(0).Item("io_dup")

            ' Overwrites the lookup day with the stored start day, so after a match ioR.Ymd is the
            ' order's start and no longer the day the caller asked for.
            ioR.Ymd = Trim(dt.Rows(0).Item("io_ymd") & "")
            ioR.Lymd = Trim(dt.Rows(0).Item("io_lymd") & "")

            ioR.Center = Trim(dt.Rows(0).Item("io_center") & "")
            ioR.CenterName = Trim(dt.Rows(0).Item("io_centername") & "")

            ' Order and progress text use RTrim only, keeping leading spaces that may carry
            ' indentation, while code-like fields below use full Trim.
            ioR.Orders = RTrim(dt.Rows(0).Item("io_orders") & "")
            ioR.OrdersRTF = RTrim(dt.Rows(0).Item("io_ordersrtf") & "")

            ioR.Progress = RTrim(dt.Rows(0).Item("io_progress") & "")
            ioR.ProgressRTF = RTrim(dt.Rows(0).Item("io_progressrtf") & "")

            ioR.Chk = Trim(dt.Rows(0).Item("io_chk") & "")
            ioR.Dc = Trim(dt.Rows(0).Item("io_dc") & "")

            ioR.inDate = Trim(dt.Rows(0).Item("io_indate") & "")
            ioR.Update = Trim(dt.Rows(0).Item("io_update") & "")
            ioR.dcDate = Trim(dt.Rows(0).Item("io_dcdate") & "")

            ioR.inUser = Trim(dt.Rows(0).Item("io_inuser") & "")
            ioR.upUser = Trim(dt.Rows(0).Item("io_upuser") & "")
            ioR.dcUser = Trim(dt.Rows(0).Item("io_dcuser") & "")

            ioR.inCert = Trim(dt.Rows(0).Item("io_incert") & "")
            ioR.upCert = Trim(dt.Rows(0).Item("io_upcert") & "")
            ioR.dcCert = Trim(dt.Rows(0).Item("io_dccert") & "")

            ioR.Etc1 = Trim(dt.Rows(0).Item("io_etc1") & "")
            ioR.Etc2 = Trim(dt.Rows(0).Item("io_etc2") & "")
            ioR.Etc3 = Trim(dt.Rows(0).Item("io_etc3") & "")
            ioR.Etc4 = Trim(dt.Rows(0).Item("io_etc4") & "")
            ioR.Etc5 = Trim(dt.Rows(0).Item("io_etc5") & "")

        Catch ex As Exception
            ErrLog2(ex.Message, True)
            ' Because ioR is ByRef, an error puts the caller's record back as it was before the call.
            ioR = ioSaved
            Exit Sub
        End Try
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Fills sprList with the active items of order ioR.Auto whose end day is not before the
    ''' order's start, sorted by iol_dup.
    ''' </summary>
    Private Sub InstrOrderListLoad(ByVal ioR As InstrOrderRecord)
        Dim dt As DataTable = Nothing
        Dim strSql As String = ""
        Dim Arow As Integer
        ' One record is reused for every row; InstrOrderListReadFromRs refills it from each
        ' DataRow before the cells are written.
        Dim ioLR = New InstrOrderListRecord
        Dim strToday As String = Format(dtpDate.Value, "yyyyMMdd")
        ' Clearing first means an empty result or an error leaves the grid empty, not showing a
        ' previous order's items.
        sprList.ActiveSheet.RowCount = 0
        Try
            strSql = " SELECT * FROM instrorderlist "
            ' ioR.Auto is numeric and is concatenated without quotes; callers only reach here when
            ' Auto is greater than zero.
            strSql = strSql & " WHERE iol_ioauto = " & ioR.Auto & " "
            strSql = strSql & " AND iol_lymd >= '" & MySqlHelper.EscapeString(ioR.Ymd & "") & "' "
            strSql = strSql + " AND iol_dc <> '1' "
            strSql = strSql + " ORDER BY iol_dup ASC "
            dt = My_SELECT(myCon, strSql, WSREC.DBDir)

            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If

            With sprList.ActiveSheet
                ' Rows are sized once up front; Arow starts at the Integer default of 0 and
                ' advances one per DataRow.
                .RowCount = dt.Rows.Count

                For Each kRow As DataRow In dt.Rows

                    InstrOrderListReadFromRs(kRow, ioLR)

                    .Cells(Arow, 0).Value = ioLR.etcName
                    .Cells(Arow, 1).Value = ioLR.Ilto
                    .Cells(Arow, 2).Value = ioLR.Chamgo
                    ' Val drops any separators and Format splits the digits four-two-two, so
                    ' 99991231 becomes 9999-12-31.
                    .Cells(Arow, 3).Value = Format(Val(ioLR.Ymd), "0000-00-00")
                    .Cells(Arow, 4).Value = Format(Val(ioLR.Lymd), "0000-00-00")

                    ' Plain string comparison works because both sides are yyyyMMdd; an item
                    ' ending before today's form date turns red, otherwise blue.
                    If Trim(ioLR.Lymd) < Trim(strToday) Then
                        .Cells(Arow, 4).ForeColor = Color.Red
                    Else
                        .Cells(Arow, 4).ForeColor = Color.Blue
                    End If

                    .Cells(Arow, 5).Value = ioLR.baseEtc
                    .Cells(Arow, 6).Value = ioLR.Base
                    .Cells(Arow, 7).Value = ioLR.baseName

                    ' Columns 8 to 11 keep the row's id plus second copies of Ilto, Chamgo and the
                    ' end day shown in columns 1, 2 and 4.
                    .Cells(Arow, 8).Value = ioLR.Auto
                    .Cells(Arow, 9).Value = ioLR.Ilto
                    .Cells(Arow, 10).Value = ioLR.Chamgo

                    .Cells(Arow, 11).Value = Format(Val(ioLR.Lymd), "0000-00-00")

                    Arow = Arow + 1
                Next
            End With

        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Exit Sub
        End Try

        dt = Nothing

    End Sub

    ''' <summary>
    ''' Entry point called with the patient and order keys; Ymd is the day being viewed and also the
    ''' lookup day for InstrOrderRead.
    ''' </summary>
    Public Sub InstrOrderLoad(ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String,
                              ByVal bCode As String, ByVal Suname As String, ByVal Sex As String, ByVal Age As String, ByVal bsCode As String,
                              ByVal Orders As String)

        ' One call caps all three date inputs at year 9999, before the dates below are set, so a new
        ' date input on this form must be added here to get the same limit.
        Call modCommon.dtiSetMaxYear9999(dtpYmd, dtpDate, dtpLymd)

        ' Clearing before filling keeps values from a previously loaded order out of the fields
        ' this call does not set.
        InstrOrderRecordClear(_instrOrder)

        With _instrOrder
            .Saup = Saup
            .Weibgu = Weibgu
            .Chart = Chart
            .Yuhyung = Yuhyung
            .Jinchal = Jinchal
            .Ymd = Ymd

            .Suname = Suname
            .Sex = Sex
            .Age = Age

            .bCode = bCode
            .bsCode = bsCode

            ' Default end day used when no stored order matches; a match overwrites it with the
            ' stored io_lymd.
            .Lymd = "99991231"
        End With

        InstrOrderRead(_instrOrder)

        ' dtpDate shows the caller's Ymd, while dtpYmd shows _instrOrder.Ymd, which after a match
        ' is the stored start day and can differ.
        dtpDate.Value = Format(Val(Ymd), "0000-00-00")
        dtpYmd.Value = Format(Val(_instrOrder.Ymd), "0000-00-00")
        dtpLymd.Value = Format(Val(_instrOrder.Lymd), "0000-00-00")

        txtChart.Text = _instrOrder.Chart
        txtYuhyung.Text = YuhyungNameSeek(_instrOrder.Yuhyung)
        txtSuname.Text = _instrOrder.Suname
        txtSex.Text = _instrOrder.Sex & "/" & _instrOrder.Age

        txtByungsil.Text = ""
        If _instrOrder.bsCode <> "" Then
            ' Val strips leading zeros and the nine-digit mask restores them, so 123456789 becomes
            ' 123/4567/89.
            txtByungsil.Text = Format(Val(_instrOrder.bsCode), "000/0000/00")
        End If
        txtProgress.Text = _instrOrder.Progress

        mskSickDate.Text = ""
        ' Etc1 holds an eight-digit day shown in the masked box; an empty value leaves the box
        ' blank.
        If _instrOrder.Etc1 <> "" Then
            mskSickDate.Text = Format(Val(_instrOrder.Etc1), "0000-00-00")
        End If

        ' A positive Auto means InstrOrderRead found a stored order; otherwise the item grid stays
        ' as it was.
        If _instrOrder.Auto > 0 Then
            InstrOrderListLoad(_instrOrder)
        End If

        ' Runs whether or not an order matched, so the history grid always lists the chart's other
        ' orders.
        InstrOrderOfChart(_instrOrder, Ymd)

        Dim WeibguName As String = "입원"
        If Trim(Weibgu) = "2" Then WeibguName = "외래"

        Me.Text = "『 " & WeibguName & " 』지시오더등록 【 " & mUsrR.ID & "-" & mUsrR.Name & " 】 "

    End Sub

    ''' <summary>
    ''' Fills sprOrder with every active order for the same chart and the same Weibgu value, newest
    ''' start first, then latest end.
    ''' </summary>
    Private Sub InstrOrderOfChart(ByVal ioR As InstrOrderRecord, ByVal Ymd As String)
        Dim dt As DataTable = Nothing
        Dim strSql As String = ""
        Dim nRow As Integer
        Dim ioChart As String
        Dim ioF As String
        Dim ioT As String
        Dim ioYuhyung As String
        Dim ioAuto As Double
        Dim ioWeibgu As String
        Dim ioProgress As String
        Dim ioUser As String
        Dim jMyung As String = ""
        ' RemoveRows and the zero RowCount empty the grid before the query, so a failed or empty
        ' query leaves it blank.
        With sprOrder.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 0
        End With

        Try
            strSql = " SELECT * FROM instrorder "
            strSql = strSql & " WHERE io_chart = '" & MySqlHelper.EscapeString(ioR.Chart & "") & "' "
            strSql = strSql & " AND io_weibgu = '" & MySqlHelper.EscapeString(ioR.Weibgu & "") & "' "
            strSql = strSql + " AND io_dc <> '1' "
            ' Sorting on the yyyyMMdd text columns gives date order, newest first.
            strSql = strSql + " ORDER BY io_ymd DESC, io_lymd DESC "

            dt = My_SELECT(myCon, strSql, WSREC.DBDir)

            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If
            nRow = -1
            With sprOrder.ActiveSheet

                For Each kRow As DataRow In dt.Rows

                    ioAuto = kRow("io_auto")
                    ioWeibgu = Trim(kRow("io_weibgu") & "")
                    ioYuhyung = Trim(kRow("io_yuhyung") & "")
                    ' Despite its name, ioChart holds the io_jinchal value; it is passed with the
                    ' start day to JinchalMyung, and jMyung is then shown after it in column 2.
                    ioChart = Trim(kRow("io_jinchal") & "")
                    ioF = Trim(kRow("io_ymd") & "")
                    ioT = Trim(kRow("io_lymd") & "")
                    ioProgress = RTrim(kRow("io_progress") & "")
                    ioUser = Trim(kRow("io_inuser") & "")

                    nRow = nRow + 1
                    ' The sheet grows by one row per record because nRow starts at -1.
                    .RowCount = nRow + 1

                    ' The query already filters on ioR.Weibgu, so every row gets the same one of
                    ' the two labels.
                    If Trim(ioWeibgu) = "2" Then
                        .Cells(nRow, 0).Value = "외래"
                    Else
                        .Cells(nRow, 0).Value = "입원"
                    End If
                    .Cells(nRow, 1).Value = YuhyungNameSeek(ioYuhyung)
                    JinchalMyung(myCon, ioChart, jMyung, ioF)
                    .Cells(nRow, 2).Value = ioChart & " " & jMyung
                    .Cells(nRow, 3).Value = Format(Val(ioF), "0000-00-00")
                    .Cells(nRow, 4).Value = Format(Val(ioT), "0000-00-00")

                    ' Unlike the item grid, expiry here is judged against the Ymd argument, not
                    ' the form's current date.
                    If Trim(ioT) < Trim(Ymd) Then
                        .Cells(nRow, 4).ForeColor = Color.Red
                    Else
                        .Cells(nRow, 4).ForeColor = Color.Blue
                    End If

                    .Cells(nRow, 5).Value = ioAuto
                    .Cells(nRow, 6).Value = ioProgress
                    .Cells(nRow, 7).Value = ioUser

                Next
            End With


        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Exit Sub
        End Try

        dt = Nothing

    End Sub

    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        ' Loads class clsKicho from cspKicho.dll at run time and calls its Jung method with the
        ' shared connection, user record, the code "06" and the current progress text.
        DllReflection("cspKicho.dll", "clsKicho").Jung(WSREC, myCon, mUsrR, "06", txtProgress.Text)
    End Sub

    ''' <summary>
    ''' Soft-deletes the loaded order and its items, then removes its schedule entries and closes
    ''' the form.
    ''' </summary>
    Private Sub InstrDelete()
        Dim strSql As String = ""
        Dim dt As DataTable = Nothing
        Dim strSql2 As String = ""
        ' Only users whose aDelete flag is "1" may delete.
        If Trim(mUsrR.aDelete) <> "1" Then
            Msg(mUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbNewLine & vbNewLine &
                "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' An Auto of zero means no stored order was loaded, so there is nothing to delete and the
        ' form simply closes.
        If _instrOrder.Auto = 0 Then
            Me.Dispose()
            Exit Sub
        End If
        ' Users whose Part is "9" may delete anyone's order; others only their own, compared
        ' case-insensitively.
        If mUsrR.Part <> "9" Then
            If UCase(_instrOrder.inUser) <> UCase(mUsrR.ID) Then
                Msg("다른 사용자가 입력한 지시오더는 삭제할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        ' Any answer other than No proceeds with the delete.
        If Msg("지시오더를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.No Then
            ' Stops before any update when ptScheduleProcessCheck reports that the order already
            ' has processed schedule work.
            If ptScheduleProcessCheck(_instrOrder.Auto, 0, "") = True Then
                Msg("지시오더중 처리완료된 자료가 있습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            Try
                With _instrOrder
                    ' Marks the row instead of removing it: io_dc '1' hides it from every read
                    ' above, and the timestamp is stored as fourteen yyyyMMddHHmmss digits.
                    strSql = " UPDATE instrorder SET "
                    strSql = strSql & " io_dc = '1', "
                    strSql = strSql & " io_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    strSql = strSql & " io_dcuser = '" & MySqlHelper.EscapeString(mUsrR.ID & "") & "', "
                    ' The dc certificate is taken from the order's existing upCert value, not from
                    ' the current user.
                    strSql = strSql & " io_dccert = '" & MySqlHelper.EscapeString(.upCert & "") & "' "
                    strSql = strSql & " WHERE io_auto = " & .Auto & " "
                    My_EXECUTE(myCon, strSql, WSREC.DBDir)

                    strSql = " UPDATE instrorderlist SET "
                    strSql = strSql & " iol_dc = '1', "
                    strSql = strSql & " iol_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    strSql = strSql & " iol_dcuser = '" & MySqlHelper.EscapeString(mUsrR.ID & "") & "', "
                    strSql = strSql & " iol_dccert = '" & MySqlHelper.EscapeString(.upCert & "") & "' "
                    ' Marks every item of the order in one statement through the iol_ioauto link.
                    strSql = strSql & " WHERE iol_ioauto = " & .Auto & " "
                    My_EXECUTE(myCon, strSql, WSREC.DBDir)

                    ' Schedule rows are found by both order id and chart, and each is removed
                    ' through ptScheduleDelete with False as its third argument.
                    strSql2 = " SELECT ps_auto FROM ptschedule "
                    strSql2 = strSql2 & " WHERE ps_ioauto = " & _instrOrder.Auto & " "
                    strSql2 = strSql2 & " AND ps_chart = '" & MySqlHelper.EscapeString(_instrOrder.Chart & "") & "' "
                    dt = My_SELECT(myCon, strSql2, WSREC.DBDir)

                    If dt.Rows.Count > 0 Then
                        For Each kRow As DataRow In dt.Rows
                            Dim psAuto As Double = kRow("ps_auto")
                            Dim sJusa As String = ""
                            ptScheduleDelete(psAuto, sJusa, False)
                        Next
                    End If
                End With

            Catch ex As Exception
                ErrLog2(ex.Message, True)
                Exit Sub
            End Try
            dt = Nothing
            ' The form is disposed only after all steps succeed; on an error it stays open and the
            ' message is logged.
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Opens the patient schedule for the loaded chart, starting at the day in dtpDate.
    ''' </summary>
    Private Sub PatientScheduleShow()

        ' Without a loaded chart there is no patient to show, so a message is shown instead.
        If Trim(_instrOrder.Chart) = "" Then
            Msg("환자를 선택하시고 확인하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If


        Dim strYmd As String = Format(dtpDate.Value, "yyyyMMdd")
        ' If the schedule form is already open it is just restored to normal size, not reloaded.
        If FormActing("FrmPtPatientSchedule") = True Then
            PtPatientSchedule.WindowState = FormWindowState.Normal
            Exit Sub
        End If
        With PtPatientSchedule
            .Left = 0
            .Top = 0
            ' The load must come before ShowDialog, because ShowDialog blocks until the schedule
            ' form closes.
            Call .patientScheduleLoad(_instrOrder.Chart, _instrOrder.Suname, _instrOrder.Sex, _instrOrder.Age, _instrOrder.bsCode, _instrOrder.Jinchal, strYmd)
            .ShowDialog()
        End With

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Closes the form without any save, discarding unsaved edits.
        Me.Dispose()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        InstrDelete()
    End Sub

    Private Sub cmdPtPatientSchedule_Click(sender As Object, e As EventArgs) Handles cmdPtPatientSchedule.Click
        PatientScheduleShow()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        InstrSave()
    End Sub
End Class
