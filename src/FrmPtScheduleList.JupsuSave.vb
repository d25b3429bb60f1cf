' Turns rows of the schedule spread into order registrations, "not treated" marks with a reason,
' or reversals, and writes each result back to the ptschedule table. Each row carries its schedule
' record in the Tag of column 0. GetPtScheduleListFromSprSchedule gathers those records,
' Save_Jupsu and Save_NotCare act on them, and Update_PtScheduleJupsu writes the status: ps_chk
' '1' for registered, '2' for not treated, and '0' after a reversal. The patient list sprList is
' loaded for the chosen date, base and operator. Sheet 0 holds rows not yet in state '1' or '2',
' and sheet 1 holds rows in those states. Click, tab-change and progress-note button handlers
' drive the list and the progress editor.
Imports System.ServiceModel.Dispatcher
Imports cspModCommon
Imports cspModCommon.Jinryo
Imports cspModCommon.model.IF
Imports cspModCommon.model.IF.CDSSResult
Imports cspModComSpread
Imports CefSharp
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.WinForms
Imports FarPoint.Win.Spread
Imports Microsoft.VisualBasic.FileIO
Imports Newtonsoft.Json
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmPtScheduleList
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Works in three passes so that nothing is written until every check has passed: it reloads
    ''' each selected record, then checks each reloaded record against nurse records, then saves
    ''' orders. Records whose reload fails are dropped silently. If none remain, a message is shown
    ''' and the method stops.
    ''' </summary>
    Private Sub Save_Jupsu(Ymd As String, kind As PtScheduleJupsuKind)
        Dim psList = GetPtScheduleListFromSprSchedule(kind)
        '체크된 항목만 작업 필터링]
        Dim resultJupsu As New List(Of modEMRGallevel.PtScheduleRecord)
        If psList.Count = 0 Then Return

        ' The closing check looks only at the first record, so a closed result stops the whole
        ' batch.
        If IsMagam(psList(0)) Then
            Return
        End If


        For Each item In psList
            ' ptScheduleReadFromAuto refreshes the record in place from its Auto key, and only
            ' records it returns True for go on to the later passes.
            If ptScheduleReadFromAuto(item.Auto, item) Then
                resultJupsu.Add(item)
            End If
        Next
        If resultJupsu.Count = 0 Then
            Msg("지시오더 정보가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If


        ' Answering No for any patient cancels the whole batch, and because saving happens in the
        ' next loop, nothing has been written yet.
        For Each info In resultJupsu
            If Not NurseTimeCheck(info.Chart, info.Ymd, info.sTime, info.eTime) Then
                ' The times are stored as digits and shown as clock times, e.g. sTime "0930" and
                ' eTime "1030" give Val 930 and 1030, which display as "09:30~10:30".
                Dim sResult As DialogResult = Msg($"{info.Suname} 환자의 스케줄시간({Format(Val(info.sTime), "00:00~")}{Format(Val(info.eTime), "00:00")})과 간호기록 시간이 중복됩니다." + ControlChars.NewLine + "계속 진행하시겠습니까?", MessageBoxButtons.YesNo, 2, "")
                If sResult = DialogResult.No Then
                    Return
                End If
            End If
        Next
        For Each item In resultJupsu
            Dim order As OrderSave = GetMuliOrderSave(item)
            ' A positive value from GetJyAuto means an order already exists for this record, so it
            ' is reused and not saved a second time.
            Dim autoJupsu = order.GetJyAuto()
            If autoJupsu <= 0 Then
                autoJupsu = order.Save()
            End If
            ' The status is written only when a positive order id is obtained, so a failed Save
            ' leaves the schedule row unchanged.
            If autoJupsu > 0 Then
                Update_PtScheduleJupsu(PtScheduleJupsuKind.접수,
                                   item.Auto,
                                   autoJupsu)
            End If

        Next
    End Sub
    ''' <summary>
    ''' The reason is requested before any rows are read, so cancelling the dialog or leaving it
    ''' blank changes nothing. Each selected row is then stored with order id 0 and the reason text.
    ''' </summary>
    Private Sub Save_NotCare(kind As PtScheduleJupsuKind)
        Dim reason As String = ""
        If ReasonShow(reason) = False Then
            Return
        End If
        Dim psList = GetPtScheduleListFromSprSchedule(kind)
        If psList.Count = 0 Then Return
        For Each item In psList
            Update_PtScheduleJupsu(kind, item.Auto, 0, reason)
        Next

    End Sub
    ''' <summary>
    ''' Builds one UPDATE keyed by ps_auto. Registration sets ps_chk '1', ps_added '1', the order
    ''' id, and the add timestamp and user. Not treated sets ps_chk '2', ps_added '0', the reason in
    ''' ps_etc2, and the update timestamp and user. Only these two kinds add SET columns.
    ''' </summary>
    Private Sub Update_PtScheduleJupsu(kind As PtScheduleJupsuKind, psAuto As Long, Optional jyAuto As Long = 0, Optional reason As String = Nothing)
        Dim sql = vbCrLf + "UPDATE ptschedule SET "

        Select Case kind
            Case PtScheduleJupsuKind.접수
                sql += $"{vbCrLf}  ps_chk = '1'{vbCrLf}, ps_added = '1' {vbCrLf}, ps_jyauto = {jyAuto}{vbCrLf}, ps_addate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'){vbCrLf}, ps_aduser = '{mUsrR.ID}' "
            Case PtScheduleJupsuKind.미치료
                ' The reason is free text from the dialog, so it is escaped before being placed
                ' inside quotes, and Nothing becomes an empty string.
                Dim safeReason As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(reason, ""))
                sql += $"{vbCrLf}  ps_chk = '2'{vbCrLf}, ps_added = '0' {vbCrLf}, ps_etc2 = '{safeReason}'{vbCrLf}, ps_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'){vbCrLf}, ps_upuser = '{mUsrR.ID}' "
        End Select

        sql += $"{vbCrLf}WHERE ps_auto = {psAuto} "

        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' For the batch kind, every row is taken whether or not its checkbox in column 0 is ticked;
    ''' for other kinds, only ticked rows are taken. A row without a Tag yields a new empty record,
    ''' so callers can receive a record with default fields.
    ''' </summary>
    Private Function GetPtScheduleListFromSprSchedule(kind As PtScheduleJupsuKind) As List(Of modEMRGallevel.PtScheduleRecord)
        Dim result As New List(Of modEMRGallevel.PtScheduleRecord)
        With sprSchedule.ActiveSheet
            For row As Integer = 0 To .RowCount - 1 Step 1
                If (kind <> PtScheduleJupsuKind.일괄접수) AndAlso
                    .Cells(row, 0).Value = False Then
                    Continue For
                End If
                Dim psTag = .Cells(row, 0).Tag
                Dim psInfo As modEMRGallevel.PtScheduleRecord = If(psTag Is Nothing, New modEMRGallevel.PtScheduleRecord, psTag)
                result.Add(psInfo)
            Next

        End With
        Return result
    End Function
    ''' <summary>
    ''' Returns True unless a nurse record that is not cancelled (ns_dc other than '1') for the same
    ''' chart and date has an ns_time strictly between the start and end. The times are compared as
    ''' strings, so same-width values order correctly: for "0900" to "1000", an ns_time of "0930"
    ''' gives False, while "0900" itself gives True.
    ''' </summary>
    Private Function NurseTimeCheck(Chart As String, Ymd As String, psSTime As String, psETime As String) As Boolean
        NurseTimeCheck = True

        Dim strSql = " SELECT ns_time FROM ns "
        strSql += " WHERE ns_chart = '" & Chart & "' "
        strSql += " AND ns_ymd = '" & Ymd & "' "
        strSql += " AND ns_dc <> '1' "

        Dim mTable As DataTable = My_SELECT(myCon, strSql, WSREC.DBDir)

        If mTable.Rows.Count > 0 Then
            For Each mrow As DataRow In mTable.Rows
                Dim nsTime As String = Trim(mrow!ns_time)
                ' The comparison is strict, so a nurse record exactly at the start or end time
                ' does not count as an overlap.
                If nsTime > psSTime And nsTime < psETime Then
                    NurseTimeCheck = False
                    Exit Function
                End If
            Next
        End If

    End Function
    ''' <summary>
    ''' Any open FrmptNotReason is closed first, and a fresh one is shown modally. A trimmed blank
    ''' reason counts as a cancel and leaves the ByRef Reason untouched.
    ''' </summary>
    Private Function ReasonShow(ByRef Reason As String) As Boolean
        CsForm.CloseByName("FrmptNotReason")

        Dim f As New FrmptNotReason
        f.Reason = ""
        f.ShowDialog()
        If Trim(f.Reason) = "" Then
            ReasonShow = False
        Else
            Reason = Trim(f.Reason)
            ReasonShow = True
        End If
        f.Dispose()
    End Function
    Private Sub orderCancel(Ymd As String)


        ' Rows are walked up to the last row with data. The first closed record stops the loop,
        ' but rows already reverted before it stay reverted.
        For row As Long = 0 To sprSchedule.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            Dim magamFound As Boolean = False
            orderOneCancel(row, magamFound)
            If magamFound Then
                Exit For
            End If

        Next

    End Sub

    ''' <summary>
    ''' The schedule key is read as text from column 7 of the row, not from the Tag. Unticked rows,
    ''' rows without a numeric key, and rows whose reload fails are skipped, and magamFound tells
    ''' the caller whether to stop.
    ''' </summary>
    Private Sub orderOneCancel(Row As Integer, ByRef magamFound As Boolean)
        Dim psAuto As Double
        Dim psInfo As New modEMRGallevel.PtScheduleRecord
        Dim sql As String = ""
        With sprSchedule.ActiveSheet
            If .Cells(Row, 0).Value = False Then Exit Sub
            psAuto = 0
            If IsNumeric(.GetText(Row, 7)) Then
                psAuto = CDec(.GetText(Row, 7))
            End If
            Dim psJyAuto As Double = 0
            If IsNumeric(.GetText(Row, 8)) Then
                psJyAuto = CDec(.GetText(Row, 8))
            End If
            If (psAuto = 0) Then Exit Sub
            If ptScheduleReadFromAuto(psAuto, psInfo) = False Then Exit Sub

            magamFound = IsMagam(psInfo)
            If magamFound Then Exit Sub

            ' A status below "1", such as "0" or empty, means the row was never registered or
            ' marked, so there is nothing to revert.
            If Trim(psInfo.Chk) < "1" Then Exit Sub

            ' Records with Weibgu "1" are passed through GetItInfo before the order work below.
            If Trim(psInfo.Weibgu) = "1" Then
                GetItInfo(psInfo, "")
            End If
            Dim chkValue = Trim(psInfo.Chk)
            ' A not-treated row has no order to remove, so its status columns are reset directly.
            ' Any other state deletes the order first, and the row is reset only when
            ' PtOrderDelete returns True.
            If chkValue = "2" Then
                sql = " UPDATE ptschedule SET "
                sql += " ps_etc1 = '0', "
                sql += " ps_chk = '0', "
                sql += " ps_etc2 = '', "
                sql += " ps_jyauto = 0, "
                sql += " ps_added = '0', "
                sql += " ps_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                sql += " ps_upuser = '" & mUsrR.ID & "' "
                sql += " WHERE ps_auto = " & psInfo.Auto & " "
                My_EXECUTE(myCon, sql, WSREC.DBDir)
            Else
                If PtOrderDelete(psInfo) Then
                    sql = " UPDATE ptschedule SET "
                    sql += " ps_etc1 = '0', "
                    sql += " ps_chk = '0', "
                    sql += " ps_etc2 = '', "
                    sql += " ps_jyauto = 0, "
                    sql += " ps_added = '0', "
                    sql += " ps_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    sql += " ps_upuser = '" & mUsrR.ID & "' "
                    sql += " WHERE ps_auto = " & psInfo.Auto & " "
                    My_EXECUTE(myCon, sql, WSREC.DBDir)
                End If

            End If


            ' SaveSd runs after either branch, including when PtOrderDelete returned False.
            Dim order As OrderSave = GetMuliOrderSave(psInfo)
            order.SaveSd()

        End With

    End Sub
    ''' <summary>
    ''' Sheet 0 is the pending list, where registration, batch and not-treated are allowed and the
    ''' progress area is disabled. Sheet 1 is the processed list, where only cancel is allowed and
    ''' the progress area is enabled. The list is then reloaded because ListLoad filters by the
    ''' active sheet index.
    ''' </summary>
    Private Sub sprList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList.ActiveSheetChanged
        Select Case sprList.ActiveSheetIndex
            Case 0
                btnBatch.Enabled = True
                JupsuButton.Enabled = True
                cmdJupsuCancel.Enabled = False
                cmdNotReason.Enabled = True

                ProgressEnabled(False)
                pnlBody.Enabled = False
            Case 1
                btnBatch.Enabled = False
                JupsuButton.Enabled = False
                cmdJupsuCancel.Enabled = True
                cmdNotReason.Enabled = False

                ProgressEnabled(True)
                pnlBody.Enabled = True

        End Select
        ListLoad()
    End Sub


    Private Sub tabProgress_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabProgress.SelectedTabChanged
        ' Tab events are ignored until FrmLoadChk is set, and the history spread follows the
        ' selected tab index.
        If FrmLoadChk = False Then Exit Sub
        sprProgressHistory.ActiveSheetIndex = tabProgress.SelectedTabIndex

        ' With no patient selected, the tab is forced back to 0. Tabs 1 to 4 load the progress
        ' history, progress kind 1, progress kind 2, and nurse records, in that order.
        If Trim(_progressRecord.Chart) = "" Then
            tabProgress.SelectedTabIndex = 0
            Exit Sub
        End If
        Select Case tabProgress.SelectedTabIndex
            Case 1
                ptProgressHistoryLoad(1, _progressRecord.Chart, _progressRecord.ysCode, False)
            Case 2
                ProgressRead(1, _progressRecord.Chart, _progressRecord.Ymd)
            Case 3
                ProgressRead(2, _progressRecord.Chart, _progressRecord.Ymd)
            Case 4
                nsLoad(_progressRecord.Chart, _progressRecord.Ymd)
            Case Else

        End Select

    End Sub

    Private Sub cmdFont_Click(sender As Object, e As EventArgs) Handles cmdFont.Click
        ' The chosen colour and font apply only to the current selection in the progress editor.
        Dim f As FontDialog = New FontDialog() With {
            .ShowColor = True
        }

        If f.ShowDialog() = DialogResult.OK Then
            txtProgress.SelectionColor = f.Color
            txtProgress.SelectionFont = f.Font
        End If
    End Sub

    ''' <summary>
    ''' Saving reloads the patient list after clearing the editor, but deleting only clears the
    ''' editor.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ProgressSave()
        ProgressClear()
        ListLoad()
    End Sub
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        ProgressDelete()
        ProgressClear()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ProgressClear()
    End Sub

    ''' <summary>
    ''' Rebuilds the active sheet of sprList for the chosen date, base and operator. The chart of
    ''' the active row is remembered first so that the same patient can be selected again after the
    ''' reload. optWe selects weibgu "2", and otherwise "1" is used.
    ''' </summary>
    Private Sub ListLoad()
        Dim mTable As DataTable = Nothing
        Dim strSql As String = ""
        Dim Ymd = DateInput.Value.ToString("yyyyMMdd")
        Dim base_cd As String = csCombo.SelectedValue(cmbBase, 0)
        Dim opr_cd As String = csCombo.SelectedValue(cmbOperator, 0)
        Dim iSheet = sprList.ActiveSheetIndex
        Dim weibgu As String = IIf(optWe.Checked, "2", "1")

        Dim prevChart As String = ""

        With sprList.ActiveSheet
            ' A value above -1 means the sheet has data, so an active row exists to read the chart
            ' from.
            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) > -1 Then
                prevChart = Trim(.Cells(.ActiveRowIndex, .Columns("차트번호").Index).Value)
            End If
        End With

        Clear()
        sprList.ActiveSheet.RowCount = 0

        Try
            ' The room code subquery runs only for weibgu '1'. It takes the latest bsh row whose
            ' ibymd and ymd are both on or before the date.
            strSql = $" SELECT ps_ioauto, ps_chart, ps_suname, ps_sex, ps_age, ps_bscode, ps_saup, ps_yuhyung, ps_jinchal 
                          ,CASE WHEN ps_weibgu = '1' THEN 
                             (SELECT bsh_bscode FROM bsh WHERE bsh_chart = ps_chart AND bsh_ibymd <= '{Ymd}' AND bsh_ymd <= '{Ymd}' ORDER BY bsh_ymd DESC LIMIT 1)
                           ELSE '' END bscode
                       FROM ptschedule 
                       WHERE ps_ymd = '{Ymd}'  
                         AND ps_weibgu = '{weibgu}' "

            If Trim(base_cd) <> "" Then strSql += $" AND ps_base = '{base_cd}' "
            If Trim(opr_cd) <> "" Then strSql += $" AND ps_operator = '{opr_cd}' "

            ' Sheet 1 lists only statuses '1' and '2', and sheet 0 lists every other status, so
            ' each row appears on exactly one sheet.
            If iSheet = 1 Then
                strSql += " AND ps_chk IN ( '1', '2' ) "
            Else
                strSql += " AND NOT(ps_chk IN ( '1', '2' )) "
            End If

            strSql += " AND ps_dc <> '1' "
            ' The grouping gives one list row per ps_ioauto and chart pair, even when that pair
            ' has several schedule entries on the date.
            strSql += " GROUP BY ps_ioauto, ps_chart "
            strSql += " ORDER BY ps_ymd ASC, ps_stime ASC, ps_etime ASC, ps_chart ASC, ps_ioauto ASC "

            mTable = My_SELECT(myCon, strSql, WSREC.DBDir)

            ' An empty result leaves the list empty, because it was already cleared above.
            If mTable.Rows.Count = 0 Then
                mTable = Nothing
                Exit Sub
            End If

            With sprList.Sheets(iSheet)
                .RowCount = mTable.Rows.Count

                Dim i As Integer = 0

                For Each mRow As DataRow In mTable.Rows
                    Dim psInfo As New modEMRGallevel.PtScheduleRecord(True)
                    psInfo.ioAuto = mRow!ps_ioauto
                    psInfo.Chart = Trim(mRow!ps_chart & "")
                    psInfo.Suname = Trim(mRow!ps_suname & "")
                    psInfo.Sex = Trim(mRow!ps_sex & "")
                    psInfo.Age = Trim(mRow!ps_age & "")
                    psInfo.bsCode = Trim(mRow!bscode & "")
                    psInfo.Saup = mRow!ps_saup
                    psInfo.Yuhyung = Trim(mRow!ps_yuhyung & "")
                    psInfo.Jinchal = Trim(mRow!ps_jinchal & "")
                    psInfo.Ymd = Ymd
                    psInfo.Weibgu = weibgu
                    ' The status is taken from ptScheduleIngSeek, not from a column of this query,
                    ' and it decides the row colour below: blue for "1" and green for "2".
                    psInfo.Chk = ptScheduleIngSeek(psInfo.ioAuto, psInfo.Chart, Ymd, weibgu, base_cd, opr_cd, iSheet)

                    .Cells(i, 0).Tag = psInfo
                    .Cells(i, .Columns("차트번호").Index).Value = Trim(psInfo.Chart)
                    .Cells(i, .Columns("수진자명").Index).Value = Trim(psInfo.Suname)
                    .Cells(i, .Columns("성").Index).Value = Trim(psInfo.Sex)
                    .Cells(i, .Columns("나이").Index).Value = Trim(psInfo.Age)
                    .Cells(i, .Columns("병실").Index).Value = CodeUtility.GetBsCodeStr(psInfo.bsCode)
                    .Cells(i, .Columns("Auto").Index).Value = psInfo.ioAuto

                    Select Case psInfo.Chk
                        Case "1"
                            .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Blue
                        Case "2"
                            .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.FromArgb(0, 192, 0)
                    End Select

                    If prevChart <> "" Then
                        If prevChart = psInfo.Chart Then
                            .SetActiveCell(i, 0)
                            ' The matched row is scrolled to about five rows below the top; for
                            ' example, a match at row 12 puts row 7 at the top.
                            sprList.SetViewportTopRow(0, i - 5)
                        End If
                    End If

                    i += 1

                Next
            End With
        Catch ex As Exception
            ' On an error the message is logged, and the rows filled so far stay on the sheet.
            ErrLog2(ex.Message, True)
            Exit Sub
        End Try

        mTable = Nothing
    End Sub
    ''' <summary>
    ''' A right click on a header sorts by that column, except the checkbox column, and opens the
    ''' search box. A right click on a row opens the context menu with the row's record in
    ''' ctmsList.Tag. A left click on a row opens that schedule.
    ''' </summary>
    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        Dim sh As SheetView = sprList.ActiveSheet
        If sh.RowCount = 0 Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Right Then
            If e.ColumnHeader Then
                If e.Column > 0 Then sh.SortRows(e.Column, True, False)
                SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, sprList.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text)
            Else
                Dim psTag = sh.Cells(e.Row, 0).Tag
                Dim psInfo As modEMRGallevel.PtScheduleRecord = If(psTag Is Nothing, New modEMRGallevel.PtScheduleRecord, psTag)
                If TypeOf sh.Cells(e.Row, 0).Tag Is modEMRGallevel.PtScheduleRecord Then
                    sh.SetActiveCell(e.Row, e.Column)
                    ctmsList.Tag = psInfo
                    ctmsList.Show(Cursor.Position)
                Else
                    Exit Sub
                End If
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            If e.ColumnHeader Then
                ' On the pending sheet, the checkbox header toggles every row. The header Tag
                ' holds the state: "" ticks all rows and stores "1", and "1" unticks all rows and
                ' stores "".
                If e.Column = 0 And sprList.ActiveSheetIndex = 0 Then
                    Dim value As String = Trim(sh.ColumnHeader.Cells(0, 0).Tag)
                    sh.ColumnHeader.Cells(0, 0).Tag = IIf(value = "1", "", "1")
                    For i As Integer = 0 To sh.RowCount - 1
                        If value = "" Then
                            sh.Cells(i, 0).Value = True
                        Else
                            sh.Cells(i, 0).Value = False
                        End If
                    Next
                Else
                    SpreadSort(sprList, e)
                End If
            Else

                ' The schedule opens only if the user has the view right (aSelect "1"), the row
                ' holds a schedule record, and cls열람.CanReading allows that chart, visit type and
                ' date.
                If Trim(mUsrR.aSelect) <> "1" Then
                    Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If


                Dim psInfo As modEMRGallevel.PtScheduleRecord

                If TypeOf sh.Cells(e.Row, 0).Tag Is modEMRGallevel.PtScheduleRecord Then
                    Dim psTag = sh.Cells(e.Row, 0).Tag
                    psInfo = If(psTag Is Nothing, New modEMRGallevel.PtScheduleRecord, psTag)
                Else
                    Exit Sub
                End If

                If (cls열람.CanReading(mUsrR, psInfo.Chart, psInfo.Weibgu, psInfo.Ymd)) Then


                    ScheduleLoad(psInfo.ioAuto)

                    Dim strSetup As String
                    Dim bSet As Boolean

                    strSetup = clientSetupRead("0002", "126")
                    bSet = (UCase(WSREC.Setup153) = "Y") And (UCase(strSetup) = "Y") And (Trim(ScheduleData.Weibgu) = "1")


                End If
            End If
            sh = Nothing
        End If
    End Sub

End Class
