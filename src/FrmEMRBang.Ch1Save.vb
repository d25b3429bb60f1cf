Imports cspModCommon

Partial Public Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Saves the sprHis grid for the current ChartData visit. After the gate checks it writes each
    ''' row's jy, ji and ch flags, then the optional gd09 row and ch_savechk, then the gd05 summary
    ''' from GdChkRef and, for gd_weibgu "2", the jd row, before printing and clearing the grid. It
    ''' returns False when a check fails or a write throws, and True only after the whole sequence
    ''' has run. Writes already issued before an early return are not undone in this method.
    ''' </summary>
    Public Function Ch1Save(ClearChk As Boolean, PrintChk As Boolean, Optional AllPrint As Boolean = False, Optional DeleteChk As Boolean = False) As Boolean

        Dim i As Integer
        Dim Query As String = ""
        Dim gCode As String
        Dim checkNum As String
        Dim gchamgo As String
        Dim jinryoChk As String
        Dim Yonggd As String = "0"
        Dim ipwonChk As String
        Dim bubinChk As String
        Dim okChk As String
        Dim gYongbup As String
        Dim CommSangbyung As String
        Dim mcGubun As String
        Dim gClosup As String
        Dim CommSubcode As String = ""
        Dim mcSubname As String = ""
        Dim gPart As String
        Dim gEtc4 As String
        Dim gEtc5 As String
        Dim XrayMemo As String
        Dim gclosuplist As String

        Dim SaveCHk As String
        Dim bAuto As Long
        Dim cauto As Double
        Dim cRs As DataTable = Nothing
        Dim Sdate As String
        Dim gJisiChk As Double
        Dim QueryF As String = ""
        Dim gdAuto As Double
        Dim injukCnt As Integer

        Dim Chk As String = "0"
        Dim okChk05 As String = "0"

        XrayMemo = txtXray.Text

        ' Any non-empty string from ShowCheckMsg stops the save before a single write is made.
        If PStatusData.ShowCheckMsg(bUsrR, ChartData.Saup, ChartData.Chart, ChartData.Weibgu, ChartData.Ymd) <> "" Then
            Ch1Save = False
            Exit Function
        End If

        '20190711 처방 메모 수정 가능하게 바꿈
        If Trim(XrayMemo) <> "" Then
            ' A blank memo leaves wj_xray as it is, so this path cannot clear a memo. The update
            ' runs before the chart-number, sign and certificate checks below, so it stays written
            ' even when one of those checks later returns False.
            Query = " UPDATE wj SET " & " wj_xray = '" & EscapeSqlText(XrayMemo) & "' "
            Query = Query & " WHERE wj_chart = '" & ChartData.Chart & "' "
            My_EXECUTE(myCon, Query, WSREC.DBDir)
        End If

        ' SaveCHk becomes "0" here and "1" only when chkPan is shown and ticked. It is written to
        ' ch_savechk only inside that same condition further down, so that write always carries
        ' "1".
        SaveCHk = 0
        If chkPan.Visible = True And chkPan.Checked = True Then SaveCHk = "1"

        With sprHis.Sheets(0)
            ' Gubun is set to "05" before every later test on it, so those tests turn only on
            ' their other conditions, such as the XrayPrt setting.
            ChartData.Gubun = "05"
            ' Sdate holds the time of day as HHmmss, not a date. It becomes gd_time and gd_juptime
            ' of a new gd09 row.
            Sdate = Format(DateTime.Now, "HHmmss")

            ' DprintChk stays False unless at least one row is queued into Neyong in the loop
            ' below.
            DprintChk = False   '출력 클릭여부를 제어
            '검사차트번호가 없는 경우 저장 차단하도록 처리함.
            If txtChartNum.Text = "" Then
                Return False
            End If

            gclosuplist = ""
            ' The sign step runs only when Setup240 is "Y" and the seventh character of Setup232
            ' is "Y". A refused sign ends the save with False.
            If UCase(WSREC.Setup240) = "Y" And Mid(UCase(WSREC.Setup232), 7, 1) = "Y" Then    '사용
                If Not EMRSignProc(gclosuplist, "방사선실", ChartData.Ymd, "저장") Then
                    Return False
                End If
            End If

            ' Certificate processing runs on every save, unlike the sign step above, and a False
            ' result ends it.
            If Not EMRCertProc(bUsrR, "저장") Then
                Return False
            End If

            gClosup = Format(DateTime.Now, "HH:mm:ss")

            JupYmd(dtpTDBDate, CommSubcode)

            If ChartData.Gubun = "05" And Microsoft.VisualBasic.Left(WSREC.XrayPrt, 1) = "Y" Then
                ' Neyong is reset to a single entry at index 0 that the loop never fills. injukCnt
                ' starts at 0 and is raised before each ReDim, so queued rows sit at index 1 and
                ' up, while injuk carries the patient header fields.
                Erase Neyong
                ReDim Preserve Neyong(0)

                With injuk
                    .Chart = ChartData.Chart
                    .Yuhyung = ChartData.Yuhyung
                    ' Kwamok drops the first three characters of the combo text and trims the
                    ' rest, e.g. "AB XYZ" gives "XYZ".
                    .Kwamok = Trim(Mid(cmbJinchal.Text, 4))
                    .Nai = ChartData.Nai
                    .Sex = ChartData.Sex
                    .Suname = ChartData.Suname
                    .Ymd = ChartData.Ymd
                End With
            End If

            ' Rows run from 0 to the last row holding data. Blank rows between filled ones are
            ' visited too and drop out at the gCode check.
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                '검사분류코드, 검사분류명, NULL값 제어
                mcGubun = ""
                CommSubcode = ""
                ' An unchecked row gets Yonggd "1" only when NextCHk is "1", otherwise "2". A
                ' checked row always gets "1". ipwonChk becomes "Y" for every checked row, and for
                ' unchecked rows only when PrintChk is False; otherwise it stays "".
                ipwonChk = ""

                '방사선실은 완료 문제인가???
                If .Cells(i, 0).Value = False Then  '체크가 되어있지 않으면
                    If NextCHk = "1" Then   '부분완료(다음화면) 여부
                        Yonggd = "1"
                    Else
                        Yonggd = "2"
                    End If
                    If PrintChk = False Then
                        ipwonChk = "Y"   '외래수납체크
                    End If
                Else
                    Yonggd = "1"
                    ipwonChk = "Y"   '외래수납체크
                End If

                '체크여부는 체크표시 하여야함.
                If Yonggd = "1" Then
                    bubinChk = ""
                Else
                    bubinChk = ""
                End If


                '체크여부 관계없이 저장
                gCode = Trim(.GetText(i, 1))
                gYongbup = Trim(.GetText(i, 2))
                CommSangbyung = Trim(.GetText(i, 3))

                jinryoChk = Val(.GetText(i, 5))

                If IsNumeric(Trim(.GetText(i, 7))) = False Then
                    bubinChk = "1"
                End If

                gchamgo = Trim(.GetText(i, 8))
                ' Dashes and colons are stripped from columns 9 to 12, and a time is appended when
                ' its date part is not blank. For example, "1234-56-78" with "12:34:56" gives
                ' "12345678123456" for ch_etc4, and columns 11 and 12 build ch_etc5 the same way.
                gEtc4 = Replace(.GetText(i, 9), "-", "")
                okChk = Replace(.GetText(i, 10), ":", "")
                gEtc5 = Replace(.GetText(i, 11), "-", "")
                gPart = Replace(.GetText(i, 12), ":", "")

                ' Columns 14, 15 and 16 hold row numbers, with column 15 used as ch_auto and
                ' column 16 as jy_auto. A non-numeric cell leaves 0, so the updates then target
                ' ch_auto = 0 or jy_auto = 0.
                bAuto = 0   '이페이지 체크자동번호
                If IsNumeric(.GetText(i, 14)) = True Then
                    bAuto = CType(.GetText(i, 14), Decimal)
                End If

                cauto = 0   '차트 자동번호
                If IsNumeric(.GetText(i, 15)) = True Then
                    cauto = CType(.GetText(i, 15), Decimal)
                End If

                gJisiChk = 0
                If IsNumeric(.GetText(i, 16)) = True Then
                    gJisiChk = CType(.GetText(i, 16), Decimal)
                End If

                ' checkNum from column 21 is compared with "M" to select rows for printing, and it
                ' is stored as the queued entry's mcGubun.
                checkNum = Trim(.GetText(i, 21))

                '검사분류와 관계없이 처리
                If Trim(gEtc4) <> "" Then gEtc4 = gEtc4 & okChk
                If Trim(gEtc5) <> "" Then gEtc5 = gEtc5 & gPart

                ' A row with a blank code in column 1 is skipped entirely: it is neither queued
                ' for printing nor written to jy, ji or ch.
                If Trim(gCode) <> "" Then
                    ' Only unchecked rows are queued for printing, and only when XrayPrt starts
                    ' with "Y".
                    If .Cells(i, 0).Value = False AndAlso (ChartData.Gubun = "05" And Microsoft.VisualBasic.Left(WSREC.XrayPrt, 1) = "Y") Then
                        '방사선실
                        If Trim(ChartData.Gubun) = "05" And (Mid(WSREC.XrayPrt, 3, 1) = "5" Or Mid(WSREC.XrayPrt, 3, 1) = "6") Then
                            ' When XrayPrt's third character is "5" or "6", a row is queued only
                            ' if column 21 is "M" and McPrintCheck accepts its code. With any
                            ' other third character, every unchecked row with a code is queued.
                            If UCase(checkNum) = "M" Then
                                If McPrintCheck(gCode) Then
                                    DprintChk = True    '출력 클릭여부를 제어
                                    '순서가 저장 후 출력이기때문에 변경 하여서는 안됨.
                                    injukCnt += 1

                                    ' The array grows by one entry before PrintClear runs and
                                    ' before the field assignments address the new index.
                                    ReDim Preserve Neyong(injukCnt)
                                    Call PrintClear(injukCnt)

                                    With Neyong(injukCnt)
                                        If Yonggd = "1" Then
                                            .Chk = " "
                                        Else
                                            .Chk = " "
                                        End If

                                        .Code = gCode
                                        .BrCode = Trim(gYongbup)
                                        .Myung = CommSangbyung
                                        ' RSet right-aligns the field's current value in a
                                        ' space-padded width, e.g. "1" becomes "  1" for Haesu,
                                        ' and a longer value is cut to the width.
                                        .Haesu = RSet(.Haesu, 3)
                                        .Ilto = RSet(.Ilto, 8)
                                        .Chongto = RSet(.Chongto, 3)
                                        .Yongbup = HLeft(gchamgo, 20, False)
                                        .mcGubun = checkNum
                                    End With
                                    '입력시 실수로 엔터되어 저장되면 방사선실 출력물이 출력되지않음.
                                End If
                            End If
                        Else    '진료부 부분 출력
                            ' Rows reaching this branch are queued without the McPrintCheck
                            ' filter.
                            DprintChk = True    '출력 클릭여부를 제어
                            '순서가 저장 후 출력이기때문에 변경 하여서는 안됨.

                            injukCnt += 1

                            ReDim Preserve Neyong(injukCnt)
                            Call PrintClear(injukCnt)

                            With Neyong(injukCnt)
                                If Yonggd = "1" Then
                                    .Chk = " "
                                Else
                                    .Chk = " "
                                End If

                                .Code = gCode
                                .BrCode = Trim(gYongbup)
                                .Myung = CommSangbyung
                                .Haesu = RSet(.Haesu, 3)
                                .Ilto = RSet(.Ilto, 8)
                                .Chongto = RSet(.Chongto, 3)
                                .Yongbup = HLeft(gchamgo, 20, False)
                                .mcGubun = checkNum
                            End With
                            '입력시 실수로 엔터되어 저장되면 방사선실 출력물이 출력되지않음.

                        End If
                    End If

                    ' mcGubun is cleared at the top of each row and not set again in the loop, so
                    ' this block runs for every row with a code.
                    If Trim(mcGubun) <> "99" Then
                        '해당 지시정보에 부빈고유번호가 있는경우에만 업데이트
                        Try
                            ' The jy table is picked per month from the first six characters of
                            ' Ymd. It lives in the database named by JinryoDir plus Saup rather
                            ' than in DBDir. A failure logs the query and returns False, and rows
                            ' written before it stay written.
                            Query = " UPDATE jy" & Microsoft.VisualBasic.Left(ChartData.Ymd, 6) & " SET "
                            Query = Query & " jy_gschk =  '" & ipwonChk & "' "
                            Query = Query & " WHERE jy_auto = " & gJisiChk & " "
                            Query = Query & " AND jy_saup = '" & ChartData.Saup & "' "
                            Query = Query & " AND jy_weibgu = '" & ChartData.Weibgu & "' "
                            Query = Query & " AND jy_chart = '" & ChartData.Chart & "' "
                            Query = Query & " AND jy_yuhyung = '" & ChartData.Yuhyung & "' "
                            Query = Query & " AND jy_jinchal = '" & ChartData.Jinchal & "' "
                            Query = Query & " AND jy_ymd = '" & ChartData.Ymd & "' "


                            My_EXECUTE(myCon, Query, WSREC.JinryoDir & ChartData.Saup)
                        Catch ex As Exception
                            ErrLog2(Query, True)
                            Ch1Save = False
                            Exit Function
                        End Try

                        ' With Setup204 "Y" and gd_weibgu "1", the matching ji rows, found through
                        ' jy_oauto rather than jy_auto, get the same jy_gschk value.
                        If UCase(WSREC.Setup204) = "Y" And Trim(ChartData.Weibgu) = "1" Then
                            Try
                                Query = " UPDATE ji" & Microsoft.VisualBasic.Left(ChartData.Ymd, 6) & " SET "
                                Query = Query & " jy_gschk =  '" & ipwonChk & "' "
                                Query = Query & " WHERE jy_oauto = " & gJisiChk & " "
                                Query = Query & " AND jy_saup = '" & ChartData.Saup & "' "
                                Query = Query & " AND jy_weibgu = '" & ChartData.Weibgu & "' "
                                Query = Query & " AND jy_chart = '" & ChartData.Chart & "' "
                                Query = Query & " AND jy_yuhyung = '" & ChartData.Yuhyung & "' "
                                Query = Query & " AND jy_jinchal = '" & ChartData.Jinchal & "' "
                                Query = Query & " AND jy_ymd = '" & ChartData.Ymd & "'"

                                My_EXECUTE(myCon, Query, WSREC.JinryoDir & ChartData.Saup)
                            Catch ex As Exception
                                ErrLog2(Query, True)
                                Ch1Save = False
                                Exit Function
                            End Try
                        End If
                    End If

                    ' A completed row (Yonggd "1") gets the full set of operator stamps. The
                    ' ch_chk <> '1' guard keeps a row already saved as completed from being
                    ' stamped again on a resave.
                    If Yonggd = "1" Then
                        Try
                            Query = " UPDATE ch" & Microsoft.VisualBasic.Left(ChartData.Ymd, 6) & " SET "
                            Query = Query & " ch_chk = '" & Yonggd & "' , "
                            ' ch_gumymd takes the visit date from ChartData, not today's date.
                            Query = Query & " ch_gumymd = '" & ChartData.Ymd & "', "
                            ' CommSubcode is cleared per row and mcSubname is never changed, so
                            ' ch_subcode and ch_submyung are written empty.
                            Query = Query & " ch_subcode = '" & CommSubcode & "', "
                            Query = Query & " ch_submyung = '" & mcSubname & "' ,"
                            Query = Query & " ch_jungsang = '0' ,"
                            Query = Query & " ch_values = '0' ,"
                            Query = Query & " ch_yongbup = '" & EscapeSqlText(gYongbup) & "',"
                            Query = Query & " ch_chamgo = '" & EscapeSqlText(gchamgo) & "', "
                            Query = Query & " ch_etc4 = '" & EscapeSqlText(gEtc4) & "', "
                            Query = Query & " ch_etc5 = '" & EscapeSqlText(gEtc5) & "', "
                            Query = Query & " ch_opdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                            Query = Query & " ch_opuser = '" & bUsrR.ID & "', "
                            Query = Query & " ch_opsign = '" & EMRSignAuto & "', "
                            Query = Query & " ch_opcert = '' "
                            Query = Query & " WHERE ch_auto = " & cauto & " "
                            Query = Query & " AND ch_ymd = '" & ChartData.Ymd & "' "
                            Query = Query & " AND ch_chk <> '1' "

                            My_EXECUTE(myCon, Query, WSREC.DBDir)
                        Catch ex As Exception
                            ErrLog2(Query, True)
                            Ch1Save = False
                            Exit Function
                        End Try

                    Else
                        ' Other rows write only ch_chk "2" and ch_etc4, with no ch_chk guard. A
                        ' row completed earlier and now left unchecked is therefore set back to
                        ' "2" and keeps its old stamps.
                        Try
                            Query = " UPDATE ch" & Microsoft.VisualBasic.Left(ChartData.Ymd, 6) & " SET "
                            Query = Query & " ch_chk = '" & Yonggd & "',  "
                            Query = Query & " ch_etc4 = '" & EscapeSqlText(gEtc4) & "' "
                            Query = Query & " WHERE ch_auto = " & cauto
                            Query = Query & " AND ch_ymd = '" & ChartData.Ymd & "'"

                            My_EXECUTE(myCon, Query, WSREC.DBDir)
                        Catch ex As Exception
                            ErrLog2(Query, True)
                            Ch1Save = False
                            Exit Function
                        End Try
                    End If
                End If
            Next

            ' The gd09 step runs only when chkPan is shown and ticked. A failing lookup returns
            ' False after the jy and ch rows have already been written.
            If chkPan.Visible = True And chkPan.Checked = True Then
                gdAuto = 0

                Try
                    QueryF = " SELECT * FROM gd09 "
                    QueryF = QueryF & " WHERE gd_saup = '" & ChartData.Saup & "' "
                    QueryF = QueryF & " AND gd_weibgu = '" & ChartData.Weibgu & "' "
                    QueryF = QueryF & " AND gd_chart = '" & ChartData.Chart & "' "
                    QueryF = QueryF & " AND gd_yuhyung = '" & ChartData.Yuhyung & "' "
                    QueryF = QueryF & " AND gd_jinchal = '" & ChartData.Jinchal & "' "
                    QueryF = QueryF & " AND gd_ymd = '" & ChartData.Ymd & "' "
                    QueryF = QueryF & " AND gd_gubun = '09' "
                    QueryF = QueryF & " AND gd_dc <> '1'  "

                    cRs = My_SELECT(myCon, QueryF, WSREC.DBDir)

                Catch ex As Exception
                    ErrLog2(QueryF, True)
                    Ch1Save = False
                    Exit Function
                End Try

                ' gdAuto takes the first matching row's gd_auto and stays 0 when no row exists.
                If cRs.Rows.Count > 0 Then
                    gdAuto = cRs.Rows(0)("gd_auto")
                End If

                cRs = Nothing

                ' A gd09 row is written only when none exists for this visit key. It goes in
                ' marked received ("1") with gd_auto 0 as passed, the visit date as receipt date
                ' and Sdate as receipt time.
                If gdAuto = 0 Then
                    Query = " REPLACE INTO gd09 "
                    Query = Query & " ( gd_auto, gd_jrauto, gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_time, gd_gubun, gd_sebugubun, gd_chk, gd_jupymd, gd_juptime, gd_jupchk, "
                    Query = Query & " gd_cymd, gd_ctime, gd_suname, gd_jumin, gd_birthday, gd_sex, gd_nai, gd_bscode, gd_erchk, gd_spchk, gd_snchk, gd_techk, gd_okchk, gd_chamgo, gd_jinryochk, "
                    Query = Query & " gd_username, gd_jusername, gd_cusername, gd_etc1, gd_etc2, gd_etc3, gd_etc4, gd_etc5, gd_dc, gd_progress, gd_progressrtf, gd_indate, gd_acdate, gd_opdate, "
                    Query = Query & " gd_acuser, gd_opuser, gd_acsign, gd_opsign, gd_accert, gd_opcert, gd_etc6, gd_etc7, gd_etc8, gd_etc9, gd_etc10 ) "
                    Query = Query & " VALUES ( "
                    Query = Query & " " & gdAuto & ", " & ChartData.jrAuto & ", '" & ChartData.Saup & "', '" & ChartData.Weibgu & "', '" & ChartData.Chart & "', '" & ChartData.Yuhyung & "', '" & ChartData.Jinchal & "', '" & ChartData.Ymd & "', "
                    Query = Query & " '" & Sdate & "', '09', '09', '0', '" & ChartData.Ymd & "', '" & Sdate & "', '1', '', '', '" & ChartData.Suname & "', '', '" & ChartData.birthDay & "', "
                    Query = Query & " '" & ChartData.Sex & "', '" & ChartData.Nai & "', '" & ChartData.bsCode & "', '0', '0', '0', '0', '0', '', '0', '" & bUsrR.ID & "', '" & bUsrR.ID & "', '" & bUsrR.ID & "', "
                    Query = Query & " ' ', ' ', ' ', ' ', ' ', 0, ' ', ' ', DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                    Query = Query & " '" & bUsrR.ID & "', '" & bUsrR.ID & "', Null, Null, '', '', '', '', '', '', '' ) "

                    My_EXECUTE(myCon, Query, WSREC.DBDir)
                End If

                ' ch_savechk is set on every completed (ch_chk '1') ch row of the visit with this
                ' Gubun, not only on the rows just saved.
                Query = " UPDATE ch" & Microsoft.VisualBasic.Left(ChartData.Ymd, 6) & " SET "
                Query = Query & " ch_savechk = '" & SaveCHk & "', "
                Query = Query & " ch_opdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                Query = Query & " ch_opuser = '" & bUsrR.ID & "', "
                Query = Query & " ch_opcert = ' ' "
                Query = Query & " WHERE ch_saup = '" & ChartData.Saup & "' "
                Query = Query & " AND ch_weibgu =  '" & ChartData.Weibgu & "' "
                Query = Query & " AND ch_chart =  '" & ChartData.Chart & "' "
                Query = Query & " AND ch_yuhyung = '" & ChartData.Yuhyung & "' "
                Query = Query & " AND ch_jinchal = '" & ChartData.Jinchal & "' "
                Query = Query & " AND ch_ymd = '" & ChartData.Ymd & "' "
                Query = Query & " AND ch_gubun =  '" & ChartData.Gubun & "' "
                Query = Query & " AND ch_dc <> '1' "
                Query = Query & " AND ch_chk = '1' "

                My_EXECUTE(myCon, Query, WSREC.DBDir)
            End If

            '----------------------------------------------------------------------------------------
            'memo는 그대로 저장만 하고 메인에서 보여준다.
            gchamgo = Trim(txtMemo.Text)

            ' GdChkRef sets Chk and okChk05 from all ch rows tied to this gd05 row. When it
            ' returns False, both keep their initial "0".
            GdChkRef(ChartData.Ymd, ChartData.Auto, Chk, okChk05)

            ' Chk "0" clears the completion fields, and Chk "1" stamps the current user, Gumymd
            ' and the current time. GdChkRef yields only these two values, so one branch always
            ' applies.
            Query = " UPDATE gd05 SET "
            Query = Query & " gd_chk = '" & Chk & "' , "
            Query = Query & " gd_okchk = '" & okChk05 & "' , "
            Query = Query & " gd_chamgo = '" & EscapeSqlText(gchamgo) & "' , "
            If Chk = "0" Then    '저장 시
                Query = Query & " gd_cymd = '' , "
                Query = Query & " gd_ctime = '' , "
                Query = Query & " gd_cusername = '' , "
                Query = Query & " gd_opuser = '' , "
                Query = Query & " gd_opdate =  '' , "
                Query = Query & " gd_opsign = NULL , "
                Query = Query & " gd_opcert = '' , "
            ElseIf Chk = "1" Then    '저장 시
                Query = Query & " gd_cymd = '" & ChartData.Gumymd & "' , "
                Query = Query & " gd_ctime = '" & Format(DateTime.Now, "HHmmss") & "' , "
                Query = Query & " gd_cusername = '" & bUsrR.ID & "' , "
                Query = Query & " gd_opuser = '" & bUsrR.ID & "' , "
                Query = Query & " gd_opdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s') , "
                Query = Query & " gd_opsign = '" & EMRSignAuto & "' , "
                Query = Query & " gd_opcert = '' , "
            End If

            ' gd_jinryochk is reset to "0" on every save.
            Query = Query & " gd_jinryochk = '0' "
            Query = Query & " WHERE gd_auto = " & ChartData.Auto & " "

            My_EXECUTE(myCon, Query, WSREC.DBDir)

            ' For gd_weibgu "2", unless the BaseListR flag is set, the visit's jd row gets
            ' jd_check and jd_boryu "0", jd_etc7 "1", and a jd_sayu text that depends on whether
            ' Chk is "1".
            If ChartData.Weibgu = "2" Then
                If BaseListR.지원실.방사선실_촬영완료전송X = False Then
                    Dim sValF = If(Chk = "1", "촬영완료", "부분완료")

                    Query = " UPDATE jd SET "
                    Query = Query & " jd_check = '0', "
                    Query = Query & " jd_boryu = '0', "
                    Query = Query & " jd_etc7 = '1', "
                    Query = Query & " jd_sayu = '" & sValF & "' "
                    Query = Query & " WHERE jd_saup = '" & ChartData.Saup & "' "
                    Query = Query & " AND jd_chart = '" & ChartData.Chart & "' "
                    Query = Query & " AND jd_ymd = '" & ChartData.Ymd & "' "
                    Query = Query & " AND jd_yuhyung = '" & ChartData.Yuhyung & "' "
                    Query = Query & " AND jd_jinchal = '" & ChartData.Jinchal & "' "

                    My_EXECUTE(myCon, Query, WSREC.DBDir)
                End If
            End If

            ' Printing is tried only when PrintChk is False and XrayPrt starts with "Y", and it
            ' comes after every database write above. The page handler is attached only for this
            ' one Print call.
            Dim pDoc As New Printing.PrintDocument

            If PrintChk = False Then
                If ChartData.Gubun = "05" And Microsoft.VisualBasic.Left(WSREC.XrayPrt, 1) = "Y" Then
                    If ChartData.Gubun = "05" Then
                        AddHandler pDoc.PrintPage, AddressOf pDoc_PrintPage
                        pDoc.Print()
                        RemoveHandler pDoc.PrintPage, AddressOf pDoc_PrintPage
                    End If
                End If
            End If
            pDoc.Dispose()

            ' NextCHk is cleared, so the next save maps unchecked rows to "2" unless it is set to
            ' "1" again.
            NextCHk = ""

            ' Init runs when AllPrint is True or ClearChk is False; only ClearChk True with
            ' AllPrint False skips it.
            If AllPrint = True Then
                Init()
            Else
                If ClearChk = True Then
                Else
                    Init()
                End If
            End If


            ' The grid's data is cleared after every save that gets this far, whether or not Init
            ' ran.
            .ClearRange(0, 0, .RowCount - 1, .ColumnCount - 1, True)
        End With
        Ch1Save = True
    End Function

    ''' <summary>
    ''' Derives the gd05 state from the month's ch rows that point at gdAuto through ch_gdauto, with
    ''' ch_gubun "05" and ch_dc not '1'. It returns False and leaves Chk and OkChk untouched when
    ''' gdAuto is not positive or the table is missing; otherwise it returns True with both set.
    ''' </summary>
    Public Shared Function GdChkRef(ByVal Ymd As String, ByVal gdAuto As Integer, ByRef Chk As String, ByRef OkChk As String) As Boolean

        If gdAuto <= 0 Then Return False

        Dim chTbl As String = "ch" & Microsoft.VisualBasic.Left(Ymd, 6)
        If (Not TableExists(WSREC.DBDir, chTbl)) Then Return False

        ' isAllChk starts True, so a gd05 row with no matching ch rows counts as fully completed
        ' and gets Chk "1" and OkChk "2".
        Dim isAllChk As Boolean = True

        Dim isAllOkChk As Boolean = False

        Dim Query As String = $"
            SELECT ch_chk FROM {chTbl}
            WHERE ch_gubun = '05' 
            AND ch_dc <> '1' 
            AND ch_gdauto = {gdAuto}"
        Dim cRs = My_SELECT(myCon, Query, WSREC.DBDir)

        If cRs.Rows.Count > 0 Then
            ' Select returns the matching rows, and a count above zero counts as true. Any
            ' completed row sets isAllOkChk, and any other row clears isAllChk.
            If cRs.Select("ch_chk = '1' ").Count Then
                isAllOkChk = True
            End If
            If cRs.Select("ch_chk <> '1' ").Count Then
                isAllChk = False
            End If
        End If
        cRs.Dispose()

        ' Rows all '1', or no rows at all, give Chk "1" and OkChk "2". Rows '1','1','2' give "0"
        ' and "1", and no row '1' gives "0" and "0".
        Chk = "0"
        OkChk = "0"
        If isAllChk Then
            Chk = "1"
            OkChk = "2"
        ElseIf isAllOkChk Then
            OkChk = "1"
        End If

        Return True
    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes so text can sit inside a quoted MySQL literal, e.g.
    ''' it's\x becomes it''s\\x. Null or empty input is returned unchanged, and concatenating
    ''' Nothing with &amp; adds nothing.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        If String.IsNullOrEmpty(value) Then Return value
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

End Class
