Imports cspModCommon
Imports cspModCommon.clsSpread
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Writes the sprHis checklist rows to the monthly jy/ji tables, ptschedule, ptlist and the
    ''' monthly ch table, then saves an overall check state and may print. It returns False only
    ''' from the guard checks before any write. After that it returns True. ClearChk False or
    ''' AllPrint True re-initialises the form afterwards, and PrintChk False turns on resource
    ''' marking and printing of unchecked rows.
    ''' </summary>
    Public Function Ch1Save(ByVal ClearChk As Boolean, ByVal PrintChk As Boolean, Optional ByVal AllPrint As Boolean = False, Optional ByVal DeleteChk As Boolean = False) As Boolean
        Dim k As Integer
        Dim i As Integer
        Dim IhakPrtArr As Integer

        Dim myR5 = sprMulri.ActiveSheet
        ' Row positions are fixed by the gdAuto column for the whole save. Every exit path, early
        ' returns included, must call FixRows(False) to release them.
        Dim RememberRows As Remember = New Remember(myR5, myR5.Columns("gdAuto").Index, True)
        RememberRows.FixRows(True)

        Dim TDBYmd As String = ""
        Dim OldGumcode As String = ""
        Dim Gumcode As String
        Dim OldSubcode1 As String = ""
        Dim SubCode1 As String = ""
        Dim OldKunsu As String = ""
        Dim Kunsu As String = ""

        Dim Chamgo As String
        Dim Chk As String
        Dim Rs As DataTable = Nothing
        Dim SubCode2 As String
        Dim ChSubCode As String
        Dim CodeHos As String
        Dim StartTime As String
        Dim EndTime As String
        Dim PlCHK As String
        Dim JupSuCode As String = ""
        Dim Jividata5 As String = ""

        Dim re5 As String = ""
        Dim ScheAuto5 As String
        Dim OldSubcode1hos As String = ""
        Dim Jawon5 As String = ""
        Dim Pl_auto As Double
        Dim JawonAuto As String
        Dim JawonTest As String
        Dim PsChk As String
        Dim Vital As String = ""
        Dim flag As Boolean = True
        Dim IhakPrt As Boolean = False

        Dim ChartHIS As String
        Dim GallevelSeekTime As String = Format(Date.Now, "HHmmss")
        ' Index of the active sprMulri sheet. When Setup167 is "Y", 0 means the start-time pass
        ' and 1 means the end-time pass. This changes which ptlist columns are written and which
        ' state is saved.
        Dim Gub% = Me.sprMulri.ActiveSheetIndex

        ' Each guard releases the fixed rows before returning False. A missing chart number fails
        ' silently, with no message.
        If sprHis.ActiveSheetIndex <> 0 Then
            Msg("처방내역란에서 저장을 해주세요.", MessageBoxButtons.OK, 1, "")
            RememberRows.FixRows(False)
            Return False
        ElseIf Timechk() = False Then
            RememberRows.FixRows(False)
            Return False
        ElseIf txtChartNum.Text = "" Then
            RememberRows.FixRows(False)
            Return False
        End If


        ' The return value is set to True here, before the certificate, signature and history
        ' checks. Those checks still return False when they fail.
        Ch1Save = True

        CurrentRecord.Chart = txtChartNum.Text
        CurrentRecord.Yuhyung = Microsoft.VisualBasic.Left(cmbYuhyung.Text, 2)
        ' Gubun is forced to "04" here. The print setup and the Jividata5 logic further down test
        ' this value.
        CurrentRecord.Gubun = "04"
        ' Certificate and signature are required in every save unless Setup167 is "Y". In that
        ' mode they are required only on the end-time sheet (Gub% = 1).
        If WSREC.Setup167 <> "Y" Or (WSREC.Setup167 = "Y" And Gub% = 1) Then
            If EMRCertProc(mUsrR, "저장") = False Then
                RememberRows.FixRows(False)
                Return False
            End If
            If EMRSignProc(Vital, "물리치료실", CurrentRecord.Ymd, "저장") = False Then
                RememberRows.FixRows(False)
                Return False
            End If
        End If

        ' A non-empty message from ShowCheckMsg aborts the save before any database write.
        ChartHIS = PStatusData.ShowCheckMsg(mUsrR, CurrentRecord.Saup, CurrentRecord.Chart, CurrentRecord.Weibgu, CurrentRecord.Ymd)
        If ChartHIS <> "" Then
            RememberRows.FixRows(False)
            Return False
        End If

        Dim NextCode1 As String = ""
        JupYmd(dtpTDBDate, TDBYmd)

        '프린트될 배열의 수를 체크 후 배열을 선언해준다
        If CurrentRecord.Gubun = "04" And Microsoft.VisualBasic.Left(WSREC.IhakPrt, 1) = "Y" Then
            ' Neyong is reset to a single element. Rows are later stored from index 1 upward
            ' because IhakPrtArr is incremented before each use, so slot 0 is never filled by the
            ' loop.
            Erase Neyong
            ReDim Preserve Neyong(0)

            ' The print header is cleared and refilled from the form. Nai keeps only the first
            ' three characters of NaiGaesan's result, passed through Val.
            With injuk
                .Chart = ""
                .Kwamok = ""
                .Nai = ""
                .Sex = ""
                .Suname = ""
                .Ymd = ""
                .Yuhyung = ""

                .Kwamok = Trim(Mid(cmbJinchal.Text, 4))
                .Chart = txtChartNum.Text
                .Yuhyung = Microsoft.VisualBasic.Left(cmbYuhyung.Text, 2)
                .Sex = sexSeek(CurrentRecord.Jumin)
                .Nai = Val(Microsoft.VisualBasic.Left(NaiGaesan(CurrentRecord.Ymd, CurrentRecord.Jumin), 3))
                .Suname = txtSuname.Text
                .Ymd = CurrentRecord.Ymd
                .Jumin = Trim(CurrentRecord.Jumin)
            End With
        End If

        Dim ItemCK As Integer = 0

        With sprHis.ActiveSheet

            ' LastRow is the number of data rows. It is compared with ItemCK, the running count of
            ' checked rows, to detect the final checked row.
            Dim LastRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

            ' Column layout used below: 0 checkbox, 1 Gumcode, 2 and 3 codes, 4 SubCode1, 5 Kunsu,
            ' 6 Ujs%, 7 and 8 start and end time, 9 note, tag of 10 operator, 12 schedule auto, 13
            ' resource auto, 16 ptlist auto.
            For k = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                CodeHos = ""
                ChSubCode = ""
                JawonTest = ""
                StartTime = ""
                EndTime = ""
                Gumcode = ""

                Gumcode = .GetText(k, 1)

                ' A row with a blank code inherits the previous row's Gumcode and SubCode1, so
                ' follow-on rows of the same item are still written to the database.
                If Gumcode = "" Then
                    Gumcode = OldGumcode
                    SubCode1 = OldSubcode1
                End If
                If Not (.GetText(k, 4) = "") Then SubCode1 = Val(.GetText(k, 4))
                ' Both values take column 5 together. So right after a non-empty column 5 their
                ' difference is 0, and it is only non-zero once Kunsu has been recalculated from
                ' the database for an earlier row.
                If Not (.GetText(k, 5) = "") Then Kunsu = Val(.GetText(k, 5)) : OldKunsu = Kunsu
                Dim Ujs% = Val(Trim(.GetText(k, 6)))
                If Not (.GetText(k, 11) = "") Then JupSuCode = CInt(.GetText(k, 11))
                ScheAuto5 = Val(.GetText(k, 12)) '스케줄자동
                JawonAuto = Val(.GetText(k, 13)) '자원 자동
                Pl_auto = 0
                ' A non-numeric or blank column 16 leaves Pl_auto at 0, so the ptlist updates then
                ' target pl_auto = 0.
                If IsNumeric(.GetText(k, 16)) Then Pl_auto = .GetText(k, 16)


                If .Cells(k, 0).Value = False Then
                    Chk = 0
                    ' Any unchecked row clears flag unless auto-check mode (NextCHK "1") is on,
                    ' which prevents the final "all done" state.
                    If NextCHK <> "1" Then
                        flag = False
                    End If

                    If PrintChk = False Then
                        JawonTest = "Y"
                    End If

                    ' In auto-check mode an unchecked row is ticked, counted and saved as done.
                    ' The exception is when the remaining-count test holds, for example SubCode1
                    ' 3, Ujs% 2, OldKunsu 5, Kunsu 3: the difference of 2 lies in 1..3, so PlCHK
                    ' stays "2".
                    If Me.NextCHK = "1" Then
                        If SubCode1 > 1 And Ujs% > 1 And OldKunsu - Kunsu <= SubCode1 And OldKunsu - Kunsu > 0 Then
                            PlCHK = "2"
                        Else
                            PlCHK = "1"
                            ItemCK += 1
                            .Cells(k, 0).Value = True
                        End If
                    Else
                        ' Outside auto-check mode the row stays not done. Jawon5 still holds the
                        ' previous row's resource auto, so JawonTest becomes "Y" when this row
                        ' shares that resource with a checked row above it.
                        PlCHK = "2"
                        If k - 1 > -1 Then
                            Dim iC As String = "0"
                            Dim iL As String = "0"
                            '지금설정방법을 미체크 설정시에는 상위-하위 모두 미체크 되어있음
                            '체크 설정시에는 하나라도 체크 되어있으면 무조건프린트

                            If .Cells(k - 1, 0).Value = True Then iC = "1"
                            If .Cells(k, 0).Value = True Then iL = "1"

                            If Val(Jawon5) = Val(JawonAuto) And (iC = "1" Or iL = "1") Then
                                JawonTest = "Y"
                            End If
                        End If
                    End If
                Else
                    Chk = 1
                    PlCHK = "1"
                    OldSubcode1hos = "1"
                    JawonTest = "Y"
                    ItemCK += 1
                End If

                ' Auto-check mode forces Chk to "1" for every row, which feeds the Jividata5 tests
                ' further down.
                If Trim(NextCHK) = "1" Then
                    Chk = "1"
                End If


                NextCode1 = .GetText(k, 2)
                SubCode2 = .GetText(k, 3)

                ' Kunsu must never be empty, because it is later concatenated unquoted into
                ' ch_haesu.
                If Kunsu = "" Then Kunsu = "0"

                If Not (Trim(.GetText(k, 7)) = "") Then
                    ' The time is prefixed with the record date and its colons are stripped. For
                    ' example, "09:30" becomes Ymd followed by "0930", giving a yyyyMMddHHmm-style
                    ' value.
                    StartTime = CurrentRecord.Ymd & Replace(Trim(.GetText(k, 7)), ":", "")
                End If
                ' On the start-time sheet with Setup167 "Y", a blank start time falls back to the
                ' current time. The end-time block below does the same for Gub% = 1.
                If WSREC.Setup167 = "Y" And Gub% = 0 Then
                    If Trim(StartTime) = "" Then
                        StartTime = Format(Date.Now, "yyyyMMdd") & Format(Date.Now, "HHmm")
                    End If
                End If

                If Not (Trim(.GetText(k, 8)) = "") Then
                    EndTime = CurrentRecord.Ymd & Replace(Trim(.GetText(k, 8)), ":", "")
                End If
                If WSREC.Setup167 = "Y" And Gub% = 1 Then
                    If Trim(EndTime) = "" Then
                        EndTime = Format(Date.Now, "yyyyMMdd") & Format(Date.Now, "HHmm")
                    End If
                End If

                Chamgo = .GetText(k, 9)

                ' The operator stored in the column 10 tag. If it is blank, it is replaced by the
                ' current user's ID before ptlist is stamped.
                Dim gaesan As String = Trim(.GetTag(k, 10))

                If (.Cells(k, 0).Text = "False" Or .Cells(k, 0).Value = False) Then
                    '체크박스 체크가 아닌것들
                    If Microsoft.VisualBasic.Left(WSREC.IhakPrt, 1) = "Y" AndAlso Mid(WSREC.IhakPrt, 3, 1) <> "" Then
                        IhakPrtArr += 1
                        IhakPrt = True

                        ReDim Preserve Neyong(IhakPrtArr)
                        PrintClear(IhakPrtArr)
                        With Neyong(IhakPrtArr)
                            .Chk = " "
                            .Code = Gumcode
                            .Myung = SubCode2
                            .Yongbup = HLeft(Chamgo, 35, False)
                        End With
                    End If
                End If

                ' A row whose code is still blank after inheritance makes no database write, but
                ' still updates the carried-over values at the end of the loop.
                If Gumcode <> "" Then
                    ' CodeHos is cleared at the top of each row and not assigned afterwards, so
                    ' this block runs for every row that has a code.
                    If Trim(CodeHos) <> "99" Then
                        PsChk = 0
                        If UCase(JawonTest) = "Y" Then
                            PsChk = 1
                        End If

                        ' The table name combines JinryoDir, the Saup code, "jy" and the first six
                        ' characters of Ymd, so each month has its own table. Cancelled rows
                        ' (jy_dc = '1') are excluded.
                        re5 = " UPDATE " & WSREC.JinryoDir & CurrentRecord.Saup & ".jy" & Microsoft.VisualBasic.Left(CurrentRecord.Ymd, 6) &
                              " SET "
                        re5 = re5 & " jy_gschk =  '" & JawonTest & "' "
                        re5 = re5 & " WHERE jy_auto = " & JawonAuto & " "
                        re5 = re5 & " AND jy_saup = '" & CurrentRecord.Saup & "' "
                        re5 = re5 & " AND jy_weibgu = '" & CurrentRecord.Weibgu & "' "
                        re5 = re5 & " AND jy_chart = '" & MySqlHelper.EscapeString(If(CurrentRecord.Chart, "")) & "' "
                        re5 = re5 & " AND jy_yuhyung = '" & MySqlHelper.EscapeString(If(CurrentRecord.Yuhyung, "")) & "' "
                        re5 = re5 & " AND jy_jinchal = '" & CurrentRecord.Jinchal & "' "
                        re5 = re5 & " AND jy_ymd = '" & CurrentRecord.Ymd & "' "
                        re5 = re5 & " AND jy_dc <> '1' "
                        My_EXECUTE(myCon, re5, WSREC.DBDir)

                        ' When Setup204 is "Y" and Weibgu is "1", the same flag is copied to the
                        ' ji table, which is matched by jy_oauto instead of jy_auto.
                        If UCase(WSREC.Setup204) = "Y" And Trim(CurrentRecord.Weibgu) = "1" Then
                            re5 = " UPDATE " & WSREC.JinryoDir & CurrentRecord.Saup & ".ji" & Microsoft.VisualBasic.Left(CurrentRecord.Ymd, 6) &
                                  " SET "
                            re5 = re5 & " jy_gschk =  '" & JawonTest & "' "
                            re5 = re5 & " WHERE jy_oauto = " & JawonAuto & " "
                            re5 = re5 & " AND jy_saup = '" & CurrentRecord.Saup & "' "
                            re5 = re5 & " AND jy_weibgu = '" & CurrentRecord.Weibgu & "' "
                            re5 = re5 & " AND jy_chart = '" & MySqlHelper.EscapeString(If(CurrentRecord.Chart, "")) & "' "
                            re5 = re5 & " AND jy_yuhyung = '" & MySqlHelper.EscapeString(If(CurrentRecord.Yuhyung, "")) & "' "
                            re5 = re5 & " AND jy_jinchal = '" & CurrentRecord.Jinchal & "' "
                            re5 = re5 & " AND jy_ymd = '" & CurrentRecord.Ymd & "'"
                            re5 = re5 & " AND jy_dc <> '1' "
                            My_EXECUTE(myCon, re5, WSREC.DBDir)
                        End If
                        ' The schedule flag mirrors JawonTest: ps_chk is 1 when JawonTest is "Y",
                        ' otherwise 0.
                        If UCase(WSREC.Setup153) = "Y" Then '스케줄 선택
                            re5 = " UPDATE ptschedule SET "
                            re5 = re5 & " ps_chk = '" & PsChk & "' "
                            re5 = re5 & " WHERE ps_jyauto = " & JawonAuto & " "
                            re5 = re5 & " AND ps_chart = '" & MySqlHelper.EscapeString(If(CurrentRecord.Chart, "")) & "' "
                            re5 = re5 & " AND ps_ymd = '" & CurrentRecord.Ymd & "' "
                            My_EXECUTE(myCon, re5, WSREC.DBDir)
                        End If
                    End If

                    If Trim(PlCHK) = "1" Then
                        If Trim(gaesan) = "" Then
                            '만약 물리치료실에서 EMR작성하였을 경우는 EMR작성자가 servname임.
                            gaesan = mUsrR.ID
                        End If
                        ' Without Setup167, a done row gets two updates. The first writes status
                        ' and times. The second stamps operator, time and signature only where
                        ' pl_opsign is still '0' or empty, so the first signer is kept on later
                        ' saves.
                        If WSREC.Setup167 <> "Y" Then
                            re5 = " UPDATE ptlist SET "
                            re5 = re5 & " pl_chk = '" & PlCHK & "', "
                            re5 = re5 & " pl_stime = '" & MySqlHelper.EscapeString(StartTime) & "', "
                            re5 = re5 & " pl_etime = '" & MySqlHelper.EscapeString(EndTime) & "' "
                            re5 = re5 & " WHERE pl_auto = " & Pl_auto & " "
                            re5 = re5 & " AND pl_chauto = " & ScheAuto5 & " "
                            re5 = re5 & " AND pl_ymd = '" & CurrentRecord.Ymd & "' "
                            re5 = re5 & " AND pl_dc <> '1' "
                            My_EXECUTE(myCon, re5, WSREC.DBDir)

                            re5 = " UPDATE ptlist SET "
                            re5 = re5 & " pl_opdate =  DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                            re5 = re5 & " pl_opuser = '" & MySqlHelper.EscapeString(If(gaesan, "")) & "', "
                            re5 = re5 & " pl_opsign = '" & EMRSignAuto & "', "
                            re5 = re5 & " pl_opcert = '' "
                            re5 = re5 & " WHERE pl_auto = " & Pl_auto & " "
                            re5 = re5 & " AND pl_chauto = " & ScheAuto5 & " "
                            re5 = re5 & " AND pl_ymd = '" & CurrentRecord.Ymd & "' "
                            re5 = re5 & " AND pl_dc <> '1' "
                            re5 = re5 & " AND (pl_opsign ='0' or pl_opsign = '')" '최초 EMR작성한것만 Update함

                            My_EXECUTE(myCon, re5, WSREC.DBDir)
                        Else
                            ' On the start-time sheet, status, start time and operator are written
                            ' with an empty signature. The end time is left untouched, and so is
                            ' the whole row once a signature exists.
                            If Gub% = 0 Then
                                re5 = " UPDATE ptlist SET "
                                re5 = re5 & " pl_chk = '" & PlCHK & "', "
                                re5 = re5 & " pl_stime = '" & MySqlHelper.EscapeString(StartTime) & "', "
                                re5 = re5 & " pl_opdate =  DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                                re5 = re5 & " pl_opuser = '" & MySqlHelper.EscapeString(If(gaesan, "")) & "', "
                                re5 = re5 & " pl_opsign = '', "
                                re5 = re5 & " pl_opcert = '' "
                                re5 = re5 & " WHERE pl_auto = " & Pl_auto & " "
                                re5 = re5 & " AND pl_chauto = " & ScheAuto5 & " "
                                re5 = re5 & " AND pl_ymd = '" & CurrentRecord.Ymd & "' "
                                re5 = re5 & " AND pl_dc <> '1' "
                                re5 = re5 & " AND (pl_opsign ='0' or pl_opsign = '')" '최초 EMR작성한것만 Update함

                                My_EXECUTE(myCon, re5, WSREC.DBDir)
                            Else '종료시간입력
                                ' On the end-time sheet both times are written. The signature
                                ' stamp follows the same first-writer-only rule as the
                                ' non-Setup167 path.
                                re5 = " UPDATE ptlist SET "
                                re5 = re5 & " pl_chk = '" & PlCHK & "', "
                                re5 = re5 & " pl_stime = '" & MySqlHelper.EscapeString(StartTime) & "', "
                                re5 = re5 & " pl_etime = '" & MySqlHelper.EscapeString(EndTime) & "' "
                                re5 = re5 & " WHERE pl_auto = " & Pl_auto & " "
                                re5 = re5 & " AND pl_chauto = " & ScheAuto5 & " "
                                re5 = re5 & " AND pl_ymd = '" & CurrentRecord.Ymd & "' "
                                re5 = re5 & " AND pl_dc <> '1' "
                                My_EXECUTE(myCon, re5, WSREC.DBDir)

                                re5 = " UPDATE ptlist SET "
                                re5 = re5 & " pl_opdate =  DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                                re5 = re5 & " pl_opuser = '" & MySqlHelper.EscapeString(If(gaesan, "")) & "', "
                                re5 = re5 & " pl_opsign = '" & EMRSignAuto & "', "
                                re5 = re5 & " pl_opcert = '' "
                                re5 = re5 & " WHERE pl_auto = " & Pl_auto & " "
                                re5 = re5 & " AND pl_chauto = " & ScheAuto5 & " "
                                re5 = re5 & " AND pl_ymd = '" & CurrentRecord.Ymd & "' "
                                re5 = re5 & " AND pl_dc <> '1' "
                                re5 = re5 & " AND (pl_opsign ='0' or pl_opsign = '')" '최초 EMR작성한것만 Update함

                                My_EXECUTE(myCon, re5, WSREC.DBDir)
                            End If
                        End If
                    Else
                        ' A not-done row has its operator, times and signature wiped. pl_opsign
                        ' goes back to '0' so that a later check passes the first-writer condition
                        ' again.
                        re5 = " UPDATE ptlist SET "
                        re5 = re5 & " pl_opdate = '', "
                        re5 = re5 & " pl_opuser = '', "
                        re5 = re5 & " pl_opsign = '0', " '사인 초기화
                        re5 = re5 & " pl_chk = '" & PlCHK & "', "
                        re5 = re5 & " pl_stime = '', "
                        re5 = re5 & " pl_etime = '' "
                        re5 = re5 & " WHERE pl_auto = " & Pl_auto & " "
                        re5 = re5 & " AND pl_chauto = " & ScheAuto5 & " "
                        re5 = re5 & " AND pl_ymd = '" & CurrentRecord.Ymd & "' "
                        re5 = re5 & " AND pl_dc <> '1' "
                        My_EXECUTE(myCon, re5, WSREC.DBDir)
                    End If
                    '자원 해수 재계산

                    re5 = " SELECT COUNT(*) as cnt FROM ptlist "
                    re5 = re5 & " WHERE pl_chauto = " & ScheAuto5
                    re5 = re5 & " AND pl_ymd = '" & CurrentRecord.Ymd & "'"
                    re5 = re5 & " AND pl_chk ='1' "
                    Rs = My_SELECT(myCon, re5, WSREC.DBDir)

                    If Rs.Rows.Count > 0 Then
                        Kunsu = Trim(Rs.Rows.Item(0).Item("Cnt") & "")
                        Kunsu = SubCode1 - Kunsu
                    Else
                        Kunsu = 0 '만약 설정해서 스케줄이 삭제되었다면 자원히수에 삭제되었거나 적용못한해수를 설정한다.
                    End If
                    Rs.Dispose()

                    If Val(Kunsu) < 0 Then Kunsu = "0"
                    ' ItemCK counts checked rows so far, so every qualifying row before the last
                    ' one sets "5" and clears flag. For example, with 3 rows all checked, rows 1
                    ' and 2 give "5", and row 3 (ItemCK 3 = LastRow) sets flag True and clears
                    ' Jividata5.
                    If WSREC.Setup167 = "Y" Then
                        If CurrentRecord.Gubun = "04" And Gub% = 1 And Trim(Chk) = "1" And (SubCode1 > 0) Then
                            If ItemCK < LastRow Then
                                flag = False
                                Jividata5 = "5"
                            Else
                                flag = True
                                Jividata5 = ""
                            End If
                        ElseIf CurrentRecord.Gubun = "04" And Gub% = 1 And Trim(Chk) = "1" And (SubCode1 > 0) And OldSubcode1hos = "1" And ItemCK < LastRow Then
                            Jividata5 = "5"
                            flag = False
                        End If
                    Else
                        If CurrentRecord.Gubun = "04" And Gub% = 0 And Trim(Chk) = "1" And (SubCode1 > 0) Then
                            If ItemCK < LastRow Then
                                flag = False
                                Jividata5 = "5"
                            Else
                                flag = True
                                Jividata5 = ""
                            End If
                        ElseIf CurrentRecord.Gubun = "04" And Gub% = 0 And Trim(Chk) = "1" And (SubCode1 > 0) And OldSubcode1hos = "1" And ItemCK = LastRow Then
                            Jividata5 = "5"
                            flag = False
                        End If
                    End If


                    ' The monthly ch row for the schedule gets the recalculated count and status.
                    ' The note column is written only for done rows.
                    If PlCHK = "1" Then
                        re5 = " UPDATE ch" & Microsoft.VisualBasic.Left(CurrentRecord.Ymd, 6) & " SET "
                        re5 = re5 & " ch_haesu=" & Kunsu & ", "
                        re5 = re5 & " ch_gumymd = '" & CurrentRecord.Gumymd & "', "
                        re5 = re5 & " ch_subcode = '" & (ChSubCode) & "', "
                        re5 = re5 & " ch_jungsang = '0' ,"
                        re5 = re5 & " ch_chamgo = '" & MySqlHelper.EscapeString(If(Chamgo, "")) & "', "
                        re5 = re5 & " ch_chk = '" & (PlCHK) & "' "
                        re5 = re5 & " WHERE ch_auto = " & ScheAuto5
                        re5 = re5 & " AND ch_ymd = '" & CurrentRecord.Ymd & "'"

                        My_EXECUTE(myCon, re5, WSREC.DBDir)
                    Else
                        re5 = " UPDATE ch" & Microsoft.VisualBasic.Left(CurrentRecord.Ymd, 6) & " SET "
                        re5 = re5 & " ch_haesu=" & Kunsu & ", "
                        re5 = re5 & " ch_gumymd = '" & CurrentRecord.Gumymd & "', "
                        re5 = re5 & " ch_subcode = '" & (ChSubCode) & "', "
                        re5 = re5 & " ch_jungsang = '0', "
                        re5 = re5 & " ch_chk = '" & (PlCHK) & "' "
                        re5 = re5 & " WHERE ch_auto = " & ScheAuto5
                        re5 = re5 & " AND ch_ymd = '" & CurrentRecord.Ymd & "'"

                        My_EXECUTE(myCon, re5, WSREC.DBDir)
                    End If
                End If


                ' Values carried into the next row: the inherited code and count, and the resource
                ' auto that the JawonTest comparison uses.
                OldGumcode = Gumcode
                OldSubcode1 = SubCode1
                Jawon5 = JawonAuto
                i += 1
            Next k

            ' With Setup167 "Y", the start-time sheet saves state "2" when at least one row was
            ' done. The end-time sheet saves "1", "5" or the result of a bottom-up scan.
            If WSREC.Setup167 = "Y" Then
                If Gub% = 0 Then
                    If ItemCK > 0 Then
                        SaveCheckState(CurrentRecord.Ymd, "2", Gub%, Vital)
                    End If
                Else
                    If flag = True Then
                        SaveCheckState(CurrentRecord.Ymd, "1", Gub%, Vital)
                    Else
                        If Jividata5 <> "" And CurrentRecord.Gubun = "04" Then
                            SaveCheckState(CurrentRecord.Ymd, "5", Gub%, Vital)
                        ElseIf Jividata5 = "" And CurrentRecord.Gubun = "04" Then
                            Dim kk1 As Integer

                            ' Scanning from the last row upward, the first unchecked row ends the
                            ' scan with "2". If every row is checked, the result is "1".
                            For kk1 = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) To 0 Step -1
                                If .Cells(kk1, 0).Value = False Then
                                    Jividata5 = "2" : Exit For
                                ElseIf .Cells(kk1, 0).Value = True Then
                                    Jividata5 = "1"
                                End If
                            Next kk1
                            SaveCheckState(CurrentRecord.Ymd, Jividata5, Gub%, Vital)
                        Else
                            SaveCheckState(CurrentRecord.Ymd, "2", Gub%, Vital)
                        End If
                    End If
                End If
            Else
                ' Without Setup167, state is always saved for sheet 0: "1" when flag survived,
                ' otherwise "5" or "0".
                If flag = True Then
                    SaveCheckState(CurrentRecord.Ymd, "1", 0, Vital)
                Else
                    If Jividata5 <> "" And CurrentRecord.Gubun = "04" Then
                        SaveCheckState(CurrentRecord.Ymd, "5", 0, Vital)
                    ElseIf Jividata5 = "" And CurrentRecord.Gubun = "04" Then
                        Dim kk1 As Integer
                        Dim LastCk As Integer = (sprHis.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1)

                        ' Jividata5 starts empty, so the first checked row found from the bottom
                        ' exits with "5". In effect the result is "5" if any row is checked and
                        ' "0" if none is.
                        For kk1 = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) To 0 Step -1
                            If (.Cells(kk1, 0).Value = False And Jividata5 = "1") Or (.Cells(kk1, 0).Value = True And Jividata5 = "") Then
                                Jividata5 = "5" : Exit For
                            End If
                            If .Cells(kk1, 0).Value = True Then
                                Jividata5 = "1"
                            End If
                        Next kk1
                        If Jividata5 = "5" Then
                            SaveCheckState(CurrentRecord.Ymd, "5", 0, Vital)
                        Else
                            SaveCheckState(CurrentRecord.Ymd, "0", 0, Vital)
                        End If
                    Else
                        SaveCheckState(CurrentRecord.Ymd, "0", 0, Vital)
                    End If
                End If
            End If

            ' Printing happens only when PrintChk is False and at least one unchecked row was
            ' collected. The third character of IhakPrt chooses DPrint ("1") or DPrint2 ("2").
            If PrintChk = False And CurrentRecord.Gubun = "04" And Microsoft.VisualBasic.Left(WSREC.IhakPrt, 1) = "Y" Then

                If Mid(WSREC.IhakPrt, 3, 1) = "1" And CurrentRecord.Gubun = "04" Then
                    If IhakPrt = True Then
                        DPrint()
                    End If
                ElseIf Mid(WSREC.IhakPrt, 3, 1) = "2" And CurrentRecord.Gubun = "04" Then
                    If IhakPrt = True Then
                        DPrint2()
                    End If
                End If
            End If

            ' Auto-check mode lasts for one save only.
            NextCHK = ""

            ' Init runs when AllPrint is True or ClearChk is False. It is skipped only when
            ' ClearChk is True without AllPrint.
            If AllPrint = True Then
                Init()
            Else
                If ClearChk = False Then
                    Init()
                End If
            End If

            ' The last True argument clears only cell data across the whole sheet, so the cell
            ' formatting stays.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With

        ' This releases the rows fixed at entry. It is the only release on the successful path.
        RememberRows.FixRows(False)
    End Function

End Class
