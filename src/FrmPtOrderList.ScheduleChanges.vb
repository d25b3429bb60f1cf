' Shows and edits a patient's treatment schedules from two grids: the order list (sprOrderList)
' and the patient schedule list (sprSchedule). patientScheduleLoad fills sprSchedule from
' ptschedule for the current chart, starting at the date picked in dtpYmd. The change and cancel
' handlers read a schedule number from the active grid row and check the user's update or delete
' flag. They then call ptScheduleExchange or ptScheduleDelete and reload the affected grids so
' that the display matches the table. Date changes and the cancel buttons clear the form and
' rebuild the order list.
Imports System.Drawing
Imports cspCalculateStructure
Imports cspControls
Imports cspHerbs
Imports cspModels.Cs0100.查詢
Imports cspModels.Cs2002
Imports cspModels.Cs2002.Models
Imports cspModels.vnhis10
Imports cspModels.vnhis35
Imports cspModels.原方文件檔Models
Imports cspModels.配方文件檔Models
Imports cspModCommon.modCommon
Imports cspModComRecord.RecordModels
Imports cspModComSpread
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class FrmPtOrderList
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Rebuilds sprSchedule from scratch with the current chart's schedules dated on or after
    ''' dtpYmd, leaving out rows whose ps_dc is '1'.
    ''' </summary>
    Private Sub patientScheduleLoad()
        Dim vSql As String = ""
        Dim vRow As Integer
        Dim vVal As String
        Dim schedules As List(Of PtSchedule)

        With sprSchedule.ActiveSheet
            ' Removing all rows first makes each reload replace the grid instead of appending to
            ' it.
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With

        ' ps_ymd is compared as an eight-digit year-month-day string, so the picker value must use
        ' the same yyyyMMdd layout for >= to order correctly.
        vVal = Format(dtpYmd.Value, "yyyyMMdd")

        vSql = " 
SELECT ps_chk, 
  ps_ymd, 
  ps_basename, 
  ps_baseetc,
  ps_etcname, 
  ps_stime, 
  ps_etime, 
  ps_opername, 
  ps_auto, 
  ps_iolauto,
  ps_dup
FROM ptschedule 
WHERE ps_chart = @chart 
AND ps_ymd >= @ymd 
AND ps_dc <> '1' "

        schedules = DpQuery(Of PtSchedule)(myCon, vSql, New With {.chart = _currentInstrOrder.Chart, .ymd = vVal},
                                           "cs2002").ToList()

        If schedules.Any() Then
            vRow = -1
            With sprSchedule.ActiveSheet
                ' Sorting happens in memory, not in SQL: by date, base, base extra, start time,
                ' end time, Iolauto and Dup, so that rows come out grouped by day and then by
                ' time.
                For Each dtR As PtSchedule In schedules.OrderBy(Function(p) p.Ymd).
                                                       ThenBy(Function(p) p.Base).
                                                       ThenBy(Function(p) p.Baseetc).
                                                       ThenBy(Function(p) p.Stime).
                                                       ThenBy(Function(p) p.Etime).
                                                       ThenBy(Function(p) p.Iolauto).
                                                       ThenBy(Function(p) p.Dup)

                    vRow += 1
                    ' The row count grows by one on each pass, so vRow always points at the newly
                    ' added last row.
                    .RowCount = vRow + 1

                    ' Both status "1" and "2" tick the check column; Trim lets padded values
                    ' match, and any other status leaves the box empty.
                    If Trim(dtR.Chk) = "1" Or Trim(dtR.Chk) = "2" Then
                        .Cells(vRow, 0).Value = True
                    End If
                    ' Val turns the digits into a number that the mask splits 4-2-2, e.g.
                    ' "12345678" becomes "1234-56-78"; a blank value gives 0 and so "0000-00-00".
                    .Cells(vRow, 1).Value = Format(Val(dtR.Ymd), "0000-00-00")
                    .Cells(vRow, 2).Value = dtR.Basename
                    .Cells(vRow, 3).Value = dtR.Etcname
                    ' A four-digit time such as "0930" becomes 930 and then "09:30"; blank gives
                    ' "00:00".
                    .Cells(vRow, 4).Value = Format(Val(dtR.Stime), "00:00")
                    .Cells(vRow, 5).Value = Format(Val(dtR.Etime), "00:00")
                    .Cells(vRow, 6).Value = dtR.OperName
                    .Cells(vRow, 7).Value = dtR.Auto
                    .Cells(vRow, 8).Value = dtR.Iolauto

                    ' Colour marks the status, green for "1" and magenta for "2", on every column
                    ' from 1 to the last, so the check column keeps its default colour.
                    Select Case Trim(dtR.Chk)
                        Case "1"
                            .Cells(vRow, 1, vRow, .ColumnCount - 1).ForeColor = Color.FromArgb(0, 128, 0)
                        Case "2"
                            .Cells(vRow, 1, vRow, .ColumnCount - 1).ForeColor = Color.FromArgb(255, 0, 255)
                    End Select
                Next
            End With
        End If
    End Sub

    Private Sub tabChamgo_SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs) Handles tabChamgo.SelectedTabChanged
        ' With no patient chart loaded the tab is sent back to the first one instead of loading
        ' data for an empty chart.
        If Trim(_currentInstrOrder.Chart) = "" Then
            tabChamgo.SelectedTabIndex = 0
        Else
            ChamgoLoad(_currentInstrOrder, tabChamgo.SelectedTabIndex)
        End If
    End Sub

    Private Sub 담당자별스케줄현황_Click(sender As Object, e As EventArgs) Handles 담당자별스케줄현황.Click
        OperatorScheduleShow()
    End Sub

    ''' <summary>
    ''' Only runs when the active order row has a nonzero numeric schedule number and row number;
    ''' either check failing exits without a message.
    ''' </summary>
    Private Sub 스케줄변경_Click(sender As Object, e As EventArgs) Handles 스케줄변경.Click
        Dim vScno As Double
        Dim vRow As Long
        Dim vMsg As String = ""
        Dim vRow1 As Double

        With sprOrderList.ActiveSheet
            vRow = .ActiveRowIndex

            vScno = 0
            ' IsNumeric guards the CDec conversion, so blank or text cells leave the value at 0
            ' instead of throwing.
            If IsNumeric(.GetText(vRow, 디폴트Cols.ptschedule_Scno)) Then
                vScno = Convert.ToDouble(CDec(.GetText(vRow, 디폴트Cols.ptschedule_Scno)))
            End If
            If vScno = 0 Then Exit Sub

            vRow1 = 0
            If IsNumeric(.GetText(vRow, 디폴트Cols.행번)) Then
                vRow1 = Convert.ToDouble(CDec(.GetText(vRow, 디폴트Cols.행번)))
            End If
            If vRow1 = 0 Then Exit Sub

            ' Only a user whose aUpdate flag is "1" may change a schedule; anyone else gets a
            ' message and nothing is called.
            If Trim(mUsrR.aUpdate) <> "1" Then
                Msg(mUsrR.Name & "님은 `수정`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            vMsg = ""
            ' A False result with a blank message ends quietly; on success the order row's
            ' schedules and the patient grid are both reloaded.
            If Not ptScheduleExchange(vScno, vMsg) Then
                If Trim(vMsg) <> "" Then Msg(vMsg, MessageBoxButtons.OK, 1, "")
            Else
                ptScheduleLoad(vRow1)
                patientScheduleLoad()
            End If
        End With
    End Sub

    Private Sub 스케줄취소_Click(sender As Object, e As EventArgs) Handles 스케줄취소.Click
        Dim vScno As Double
        Dim vRow As Long
        Dim vMsg As String = ""
        Dim vRow1 As Double
        Dim vCol As Integer

        With sprOrderList.ActiveSheet
            vRow = .ActiveRowIndex

            vScno = 0
            If IsNumeric(.GetText(vRow, 디폴트Cols.ptschedule_Scno)) Then
                vScno = Convert.ToDouble(CDec(.GetText(vRow, 디폴트Cols.ptschedule_Scno)))
            End If
            If vScno = 0 Then Exit Sub

            vRow1 = 0
            If IsNumeric(.GetText(vRow, 디폴트Cols.행번)) Then
                vRow1 = Convert.ToDouble(CDec(.GetText(vRow, 디폴트Cols.행번)))
            End If
            If vRow1 = 0 Then Exit Sub

            ' Asks for confirmation only after the permission check passes; answering No leaves
            ' everything untouched.
            .GetSelection(vCol)

            If Trim(mUsrR.aDelete) <> "1" Then
                Msg(mUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            If Msg("스케줄을 취소하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

            vMsg = ""
            ' When the spread reports a block selection, each selected row in the active column is
            ' cancelled by its own schedule number, and rows without one are skipped. Otherwise
            ' only the active row's number read above is used.
            If IsBlocked_Spread(sprOrderList, 디폴트Cols.Chk) Then
                For vRow = 0 To .RowCount - 1
                    If .IsSelected(vRow, .ActiveColumnIndex) Then
                        vScno = 0
                        If IsNumeric(.GetText(vRow, 디폴트Cols.ptschedule_Scno)) Then
                            vScno = Convert.ToDouble(CDec(.GetText(vRow, 디폴트Cols.ptschedule_Scno)))
                        End If
                        ' The same vMsg goes to every delete call and is shown once after the loop
                        ' if it is not blank.
                        If vScno <> 0 Then Call ptScheduleDelete(vScno, vMsg, False)
                    End If
                Next
            Else
                Call ptScheduleDelete(vScno, vMsg, False)
            End If

            If Trim(vMsg) <> "" Then Msg(vMsg, MessageBoxButtons.OK, 1, "")
            ' vRow was reused as the loop counter, so the reload uses vRow1, the row number read
            ' from the active row before the loop.
            ptScheduleLoad(vRow1)
        End With
    End Sub

    Private Sub 환자별스케줄현황_Click(sender As Object, e As EventArgs) Handles 환자별스케줄현황.Click
        PatientScheduleShow()
    End Sub

    ''' <summary>
    ''' Same flow as 스케줄변경 but driven by the patient schedule grid, so only that grid is reloaded
    ''' afterwards.
    ''' </summary>
    Private Sub pt스케줄변경_Click(sender As Object, e As EventArgs) Handles pt스케줄변경.Click
        Dim vScno As Double
        Dim vRow As Long
        Dim vMsg As String = ""

        With sprSchedule.ActiveSheet
            vRow = .ActiveRowIndex
            vScno = 0
            If IsNumeric(.GetText(vRow, spdPtSchedule.List.ps_scno)) Then
                vScno = Convert.ToDouble(CDec(.GetText(vRow, spdPtSchedule.List.ps_scno)))
            End If
            If vScno = 0 Then Exit Sub

            If Trim(mUsrR.aUpdate) <> "1" Then
                Msg(mUsrR.Name & "님은 `수정`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            vMsg = ""
            If Not ptScheduleExchange(vScno, vMsg) Then
                If Trim(vMsg) <> "" Then Msg(vMsg, MessageBoxButtons.OK, 1, "")
            Else
                patientScheduleLoad()
            End If
        End With
    End Sub

    Private Sub pt스케줄취소_Click(sender As Object, e As EventArgs) Handles pt스케줄취소.Click
        Dim vScno As Double = 0
        Dim vMsg As String = ""

        With sprSchedule.ActiveSheet
            ' The delete permission is checked before any row is read, so users without it are
            ' stopped even when nothing is selected.
            If Trim(mUsrR.aDelete) <> "1" Then
                Msg(mUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            If Msg("스케줄을 취소하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

            ' Treats the action as multi-row when there is more than one selection range, or one
            ' range covering several rows; a single cell or row falls through to the active row.
            If .SelectionCount > 0 AndAlso (.SelectionCount > 1 Or .GetSelection(0).RowCount > 1) Then
                ' Scans only up to the last row holding data, testing selection in column 0.
                For vRow1 As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    If .IsSelected(vRow1, 0) Then
                        vScno = 0
                        If IsNumeric(.GetText(vRow1, 스케줄Cols.Scno)) Then
                            vScno = Convert.ToDouble(CDec(.GetText(vRow1, 스케줄Cols.Scno)))
                        End If
                        If vScno <> 0 Then Call ptScheduleDelete(vScno, vMsg, False)
                    End If
                Next
            Else
                If IsNumeric(.GetText(.ActiveRowIndex, 스케줄Cols.Scno)) Then
                    vScno = Convert.ToDouble(CDec(.GetText(.ActiveRowIndex, 스케줄Cols.Scno)))
                End If

                If vScno = 0 Then Exit Sub
                Call ptScheduleDelete(vScno, vMsg, False)
            End If

            If Trim(vMsg) <> "" Then Msg(vMsg, MessageBoxButtons.OK, 1, "")
            ' Both grids are refreshed, because a cancelled schedule affects the patient list and
            ' the order list for the picked date.
            patientScheduleLoad()

            InstrOrderListLoad(_currentInstrOrder, Format(Me.dtpYmd.Value, "yyyyMMdd"))
        End With
    End Sub

    Private Sub dtpYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtpYmd.ValueChanged
        ' FormLoadChk keeps value changes made before it is set from clearing and reloading the
        ' form.
        If Not FormLoadChk Then Exit Sub
        Call Clear()
        Call OrderList()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Call Clear()
        Call OrderList()
    End Sub

    Private Sub btnBatchCancel_Click(sender As Object, e As EventArgs) Handles btnBatchCancel.Click
        Dim frm = New FrmPtScheduleCancel(dtpYmd.Value)
        frm.ShowDialog()
        ' CancelChk tells whether the dialog cancelled anything; if so the refresh reuses
        ' btnCancel's handler through PerformClick. The form is disposed explicitly because
        ' ShowDialog does not dispose it.
        If frm.CancelChk Then btnCancel.PerformClick()
        frm.Dispose()
    End Sub


End Class
