Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread

Partial Public Class frmLabInResult
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Saves the grid for the patient in gKey in a fixed order. Each result row is written first,
    ''' then the ls snapshot, then the gd03 completion state, then the jd row or end message. Last,
    ''' the screen is cleared and the list is reloaded. endTrue is passed down to LaValueSave, where
    ''' it counts every unchecked row as finished. When it is False, rows are finished only if they
    ''' are checked or have a value.
    ''' </summary>
    Private Sub Save(Optional ByVal endTrue As Boolean = False)
        Dim i As Integer
        Dim EqTbls As String
        Dim EndChk As String
        Dim EndGubun As String
        Dim EndVal As String
        Dim sheet As SheetView
        Dim laTbl As String
        Dim jyTbl As String, chTbl As String

        Dim allSave As Boolean = True
        ' Month tables are named by the first six characters of Ymd. For example, Ymd "12345678"
        ' gives "la123456", "ls123456" and "ch123456".
        laTbl = "la" & Strings.Left(gKey.Ymd, 6)
        EqTbls = "ls" & Strings.Left(gKey.Ymd, 6)
        chTbl = "ch" & Strings.Left(gKey.Ymd, 6)

        ' The jy and ji tables take JinryoDir and Saup as a prefix to the table name, so they can
        ' be in another database from the la, ls and ch tables.
        jyTbl = modCommon.WSREC.JinryoDir & gKey.Saup & ".jy" & Strings.Left(gKey.Ymd, 6)

        Dim jiTbl As String = modCommon.WSREC.JinryoDir & gKey.Saup & ".ji" & Strings.Left(gKey.Ymd, 6)

        Dim Tester As String : Tester = Trim(cmbTester.Text)
        '환자선택확인
        If Trim(gKey.Chart) = "" Then
            modCommon.Msg("환자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If
        '검사담당확인
        If Trim(Tester) = "" Then
            modCommon.Msg("검사담당을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        ' Nothing is saved unless ShowCheckMsg returns an empty string. Any other return ends Save
        ' with no writes.
        If PStatusData.ShowCheckMsg(LUsrR, gKey.Saup, gKey.Chart, gKey.Weibgu, gKey.Ymd) = "" Then

            ' Missing la or ch tables end the save silently. The ls table is passed to TableCreate
            ' instead, so the UPDATE and REPLACE below always have a target.
            If TableExist(myCon, "support", WSREC.DBDir, laTbl, False) = False Then Exit Sub
            If TableExist(myCon, "support", WSREC.DBDir, chTbl, False) = False Then Exit Sub
            TableCreate(myCon, "support", WSREC.DBDir, EqTbls)


            calculateCheck(gKey)
            ' Only the first sheet of sprInResult is read. Result rows are found by the laRecord
            ' kept in column 0's Tag.
            sheet = sprInResult.Sheets(0)

            With sheet
                For i = 0 To .RowCount - 1
                    Dim lKeyRec As laRecord = New laRecord
                    Dim CellLink As Cell = .Cells(i, 0)
                    ' A row whose column 0 has no cell type, or whose Tag is not a laRecord, keeps
                    ' the blank record. Its Key is then empty and the row is skipped.
                    If CellLink.CellType IsNot Nothing AndAlso TypeOf CellLink.Tag Is laRecord Then
                        lKeyRec = CellLink.Tag
                    End If
                    If Trim(lKeyRec.Key) <> "" Then
                        ' allSave is passed ByRef and shared by every call. LaValueSave sets it to
                        ' False on an unfinished row and back to True after each barcode group, so
                        ' its value carries from row to row. The last non-empty row index is
                        ' recomputed on each call.
                        LaValueSave(gKey, i, laTbl, chTbl, jyTbl, endTrue, Tester, jiTbl, sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data), allSave)
                    End If
                Next
            End With

            Dim chKey As String
            With gKey
                ' Eight trimmed key fields are joined with commas. The queries below compare this
                ' string with the first 34 characters of ls_key and la_key, so it only matches
                ' when it has that same length.
                chKey = Trim(.Saup) & "," &
                        Trim(.Weibgu) & "," &
                        Trim(.Chart) & "," &
                        Trim(.Yuhyung) & "," &
                        Trim(.Jinchal) & "," &
                        Trim(.Ymd) & "," &
                        Trim(.Gubun) & "," &
                        Trim(.SebuGubun)
            End With

            Dim SQL As String
            ' Earlier 'A' snapshot rows for this patient and LabMid are retired to 'R' with the
            ' delete time and user. The next step then inserts a fresh 'A' row per current result.
            SQL = " UPDATE " & EqTbls & " SET "
            SQL = SQL & " ls_gubun = 'R', "
            SQL = SQL & " ls_deletetime = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            SQL = SQL & " ls_deleteuser = '" & LUsrR.ID & "' "
            SQL = SQL & " WHERE LEFT(ls_key, 34) = '" & chKey & "' "
            SQL = SQL & " AND ls_midcode = '" & LabMid & "' "
            SQL = SQL & " AND ls_gubun = 'A' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)

            ' Rows with la_dc = '1' are left out, so they get no new snapshot row.
            SQL = " SELECT * FROM " & laTbl & " "
            SQL = SQL & " WHERE LEFT(la_key, 34) = '" & chKey & "' "
            SQL = SQL & " AND la_midcode = '" & LabMid & "' "
            SQL = SQL & " AND la_dc <> '1' "
            Dim dt As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                Dim Labrecord As laRecord
                For Each row As DataRow In dt.Rows
                    Labrecord = modEMRLab.laReadFrom_dT(row)

                    ' REPLACE has no column list, so the values must follow the ls table's column
                    ' order exactly. The leading NULL lets the first column take its own value,
                    ' and the last two columns get a single space.
                    SQL = " REPLACE INTO " & EqTbls & " VALUES ( "
                    SQL = SQL & " NULL, " & Labrecord.Auto & ", '" & SqlText(Labrecord.Key) & "', " & Labrecord.Dup & ", 'A', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & SqlText(Labrecord.barNo) & "', "
                    SQL = SQL & " '" & SqlText(Labrecord.ysCode) & "', '" & SqlText(Labrecord.subCode) & "', '" & SqlText(Labrecord.subMyung) & "', "
                    SQL = SQL & " '" & SqlText(Labrecord.Chk) & "', '" & SqlText(Labrecord.Beginymd) & "', '" & SqlText(Labrecord.Finishymd) & "', "
                    SQL = SQL & " '" & SqlText(Labrecord.Values) & "', '" & SqlText(Labrecord.Jungsang) & "', '" & SqlText(Labrecord.Chamgo) & "', "
                    SQL = SQL & " '" & SqlText(Labrecord.abNormal) & "', '" & SqlText(Labrecord.Danwi) & "', " & Labrecord.equipNo & ", "
                    SQL = SQL & " '" & SqlText(Labrecord.equipComputer) & "', " & Labrecord.equipLink & ", '" & SqlText(Labrecord.midCode) & "', "
                    SQL = SQL & " '" & SqlText(Labrecord.sampleType) & "', '" & SqlText(Labrecord.Labs) & "', '" & SqlText(Labrecord.linkNo) & "', "
                    SQL = SQL & " '" & SqlText(Labrecord.barType) & "', '" & SqlText(Labrecord.Username) & "', '" & SqlText(Labrecord.Etc1) & "', "
                    SQL = SQL & " '" & SqlText(Labrecord.Etc2) & "', '" & SqlText(Labrecord.Etc3) & "', '" & SqlText(Labrecord.Etc4) & "', "
                    SQL = SQL & " '" & SqlText(Labrecord.Etc5) & "', ' ', ' ' ) "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                Next
            End If
            dt = Nothing

            ' LabEndCheck's result decides the branches below. "0" counts as not finished, and any
            ' other value sets EndGubun to "1".
            EndChk = modEMRLab.LabEndCheck(gKey, chTbl)

            If Trim(EndChk) = "0" Then
                EndGubun = "0"
            Else
                EndGubun = "1"
            End If
            ' The remark text is passed through HLeft and GetStr with a limit of 255, then
            ' trimmed, before it is stored in gd_chamgo.
            EndVal = Trim(GetStr(HLeft(txtChamgo.Text, 255, False), 255))

            SQL = " UPDATE gd03 SET "
            ' The user and time stamps are set only while EndGubun is "1". Going back to "0"
            ' blanks them, so gd03 never keeps a stamp for an unfinished order.
            If Trim(EndGubun) = "1" Then
                SQL = SQL & " gd_cusername = '" & LUsrR.ID & "', "
                SQL = SQL & " gd_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                SQL = SQL & " gd_opuser = '" & LUsrR.ID & "', "
            Else
                SQL = SQL & " gd_cusername = '', "
                SQL = SQL & " gd_opdate = '', "
                SQL = SQL & " gd_opuser = '', "
            End If
            SQL = SQL & " gd_chk = '" & EndGubun & "', "
            SQL = SQL & " gd_okchk = '" & EndChk & "', "
            SQL = SQL & " gd_chamgo = '" & SqlText(EndVal) & "' "
            ' The gd03 row is chosen by gdAuto and Ymd, and rows with gd_dc = '1' are skipped.
            SQL = SQL & " WHERE gd_auto = " & gKey.gdAuto & " "
            SQL = SQL & " AND gd_ymd = '" & gKey.Ymd & "' "
            SQL = SQL & " AND gd_dc <> '1' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)

            ' Weibgu "2" updates the jd row for any EndChk of "1" or "2", and the two cases differ
            ' only in jd_sayu. Weibgu "1" sends an end message instead. Other Weibgu values, and
            ' EndChk "0", change neither.
            If Trim(gKey.Weibgu) = "2" Then
                If Trim(EndChk) = "1" Then
                    SQL = " UPDATE jd SET "
                    SQL = SQL & " jd_check = '0', "
                    SQL = SQL & " jd_boryu = '0', "
                    SQL = SQL & " jd_etc7 = '1', "
                    SQL = SQL & " jd_sayu = '검사일부완료'  "
                    SQL = SQL & " WHERE jd_saup = '" & gKey.Saup & "' "
                    SQL = SQL & " AND jd_chart = '" & gKey.Chart & "' "
                    SQL = SQL & " AND jd_jinchal = '" & gKey.Jinchal & "' "
                    SQL = SQL & " AND jd_ymd = '" & gKey.Ymd & "' "
                    SQL = SQL & " AND jd_yuhyung = '" & gKey.Yuhyung & "' "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                ElseIf Trim(EndChk) = "2" Then
                    SQL = " UPDATE jd SET "
                    SQL = SQL & " jd_check = '0', "
                    SQL = SQL & " jd_boryu = '0', "
                    SQL = SQL & " jd_etc7 = '1', "
                    SQL = SQL & " jd_sayu = '검사완료'  "
                    SQL = SQL & " WHERE jd_saup = '" & gKey.Saup & "' "
                    SQL = SQL & " AND jd_chart = '" & gKey.Chart & "' "
                    SQL = SQL & " AND jd_jinchal = '" & gKey.Jinchal & "' "
                    SQL = SQL & " AND jd_ymd = '" & gKey.Ymd & "' "
                    SQL = SQL & " AND jd_yuhyung = '" & gKey.Yuhyung & "' "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                End If
            ElseIf Trim(gKey.Weibgu) = "1" Then
                If Trim(EndChk) = "1" Or Trim(EndChk) = "2" Then
                    EndMessageSending(gKey, EndChk, LabMidMyung)
                End If
            End If

            ' Clear sets gKey to Nothing, so no step after it may read gKey. ListRead then reloads
            ' the list with the saved state.
            Clear()
            ListRead(False, False)
        End If
    End Sub

    ''' <summary>
    ''' Writes one grid row to la and then updates the summary tables above it. ch, jy and ji are
    ''' updated once no sibling under the same chAuto is still unchecked. blwait and eqwait are
    ''' updated when the row closes its barcode group. It depends on rows with the same barcode
    ''' being next to each other in the grid.
    ''' </summary>
    Private Sub LaValueSave(ByVal tKey As GdKey, ByVal Row As Integer, ByVal laTbl As String, ByVal ChTbl As String, ByVal jyTbl As String,
                            Optional ByVal endTrue As Boolean = False,
                            Optional ByVal Tester As String = "",
                            Optional ByVal jiTbl As String = "",
                            Optional ByVal lastRow As Integer = 0,
                            Optional ByRef allSave As Boolean = False)
        Dim chk As String
        Dim values As String
        Dim SQL As String
        Dim CkRec As laRecord = New laRecord

        Dim PrevBar As String = ""

        Dim chkGubun As String
        Dim chk204 As Boolean

        Dim sheet As SheetView
        sheet = sprInResult.Sheets(0)
        With sheet
            Dim cellLinkKey As Cell = .Cells(Row, 0)
            If cellLinkKey.CellType IsNot Nothing AndAlso TypeOf cellLinkKey.Tag Is laRecord Then
                Dim m_Key As laRecord = cellLinkKey.Tag
                CkRec = m_Key
            End If
        End With
        If Trim(CkRec.Key) <> "" Then
            ' Column 0's checkbox gives the first check state, and column 2 holds the result text.
            chk = IIf(sheet.Cells(Row, 0).Value = True, "1", "0")
            values = Trim(sheet.Cells(Row, 2).Value)

            ' This loop finds the barcode of the next row below that has one, not the row above.
            ' The group-end test further down compares it with this row's barcode.
            If Row < lastRow Then
                Dim Prev As laRecord = New laRecord
                Dim cellLinkKeyPrev As Cell

                For i As Integer = Row + 1 To lastRow
                    cellLinkKeyPrev = sheet.Cells(i, 0)
                    If cellLinkKeyPrev.CellType IsNot Nothing AndAlso TypeOf cellLinkKeyPrev.Tag Is laRecord Then
                        Prev = cellLinkKeyPrev.Tag
                    End If
                    If Prev.barNo <> "" Then
                        PrevBar = Prev.barNo
                        Exit For
                    End If
                Next
            End If
            Dim isCalcItem As Boolean = CBool(CellX(sheet, Row, "계산항목").Value)
            ' The local sheet reference is dropped here, so nothing below may read the grid.
            sheet = Nothing

            values = modCommon.GetStr(values, Len(values))
            chkGubun = ""
            ' A row the user already ticked stays "1" with chkGubun blank. An unticked row becomes
            ' "1" with chkGubun "Y" when endTrue is set or a value was typed. Otherwise it stays
            ' "0". For example, an unticked row with value "5.2" and endTrue False gives chk "1"
            ' and chkGubun "Y".
            If chk <> "1" Then
                If endTrue = True Then
                    chk = "1"
                    chkGubun = "Y"
                ElseIf values = "" Then
                    chk = "0"
                Else
                    chk = "1"
                    chkGubun = "Y"
                End If
            End If
            If Trim(chk) = "1" Then
                ' Each stamp is filled only when it is blank, so re-saving a finished row keeps
                ' its first finish date, time and user.
                If CkRec.Finishymd = "" Then CkRec.Finishymd = Format(Now, "yyyyMMdd")
                If CkRec.opDate = "" Then CkRec.opDate = ServerTimeSeek()
                If CkRec.opUser = "" Then CkRec.opUser = LUsrR.ID
            Else
                CkRec.Finishymd = ""
                CkRec.opDate = ""
                CkRec.opUser = ""
                ' An unfinished row clears its stamps and marks the current barcode group as not
                ' fully saved for the eqwait step.
                allSave = False
            End If

            SQL = " UPDATE " & laTbl & " SET "
            SQL = SQL & " la_finishymd = '" & CkRec.Finishymd & "', "
            SQL = SQL & " la_opdate = '" & CkRec.opDate & "', "
            SQL = SQL & " la_opuser = '" & CkRec.opUser & "', "
            SQL = SQL & " la_values = '" & SqlText(values) & "', "
            SQL = SQL & " la_chk = '" & chk & "', "
            SQL = SQL & " la_abnormal = '" & CkRec.abNormal & "', "
            SQL = SQL & " la_etc3 = '" & SqlText(Tester) & "' "
            ' The row is matched by its own auto number, the patient's gdAuto and its chAuto
            ' together, and rows with la_dc = '1' are skipped.
            SQL = SQL & " WHERE la_auto = " & CkRec.Auto & " "
            SQL = SQL & " AND la_gdauto = " & tKey.gdAuto & " "
            SQL = SQL & " AND la_chauto = " & CkRec.chAuto & " "
            SQL = SQL & " AND la_dc <> '1' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)

            SQL = " SELECT la_chk FROM " & laTbl & " "
            SQL = SQL & " WHERE la_chauto = " & CkRec.chAuto & " "
            SQL = SQL & " AND la_chk <> '1' "
            SQL = SQL & " AND la_dc <> '1' "
            ' The parent ch row is closed only when no undeleted la row under the same chAuto is
            ' still unchecked. jy_gschk then takes this row's chkGubun, which is blank when the
            ' row had been ticked by hand.
            If My_SELECT(myCon, SQL, WSREC.DBDir).Rows.Count = 0 Then
                SQL = " UPDATE " & ChTbl & " SET "
                SQL = SQL & " ch_opdate = '" & CkRec.opDate & "', "
                SQL = SQL & " ch_opuser = '" & CkRec.opUser & "', "
                SQL = SQL & " ch_chk = '1' "
                SQL = SQL & " WHERE ch_auto = " & CkRec.chAuto & " "
                SQL = SQL & " AND ch_gdauto = " & tKey.gdAuto & " "
                SQL = SQL & " AND ch_chart = '" & tKey.Chart & "' "
                SQL = SQL & " AND ch_ymd = '" & tKey.Ymd & "' "
                SQL = SQL & " AND ch_dc <> '1' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)

                SQL = " UPDATE " & jyTbl & " SET "
                SQL = SQL & " jy_gschk = '" & chkGubun & "' "
                SQL = SQL & " WHERE jy_auto = " & CkRec.jyAuto & " "
                SQL = SQL & " AND jy_chart = '" & tKey.Chart & "' "
                SQL = SQL & " AND jy_ymd = '" & tKey.Ymd & "' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)

                ' The ji copy is updated only when Setup204 is "Y" in any case and Weibgu is "1".
                ' It is matched by jy_oauto rather than jy_auto.
                If UCase(WSREC.Setup204) = "Y" And Trim(tKey.Weibgu) = "1" Then
                    SQL = " UPDATE " & jiTbl & " SET "
                    SQL = SQL & " jy_gschk = '" & chkGubun & "' "
                    SQL = SQL & " WHERE jy_oauto = " & CkRec.jyAuto & " "
                    SQL = SQL & " AND jy_chart = '" & tKey.Chart & "' "
                    SQL = SQL & " AND jy_ymd = '" & tKey.Ymd & "' "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                End If
            End If

            chk204 = False
            ' A row closes its barcode group when the next barcode differs or it is the last row.
            ' For example, with rows 0 and 1 on barcode A and row 2 on B, rows 1 and 2 close their
            ' groups and row 0 does not.
            If PrevBar <> CkRec.barNo Then chk204 = True
            If Row = lastRow Then chk204 = True
            If chk204 = True Then
                SQL = " SELECT la_chk FROM " & laTbl & " "
                SQL = SQL & " WHERE la_gdauto = " & tKey.gdAuto & " "
                SQL = SQL & " AND la_barno = '" & CkRec.barNo & "' "
                SQL = SQL & " AND la_chk <> '1' "
                SQL = SQL & " AND la_dc <> '1' "
                ' blwait goes to bw_end '2' only when every undeleted la row for this gdAuto and
                ' barcode is checked. Otherwise it goes back to '1' with bw_chk '0'.
                If My_SELECT(myCon, SQL, WSREC.DBDir).Rows.Count = 0 Then
                    SQL = " UPDATE blwait SET "
                    SQL = SQL & " bw_chk = '1', "
                    SQL = SQL & " bw_end = '2' "
                    SQL = SQL & " WHERE bw_ymd = '" & tKey.Ymd & "' "
                    SQL = SQL & " AND bw_gdauto = '" & tKey.gdAuto & "' "
                    SQL = SQL & " AND bw_barno = '" & CkRec.barNo & "' "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                Else
                    SQL = " UPDATE blwait SET "
                    SQL = SQL & " bw_chk = '0', "
                    SQL = SQL & " bw_end = '1' "
                    SQL = SQL & " WHERE bw_ymd = '" & tKey.Ymd & "' "
                    SQL = SQL & " AND bw_gdauto = '" & tKey.gdAuto & "' "
                    SQL = SQL & " AND bw_barno = '" & CkRec.barNo & "' "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                End If
                ' With endTrue, eqwait is always closed to '3'. Analysers 76 and 77 also blank
                ' rack and position, and 86 blanks the link number and sets ew_chk. An Eqs.NO of 0
                ' or below updates the barcode's row on every analyser.
                If endTrue = True Then
                    SQL = " UPDATE eqwait SET "
                    Select Case Eqs.NO
                        Case 76, 77
                            SQL = SQL & " ew_rack = '', "
                            SQL = SQL & " ew_pos = '', "
                        Case 86
                            SQL = SQL & " ew_linkno = '', "
                            SQL = SQL & " ew_chk = '1', "
                    End Select
                    SQL = SQL & " ew_end = '3' "
                    SQL = SQL & " WHERE ew_gdauto = " & tKey.gdAuto & " "
                    SQL = SQL & " AND ew_barno = '" & CkRec.barNo & "' "
                    If Eqs.NO > 0 Then
                        SQL = SQL & " AND ew_equipno = " & Eqs.NO & " "
                    End If
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                Else
                    ' Without endTrue, the close to '3' happens only if no row in this barcode
                    ' group was left unfinished.
                    If allSave = True Then
                        SQL = " UPDATE eqwait SET "
                        Select Case Eqs.NO
                            Case 76, 77
                                SQL = SQL & " ew_rack = '', "
                                SQL = SQL & " ew_pos = '', "
                            Case 86
                                SQL = SQL & " ew_linkno = '', "
                                SQL = SQL & " ew_chk = '1', "
                        End Select
                        SQL = SQL & " ew_end = '3' "
                        SQL = SQL & " WHERE ew_gdauto = " & tKey.gdAuto & " "
                        SQL = SQL & " AND ew_barno = '" & CkRec.barNo & "' "
                        If Eqs.NO > 0 Then
                            SQL = SQL & " AND ew_equipno = " & Eqs.NO & " "
                        End If
                        My_EXECUTE(myCon, SQL, WSREC.DBDir)
                    Else
                        SQL = " SELECT ew_end FROM eqwait "
                        SQL = SQL & " WHERE ew_gdauto = " & tKey.gdAuto & " "
                        SQL = SQL & " AND ew_barno = '" & CkRec.barNo & "' "
                        SQL = SQL & " AND ew_end = '3' "
                        If Eqs.NO > 0 Then
                            SQL = SQL & " AND ew_equipno = " & Eqs.NO & " "
                        End If
                        ' In a group that is not fully finished, a row already at '3' is reopened
                        ' to '0'. Rows in any other state are left as they are.
                        If My_SELECT(myCon, SQL, WSREC.DBDir).Rows.Count > 0 Then
                            SQL = " UPDATE eqwait SET "
                            SQL = SQL & " ew_end = '0' "
                            SQL = SQL & " WHERE ew_gdauto = " & tKey.gdAuto & " "
                            SQL = SQL & " AND ew_barno = '" & CkRec.barNo & "' "
                            If Eqs.NO > 0 Then
                                SQL = SQL & " AND ew_equipno = " & Eqs.NO & " "
                            End If
                            My_EXECUTE(myCon, SQL, WSREC.DBDir)
                        End If
                    End If
                End If

                ' Resetting here makes each barcode group start as fully saved, so one unfinished
                ' row affects only its own group.
                allSave = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string before MySqlHelper.EscapeString, so a missing record field
    ''' is written as ''.
    ''' </summary>
    Private Shared Function SqlText(ByVal s As String) As String
        Return MySqlHelper.EscapeString(If(s, ""))
    End Function
End Class
