' Drives a schedule list screen that pairs each scheduled treatment with a progress note editor.
' Changes to the date, the base, the operator, or the optIb and optWe options reload the list
' through ListLoad, but only once loading has finished. A left click on a schedule row outside the
' first list sheet clears the editor and rereads the schedule record. It then loads the saved
' progress record, or builds a new one through recordCopy, and fills the history grid.
' Double-clicking a history row copies older note text into the editor, and ProgressDelete flags
' the current note as deleted and resets linked flags in ptschedule and ptlist. The shared
' _progressRecord holds the note being edited, and ProgressClear resets it.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComRecord
Imports cspModComSpread.modComSpread
Imports cspModels
Imports cspCalculateStructure
Imports System.Net.Http
Imports System.ComponentModel.DataAnnotations
Imports FarPoint.Win
Imports MySql.Data.MySqlClient

Partial Public Class FrmPtScheduleList
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Stays False until the Load handler has run its first ListLoad. Every change handler checks
    ''' it, so events raised while the form is being built or loaded do not trigger extra reloads.
    ''' </summary>
    Dim FrmLoadChk As Boolean = False

    ''' <summary>
    ''' 생성자
    ''' </summary>
    Public Sub New()
        '-- 최초_한번 실행
        '-- windows Form에서 Initializecomponent() 함수를 제거하면 생성자가 제거된다. 
        InitializeComponent()

        SpreadSetCursor(Me)

        ' Setting the date raises ValueChanged, but FrmLoadChk is still False here, so no list
        ' load happens yet.
        DateInput.Value = Date.Now
        ' Attached at run time rather than with Handles, so sprCode button clicks reach
        ' sNode_ButtonClickedEvent.
        AddHandler sprCode.ButtonClicked, AddressOf sNode_ButtonClickedEvent
    End Sub

    Private Sub dtpYmd_ValueChanged(sender As Object, e As EventArgs) Handles DateInput.ValueChanged
        If FrmLoadChk = False Then Exit Sub
        ListLoad()

    End Sub

    Private Sub FrmPtScheduleList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When mUsrR.Bu is "04", the operator combo holds only the current user, with the ID as
        ' its value. LSet pads or cuts the name to 20 characters so the ID lines up after it.
        If Trim(mUsrR.Bu) = "04" Then
            csCombo.ItemsAdd(cmbOperator, LSet(mUsrR.Name, 20) & " " & mUsrR.ID, mUsrR.ID)
            cmbOperator.SelectedIndex = 0
        End If

        sprList.ActiveSheetIndex = 0

        Call ListLoad()

        Me.Text = "스케줄접수[" & mUsrR.ID & "-" & mUsrR.Name & "]"

        ' Set after the initial ListLoad, so handlers fired while filling the form cannot start a
        ' second load.
        FrmLoadChk = True

    End Sub

    Private Sub Clear()
        Dim SS1 As FarPoint.Win.Spread.SheetView = sprSchedule.ActiveSheet
        With SS1
            .RowCount = 0

            ' The "C" header text is the state that sprSchedule_CellClick reads: clicking the
            ' header while it shows "C" checks every row.
            .ColumnHeader.Cells(0, 0).Value = "C"

        End With

    End Sub

    Private Sub cmbBase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBase.SelectedIndexChanged
        If FrmLoadChk = False Then Exit Sub
        ListLoad()

    End Sub

    Private Sub cmbBase_DropDown(sender As Object, e As EventArgs) Handles cmbBase.DropDown
        ' The base list is rebuilt each time the drop-down opens.
        Call baseComboSet(cmbBase, 0, "", True, False, "")

    End Sub

    Private Sub cmbOperator_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOperator.SelectedIndexChanged
        If FrmLoadChk = False Then Exit Sub
        ListLoad()

    End Sub

    Private Sub cmbOperator_DropDown(sender As Object, e As EventArgs) Handles cmbOperator.DropDown
        ' The operator list is rebuilt each time it opens, using the currently chosen date in
        ' yyyyMMdd form.
        Call OperatorComboSet(cmbOperator, Format(DateInput.Value, "yyyyMMdd"), True, "00")

    End Sub

    ''' <summary>
    ''' Each of the three updates below has its own Try block. A failure logs the statement and
    ''' leaves the method, so the tables after it are not updated and the ones before it keep their
    ''' changes.
    ''' </summary>
    Private Sub ProgressDelete()
        Dim strSQL As String = ""
        Dim tSign As String = ""

        '-- 2021-04-08
        If WSREC.PassYn And mUsrR.Bu <> "04" Then
            Msg("사용자가 물리치료실인 경우만 삭제할 수 있습니다.!!")
            Exit Sub
        End If

        '-- 2019.06.01
        If Trim(mUsrR.aDelete) <> "1" Then
            Msg(mUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        ' An Auto of 0 marks a note that was never saved (recordCopy builds new notes that way),
        ' so there is no row to delete.
        If _progressRecord.Auto = 0R Then Exit Sub
        If Msg("입력된 경과기록을 삭제하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub

        '-- 인증서 묻기 인증서가 입력되어 있으면 저장창 출력하지 않고
        If Not EMRCertProc(mUsrR, "저장") Then Exit Sub

        '-- 전자서명 sign값 구하기
        If Not EMRSignProc(tSign, "물리치료경과기록", _progressRecord.Ymd, "저장") Then Exit Sub

        With _progressRecord
            Try
                ' The row is kept and only flagged: pp_dc becomes '1', along with the user, a
                ' yyyyMMddHHmmss timestamp from the database clock, and the EMRSignAuto value.
                strSQL = " UPDATE ptprogress SET "
                strSQL = strSQL & " pp_dc = '1', "
                strSQL = strSQL & " pp_dcuser = '" & MySqlHelper.EscapeString(mUsrR.ID) & "', "
                strSQL = strSQL & " pp_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                strSQL = strSQL & " pp_dcsign = '" & MySqlHelper.EscapeString(EMRSignAuto) & "', "
                strSQL = strSQL & " pp_dccert = '' "
                strSQL = strSQL & " WHERE pp_auto = " & _progressRecord.Auto & " "
                Call My_EXECUTE(myCon, strSQL, WSREC.DBDir)
            Catch ex As Exception
                Call ErrLog2(strSQL)
                Exit Sub
            End Try

            '-- 2019.11.13(수)
            '-- ptschedule원장도 삭제됨을 처리
            Try
                ' ptScheduleIngSeek reads ps_etc1 on its second sheet and counts only '1' as
                ' checked, so this schedule row stops counting there.
                strSQL = " UPDATE ptschedule SET "
                strSQL = strSQL & " ps_etc1 = '0' "
                strSQL = strSQL & " WHERE ps_auto = " & .psAuto & " "
                Call My_EXECUTE(myCon, strSQL, WSREC.DBDir)
            Catch ex As Exception
                Call ErrLog2(strSQL)
                Exit Sub
            End Try

            Try
                ' Resets pl_pchk on the ptlist row that the note points to through plAuto.
                strSQL = " UPDATE ptlist SET "
                strSQL = strSQL & " pl_pchk = '0' "
                strSQL = strSQL & " WHERE pl_auto = " & .plAuto & " "
                Call My_EXECUTE(myCon, strSQL, WSREC.DBDir)
            Catch ex As Exception
                Call ErrLog2(strSQL)
                Exit Sub
            End Try
        End With

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdInput_Click(sender As Object, e As EventArgs) Handles cmdInput.Click
        ' The class is loaded from the DLL by reflection as a late-bound Object, so the call to
        ' Jung is resolved only at run time.
        Dim CalcD As Object = DllReflection("cspKicho.dll", "clsKicho")

        Dim sInput As String = Trim(txtProgress.Text)

        CalcD.Jung(WSREC, myCon, mUsrR, "05", sInput)

    End Sub

    Private Sub Form_Unload(ByVal Cancel As Integer)

    End Sub

    ''' <summary>
    ''' 접수 마스터 기록을 찾는다
    ''' </summary>
    Private Function ptScheduleIngSeek(ioAuto As Double, Chart As String, Ymd As String, nWeibgu As String, tBase As String, tOperator As String, nSheet As Integer) As String
        ' Returns "0", "1" or "2". Trace: sheet 0 values {'0'} give "0"; {'0','1'} set wAllChked
        ' and clear wAllNoChk, giving "1"; {'1','2'} leave wAllNoChk True, giving "2". No rows or
        ' an error also gives "0".
        Dim dt As DataTable = Nothing
        Dim strSQL As String = ""

        Try
            ' Sheet 0 looks at ps_chk. Any other sheet looks at ps_etc1, and sheet 1 is further
            ' limited to rows whose ps_chk is '1'.
            If nSheet = 0 Then
                strSQL = " SELECT DISTINCT ps_chk AS pschk FROM ptschedule "
            Else
                strSQL = " SELECT DISTINCT ps_etc1 AS pschk FROM ptschedule "
            End If

            strSQL = strSQL & " WHERE ps_ioauto = " & ioAuto & " "
            strSQL = strSQL & " AND ps_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
            strSQL = strSQL & " AND ps_ymd = '" & MySqlHelper.EscapeString(Ymd) & "' "
            strSQL = strSQL & " AND ps_weibgu = '" & MySqlHelper.EscapeString(nWeibgu) & "' "
            ' The base and operator filters are added only when they are not blank, so an empty
            ' value matches every base or operator.
            If Trim(tBase) <> "" Then
                strSQL = strSQL & " AND ps_base = '" & MySqlHelper.EscapeString(tBase) & "' "
            End If
            If Trim(tOperator) <> "" Then
                strSQL = strSQL & " AND ps_operator = '" & MySqlHelper.EscapeString(tOperator) & "' "
            End If

            If nSheet = 1 Then
                strSQL = strSQL & " AND ps_chk = '1' "
            End If

            strSQL = strSQL & " AND ps_dc <> '1' "

            strSQL = strSQL & " ORDER BY pschk ASC "

            dt = My_SELECT(myCon, strSQL, WSREC.DBDir)

            If dt.Rows.Count = 0 Then
                dt = Nothing
                ptScheduleIngSeek = "0"
                Exit Function
            End If

            Dim wAllChked As Boolean = False
            Dim wAllNoChk As Boolean = True
            Dim wChk As String = ""

            For Each DtRow As DataRow In dt.Rows
                ' The alias pschk is read as "psChk", which DataRow lookup by name matches without
                ' regard to case. Appending "" turns a DBNull into an empty string, which counts
                ' as unchecked.
                wChk = Trim(DtRow.Item("psChk") & "")
                If nSheet = 0 Then
                    If wChk = "1" Or wChk = "2" Then
                        wAllChked = True
                    Else
                        wAllNoChk = False
                    End If
                Else
                    If wChk = "1" Then
                        wAllChked = True
                    Else
                        wAllNoChk = False
                    End If
                End If
            Next

            dt = Nothing
            wChk = "0"

            If wAllNoChk = True Then
                wChk = "2"
            Else
                If wAllChked Then
                    wChk = "1"
                End If
            End If

            ptScheduleIngSeek = wChk

        Catch ex As Exception
            ' Only the message is logged here, not the SQL, and the caller gets "0" as if no rows
            ' were found.
            ErrLog2(ex.Message)
            ptScheduleIngSeek = "0"
        End Try

    End Function

    Private Sub optIb_CheckedChanged(sender As Object, e As EventArgs) Handles optIb.CheckedChanged
        If FrmLoadChk = False Then Exit Sub

        ListLoad()

    End Sub

    Private Sub optWe_CheckedChanged(sender As Object, e As EventArgs) Handles optWe.CheckedChanged
        If FrmLoadChk = False Then Exit Sub

        ListLoad()

    End Sub

    Private Sub ScheduleLoad(ioAuto As Double)

        ' The editor is cleared after the schedule is loaded, so no earlier note stays on screen.
        patientScheduleLoad(ioAuto)

        Call ProgressClear()

        Exit Sub

    End Sub

    ''' <summary>
    ''' 경과기록내역 더블클릭
    ''' </summary>
    Private Sub sprProgressHistory_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprProgressHistory.CellDoubleClick
        Dim SS1 As FarPoint.Win.Spread.SheetView
        Dim nSheet As Integer = tabProgress.SelectedTabIndex
        Dim pR As modEMRGallevel.PtProgressRecord
        Dim Pcheck As String
        Dim PRTF As String

        ' The history sheet is chosen by the current tab, and only tabs 0 and 1 hold
        ' PtProgressRecord tags that can be copied.
        SS1 = sprProgressHistory.Sheets(nSheet)
        With SS1

            If .RowCount = 0 Then Exit Sub

            Select Case nSheet
                Case 0, 1
                    ' Rows without a record in their tag, such as blank rows, are ignored.
                    If TypeOf (.Cells(e.Row, 0).Tag) IsNot modEMRGallevel.PtProgressRecord Then Exit Sub

                    pR = DirectCast(.Cells(e.Row, 0).Tag, modEMRGallevel.PtProgressRecord)

                    '-- 경과기록 입력란과 동일일자이면 종료
                    '-- 동일일자 내용을 붙여넣기 할 수 없다.

                    If Trim(_progressRecord.Ymd) = pR.Ymd Then
                        Msg("동일일자의 내역은 반복이 안됩니다.!!")
                        Exit Sub
                    End If

                    Dim nText As String = txtProgress.Text
                    Dim nRTF As String = txtProgress.Rtf

                    Pcheck = pR.Progress
                    PRTF = pR.ProgressRTF

                    ' With stored RTF, the editor takes the old rich text and then gets its own
                    ' earlier rich text back at the current selection. If loading the RTF throws,
                    ' control jumps to the plain-text path.
                    If PRTF <> "" Then
                        Try
                            txtProgress.Rtf = PRTF
                            If Trim(nText) <> "" Then
                                txtProgress.SelectedRtf = nRTF
                            End If
                        Catch
                            GoTo gotonext
                        End Try
                    Else
gotonext:
                        ' Appends as plain text: editor "A" and stored "B" give "A", a line break,
                        ' then "B". An empty editor gives a leading blank line.
                        txtProgress.Text = nText & vbCrLf & Pcheck
                    End If

                Case Else
            End Select

            SS1 = Nothing
        End With

    End Sub

    Private Sub sprSchedule_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSchedule.CellClick
        Dim SS1 As FarPoint.Win.Spread.SheetView
        ' What a click does depends on sprList's active sheet, even though the rows are read from
        ' sprSchedule.
        Dim nSheet As Integer = sprList.ActiveSheetIndex
        Dim psR As modEMRGallevel.PtScheduleRecord

        SS1 = sprSchedule.Sheets(0)

        If SS1.RowCount = 0 Then Exit Sub
        If TypeOf (SS1.Cells(e.Row, 0).Tag) IsNot modEMRGallevel.PtScheduleRecord Then Exit Sub

        psR = DirectCast(SS1.Cells(e.Row, 0).Tag, modEMRGallevel.PtScheduleRecord)

        ' A record with Auto 0 has no database row behind it, so clicks on it are ignored.
        If psR.Auto = 0R Then Exit Sub

        '-- 우측 클릭시
        If e.Button = MouseButtons.Right Then
            ' A right click moves the active cell and then shows the context menu. Sheet 0 exposes
            ' the selection items, sheet 1 exposes only 접수취소. The method returns without loading
            ' any details.
            SetActiveCell_RClick(sprSchedule, e)

            Select Case nSheet
                Case 0 '-- 예약
                    접수취소.Visible = False

                    선택.Visible = True
                    선택취소.Visible = True
                    전체선택.Visible = True
                    전체선택취소.Visible = True
                    전체선택Sep.Visible = True
                Case 1 '-- 접수
                    접수취소.Visible = True

                    선택.Visible = False
                    선택취소.Visible = False
                    전체선택.Visible = False
                    전체선택취소.Visible = False
                    전체선택Sep.Visible = False
                Case Else
            End Select

            _contextMenu.Show(Cursor.Position)

            Exit Sub

            '-- 좌측클릭시
        ElseIf e.Button = MouseButtons.Left Then

        Else Exit Sub
        End If

        '-- Left 버튼 클릭시

        '-- 전체선택 클릭시 처리
        If e.ColumnHeader And e.Column = 0 Then
            '-- 예약탭에서만 처리
            If nSheet <> 0 Then Exit Sub

            Dim isChkTag As Boolean = False
            ' The header toggles between "C" and "N". For example, "C" becomes "N" and checks
            ' every data row through SpreadChecking, and the next click reverses it.
            Dim tHead As String = UCase(Trim(SS1.ColumnHeader.Cells(0, 0).Value))

            If tHead = "C" Then
                SS1.ColumnHeader.Cells(0, 0).Value = "N"
                isChkTag = True
            Else
                SS1.ColumnHeader.Cells(0, 0).Value = "C"
                isChkTag = False
            End If

            Call SpreadChecking(isChkTag)

            Exit Sub
        End If

        ' On sheet 0 a left click only toggles the check box in column 0. Clicks on other columns
        ' do nothing.
        If nSheet = 0 Then
            '-- 선택
            If e.Column = 0 Then
                ' An empty cell does not equal True, so its first click sets it to True.
                SS1.Cells(e.Row, 0).Value = IIf(SS1.Cells(e.Row, 0).Value = True, False, True)
            End If

            Exit Sub
        End If

        '-- 상세스크린 초기화
        '-- 리스트 클릭시 기존자료를 클리어하고.
        Call ProgressClear()

        '-- 상세 자료 로드
        If ptScheduleReadFromAuto(psR.Auto, psR) = False Then Exit Sub

        ' When no saved note exists, a new record is built from the schedule row and the editor is
        ' seeded with etcName and the time range. Format(Val("930"), "00:00") gives "09:30", and
        ' "1400" gives "14:00".
        If ptProgressLoad(psR, _progressRecord) = False Then
            Call recordCopy(psR, _progressRecord)

            txtProgress.Text = "【" & psR.etcName & "】치료시간:" & Format(Val(psR.sTime), "00:00") & "~" & Format(Val(psR.eTime), "00:00")
        End If

        '--필요한 부분만
        sprProgressHistory.Sheets(0).Tag = "0" & "|" & psR.Chart

        ' Sheet 0's tag was just set to "0|" plus the chart, and its history is then loaded for
        ' that chart only.
        ptProgressHistoryLoad(0, psR.Chart, "", False)

        SS1 = Nothing

    End Sub

    Private Sub recordCopy(psR As modEMRGallevel.PtScheduleRecord, ByRef ppR As modEMRGallevel.PtProgressRecord)
        ' chAuto is looked up first because the plAuto search below uses it.
        psR.chAuto = chAutoSeekFromJyAuto(psR)
        psR.plAuto = plAutoSeekFromChAuto(psR.chAuto, psR.Ymd, psR.ysCode)

        With ppR
            ' Auto 0 marks the record as unsaved, which ProgressDelete checks. The note text is
            ' blank and Dc is "0".
            .Auto = 0R
            .Ymd = psR.Ymd
            .chAuto = psR.chAuto
            .plAuto = psR.plAuto
            .psAuto = psR.Auto

            .Saup = Trim(psR.Saup)
            .Weibgu = Trim(psR.Weibgu)
            .Chart = psR.Chart

            ' jCode is derived from the ysCode and bCode pair through jCodeSeek.
            .jCode = jCodeSeek(psR.ysCode, psR.bCode)

            .Progress = ""
            .ProgressRTF = ""

            .ysCode = psR.ysCode
            .ysMyung = psR.ysMyung

            '-- 2019.06.28
            .Base = psR.Base
            .baseName = psR.baseName
            .baseEtc = psR.baseEtc

            '-- 2019.09.23
            .etcName = psR.etcName

            .Suname = psR.Suname
            .Sex = psR.Sex
            .Age = psR.Age

            '-- 2019.12.04
            .bsCode = psR.bsCode

            .Dc = "0"

            ' The operator is always the signed-in user, not the operator stored on the schedule
            ' row.
            .ptOPERATOR = mUsrR.ID
            .operName = userNameSeek(.ptOPERATOR)
        End With

    End Sub

    Private Function chAutoSeekFromJyAuto(psR As modEMRGallevel.PtScheduleRecord) As Double
        Dim dt As DataTable = Nothing
        Dim strSQL As String = ""
        ' The table is chosen per month: an eight-digit Ymd gives "ch" followed by its first six
        ' digits.
        Dim tTable As String = "ch" & Strings.Left(psR.Ymd, 6)

        ' Any error, such as a missing monthly table, falls to ErrorHandler and returns 0.
        On Error GoTo ErrorHandler

        strSQL = " SELECT ch_auto FROM " & tTable & " "
        strSQL = strSQL & " WHERE ch_chart = '" & MySqlHelper.EscapeString(psR.Chart) & "' "
        strSQL = strSQL & " AND ch_ymd = '" & MySqlHelper.EscapeString(psR.Ymd) & "' "
        strSQL = strSQL & " AND ch_jyauto = " & psR.jyAuto & " "
        ' Only rows with ch_gubun '04' are matched. With several matches, the first row's ch_auto
        ' is used.
        strSQL = strSQL & " AND ch_gubun = '04' "

        dt = My_SELECT(myCon, strSQL, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            chAutoSeekFromJyAuto = 0
        Else
            ' The value is converted implicitly to Double.
            chAutoSeekFromJyAuto = dt.Rows(0).Item("ch_auto")
        End If

        dt = Nothing
        Exit Function

ErrorHandler:
        chAutoSeekFromJyAuto = 0R

    End Function

    ''' <summary>
    ''' Returns 0 when no ptlist row matches or when the query fails. A chAuto of 0 from the earlier
    ''' lookup is passed through unchanged.
    ''' </summary>
    Private Function plAutoSeekFromChAuto(chAuto As Double, Ymd As String, ysCode As String) As Double
        Dim dt As DataTable = Nothing
        Dim strSQL As String = ""

        Try
            strSQL = " SELECT pl_auto FROM ptlist "
            strSQL = strSQL & " WHERE pl_chauto = " & chAuto & " "
            strSQL = strSQL & " AND pl_ymd = '" & MySqlHelper.EscapeString(Ymd) & "' "
            strSQL = strSQL & " AND pl_yscode = '" & MySqlHelper.EscapeString(ysCode) & "' "
            dt = My_SELECT(myCon, strSQL, WSREC.DBDir)

        Catch ex As Exception
            Call ErrLog2(strSQL)
            plAutoSeekFromChAuto = 0R

            Exit Function
        End Try

        If dt.Rows.Count = 0 Then
            plAutoSeekFromChAuto = 0
        Else
            ' With several matches, the first row's pl_auto is used.
            plAutoSeekFromChAuto = dt.Rows(0).Item("pl_auto")
        End If

        dt = Nothing

    End Function

    Private Sub SpreadChecking(nChecked As Boolean)
        Dim SS1 As FarPoint.Win.Spread.SheetView = sprSchedule.ActiveSheet
        Dim n As Integer
        Dim nlr As Integer

        With SS1
            ' Only rows up to the last one that holds data are changed, so empty trailing rows
            ' keep their state.
            nlr = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            For n = 0 To nlr
                If nChecked = True Then
                    .Cells(n, 0).Value = True
                Else
                    .Cells(n, 0).Value = False
                End If
            Next
        End With

        SS1 = Nothing

    End Sub

    Private Sub ProgressClear()
        '-- 초기화
        ptProgressRecordClear(_progressRecord)

        '-- tab 이동
        tabProgress.SelectedTabIndex = 0
        ' Only history sheet 0 is emptied. Other tabs keep their rows, but tab 0 is selected.
        sprProgressHistory.Sheets(0).RowCount = 0
        txtProgress.Text = ""

        Exit Sub

    End Sub

    Private Sub ProgressEnabled(nEnabled As Boolean)
        '-- 초기화
        Call ProgressClear()

        '-- nEnabled
        tabProgress.Enabled = nEnabled
        ' The code grid is emptied in both cases. ConferCCLoad refills it only when the editor is
        ' being enabled.
        sprCode.Sheets(0).RowCount = 0

        If nEnabled = True Then
            '-- 환자별 가용코드 로드
            ConferCCLoad()
        End If

        Exit Sub

    End Sub

End Class
