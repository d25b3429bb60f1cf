' Handles the patient and operation-booking entry panel and the booking list for this form.
' Loading a patient fills the shared _injukRecord, which Save then uses, together with the entry
' controls, to build an operationRecord. Save checks that record and writes it through
' SusulTableSave inside a transaction, logs the change, clears the form and reloads the list. The
' list query stores each row's operationRecord in its Chart cell Tag, and a double-click passes
' that record's Auto to YeyakRead. InfoSetting fills the entry panel back from a record and sets
' opAuto, which decides between the insert and update rights and the log action in Save.
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports MySql.Data.MySqlClient

Partial Public Class frmSusulYeyak
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements Op.Controller.IOp

    ''' <summary>
    ''' Replaces _injukRecord with a new InjukRecord, so the opAuto and NotYeyak values from a
    ''' previously loaded booking are not carried into the next Save. It also empties the patient
    ''' fields and SkSpread.
    ''' </summary>
    Private Sub InjukClear()
        txtChart.Text = Nothing
        txtSuname.Text = Nothing
        txtSexAge.Text = Nothing
        txtBogoja.Text = Nothing
        txtIbymd.Text = Nothing
        txtBscode.Text = Nothing
        txtJinchal.Text = Nothing
        SkSpread.Sheets(0).RowCount = 0
        '신규 초기화
        _injukRecord = New InjukRecord
        '수정 완료
        ChangedControl(False)
    End Sub
    Private Sub SusulClear()
        dtpSymd.Value = Date.Now
        dtpEymd.Value = Date.Now

        iiHour.Value = 0
        iiMin.Value = 0

        ' Tries to preselect the Jinchal doctor. If no value ends up selected, it falls back to
        ' the first doctor, or clears the combo when the list is empty.
        If Jinchal <> "" Then cmbDoctor.SelectedValue = Jinchal
        If cmbDoctor.SelectedValue = Nothing Then
            If cmbDoctor.Items.Count > 0 Then
                cmbDoctor.SelectedIndex = 0
            Else
                cmbDoctor.Text = Nothing
                cmbDoctor.SelectedIndex = -1
            End If
        End If

        cmbRoom.Text = Nothing
        cmbRoom.SelectedIndex = -1
        txtJindan.Text = Nothing
        txtSusul.Text = Nothing
        cmbSusulPosition.Text = Nothing
        cmbSusulPosition.SelectedIndex = -1
        txtMemo.Text = Nothing

        ' Checking opt_M_0 raises opt_M_0_CheckedChanged, which reloads cmb_M_Doctor once
        ' FormLoadChk is set.
        opt_M_0.Checked = True
        cmb_M_Doctor.Text = Nothing
        cmb_M_Doctor.SelectedIndex = -1
        cmb_M_Anesth.Text = Nothing
        cmb_M_Anesth.SelectedIndex = -1
        txt_M_Memo.Text = Nothing

        txtAsst1.Text = Nothing
        txtAsst2.Text = Nothing
        txtScrub.Text = Nothing
        txtCirc.Text = Nothing
        txtDrains.Text = Nothing
        txtSponge.Text = Nothing

        ' rbBiosy0 matches biosy 0 in Save and InfoSetting.
        rbBiosy0.Checked = True

    End Sub
    ''' <summary>
    ''' Resets the search criteria. Each combo is first deselected, then set to its first item when
    ''' it has any, so the list search starts from that entry.
    ''' </summary>
    Private Sub ListClear()
        dtp_S_symd.Value = Date.Now
        dtp_S_Eymd.Value = Date.Now
        cmb_S_Doctor.Text = Nothing
        cmb_S_Doctor.SelectedIndex = -1
        If cmb_S_Doctor.Items.Count > 0 Then cmb_S_Doctor.SelectedIndex = 0

        cmb_S_Room.Text = Nothing
        cmb_S_Room.SelectedIndex = -1
        If cmb_S_Room.Items.Count > 0 Then cmb_S_Room.SelectedIndex = 0

        txt_S_Susulmyung.Text = Nothing
        cmb_S_Gubun.Text = Nothing
        cmb_S_Gubun.SelectedIndex = -1
        If cmb_S_Gubun.Items.Count > 0 Then cmb_S_Gubun.SelectedIndex = 0

        ' Empties the result grid without running a query. ListLoad_S fills it again.
        spr_S_List.Sheets(0).RowCount = 0

    End Sub

#Region "프로그램 세팅"
    ''' <summary>
    ''' Runs the search dialog late-bound from cspSeek.dll. The first 8 characters of the returned
    ''' string are used as the chart, and a blank result loads nothing.
    ''' </summary>
    Private Sub txtChart_ButtonCustomClick(sender As Object, e As EventArgs) Handles txtChart.ButtonCustomClick
        Dim cls As Object = DllReflection("cspSeek.dll", "clsSeek")
        Dim lvements As String = ""
        Call cls.InjukSearch(WSREC, myCon, "통합", lvements)

        Dim lChart As String = Mid(lvements, 1, 8)
        If Trim(lChart) <> "" Then
            Call LoadChart(lChart)
        End If
    End Sub
    ''' <summary>
    ''' Stops on a blank chart, and also when ijR_Setting returns False, leaving the form cleared.
    ''' If JinchalCheck3 fails for the loaded Saup, Saup is forced to "01" before SkSpread is filled
    ''' with it.
    ''' </summary>
    Private Sub InjukLoad(ByVal Chart As String, ByVal Ymd As String)
        If Trim(Chart) = "" Then Exit Sub
        Call ALLClear(True)

        If Not ijR_Setting(Chart, Ymd, _injukRecord) Then Exit Sub
        Call InjukDisplay(Ymd)

        If Not JinchalCheck3(_injukRecord.Jinchal, Ymd, _injukRecord.Saup, "", "0") Then
            _injukRecord.Saup = "01"
        End If
        Call Sk_SpreadDisplay(SkSpread.Sheets(0), _injukRecord.Saup, Ymd, _injukRecord.Chart, _injukRecord.Yuhyung, _injukRecord.Weibgu, _injukRecord.Jinchal)
    End Sub
    ''' <summary>
    ''' Admission date and bsCode are shown only when Weibgu is "1". Example: Ibymd "12345678" shows
    ''' as "1234-56-78", and bsCode "123456789" shows as "123/4567/89".
    ''' </summary>
    Private Sub InjukDisplay(ByVal Ymd As String)
        If _injukRecord.Weibgu = "1" Then
            optWeibgu1.Checked = True
        Else
            optWeibgu2.Checked = True
        End If
        txtChart.Text = _injukRecord.Chart
        txtSuname.Text = _injukRecord.Suname
        txtSexAge.Text = _injukRecord.Sex & "/" & _injukRecord.Age
        txtBogoja.Text = _injukRecord.Bohoja
        txtJinchal.Text = _injukRecord.Jinchal & " " & jinchalMyungSeek(_injukRecord.Jinchal, Ymd, "")
        If _injukRecord.Weibgu = "1" Then
            txtIbymd.Text = Format(Val(_injukRecord.Ibymd), "0000-00-00")
            If _injukRecord.bsCode <> "" Then
                txtBscode.Text = Strings.Left(_injukRecord.bsCode, 3) & "/" & Mid(_injukRecord.bsCode, 4, 4) & "/" & Mid(_injukRecord.bsCode, 8, 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both doctor combos are loaded for the dtpSymd date in yyyyMMdd form. The entry combo passes
    ''' False and the search combo passes True, the same pattern BaseComboSet uses.
    ''' </summary>
    Private Sub Comboset()
        Call ComboSet_Doctor(cmbDoctor, Format(dtpSymd.Value, "yyyyMMdd"), "", False)    '수술예약 집도의
        Call ComboSet_Doctor(cmb_S_Doctor, Format(dtpSymd.Value, "yyyyMMdd"), "", True)   '수술일정 집도의
        Call machiComboSet()
        Call BaseComboSet()
    End Sub
    Private Sub GubunComboSet()
        Dim itemDict As New Dictionary(Of String, String)
        ' The empty key makes ListLoad_S add no op_gubun filter. Keys "1" and "2" are the two
        ' states that Save can write.
        itemDict.Add("", "▒ 전체 ▒")
        itemDict.Add("1", "1. 예약")
        itemDict.Add("2", "2. 확정")

        With cmb_S_Gubun
            .DataSource = New BindingSource(itemDict, Nothing)
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With
    End Sub
    ''' <summary>
    ''' opt_M_0 loads cmb_M_Doctor through ComboSet_Doctor with code "09", and opt_M_1 loads it
    ''' through ComboSet_MachiDoctor. With neither option checked, the combo is left unchanged.
    ''' </summary>
    Private Sub machiComboSet()
        Select Case True
            Case opt_M_0.Checked
                Call ComboSet_Doctor(cmb_M_Doctor, Format(dtpSymd.Value, "yyyyMMdd"), "09", False)
            Case opt_M_1.Checked
                Call ComboSet_MachiDoctor(cmb_M_Doctor)
        End Select
    End Sub
    Private Sub BaseComboSet()
        Call ComboSet_Base(cmbRoom, "A", False)             '수실실
        Call ComboSet_Base(cmb_S_Room, "A", True)           '수실실
        Call ComboSet_Base(cmbSusulPosition, "B", False)    '수술체위
        Call ComboSet_Base(cmb_M_Anesth, "C", False)        'machi 마취과
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both the option being unchecked and the one being checked. The
    ''' Checked test reloads the list only once per switch, and FormLoadChk skips reloading before
    ''' loading has finished.
    ''' </summary>
    Private Sub opt_M_0_CheckedChanged(sender As Object, e As EventArgs) Handles opt_M_0.CheckedChanged, opt_M_1.CheckedChanged
        If FormLoadChk Then
            If DirectCast(sender, RadioButton).Checked Then
                Call machiComboSet()
            End If
        End If
    End Sub

    Private Sub BaseLoad(ByVal Gubun As String)
        Call SusulBaseFormLoad(Gubun)
        Call BaseComboSet()
    End Sub
    ''' <summary>
    ''' The clicked button's Tag is passed as Gubun to SusulBaseFormLoad, and then all four base
    ''' combos are reloaded.
    ''' </summary>
    Private Sub btnBaseA_Click(sender As Object, e As EventArgs) Handles btnBaseA.Click, btnBaseB.Click, btnBaseC.Click, btnBase01.Click, btnBase02.Click
        Call BaseLoad(sender.Tag)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The rights check depends on opAuto: 0 needs aInsert "1", otherwise aUpdate "1". Then a chart
    ''' is required, NotYeyak blocks saving, and a start time in the past is rejected only when
    ''' opAuto is 0.
    ''' </summary>
    Private Sub Save()
        If _injukRecord.opAuto = 0 Then                           '입력권한
            If Trim(mUsrR.aInsert) <> "1" Then
                Msg(mUsrR.Name & "님은 수술실 `입력`권한이 없습니다.!!" & ControlChars.CrLf & ControlChars.CrLf & "권한관리자에게 문의하세요.!!")
                Exit Sub
            End If
        Else
            If Trim(mUsrR.aUpdate) <> "1" Then           '수정권한
                Msg(mUsrR.Name & "님은 수술실 `수정`권한이 없습니다.!!" & ControlChars.CrLf & ControlChars.CrLf & "권한관리자에게 문의하세요.!!")
                Exit Sub
            End If
        End If

        If Trim(_injukRecord.Chart) = "" Then
            Msg("환자를 먼저 정하세요.")
            Exit Sub
        End If

        If _injukRecord.NotYeyak Then
            Msg("상태가 `예약` 또는 `확정`이 아닌경우 저장할 수 없습니다.")
            Exit Sub
        End If

        If _injukRecord.opAuto = 0 Then
            If dtpSymd.Value < Date.Now Then
                Msg("현재보다 이전으로 예약할 수 없습니다.")
                Exit Sub
            End If
        End If

        ' Gubun is "2" only when optGubun2 is checked and "1" in every other case. Gubun2 is "수술"
        ' or "처치" depending on which option is checked.
        Dim ojR As New operationRecord With {
            .Saup = _injukRecord.Saup,
            .Chart = _injukRecord.Chart,
            .Yuhyung = _injukRecord.Yuhyung,
            .Jinchal = _injukRecord.Jinchal,
            .Suname = _injukRecord.Suname,
            .Bohoja = Trim(txtBogoja.Text),
            .Weibgu = _injukRecord.Weibgu,
            .Sex = _injukRecord.Sex,
            .Age = _injukRecord.Age,
            .Birthday = _injukRecord.Birthday,
            .Ibymd = _injukRecord.Ibymd,
            .Gubun = If(optGubun2.Checked, "2", "1"),
            .Gubun2 = If(opt수술.Checked, "수술", "처치"),
            .y_Symd = Format(dtpSymd.Value, "yyyyMMdd"),
            .y_Stime = Format(dtpSymd.Value, "HHmm"),
            .y_Hour = iiHour.Value,
            .y_Min = iiMin.Value
        }

        With ojR
            Dim addLTimes As Date
            ' The end is the start plus the duration hours and minutes. Example: a start of 23:30
            ' with 1 h 15 min gives the next day in y_Eymd and "0045" in y_Etime.
            addLTimes = dtpSymd.Value.AddHours(.y_Hour)
            addLTimes = addLTimes.AddMinutes(.y_Min)

            .y_Eymd = Format(addLTimes, "yyyyMMdd")
            .y_Etime = Format(addLTimes, "HHmm")

            ' ReturnValue takes parts 0 and 1 of each combo's text as the stored code and name. An
            ' empty code part later fails the Doctor and Room checks.
            .Doctor = ReturnValue(cmbDoctor.Text, 0)
            .DoctorName = ReturnValue(cmbDoctor.Text, 1)
            .Room = ReturnValue(cmbRoom.Text, 0)
            .RoomName = ReturnValue(cmbRoom.Text, 1)
            .JindanMyung = RTrim(txtJindan.Text)
            .SusulMyung = RTrim(txtSusul.Text)
            .SusulPosition = ReturnValue(cmbSusulPosition.Text, 0)
            .SusulPositionName = ReturnValue(cmbSusulPosition.Text, 1)
            .Memo = txtMemo.Text
            .InUser = mUsrR.ID
            .inSign = EMRSIGNAUTO

            .m_Gubun = IIf(opt_M_0.Checked, "0", "1")
            .m_Doctor = ReturnValue(cmb_M_Doctor.Text, 0)
            .m_DoctorName = ReturnValue(cmb_M_Doctor.Text, 1)
            .m_Anesth = ReturnValue(cmb_M_Anesth.Text, 0)
            .m_Anesthname = ReturnValue(cmb_M_Anesth.Text, 1)
            .m_Memo = txt_M_Memo.Text
            .asst1 = txtAsst1.Text?.Trim()
            .asst2 = txtAsst2.Text?.Trim()
            .scrubnurse = txtScrub.Text?.Trim()
            .circnurse = txtCirc.Text?.Trim()
            .drains = txtDrains.Text?.Trim()
            .spongecount = txtSponge.Text?.Trim()

            .biosy = If(rbBiosy1.Checked, 1, 0)

            ' DC is set to "0" only when opAuto is 0. For an existing booking, Save does not
            ' assign DC.
            If _injukRecord.opAuto = 0 Then
                .DC = "0"
            End If

            ' SusulExists is checked before the required-field checks, and a True result ends Save
            ' without writing anything.
            If SusulExists(ojR) Then Exit Sub

            If .Doctor = "" Then
                Msg("집도의를 지정해주세요.")
                Exit Sub
            End If

            If .Room = "" Then
                Msg("수술실을 지정해주세요.")
                Exit Sub
            End If

            If .SusulMyung = "" Then
                Msg("수술명을 입력해주세요.")
                Exit Sub
            End If
        End With

        ' The log row is marked "U" when opAuto is above 0 and "A" otherwise. Its filter uses
        ' ojR.Auto, which Save itself never assigns.
        Call SusulTableSave(ojR, _injukRecord.opAuto, mUsrR.ID, EMRSIGNAUTO, True)
        '로그저장
        CsLog.Save(WSREC.DBDir, "operation", "op", If(_injukRecord.opAuto > 0, "U", "A"), mUsrR.ID, $"AND op_auto = {ojR.Auto}")

        ' After a save the form is cleared and the list is queried again with the current search
        ' criteria.
        Call ALLClear()

        Call ListLoad_S()
    End Sub
    ''' <summary>
    ''' Save runs through Transaction on myCon. Each validation's Exit Sub simply returns from Save.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Call Transaction(myCon, AddressOf Save)
    End Sub
    ''' <summary>
    ''' Calls ReserveLoad late-bound from cspWonmu.dll, leaving the first three arguments omitted
    ''' and passing only mUsrR.
    ''' </summary>
    Private Sub btnReserveLoad_Click(sender As Object, e As EventArgs) Handles btnReserveLoad.Click
        Dim cls As Object = DllReflection("cspWonmu.dll", "clsWonmu")
        Call cls.ReserveLoad(,,, mUsrR)
    End Sub

#End Region

#Region "예약조회"
    Private Sub btn_S_Search_Click(sender As Object, e As EventArgs) Handles btn_S_Search.Click
        Call ListLoad_S()
    End Sub
    ''' <summary>
    ''' The dates are fixed-width yyyyMMdd strings, so the string comparison gives an inclusive date
    ''' range. A blank combo value or search text adds no filter, rows with op_dc "1" are excluded,
    ''' and the rows are ordered by date and then start time.
    ''' </summary>
    Private Sub ListLoad_S()
        spr_S_List.Sheets(0).RowCount = 0
        Dim lSymd As String = Format(dtp_S_symd.Value, "yyyyMMdd")
        Dim lEymd As String = Format(dtp_S_Eymd.Value, "yyyyMMdd")
        Dim lDoctor As String = Trim(cmb_S_Doctor.SelectedValue)
        Dim lRoom As String = Trim(cmb_S_Room.SelectedValue)
        Dim lGubun As String = Trim(cmb_S_Gubun.SelectedValue)
        Dim lSusulmyung As String = Trim(txt_S_Susulmyung.Text)

        Dim strSQL As String = " SELECT * FROM operation "
        strSQL += " WHERE op_y_symd >= '" & lSymd & "' "
        strSQL += " AND op_y_symd <= '" & lEymd & "' "
        If lGubun <> "" Then strSQL += " AND op_gubun = '" & MySqlHelper.EscapeString(lGubun) & "' "
        If lDoctor <> "" Then strSQL += " AND op_doctor = '" & MySqlHelper.EscapeString(lDoctor) & "' "
        If lRoom <> "" Then strSQL += " AND op_Room = '" & MySqlHelper.EscapeString(lRoom) & "' "
        ' Matches the operation name as a substring anywhere in op_susulmyung.
        If lSusulmyung <> "" Then strSQL += " AND op_susulmyung LIKE '%" & MySqlHelper.EscapeString(lSusulmyung) & "%'"
        strSQL += " AND op_dc <> '1' "
        strSQL += " ORDER BY op_y_symd, op_y_stime "

        Dim dt As DataTable = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Dim strSymd As String = ""
            With spr_S_List.Sheets(0)
                Dim rIdx As Integer = -1
                .RowCount = dt.Rows.Count
                For Each dr As DataRow In dt.Rows
                    rIdx += 1
                    Dim or2 As operationRecord = opReadFromdR(dr)
                    ' The Chart cell Tag holds the whole record, which the double-click handler
                    ' reads back.
                    .Cells(rIdx, .Columns("Chart").Index).Tag = or2

                    ' Because the rows are sorted by date, the Date cell is filled only on the
                    ' first row of each day, which groups the rows visually.
                    If strSymd <> or2.y_Symd Then
                        .Cells(rIdx, .Columns("Date").Index).Value = Format(Val(or2.y_Symd), "0000-00-00")
                        strSymd = or2.y_Symd
                    End If

                    ' Turns an HHmm time into HH:mm. Example: "0930" shows as "09:30".
                    .Cells(rIdx, .Columns("Time").Index).Value = Strings.Left(or2.y_Stime, 2) & ":" & Mid(or2.y_Stime, 3, 2)
                    .Cells(rIdx, .Columns("Chart").Index).Value = or2.Chart
                    .Cells(rIdx, .Columns("Name").Index).Value = or2.Suname
                    .Cells(rIdx, .Columns("Sex").Index).Value = or2.Sex & "/" & or2.Age
                    .Cells(rIdx, .Columns("Op.Dr").Index).Value = or2.DoctorName
                    .Cells(rIdx, .Columns("Diagnosis.N").Index).Value = or2.JindanMyung
                    .Cells(rIdx, .Columns("Op.Name").Index).Value = or2.SusulMyung
                    .Cells(rIdx, .Columns("Anesth").Index).Value = or2.m_Anesthname
                    .Cells(rIdx, .Columns("Memo").Index).Value = or2.Memo
                    .Cells(rIdx, .Columns("State").Index).Value = Get_SusulGubunText(or2.Gubun)
                    ' State 2 is shown in gray, states 3, 4 and 5 in bold red, green and blue, and
                    ' any other state keeps the default style.
                    Select Case or2.Gubun
                        Case "2"
                            .Cells(rIdx, .Columns("State").Index).ForeColor = Color.Gray
                        Case "3"
                            .Cells(rIdx, .Columns("State").Index).ForeColor = Color.Red
                            .Cells(rIdx, .Columns("State").Index).Font = New Font(spr_S_List.Font, FontStyle.Bold)
                        Case "4"
                            .Cells(rIdx, .Columns("State").Index).ForeColor = Color.Green
                            .Cells(rIdx, .Columns("State").Index).Font = New Font(spr_S_List.Font, FontStyle.Bold)
                        Case "5"
                            .Cells(rIdx, .Columns("State").Index).ForeColor = Color.Blue
                            .Cells(rIdx, .Columns("State").Index).Font = New Font(spr_S_List.Font, FontStyle.Bold)
                    End Select
                    .Cells(rIdx, .Columns("구분").Index).Value = or2.Gubun2
                Next
            End With
        End If
        dt.Dispose()
    End Sub
    ''' <summary>
    ''' The type check skips cells that have no operationRecord in their Tag, so only list rows open
    ''' a booking.
    ''' </summary>
    Private Sub spr_S_List_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles spr_S_List.CellDoubleClick
        With spr_S_List.Sheets(0)
            If TypeOf .Cells(e.Row, .Columns("Chart").Index).Tag Is operationRecord Then
                Dim or2 = CType(.Cells(e.Row, .Columns("Chart").Index).Tag, operationRecord)
                Call YeyakRead(Nothing, Nothing, or2.Auto)
            End If
        End With
    End Sub
#End Region

    ''' <summary>
    ''' opAuto and NotYeyak are set after InjukLoad, which refills _injukRecord through ijR_Setting,
    ''' so values set earlier could be replaced.
    ''' </summary>
    Private Sub InfoSetting(ByVal opR As operationRecord)
        Call ALLClear(True)
        Call InjukLoad(opR.Chart, opR.Ymd)
        _injukRecord.opAuto = opR.Auto
        ' A numeric Gubun of 3 or more blocks Save. Example: "3" sets NotYeyak to True, while "2"
        ' leaves saving allowed.
        _injukRecord.NotYeyak = (Val(opR.Gubun) >= 3)
        txtBogoja.Text = opR.Bohoja
        ' Rebuilds a date-time string from the stored fields. Example: y_Stime "0930" gives Val
        ' 930, which formats as "09:30".
        dtpSymd.Value = Format(Val(opR.y_Symd), "0000-00-00 ") & Format(Val(opR.y_Stime), "00:00")
        dtpEymd.Value = Format(Val(opR.y_Eymd), "0000-00-00 ") & Format(Val(opR.y_Etime), "00:00")
        iiHour.Value = opR.y_Hour
        iiMin.Value = opR.y_Min
        cmbDoctor.SelectedValue = opR.Doctor
        cmbRoom.SelectedValue = opR.Room
        txtJindan.Text = opR.JindanMyung
        txtSusul.Text = opR.SusulMyung
        cmbSusulPosition.SelectedValue = opR.SusulPosition
        txtMemo.Text = opR.Memo

        Select Case opR.Gubun
            Case "1"
                optGubun1.Checked = True
            Case "2"
                optGubun2.Checked = True
            Case "3"
                optGubun3.Checked = True
            Case "4"
                optGubun4.Checked = True
            Case "5"
                optGubun5.Checked = True
        End Select

        ' m_Gubun is applied before cmb_M_Doctor.SelectedValue, so the matching doctor list is
        ' reloaded before the stored doctor is selected.
        Select Case opR.m_Gubun
            Case "0"
                opt_M_0.Checked = True
            Case "1"
                opt_M_1.Checked = True
        End Select
        cmb_M_Doctor.SelectedValue = opR.m_Doctor
        cmb_M_Anesth.SelectedValue = opR.m_Anesth
        txt_M_Memo.Text = opR.m_Memo
        If opR.Gubun2 = "수술" Then
            opt수술.Checked = True
        Else
            opt처치.Checked = True
        End If

        txtAsst1.Text = opR.asst1
        txtAsst2.Text = opR.asst2
        txtScrub.Text = opR.scrubnurse
        txtCirc.Text = opR.circnurse
        txtDrains.Text = opR.drains
        txtSponge.Text = opR.spongecount

        ' A biosy value other than 1 selects rbBiosy0, which matches how Save writes 1 or 0.
        If opR.biosy = 1 Then
            rbBiosy1.Checked = True
        Else
            rbBiosy0.Checked = True
        End If

        ' Passes True to ChangedControl, where InjukClear passes False.
        Call ChangedControl(True)
    End Sub

End Class
