' Event handlers and helpers for the FrmEMRMulri form. The lookup buttons open FrmGumsaJo modally,
' copy its GumsaData back into CurrentRecord and rebuild the screen from that record. The save
' buttons check the user's insert right, save through Ch1Save inside Transaction on myCon, then
' recount the totals and reload the list. Date-picker events rerun a fixed chain of queries for
' the chosen day. The handlers share state in CurrentRecord, mUsrR (rights held as "1" strings),
' Jakup and the spread controls. SQL is built as text, with every quoted value passed through
' SqlValue.
Imports cspControls
Imports cspModCommon.modCommon
Imports cspModCommon.clsTable
Imports cspModCommon.cls열람
Imports cspVarSetup.clsVarSetup
Imports cspModComRecord.clsComRecord
Imports ConvenientLib.Win32API
Imports ConvenientLib.Win32Library
Imports ConvenientLib.Utils
Imports ConvenientLib.StringUtils
Imports ConvenientLib.ConvertUtils
Imports cspLogs
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRMulri
    Inherits OfficeForm

    ''' <summary>
    ''' Scans one sheet from row 0 to its last row holding data and returns the first row whose cell
    ''' in Col matches seekCode. The cell is trimmed and both sides are upper-cased, so " ab1"
    ''' matches "AB1". When no row matches, 0 is returned.
    ''' </summary>
    Private Function spreadRowSeek(ByVal sprObj As Object,
                                    ByVal nSheet As Integer,
                                    ByVal Col As Long,
                                    ByVal seekCode As String) As Long
        Dim i As Long
        Dim nSeekRow As Long = 0

        With sprObj.Sheets(nSheet)
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If UCase(Trim(.Cells(i, Col).Value)) = UCase(seekCode) Then
                    nSeekRow = i
                    Exit For
                End If
            Next i
        End With

        Return nSeekRow

    End Function

    ''' <summary>
    ''' Shows or hides the rows after sRow whose column 3 holds sRow as a number, which treats
    ''' column 3 as a link to a parent row in sprProgressHistory.
    ''' </summary>
    Private Sub subItemVisible(ByVal sRow As Integer, ByVal nVisible As Boolean)
        Dim i As Integer
        Dim oldRow As Integer
        Dim nstart As Integer

        With sprProgressHistory.ActiveSheet
            nstart = sRow + 1

            For i = nstart To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                ' When column 3 is not numeric, oldRow keeps the value read on an earlier row, so
                ' that row follows the earlier row's match.
                If IsNumeric(.GetText(i, 3)) Then oldRow = CLng(.GetText(i, 3))
                If oldRow = sRow Then .Rows(i).Visible = nVisible
            Next
        End With
    End Sub

    ''' <summary>
    ''' Creates the tables this form uses. The monthly "ch" table name ends in the current year and
    ''' month as six digits, so each new month gets its own table.
    ''' </summary>
    Private Sub TableCreate_Mulri()
        ' Errors from the first three TableCreate calls are ignored. The error handler is reset
        ' before the patienttriplist call, so a failure there reaches the caller.
        On Error Resume Next
        Dim YM As String
        YM = Format(Date.Now, "yyyyMM")

        TableCreate(myCon, "", WSREC.DBDir, "gd04")

        TableCreate(myCon, "support", WSREC.DBDir, "ch" & YM)

        TableCreate(myCon, "", WSREC.DBDir, "me")
        On Error GoTo 0

        TableCreate(myCon, "", WSREC.DBDir, "patienttriplist")
    End Sub

    ''' <summary>
    ''' Checks the start and end time columns (7 and 8) of every data row in sprHis sheet 0. It
    ''' shows a message and returns False at the first row that fails. Otherwise it returns the
    ''' result for the last row.
    ''' </summary>
    Private Function Timechk() As Boolean
        Dim i As Integer
        Dim sTime As String
        Dim eTime As String
        Dim sTimeE As String
        Dim eTimeE As String
        Dim flgTimechk As Boolean
        flgTimechk = False

        With sprHis.Sheets(0)
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                sTime = Trim(.GetText(i, 7))
                eTime = Trim(.GetText(i, 8))

                ' A row with both times blank counts as valid.
                If Trim(sTime & eTime) = "" Then
                    flgTimechk = True
                Else
                    If Trim(sTime) <> "" Then
                        ' The first two characters and the two characters starting at position 4
                        ' must each be two characters long after trimming. "09:30" passes with
                        ' "09" and "30". "0930" fails, because Mid gives only "0".
                        sTimeE = Microsoft.VisualBasic.Left(sTime, 2)
                        eTimeE = Mid(sTime, 4, 2)

                        If Len(Trim(sTimeE)) = 2 And Len(Trim(eTimeE)) = 2 Then
                            flgTimechk = True
                        Else
                            flgTimechk = False
                        End If

                        ' When an end time is present, its result replaces the one from the start
                        ' time.
                        If Trim(eTime) <> "" Then
                            sTimeE = Microsoft.VisualBasic.Left(eTime, 2)
                            eTimeE = Mid(eTime, 4, 2)

                            If Len(Trim(sTimeE)) = 2 And Len(Trim(eTimeE)) = 2 Then
                                flgTimechk = True
                            Else
                                flgTimechk = False
                            End If
                        End If

                    End If
                End If

                If flgTimechk = False Then
                    Msg("물리치료 치료시간이 잘못되었습니다.", System.Windows.Forms.MessageBoxButtons.OK, 1, "")
                    Exit For
                End If
            Next

        End With

        Return flgTimechk
    End Function

    Private Sub btnDemon_Click(sender As Object, e As EventArgs) Handles btnDemon.Click
        DllReflection("cspBojo.dll", "clsBojo").clickmessageShow(True, mUsrR.ID)
    End Sub

    ''' <summary>
    ''' Requires the select right ("1") on mUsrR. It then loads records for the picker date through
    ''' ChRead, lets the user pick one in a modal dialog, and reloads the whole form for the
    ''' returned record.
    ''' </summary>
    Private Sub btnGumsaJo_Click(sender As Object, e As EventArgs) Handles btnGumsaJo.Click
        Dim GmsBtn As New FrmGumsaJo()
        Dim strTime As String = ""


        If Trim(mUsrR.aSelect) <> "1" Then
            Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' strTime receives the date text from dtpTDBDate. The same text becomes the dialog's chart
        ' box value during DataQuery.
        JupYmd(dtpTDBDate, strTime)


        With GmsBtn

            .GumsaData = CurrentRecord

            If .ChRead(CurrentRecord.Gubun, strTime, "gd") = True Then

                .pnlTitle.Text = "자료조회..."

                .txtChart.Text = strTime
                .txtChart.Visible = True

                .DataQuery("처방날짜")

                .txtChart.Text = ""

                .ShowDialog()

                ' The dialog's GumsaData replaces CurrentRecord, so every step below works on the
                ' record the user picked.
                CurrentRecord = .GumsaData

                ' Weibgu "1" selects tab 1 and "2" selects tab 0. Any other value leaves the
                ' current tab.
                If CurrentRecord.Weibgu = "1" Then
                    TabMulri.SelectedTabIndex = 1
                ElseIf CurrentRecord.Weibgu = "2" Then
                    TabMulri.SelectedTabIndex = 0
                End If

                sprMulri.ActiveSheetIndex = 1

                ' Clear runs before the chart number is set, so the queries below start from an
                ' empty form.
                Clear(True)
                txtChartNum.Text = CurrentRecord.Chart

                GumsaWJCHQuery(CurrentRecord.Suname, CurrentRecord.Jumin, CurrentRecord.Tel, CurrentRecord.Juso, True)

                ' Ymd goes through Val and the "0000-00-00" mask. An eight-digit value such as
                ' 12345678 becomes "1234-56-78", which IsDate rejects, so the calendar is only
                ' marked for a real date.
                If IsDate(Format(Val(CurrentRecord.Ymd), "0000-00-00")) = True Then
                    MarkCalendarDates(CDate(Format(Val(CurrentRecord.Ymd), "0000-00-00")))
                End If

                ' Moves the active cell of all three sprHis sheets back to the top-left after the
                ' reload.
                With sprHis
                    .Sheets(0).SetActiveCell(0, 0)
                    .Sheets(1).SetActiveCell(0, 0)
                    .Sheets(2).SetActiveCell(0, 0)
                End With

                EMRViewerLoad(mUsrR, CurrentRecord.Chart, Nothing, True, Nothing, CurrentRecord.Ymd, Nothing, CurrentRecord.Weibgu)

                PopUp_WjBunryu(CurrentRecord.Chart, CurrentRecord.Ymd)

            Else
                Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
            End If

        End With
    End Sub

    ''' <summary>
    ''' Opens GallevelForm modelessly, passing it the current record and user.
    ''' </summary>
    Private Sub btnGallevelGae_Click(sender As Object, e As EventArgs) Handles btnGallevelGae.Click
        Dim frmGae As New GallevelForm
        frmGae.Grid = CurrentRecord
        frmGae.CurrentUser = mUsrR
        frmGae.Show()

    End Sub

    Private Sub btnListPrint_Click(sender As Object, e As EventArgs) Handles btnListPrint.Click
        Dim listPrintForm As New FrmListPrint
        listPrintForm.Gd = CurrentRecord
        listPrintForm.tUsrR = mUsrR
        listPrintForm.Location = New System.Drawing.Point(0, 0)
        listPrintForm.ShowDialog()
    End Sub

    Private Sub btnMessage_Click(sender As Object, e As EventArgs) Handles btnMessage.Click
        DllReflection("cspBojo.dll", "clsBojo").OrderChangeInquiry(mUsrR)
    End Sub

    ''' <summary>
    ''' Works like btnGumsaJo_Click, but reads through GDRead and queries by "날짜". After the pick,
    ''' gd_chk is read from gd04 to decide which sprMulri sheet is shown.
    ''' </summary>
    Private Sub btnMGumsaJo_Click(sender As Object, e As EventArgs) Handles btnMGumsaJo.Click
        Dim tTemp As String = ""
        Dim strSQL As String = ""
        Dim dt As DataTable = Nothing
        Dim gd_chk As String = ""
        Dim GmsBtn As New FrmGumsaJo()


        If Trim(mUsrR.aSelect) <> "1" Then
            Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With GmsBtn

            JupYmd(dtpTDBDate, tTemp)

            .GumsaData = CurrentRecord

            If .GDRead(CurrentRecord.Gubun, tTemp, "gd") = True Then
                .txtChart.Text = tTemp
                .txtChart.Visible = True

                .txtChart.Text = ""
                ' The chart box is switched to Hangul input while the dialog is open.
                .txtChart.ImeMode = ImeMode.Hangul

                .DataQuery("날짜")

                .txtChart.Text = ""


                .ShowDialog()

                CurrentRecord = .GumsaData

                Try
                    ' Looks up gd_chk for the picked record by chart, date, yuhyung and weibgu,
                    ' skipping rows with gd_dc = '1'.
                    strSQL = " SELECT gd_chk FROM gd04 "
                    strSQL = strSQL + " WHERE gd_chart = '" & SqlValue(CurrentRecord.Chart) & "' "
                    strSQL = strSQL + " AND gd_ymd = '" & SqlValue(CurrentRecord.Ymd) & "'"
                    strSQL = strSQL + " AND gd_yuhyung = '" & SqlValue(CurrentRecord.Yuhyung) & "' "
                    strSQL = strSQL + " AND gd_weibgu = '" & SqlValue(CurrentRecord.Weibgu) & "' "

                    ' The sebugubun condition is added only when the record has one. Without it,
                    ' all sebugubun rows for that key can match.
                    If CurrentRecord.SebuGubun <> "" Then
                        strSQL = strSQL + " AND gd_sebugubun = '" & SqlValue(CurrentRecord.SebuGubun) & "' "
                    End If

                    strSQL = strSQL & " AND gd_dc <> '1' "

                    dt = My_SELECT(myCon, strSQL, WSREC.DBDir)
                Catch ex As Exception
                    ' On a query error, the SQL is logged and the handler returns before any of
                    ' the form is reloaded.
                    ErrLog2(strSQL, True)
                    Exit Sub
                End Try

                ' Only the first row is read. With no rows, gd_chk stays "" and sheet 0 is used.
                If dt.Rows.Count > 0 Then
                    gd_chk = dt.Rows(0)("gd_chk") & ""
                End If

                dt = Nothing

                If CurrentRecord.Weibgu = "1" Then
                    TabMulri.SelectedTabIndex = 1
                ElseIf CurrentRecord.Weibgu = "2" Then
                    TabMulri.SelectedTabIndex = 0
                End If

                ' gd_chk "2" shows sheet 1, and any other value, including "", shows sheet 0.
                If gd_chk = "2" Then
                    sprMulri.ActiveSheetIndex = 1
                Else
                    sprMulri.ActiveSheetIndex = 0
                End If

                Clear(True)
                txtChartNum.Text = CurrentRecord.Chart

                GumsaWJCHQuery(CurrentRecord.Suname, CurrentRecord.Jumin, CurrentRecord.Tel, CurrentRecord.Juso, True)

                If IsDate(Format(Val(CurrentRecord.Ymd), "0000-00-00")) = True Then
                    MarkCalendarDates(CDate(Format(Val(CurrentRecord.Ymd), "0000-00-00")))
                End If

                With sprHis
                    .Sheets(0).SetActiveCell(0, 0)
                    .Sheets(1).SetActiveCell(0, 0)
                    .Sheets(2).SetActiveCell(0, 0)
                End With

                EMRViewerLoad(mUsrR, CurrentRecord.Chart, Nothing, True, Nothing, CurrentRecord.Ymd, Nothing, CurrentRecord.Weibgu)

                PopUp_WjBunryu(CurrentRecord.Chart, CurrentRecord.Ymd)

            Else

                Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                txtChartNum.Focus()

            End If

        End With
    End Sub

    ''' <summary>
    ''' In this group of openers, a new instance is created each time, but it is positioned and
    ''' shown only when FormActing returns False for the form name.
    ''' </summary>
    Private Sub btnPtBase_Click(sender As Object, e As EventArgs) Handles btnPtBase.Click
        Dim frmPtBas As New FrmPtBase

        If FormActing("FrmPtBase") Then
            frmPtBas.WindowState = FormWindowState.Normal
        Else
            frmPtBas.Show()
        End If
    End Sub

    Private Sub btnPtBaseSchedule_Click(sender As Object, e As EventArgs) Handles btnPtBaseSchedule.Click
        Dim ptBaseScheduleForm As New FrmPtBaseSchedule

        If FormActing("FrmPtBaseSchedule") Then
            ptBaseScheduleForm.WindowState = FormWindowState.Normal
        Else
            ptBaseScheduleForm.Location = New System.Drawing.Point(0, 0)
            ptBaseScheduleForm.Show()

        End If
    End Sub

    Private Sub btnPtCode_Click(sender As Object, e As EventArgs) Handles btnPtCode.Click
        Dim ptCodeForm As New FrmPtCode
        If FormActing("FrmPtCode") Then
            ptCodeForm.WindowState = FormWindowState.Normal
        Else
            ptCodeForm.Show()
        End If
    End Sub

    Private Sub btnPtPatientStastics_Click(sender As Object, e As EventArgs) Handles btnPtPatientStastics.Click
        Dim frmPtPs As New FrmPtPatientStastics
        If FormActing("FrmPtPatientStastics") Then
            frmPtPs.WindowState = FormWindowState.Normal
        Else
            frmPtPs.Location = New System.Drawing.Point(0, 0)
            With frmPtPs
                .FirstSetting()
                .Show()
            End With
        End If
    End Sub

    Private Sub btnPtSchedueStastics_Click(sender As Object, e As EventArgs) Handles btnPtSchedueStastics.Click
        Dim frmPtss As New FrmPtScheduleStastics
        If FormActing("FrmPtScheduleStastics") Then
            frmPtss.WindowState = FormWindowState.Normal
        Else
            frmPtss.Location = New System.Drawing.Point(0, 0)
            frmPtss.Show()
        End If
    End Sub

    Private Sub btnPtSchedule_Click(sender As Object, e As EventArgs) Handles btnPtSchedule.Click
        FormManager.Show물리치료스케줄현황(mUsrR)
    End Sub

    Private Sub btnPtScheduleDateList_Click(sender As Object, e As EventArgs) Handles btnPtScheduleDateList.Click
        Dim frmPtsdl As New FrmPtScheduleDateList
        If FormActing("FrmPtScheduleDateList") Then
            frmPtsdl.WindowState = FormWindowState.Normal
        Else
            frmPtsdl.Location = New System.Drawing.Point(0, 0)
            ' bDong and bJinchal are cleared before firstSetting runs, and the list is then shown
            ' as a modal dialog.
            frmPtsdl.bDong = ""
            frmPtsdl.bJinchal = ""
            With frmPtsdl
                .firstSetting()
                .ShowDialog()
            End With

        End If
    End Sub

    Private Sub btnPtSickDateList_Click(sender As Object, e As EventArgs) Handles btnPtSickDateList.Click
        Dim frmPtSDL As New FrmPtSickDateList
        If FormActing("FrmPtSickDateList") Then
            frmPtSDL.WindowState = FormWindowState.Normal
        Else
            frmPtSDL.Location = New System.Drawing.Point(0, 0)
            frmPtSDL.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' Only the first character of the chosen text is read. "3 ..." sets BEEPCNT to 3, and a
    ''' non-digit gives 0.
    ''' </summary>
    Private Sub cmbBeep_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBeep.SelectedIndexChanged
        If Trim(cmbBeep.Text) <> "" Then
            BEEPCNT = Val(Microsoft.VisualBasic.Left(cmbBeep.Text, 1))
        End If
    End Sub

    ''' <summary>
    ''' Resets the form through Init, then reloads the list for the sheet currently shown.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Call Init()
        ListLoad(sprMulri.ActiveSheetIndex, "")
    End Sub

    ''' <summary>
    ''' Before closing, clears the gd_jinryochk flag ('1' to '0') on the day's gd04 rows that are
    ''' not gd_dc = '1'. When Jakup is set, only that sebugubun is cleared.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Dim strSQL As String = ""
        ' Gubun is forced to "04", so both the table name (gd04) and the gd_gubun filter point at
        ' the same table.
        CurrentRecord.Gubun = "04"

        Try
            strSQL = " UPDATE gd" & CurrentRecord.Gubun & " SET "
            strSQL = strSQL & " gd_jinryochk = '0' "
            strSQL = strSQL & " WHERE gd_gubun = '" & SqlValue(CurrentRecord.Gubun) & "'   "
            If Jakup <> "" Then
                strSQL = strSQL + " AND gd_sebugubun = '" & SqlValue(Jakup) & "' "
            End If
            strSQL = strSQL + " AND gd_ymd = '" & SqlValue(CurrentRecord.Ymd) & "'  "
            strSQL = strSQL & " AND gd_jinryochk = '1'  "
            strSQL = strSQL & " AND gd_dc <> '1' "

            My_EXECUTE(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ' On an update error, the SQL is logged and the form stays open.
            ErrLog2(strSQL, True)
            Exit Sub
        End Try

        Me.Close()
    End Sub

    ''' <summary>
    ''' Escapes a value with MySqlHelper.EscapeString so it can sit inside a single-quoted SQL
    ''' literal. Nothing becomes "".
    ''' </summary>
    Private Shared Function SqlValue(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Saves the current chart and moves on. It is run only through Transaction from cmdNext_Click.
    ''' </summary>
    Private Sub NextSave()

        If Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' NextCHK is set to "1" before the save, whether or not a chart number is present.
        NextCHK = "1"

        If String.IsNullOrEmpty(txtChartNum.Text) = False Then
            ' The second argument is False here, while Save passes True. That flag is the only
            ' difference between the two Ch1Save calls.
            Call Ch1Save(False, False, False, True)

            ' After saving, the day and month totals are recounted from gd04 for the picker date
            ' and Jakup, then the list is reloaded.
            Call InwonCount(txtWeDayhap, txtWeMonhap,
                        txtIbDayhap, txtIbMonhap,
                        "gd04", dtpTDBDate.Value, Jakup)

            Call ListLoad(sprMulri.ActiveSheetIndex, "")

        End If

        ' The sheet's double-click handler is called directly with Nothing for both arguments. It
        ' runs even when no chart number was entered.
        sprMulri_CellDoubleClick(Nothing, Nothing)

    End Sub
    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click
        Transaction(myCon, AddressOf NextSave)
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Dim frmChuga As New frmPhysicalTherapy
        frmChuga.Location = New System.Drawing.Point(0, 0)
        frmChuga.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reloads the progress history only when ShowPtProgress returns True and both the chart number
    ''' and the picker date are non-blank.
    ''' </summary>
    Private Sub cmdProgress_Click(sender As Object, e As EventArgs) Handles cmdProcess.Click
        If FormManager.ShowPtProgress(CurrentRecord) Then
            Dim tChart = txtChartNum.Text
            ' The picker value is turned into text and its hyphens are removed to form the date
            ' key.
            Dim tJubsu = Replace(dtpTDBDate.Value, "-", "")

            If Trim(tChart) = "" Or Trim(tJubsu) = "" Then
                Exit Sub
            End If

            Call ptProgressHistoryLoad(tChart, tJubsu)

        End If
    End Sub
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' A lambda wraps Save because Transaction takes a delegate without arguments. isReLoad is
        ' False, so ReLoad does not run from this button.
        Transaction(myCon, Sub() Save(False))
    End Sub

    ''' <summary>
    ''' Requires the insert right. With a chart number entered, it saves, recounts the totals and
    ''' reloads the list. ReLoad runs only when the caller passes True.
    ''' </summary>
    Private Sub Save(Optional ByVal isReLoad As Boolean = False)
        If Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If String.IsNullOrEmpty(txtChartNum.Text) = False Then
            Call Ch1Save(False, True, False, True)

            Call InwonCount(txtWeDayhap, txtWeMonhap,
                        txtIbDayhap, txtIbMonhap,
                        "gd04", dtpTDBDate.Value, Jakup)

            Call ListLoad(sprMulri.ActiveSheetIndex, "")

            If isReLoad Then
                Call ReLoad()
            End If
        End If
    End Sub

    ''' <summary>
    ''' On Enter, runs the same chain as ValueChanged for the typed date. The date is kept in a
    ''' local variable, so CurrentRecord.Ymd is not updated here.
    ''' </summary>
    Private Sub dtpTDBDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpTDBDate.KeyDown
        Dim tChart = txtChartNum.Text

        If e.KeyCode = Keys.Return Then
            Dim ymd = Format(dtpTDBDate.Value, "yyyyMMdd")
            Call TableChk("")
            Call Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)
            Call ChangeM(ymd)
            Call JinryoChkQuery()
            Call SkQuery(sprSk, CurrentRecord, ymd, False)
            Call Chquery(tChart, ymd)
            Call Dayjung()
            Call Jujung(tChart, txtJujung, txtWardMemo, False, True)
            Call ChamgoQuery()
        End If
    End Sub

    Private Sub dtpTDBDate_Leave(sender As Object, e As EventArgs) Handles dtpTDBDate.Leave
        Call TableChk("")
    End Sub

    ''' <summary>
    ''' Sets CurrentRecord.Ymd as yyyyMMdd first, because SkQuery reads CurrentRecord and the later
    ''' calls take this value. It then refreshes the calendar, the day's data and the notes for the
    ''' chart in the text box.
    ''' </summary>
    Private Sub dtpTDBDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpTDBDate.ValueChanged
        Dim tChart = txtChartNum.Text
        CurrentRecord.Ymd = Format(dtpTDBDate.Value, "yyyyMMdd")
        Call TableChk("")
        Call Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)
        Call ChangeM(CurrentRecord.Ymd)
        Call JinryoChkQuery()
        Call SkQuery(sprSk, CurrentRecord, CurrentRecord.Ymd, False)
        Call Chquery(tChart, CurrentRecord.Ymd)
        Call Dayjung()
        Call Jujung(tChart, txtJujung, txtWardMemo, False, True)
        Call ChamgoQuery()
    End Sub

    ''' <summary>
    ''' Points the past-memo button at gd04 rows for the current chart, date and sebugubun, with
    ''' txtMemo as its text box.
    ''' </summary>
    Private Sub MemoDisplay()
        BtnPastMemo1.Init("gd04", CurrentRecord.Chart, CurrentRecord.Ymd, txtMemo, CurrentRecord.SebuGubun)
    End Sub

End Class
