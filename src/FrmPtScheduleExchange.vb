' Moves one existing patient therapy schedule row to another operator or time slot on the same
' day. A caller first runs ptScheduleLoad with the row key. It reads the record into psR, rejects
' rows already sent as an order or already marked complete, and fills the combos. The drop-down
' handlers rebuild their lists from psR. The exchange button validates the new choice and updates
' the ptschedule row. It then sets exChanged and closes, so the caller reads exChanged afterward
' to learn whether anything was saved.
Imports cspModCommon
Imports MySql.Data.MySqlClient

Public Class FrmPtScheduleExchange
    ''' <summary>
    ''' Record shared by every handler; it is filled by ptScheduleLoad, so the drop-downs and the
    ''' exchange assume a successful load came first.
    ''' </summary>
    Dim psR As PtScheduleRecord
    ''' <summary>
    ''' Reset to False on each load and set True only after the UPDATE succeeds.
    ''' </summary>
    Public exChanged As Boolean
    Private Sub FrmPtScheduleExchange_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Returns False without setting inMessage when the read itself fails; the two rejection cases
    ''' fill inMessage before returning False.
    ''' </summary>
    Public Function ptScheduleLoad(ByVal psAuto As Double, Optional ByRef inMessage As String = "") As Boolean
        Dim stCode As String
        exChanged = False

        If ptScheduleReadFromAuto(psAuto, psR) = False Then Return False
        If psR.jyAuto > 0 Then
            inMessage = "이미 오더로 전송된 스케줄입니다.!!"
            Return False
        End If
        ' Chk values are trimmed, so " 1" also counts as completed.
        If Trim(psR.Chk) = "1" Or Trim(psR.Chk) = "2" Then
            inMessage = "이미 처리완료된 스케줄입니다.!!"
            Return False
        End If
        ' Pads or cuts the name to exactly 20 characters, so combo text holds the name in columns
        ' 1-20 and the code from column 21, the layout ScheduleExchange splits with Left(…, 20)
        ' and Mid(…, 21).
        stCode = LSet(psR.operName, 20)
        txtEtcName.Text = psR.etcName
        dtpSymd.Value = Format(Val(psR.Ymd), "0000-00-00")
        cmbSOperator.Text = stCode + " " + psR.ptOPERATOR
        ' Times become "HH:mm ~ HH:mm"; e.g. sTime "930" gives Val 930 and then "09:30".
        cmbSTime.Text = Format(Val(psR.sTime), "00:00") + " ~ " + Format(Val(psR.eTime), "00:00")
        dtpYmd.Value = Format(Val(psR.Ymd), "0000-00-00")
        cmbTime.Text = Format(Val(psR.sTime), "00:00") + " ~ " + Format(Val(psR.eTime), "00:00")
        cmbOperator.Text = stCode + " " + psR.ptOPERATOR
        Return True
    End Function


    Private Sub timeComboSet(ByVal Base As String)
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim stStime As String
        Dim stEtime As String

        ' Items are cleared but the displayed text is put back, so the current slot survives the
        ' rebuild.
        With cmbTime
            Dim stText As String = .Text
            .Items.Clear()
            .Text = stText
        End With

        Try
            SQL = " SELECT lb_subcode FROM labbase "
            SQL += " WHERE lb_index = '2' "
            SQL += " AND lb_code = '" + SqlText(Base) + "' "
            SQL += " AND lb_enable <> '1' "
            SQL += " ORDER BY lb_code ASC, lb_subcode ASC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True) '에러로그
            Exit Sub
        End Try

        ' With no rows the list stays empty and the kept text remains the only value.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        For Each dr As DataRow In dt.Rows
            ' lb_subcode packs start time in characters 1-4 and end time in 5-8, e.g. "09001000"
            ' becomes "09:00 ~ 10:00".
            stStime = Strings.Left(Trim(dr("lb_subcode") & ""), 4)
            stEtime = Mid(Trim(dr("lb_subcode") & ""), 5, 4)
            cmbTime.Items.Add(Format(Val(stStime), "00:00") + " ~ " + Format(Val(stEtime), "00:00"))
        Next

        dt = Nothing
    End Sub

    Private Sub cmbOperator_DropDown(sender As Object, e As EventArgs) Handles cmbOperator.DropDown
        Call OperatorComboSet(cmbOperator, psR.Ymd, True, "00")
    End Sub

    Private Sub cmbTime_DropDown(sender As Object, e As EventArgs) Handles cmbTime.DropDown
        Call timeComboSet(psR.Base)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub ScheduleExchange()
        Dim stYmd As String
        Dim stStime As String
        Dim stEtime As String
        Dim stCenter As String
        Dim stCentername As String
        Dim stOperator As String
        Dim stOpername As String
        Dim stSql As String = ""
        Dim stMessage As String = ""


        ' Only users whose aUpdate is "1" may save.
        If Trim(mUsrR.aUpdate) <> "1" Then
            Msg(mUsrR.Name + "님은 `수정`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        stYmd = Format(dtpYmd.Value, "yyyyMMdd")

        ' The date cannot change; only operator and time are exchanged.
        If Trim(stYmd) <> Trim(psR.Ymd) Then
            Msg("이전일자와 다른일자로는 변경할수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        stOpername = Trim(Strings.Left(cmbOperator.Text, 20))
        stOperator = Trim(Mid(cmbOperator.Text, 21))

        ' The center comes from the chosen operator; when its name lookup is blank the center
        ' falls back to "00".
        stCenter = baseValueSeek("3", stOperator, "lb_etc2")
        stCentername = baseNameSeek("4", stCenter)
        If Trim(stCentername) = "" Then stCenter = "00"

        If Trim(stOperator) = "" Then
            Msg("담당자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' From "09:30 ~ 10:00", Left 5 gives "0930" and Mid 9,5 gives "1000".
        stStime = Replace(Strings.Left(cmbTime.Text, 5), ":", "")
        stEtime = Replace(Mid(cmbTime.Text, 9, 5), ":", "")

        ' Operator is compared case-insensitively; an identical operator and slot aborts.
        If UCase(Trim(stOperator)) = UCase(Trim(psR.ptOPERATOR)) And
            Trim(stStime) = Trim(psR.sTime) And
            Trim(stEtime) = Trim(psR.eTime) Then
            Msg("변경된 내용이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim stPerMax As Integer
        Dim stTermMinute As Integer
        Call scheduleTermSeek(psR.Base, psR.baseEtc, stPerMax, stTermMinute)
        ' With a positive term, the end is recomputed from the start, e.g. "0930" plus 40 minutes
        ' gives "1010", replacing the end picked in the combo.
        If stTermMinute > 0 Then
            stEtime = Format(DateAdd("n", stTermMinute, Format(Val(stStime), "00:00")), "HHmm")
        End If
        Call notDuplicateSeek(psR.Base, psR.baseEtc, psR.notDuplicate1, psR.notDuplicate2, psR.notDuplicate3, psR.notDuplicate4, psR.exBaseEtc)

        ' A True result from any of these checks shows its message and stops before the UPDATE.
        If scheduleAloneSeek(stYmd, stStime, stEtime, stMessage, stOperator, stCenter, "1", "", "") = True Then
            Msg("동일시간에 모든치료 중복불가 항목이 이미 등록되었습니다..!!" + vbCrLf +
            Format(Val(stYmd), "0000년 00월 00일") + " " + Format(Val(stStime), "00시 00분") + "에는 " + stMessage + "이(가) 등록되어 있습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The patient and operator checks run unless their flag is "1".
        If Trim(psR.notDuplicate1) <> "1" Then  '다른 항목과 동일시간에 중복가능
            If scheduleDuplicateSeek(stYmd, stStime, stEtime, stMessage, "1", stCenter, psR.Chart, "", "", "", True, psR.Auto) = True Then  '동일환자 '1A' 동일시간 중복 만 체크
                Msg(psR.Suname + "(" + psR.Chart + ") 님의 동일시간에 등록된 항목이 있습니다.!!" + stMessage, MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        If Trim(psR.notDuplicate2) <> "1" Then  '동일치료사 동일시간에 중복가능
            If scheduleDuplicateSeek(stYmd, stStime, stEtime, stMessage, "2", stCenter, stOperator, "", "", "", True, psR.Auto) = True Then  '치료사 '2A' 동일시간 중복 만 체크
                Msg(psR.etcName + "은(는) 동일시간에 치료사 중복으로 등록할 수 없는 항목입니다.!!" + stMessage, MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        ' This check has the opposite sense and runs only when the flag is "1".
        If Trim(psR.notDuplicate4) = "1" Then  '다른치료와 동일시간에 중복불가
            If scheduleDuplicateSeek(stYmd, stStime, stEtime, stMessage, "4", stCenter, psR.Base, psR.baseEtc, stOperator, psR.exBaseEtc, True, psR.Auto) = True Then  '다른치료 '4A' 동일시간 중복 만 체크
                Msg(psR.etcName + "은(는) 동일시간에 다른치료를 중복으로 등록할 수 없는 항목입니다.!!" + stMessage, MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        ' Zero means no per-time limit; with a limit of 2 and 2 existing bookings, the count
        ' reaches the limit and the save is refused.
        If stPerMax > 0 Then
            If stPerMax <= schedulePerTimesSeek(psR.Base, psR.baseEtc, stYmd, stStime, stEtime, stOperator, stCenter) Then
                Msg(psR.Suname + " " + psR.etcName + " 은(는) 동일시간에 " + CStr(stPerMax) + "회까지만 등록가능 합니다..!!" + vbCrLf +
                Format(Val(stYmd), "0000년 00월 00일") + " " + Format(Val(stStime), "00시 00분") + "에는 " + CStr(stPerMax) + "회가 등록되어 있습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        ' Every text value passes through SqlText. The row is matched by ps_auto. ps_update takes
        ' the server clock as yyyyMMddHHmmss.
        Try
            stSql = " UPDATE ptschedule SET "
            stSql = stSql + " ps_center = '" + SqlText(stCenter) + "', "
            stSql = stSql + " ps_centername = '" + SqlText(stCentername) + "', "
            stSql = stSql + " ps_operator = '" + SqlText(stOperator) + "', "
            stSql = stSql + " ps_opername = '" + SqlText(stOpername) + "', "
            stSql = stSql + " ps_stime = '" + SqlText(stStime) + "', "
            stSql = stSql + " ps_etime = '" + SqlText(stEtime) + "', "
            stSql = stSql + " ps_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            stSql = stSql + " ps_upuser = '" + SqlText(mUsrR.ID) + "' "
            stSql = stSql + " WHERE ps_auto = " + CStr(psR.Auto) + " "
            Call My_EXECUTE(myCon, stSql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(stSql, True) '에러로그
            Exit Sub
        End Try

        exChanged = True
        Me.Close()

    End Sub

    Private Sub cmdExchange_Click(sender As Object, e As EventArgs) Handles cmdExchange.Click
        ' The save is run through AutoLock on the clicked control rather than called directly.
        CType(sender, Control).AutoLock(Sub() Me.ScheduleExchange())
    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Appending "" turns Nothing into an empty string before escaping.
        Return MySqlHelper.EscapeString(value & "")
    End Function
End Class
