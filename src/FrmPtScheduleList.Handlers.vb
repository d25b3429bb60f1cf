
''' <summary>
''' The PT schedule desk: loading a patient's schedules, receiving them (one, checked, or every
''' checked patient at once), untreated and cancelled receptions, the schedule menu, and saving
''' progress notes (alone or for all received schedules at once).
''' </summary>
Partial Public Class FrmPtScheduleList

    Private ReadOnly Property ListYmd As String
        Get
            Return DateInput.Value.ToString("yyyyMMdd")
        End Get
    End Property

    ''' <summary>The schedules of one admission/visit (ioAuto) on the day, for the sheet shown: booked (sheet 0) or received/untreated (sheet 1).</summary>
    Private Sub patientScheduleLoad(ioAuto As Double)
        ' Appending & "" before Trim turns a Nothing combo value into "", so an empty base or
        ' operator code means that filter is left out; the operator line works the same way.
        Dim base_cd As String = Trim(csCombo.SelectedValue(cmbBase, 0) & "")
        Dim opr_cd As String = Trim(csCombo.SelectedValue(cmbOperator, 0) & "")
        ' Sheet 1 of the patient list holds received or untreated patients, so this flag picks the
        ' ps_chk condition: '1' or '2' for sheet 1, anything else for sheet 0. The split matches
        ' ListLoad's.
        Dim received = (sprList.ActiveSheetIndex = 1)
        ' Cancelled schedules (ps_dc '1') are left out on both sheets. weibgu is '2' when optWe is
        ' checked and '1' otherwise, as in ListLoad.
        Dim sql = " SELECT ps_auto FROM ptschedule WHERE ps_ioauto = @ioAuto AND ps_ymd = @ymd AND ps_weibgu = @weibgu AND ps_dc <> '1' " &
                  If(received, " AND ps_chk IN ('1', '2') ", " AND NOT (ps_chk IN ('1', '2')) ")
        ' @base and @opr are always passed in the parameter object, but they are referenced only
        ' when their filter is appended.
        If base_cd <> "" Then sql &= " AND ps_base = @base "
        If opr_cd <> "" Then sql &= " AND ps_operator = @opr "
        ' Sorting by start, end and then id gives rows with equal times a stable order.
        sql &= " ORDER BY ps_stime, ps_etime, ps_auto "
        ' Only ids come back here, and each full record is read again below.
        Dim autos = DpQuery(Of Long)(myCon, sql, New With {ioAuto, .ymd = ListYmd, .weibgu = If(optWe.Checked, "2", "1"), .base = base_cd, .opr = opr_cd}, WSREC.DBDir).ToList()

        With sprSchedule.Sheets(0)
            ' The rows are cleared first, so an empty id list leaves the grid empty, and
            ' ScheduleData is not reassigned in that case.
            .RowCount = 0
            .ColumnHeader.Cells(0, 0).Value = "C"
            For Each psAuto In autos
                Dim psR As New PtScheduleRecord
                ' An id that cannot be read is skipped without adding a row, so row indexes stay
                ' contiguous.
                If Not modEMRMulri.ptScheduleReadFromAuto(psAuto, psR) Then Continue For
                ' The index is taken before RowCount grows, so it points at the new last row.
                Dim row = .RowCount
                .RowCount += 1
                ' The full record kept in the tag of column 0 is what ReloadAfterSave,
                ' cmdBatch_Click and GetPtScheduleListFromSprSchedule read back.
                .Cells(row, 0).Tag = psR
                .Cells(row, 0).Value = False
                ' Val then Format pads stored times and dates, for example an sTime of "930"
                ' becomes 930 and displays as "09:30".
                .Cells(row, 1).Value = Format(Val(psR.Ymd), "0000-00-00")
                .Cells(row, 2).Value = psR.baseName
                .Cells(row, 3).Value = psR.etcName
                .Cells(row, 4).Value = Format(Val(psR.sTime), "00:00")
                .Cells(row, 5).Value = Format(Val(psR.eTime), "00:00")
                .Cells(row, 6).Value = psR.operName
                ' Column 7 holds the schedule id and column 8 the order id, and orderOneCancel and
                ' the double-click handler read these columns as text.
                .Cells(row, 7).Value = psR.Auto
                .Cells(row, 8).Value = psR.jyAuto
                .Cells(row, 9).Value = psR.ioAuto
                ' A received row is blue, or green when Etc1 is '1', the same flag cmdBatch_Click
                ' uses to skip a row. An untreated row is magenta, and any other status keeps the
                ' default colour.
                Select Case Trim(psR.Chk)
                    Case "1"
                        .Cells(row, 1, row, .ColumnCount - 1).ForeColor = If(Trim(psR.Etc1) = "1", Color.FromArgb(0, 128, 0), Color.Blue)
                    Case "2"
                        .Cells(row, 1, row, .ColumnCount - 1).ForeColor = Color.FromArgb(255, 0, 255)
                End Select
                ' ScheduleData is built only from the first loaded row, and Gubun is fixed at
                ' "04"; all rows share the ioAuto used in the query.
                If row = 0 Then
                    ScheduleData = New GdStruct With {.Saup = psR.Saup, .Weibgu = psR.Weibgu, .Chart = psR.Chart, .Yuhyung = psR.Yuhyung,
                                                      .Jinchal = psR.Jinchal, .Ymd = psR.Ymd, .Suname = psR.Suname, .Sex = psR.Sex, .Nai = psR.Age,
                                                      .bsCode = psR.bsCode, .Gubun = "04"}
                End If
            Next
        End With
    End Sub

    ''' <summary>Reloads the list and the schedules of the patient that was open.</summary>
    Private Sub ReloadAfterSave()
        ' The patient is taken from the first schedule row before ListLoad runs, so it can be
        ' reopened afterwards. With no rows or no record tag, the schedule grid is simply emptied.
        Dim ioAuto As Double = 0
        If sprSchedule.Sheets(0).RowCount > 0 AndAlso TypeOf sprSchedule.Sheets(0).Cells(0, 0).Tag Is PtScheduleRecord Then
            ioAuto = CType(sprSchedule.Sheets(0).Cells(0, 0).Tag, PtScheduleRecord).ioAuto
        End If
        ListLoad()
        If ioAuto <> 0 Then ScheduleLoad(ioAuto) Else sprSchedule.Sheets(0).RowCount = 0
    End Sub

    Private Sub ProgressSave()
        ' An empty chart on _progressRecord means no schedule has been chosen for a note.
        If Trim(_progressRecord.Chart) = "" Then
            Msg("경과기록을 작성할 스케줄을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Trim(txtProgress.Text) = "" Then
            Msg("경과기록 내용을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Auto = 0 is passed as the new-note flag, together with the schedule's date.
        If Not FrmPtProgress.CanSaveProgress(_progressRecord.Auto = 0, _progressRecord.Ymd) Then Exit Sub
        ' The text and RTF are read into locals before the transaction lambda runs.
        Dim text = txtProgress.Text
        Dim rtf = txtProgress.Rtf
        Transaction(myCon, Sub() FrmPtProgress.SaveProgressRecord(_progressRecord, text, rtf, mUsrR))
    End Sub

#Region "Reception"
    Private Sub JupsuButton_Click(sender As Object, e As EventArgs) Handles JupsuButton.Click
        ' Receiving needs aInsert = "1".
        If Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' With the 접수 kind, Save_Jupsu takes only the checked rows of the schedule grid.
        Transaction(myCon, Sub() Save_Jupsu(ListYmd, PtScheduleJupsuKind.접수))
        ReloadAfterSave()
    End Sub

    ''' <summary>Receives every schedule of every checked patient of the booked list.</summary>
    Private Sub btnBatch_Click(sender As Object, e As EventArgs) Handles btnBatch.Click
        If Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim rows = GetSprListRows()
        If rows.Count = 0 Then
            Msg("일괄접수할 환자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg($"{rows.Count}명의 스케줄을 일괄접수 하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then Exit Sub
        Dim ioAutos As New List(Of Double)
        For Each r In rows
            ' Rows without a record tag are skipped, so fewer patients can be processed than the
            ' count shown in the confirmation.
            If TypeOf sprList.Sheets(0).Cells(r, 0).Tag Is PtScheduleRecord Then ioAutos.Add(CType(sprList.Sheets(0).Cells(r, 0).Tag, PtScheduleRecord).ioAuto)
        Next
        ' The buttons stay disabled while the loop runs and are enabled again after it.
        ButtonEnabled(PtScheduleJupsuKind.일괄접수, False)
        Bar.Maximum = ioAutos.Count
        Bar.Value = 0
        Bar.Visible = True
        ' Each patient's schedules are loaded into the grid first, because Save_Jupsu reads
        ' sprSchedule. With 일괄접수 it takes every row, checked or not. Each patient is saved in its
        ' own Transaction call.
        For Each ioAuto In ioAutos
            ScheduleLoad(ioAuto)
            Transaction(myCon, Sub() Save_Jupsu(ListYmd, PtScheduleJupsuKind.일괄접수))
            Bar.Value += 1
            ' DoEvents lets the progress bar repaint between patients.
            Application.DoEvents()
        Next
        Bar.Visible = False
        ButtonEnabled(PtScheduleJupsuKind.일괄접수, True)
        ' The grid is emptied because it still holds the last patient's schedules.
        sprSchedule.Sheets(0).RowCount = 0
        ListLoad()
    End Sub

    Private Sub cmdJupsuCancel_Click(sender As Object, e As EventArgs) Handles cmdJupsuCancel.Click
        ' Cancelling needs aUpdate = "1".
        If Trim(mUsrR.aUpdate) <> "1" Then
            Msg(mUsrR.Name & "님은 `수정`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg("선택한 스케줄의 접수를 취소하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then Exit Sub
        ' orderCancel works through the checked rows and stops at the first closed record.
        Transaction(myCon, Sub() orderCancel(ListYmd))
        ProgressClear()
        ReloadAfterSave()
    End Sub

    ''' <summary>접수취소 of the schedule menu: only the row that was clicked.</summary>
    Private Sub 접수취소_Click(sender As Object, e As EventArgs) Handles 접수취소.Click
        If Trim(mUsrR.aUpdate) <> "1" Then
            Msg(mUsrR.Name & "님은 `수정`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        With sprSchedule.Sheets(0)
            ' The clicked row must still exist, and it becomes the only checked row so that
            ' orderOneCancel, which exits on unchecked rows, acts on it alone.
            Dim row = .ActiveRowIndex
            If row < 0 OrElse row >= .RowCount Then Exit Sub
            If Msg("선택한 스케줄의 접수를 취소하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then Exit Sub
            For i = 0 To .RowCount - 1
                .Cells(i, 0).Value = (i = row)
            Next
            Transaction(myCon, Sub()
                                   Dim magam As Boolean
                                   ' The closed flag is needed only by orderCancel's loop. Here a
                                   ' single row is handled.
                                   orderOneCancel(row, magam)
                               End Sub)
        End With
        ProgressClear()
        ReloadAfterSave()
    End Sub

    ''' <summary>Marks the checked schedules untreated, with a reason.</summary>
    Private Sub cmdNotReason_Click(sender As Object, e As EventArgs) Handles cmdNotReason.Click
        If Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Save_NotCare asks for a reason first, and a blank reason writes nothing.
        Save_NotCare(PtScheduleJupsuKind.미치료)
        ReloadAfterSave()
    End Sub
#End Region

#Region "Schedule grid and its menu"
    ''' <summary>
    ''' A row counts as selected when any of its cells is, and the inner loop stops at the first
    ''' one. If nothing is selected, only the active row's checkbox is set.
    ''' </summary>
    Private Sub SelectedRowsCheck(value As Boolean)
        With sprSchedule.Sheets(0)
            Dim any = False
            For r = 0 To .RowCount - 1
                For c = 0 To .ColumnCount - 1
                    If .IsSelected(r, c) Then
                        .Cells(r, 0).Value = value
                        any = True
                        Exit For
                    End If
                Next
            Next
            If Not any AndAlso .ActiveRowIndex >= 0 AndAlso .ActiveRowIndex < .RowCount Then .Cells(.ActiveRowIndex, 0).Value = value
        End With
    End Sub

    Private Sub 선택_Click(sender As Object, e As EventArgs) Handles 선택.Click
        SelectedRowsCheck(True)
    End Sub

    Private Sub 선택취소_Click(sender As Object, e As EventArgs) Handles 선택취소.Click
        SelectedRowsCheck(False)
    End Sub

    Private Sub 전체선택_Click(sender As Object, e As EventArgs) Handles 전체선택.Click
        SpreadChecking(True)
    End Sub

    Private Sub 전체선택취소_Click(sender As Object, e As EventArgs) Handles 전체선택취소.Click
        SpreadChecking(False)
    End Sub

    ''' <summary>A booked schedule opens the schedule-change window; the list reloads when it was changed.</summary>
    Private Sub sprSchedule_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSchedule.CellDoubleClick
        ' Schedule changes are offered only on the booked sheet and never for header clicks.
        If e.ColumnHeader OrElse sprList.ActiveSheetIndex <> 0 Then Exit Sub
        With sprSchedule.Sheets(0)
            ' Column 7 must hold a numeric schedule id.
            If e.Row < 0 OrElse e.Row >= .RowCount OrElse Not IsNumeric(.GetText(e.Row, 7)) Then Exit Sub
            Dim message As String = ""
            ' A True result means the schedule changed, and both grids reload. Otherwise any
            ' message it returns is shown.
            If modEMRMulri.ptScheduleExchange(CDbl(.GetText(e.Row, 7)), message) Then
                ReloadAfterSave()
            ElseIf message <> "" Then
                Msg(message, MessageBoxButtons.OK, 1, "")
            End If
        End With
    End Sub

    Private Sub 환자기록보기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 환자기록보기ToolStripMenuItem.Click
        ' ctmsList.Tag is set by the right-click branch of sprList_CellClick.
        If Not TypeOf ctmsList.Tag Is PtScheduleRecord Then Exit Sub
        Dim psInfo = CType(ctmsList.Tag, PtScheduleRecord)
        cls열람.EMRViewerLoad(mUsrR, psInfo.Chart, Nothing, False, Nothing, psInfo.Ymd, Nothing, psInfo.Weibgu)
    End Sub
#End Region

#Region "Progress notes"
    ''' <summary>Scrolling to the end of the note history loads the next (older) days.</summary>
    Private Sub sprProgressHistory_TopChange(sender As Object, e As FarPoint.Win.Spread.TopChangeEventArgs) Handles sprProgressHistory.TopChange
        ' Only sheets 0 and 1 load more rows, and only when a chart is open.
        Dim index = sprProgressHistory.ActiveSheetIndex
        If index > 1 OrElse Trim(_progressRecord.Chart) = "" Then Exit Sub
        With sprProgressHistory.Sheets(index)
            ' The next days load only on downward scrolling within five rows of the end. With 30
            ' rows, a NewTop of 24 gives 29, which is not below 29, so it loads; a NewTop of 23
            ' gives 28 and exits.
            If e.NewTop <= e.OldTop OrElse .RowCount = 0 Then Exit Sub
            If e.NewTop + 5 < .RowCount - 1 Then Exit Sub
        End With
        ' Sheet 1 is filtered by the record's ysCode, while sheet 0 passes "".
        ptProgressHistoryLoad(index, _progressRecord.Chart, If(index = 1, _progressRecord.ysCode, ""), True)
    End Sub

    ''' <summary>Ctrl+V pastes the clipboard's formatted text, as in the progress-note screen.</summary>
    Private Sub txtProgress_KeyDown(sender As Object, e As KeyEventArgs) Handles txtProgress.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.V Then
            Try
                ' The clipboard is refilled with its own RTF text before the paste. Any clipboard
                ' exception is ignored, and the key press is not marked handled.
                Clipboard.SetText(Clipboard.GetText(TextDataFormat.Rtf), TextDataFormat.Rtf)
            Catch
            End Try
        End If
    End Sub

    ''' <summary>Writes the text in the editor as the note of every received schedule of the patient that has no note yet.</summary>
    Private Sub cmdBatch_Click(sender As Object, e As EventArgs) Handles cmdBatch.Click
        ' Batch notes are allowed only on the received sheet.
        If sprList.ActiveSheetIndex <> 1 Then Exit Sub
        ' The trimmed text is what gets saved, but the RTF below is taken untrimmed.
        Dim text = Trim(txtProgress.Text)
        If text = "" Then
            Msg("일괄 등록할 경과기록 내용을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim records As New List(Of PtProgressRecord)
        With sprSchedule.Sheets(0)
            For row = 0 To .RowCount - 1
                If Not TypeOf .Cells(row, 0).Tag Is PtScheduleRecord Then Continue For
                Dim psR = CType(.Cells(row, 0).Tag, PtScheduleRecord)
                ' Only received rows ('1') whose Etc1 is not '1' get a note, so untreated rows are
                ' skipped.
                If Trim(psR.Chk) <> "1" OrElse Trim(psR.Etc1) = "1" Then Continue For
                ' The record is read again from the database by its id before it is copied into
                ' the note record.
                If Not modEMRMulri.ptScheduleReadFromAuto(psR.Auto, psR) Then Continue For
                Dim ppR As New PtProgressRecord
                recordCopy(psR, ppR)
                records.Add(ppR)
            Next
        End With
        If records.Count = 0 Then
            Msg("경과기록을 일괄 등록할 스케줄이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg($"{records.Count}건의 스케줄에 경과기록을 일괄 등록하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then Exit Sub
        ' The batch counts as new notes dated with the list date.
        If Not FrmPtProgress.CanSaveProgress(True, ListYmd) Then Exit Sub
        Dim rtf = txtProgress.Rtf
        ' All notes are written inside one Transaction call.
        Transaction(myCon, Sub()
                               For i = 0 To records.Count - 1
                                   Dim r = records(i)
                                   FrmPtProgress.SaveProgressRecord(r, text, rtf, mUsrR)
                               Next
                           End Sub)
        ProgressClear()
        ReloadAfterSave()
    End Sub
#End Region

End Class
