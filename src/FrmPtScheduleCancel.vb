' Lists one day's patient schedules that are neither completed (ps_chk 1 or 2) nor already
' cancelled, optionally filtered by operator, and cancels the rows the user checks. The
' constructor sets the date, and Load fills the operator combo and runs the first Listload; later
' date or operator changes reload the list once FormLoadChk is set. Each grid row keeps its
' PtScheduleRecord in the tag of column 0. btnDel passes each checked record's Auto to
' ptScheduleDelete, which rereads the row, runs PtOrderDelete and then marks the schedule
' cancelled, collecting refusal messages in one string.
Imports miteNo.modEMRGallevel
Imports miteNo.modEMRMulri
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Public Class FrmPtScheduleCancel

    Dim FormLoadChk As Boolean = False
    ''' <summary>
    ''' Becomes True after the first successful cancellation and is never reset inside this form.
    ''' </summary>
    Friend CancelChk As Boolean = False
    ''' <summary>
    ''' 폼로드
    ''' </summary>
    Public Sub New(tDate As Date)
        Call InitializeComponent()

        '스프레드 커서 설정
        SpreadSetCursor(Me)

        dtpYmd.Value = tDate
        ' Clears any design-time rows so the grid starts empty until Listload fills it.
        sprList.Sheets(0).RowCount = 0
    End Sub

    Private Sub FrmPtScheduleCancel_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the form on close, so an instance cannot be shown again after closing.
        Me.Dispose()
    End Sub

    Private Sub FrmPtScheduleCancel_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call OpComboSet(cmbOperator, Format(Date.Now, "yyyyMMdd"), True, "00")
        Call Listload()

        ' Set only after the first load, so the date set in the constructor and the combo fill do
        ' not trigger extra reloads through the change handlers.
        FormLoadChk = True
    End Sub

    Private Sub dtpYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtpYmd.ValueChanged
        If FormLoadChk = True Then
            Call Listload()
        End If
    End Sub

    Private Sub Listload()
        Dim SqlErr As Boolean
        Dim SQL As String

        Dim R As Integer
        Dim Tempstr As String = ""
        Dim comValue As String

        Dim dt As DataTable
        Dim dRow As DataRow
        Dim PtSchedule As PtScheduleRecord

        sprList.Sheets(0).RowCount = 0

        ' GetComboValue fills Tempstr from the combo text using a "/" separator; when Tempstr
        ' stays empty, no operator condition is added below.
        Call GetComboValue(cmbOperator.Text, comValue, Tempstr, "/")

        ''환자스케줄 가져오기
        SQL = " SELECT * FROM ptschedule "
        SQL = SQL + " WHERE ps_ymd = '" + Format(dtpYmd.Value, "yyyyMMdd") + "' "
        ' These filters match ptScheduleDelete: completed rows cannot be cancelled, and cancelled
        ' rows get ps_dc = '1', so they drop off the list when it reloads.
        SQL = SQL + " AND ps_chk NOT IN ('1', '2') "
        SQL = SQL + " AND ps_dc <> '1' "
        If Tempstr <> "" Then SQL = SQL + " AND ps_operator = '" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(Tempstr) + "' "
        SQL = SQL + " ORDER BY ps_stime ASC, ps_etime ASC, ps_iolauto ASC, ps_dup ASC "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then

            With sprList.Sheets(0)
                .RowCount = dt.Rows.Count

                ' Finds columns by key rather than by position, so the designer's column order can
                ' change. Column 0 is used directly as the checkbox and record holder.
                Dim GetColumnIndex = Function(TagStr As String) .Columns(TagStr).Index

                For Each dRow In dt.Rows
                    PtSchedule = New PtScheduleRecord

                    Call ptScheduleReadFromRs(dRow, PtSchedule)

                    ' btnDel_Click reads this tag back to get the full record for each checked
                    ' row.
                    .Cells(R, 0).Tag = PtSchedule


                    .Cells(R, GetColumnIndex("차트번호")).Value = PtSchedule.Chart
                    .Cells(R, GetColumnIndex("환자명")).Value = PtSchedule.Suname
                    ' Splits the code into its first 3, next 4 and next 2 characters, so
                    ' "ABC1234XY" is shown as "ABC/1234/XY".
                    .Cells(R, GetColumnIndex("병실")).Value = IIf(PtSchedule.bsCode = "", "", Strings.Left(PtSchedule.bsCode, 3) + "/" + Mid(PtSchedule.bsCode, 4, 4) + "/" + Mid(PtSchedule.bsCode, 8, 2))
                    .Cells(R, GetColumnIndex("성")).Value = PtSchedule.Sex
                    .Cells(R, GetColumnIndex("유형")).Value = PtSchedule.Yuhyung
                    .Cells(R, GetColumnIndex("진찰")).Value = PtSchedule.Jinchal
                    .Cells(R, GetColumnIndex("나이")).Value = PtSchedule.Age
                    .Cells(R, GetColumnIndex("분류")).Value = PtSchedule.baseName
                    .Cells(R, GetColumnIndex("종류")).Value = PtSchedule.etcName
                    ' Times are stored as digits. Val("930") gives 930, which formats as "09:30".
                    .Cells(R, GetColumnIndex("시작시간")).Value = Format(Val(PtSchedule.sTime), "00:00")
                    .Cells(R, GetColumnIndex("종료시간")).Value = Format(Val(PtSchedule.eTime), "00:00")
                    .Cells(R, GetColumnIndex("담당자")).Value = PtSchedule.operName
                    .Cells(R, GetColumnIndex("Auto")).Value = PtSchedule.Auto
                    .Cells(R, GetColumnIndex("iolAuto")).Value = PtSchedule.iolAuto

                    R += 1
                Next
            End With
        End If
    End Sub

    Private Sub ControlsEnabled(bool As Boolean)
        Bar.Value = 0
        Bar.Text = ""

        ' The progress bar is shown only while the panel is disabled during a cancel run.
        Bar.Visible = IIf(bool, False, True)
        pnlTop.Enabled = bool
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Dim result As DialogResult
        Dim Err_Rtn As String = ""
        Dim PtSchedule As PtScheduleRecord
        Dim CancelDone As Boolean = False

        Call ControlsEnabled(False)

        With sprList.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                ' Only checked rows are processed, and a row is used only if its tag holds a
                ' record.
                If .Cells(i, 0).Value <> False Then
                    If TypeOf (.Cells(i, 0).Tag) Is PtScheduleRecord Then
                        PtSchedule = CType(.Cells(i, 0).Tag, PtScheduleRecord)

                        If ptScheduleDelete(PtSchedule.Auto, Err_Rtn) Then
                            CancelChk = True
                            CancelDone = True
                        End If

                        ' Progress is updated only on checked rows. Row index 2 of 4 gives Int(3 /
                        ' 4 * 100) = 75.
                        Bar.Value = Int((i + 1) / .RowCount * 100)
                    End If

                End If
            Next i
        End With

        ' Both branches show the collected refusal messages first. Only the success branch reloads
        ' the list, which removes the cancelled rows.
        If CancelDone = False Then
            Call ControlsEnabled(True)

            If Trim(Err_Rtn) <> "" Then
                Call Msg(Err_Rtn, MessageBoxButtons.OK, 1, "")
            End If

            Call Msg("취소된 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
        Else
            Call ControlsEnabled(True)

            If Trim(Err_Rtn) <> "" Then
                Call Msg(Err_Rtn, MessageBoxButtons.OK, 1, "")
            End If


            Call Msg("스케줄 취소가 완료되었습니다.", MessageBoxButtons.OK, 1, "")

            Call Listload()
        End If
        End Sub

    Public Function ptScheduleDelete(psAuto As Double, Optional ByRef inMessage As String = "") As Boolean
        ptScheduleDelete = False
        Dim psR As PtScheduleRecord = New PtScheduleRecord
        Dim SQL As String = ""
        Dim Mssg As String

        ' The record is reread by Auto, so its state is checked against the database and not
        ' against the grid's copy. A missing row returns False and adds no message.
        If ptScheduleReadFromAuto(psAuto, psR) = False Then
            Exit Function
        Else
            If Trim(psR.Chk) = "1" Or Trim(psR.Chk) = "2" Then
                ' Formats the eight-digit Ymd as year, month and day parts. Each refusal is
                ' appended on a new line, so one message box can report every refused row.
                Mssg = Format(Val(psR.Ymd), "0000년 00월 00일") + " `" + psR.etcName + "`는(은) 처리완료 되었습니다.!!, 취소할 수 없습니다."

                If Trim(inMessage) = "" Then
                    inMessage = Mssg
                Else
                    inMessage = inMessage + vbCrLf + Mssg
                End If

                Exit Function
            End If
        End If

        ''관련 Order, EMR Delete
        If PtOrderDelete(psR) = True Then
            ''관련 Appointment Delete
            SQL = " UPDATE ptschedule SET "
            SQL = SQL + " ps_etc1 = '0', "
            SQL = SQL + " ps_dc = '1', "
            ' Records the cancel time as a 14-digit timestamp from the database clock.
            SQL = SQL + " ps_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            ' Uses an empty user ID when mUsrR.ID is Nothing.
            SQL = SQL + " ps_dcuser = '" + MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(mUsrR.ID, "")) + "', "
            SQL = SQL + " ps_dccert = '' "
            SQL = SQL & " WHERE ps_auto = " & psR.Auto & " "

            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

            ptScheduleDelete = True
        End If

    End Function

    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        With sprList.Sheets(0)
            If e.ColumnHeader Then
                If e.Column = 0 And sprList.ActiveSheetIndex = 0 Then
                    Dim TagStr As String = Trim(.ColumnHeader.Cells(0, 0).Tag)

                    ' The header tag toggles between "" and "1". When the old tag was "", every
                    ' row is checked; otherwise every row is unchecked.
                    .ColumnHeader.Cells(0, 0).Tag = IIf(TagStr = "1", "", "1")

                    For i As Integer = 0 To .RowCount - 1
                        If TagStr = "" Then
                            .Cells(i, 0).Value = True
                        Else
                            .Cells(i, 0).Value = False
                        End If
                    Next
                Else
                    ' Clicking any other header column sorts the grid instead.
                    Call SpreadSort(sprList, e)
                End If
            End If
        End With
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub cmbOperator_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOperator.SelectedIndexChanged
        ''작성자별 Data 로드
        If FormLoadChk = True Then
            Call Listload()
        End If
    End Sub

End Class
