Imports cspModCommon
Imports cspModCommon.modCommon

Partial Public Class FrmEMRLab

    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Saves one grid result row and then recomputes the order's done state. It marks the row via
    ''' SetAbNormal, updates the result record in LATABLE, and runs autoItemCalculate for calculated
    ''' items. It then asks the database whether any result under the same la_key is still done,
    ''' ticks or clears the checkbox row above, and writes that state to CHTABLE. The statements run
    ''' in that order, so the recheck sees the value just written.
    ''' </summary>
    Private Sub LaValueSave(ByVal gKey As modEMRLab.GdKey, ByVal Row As Integer, ByVal Values As String, ByVal abNormal As String, ByVal oSign As String)
        Dim Weibgu As Integer
        Dim nQuery As String = String.Empty
        Dim laChk As String
        Dim cKey As String

        Dim chkPan As String = String.Empty
        Dim inR As Integer
        Dim ChID As Double
        Dim lID As Double

        Dim jubsuSabun As String = Trim(cmbTester.Text)

        Try
            Dim pAuto As String
            With sprResult.ActiveSheet
                SetAbNormal(Row, abNormal, oSign)

                Weibgu = 0
                ' Column 26 gives the outpatient/inpatient code, or 0 if it is not numeric. It
                ' ends cKey and is also the value matched when scanning upward for the checkbox
                ' row.
                If IsNumeric(.GetText(Row, 26)) = True Then Weibgu = CInt(.GetText(Row, 26))
                Dim SebuGubun As Integer = 0
                If IsNumeric(.GetText(Row, 27)) = True Then SebuGubun = CInt(.GetText(Row, 27))
                Dim tJinchal = Replace(Trim(.GetText(Row, 29)), "-", String.Empty)

                ChID = 0
                ' Column 45 (ChID) and column 49 (lID) identify the records in both WHERE clauses.
                ' Non-numeric text leaves them at 0, so the updates then target records whose ids
                ' are 0.
                If IsNumeric(.GetText(Row, 45)) = True Then ChID = CDbl(.GetText(Row, 45))
                Dim GdID As Double = 0
                If IsNumeric(.GetText(Row, 48)) = True Then GdID = CDbl(.GetText(Row, 48))
                lID = 0
                If IsNumeric(.GetText(Row, 49)) = True Then lID = CDbl(.GetText(Row, 49))

                ' The cell found by the header "계산항목" decides pAuto. A checked cell gives "1";
                ' False or an empty cell gives "0".
                pAuto = If(CType(cspModComSpread.modComSpread.CellX(sprResult.ActiveSheet, Row, "계산항목").Value, Boolean) = True, "1", "0")
            End With

            ' Blank or whitespace-only input marks the result as not done ("0"). Any other text
            ' marks it done ("1").
            If Trim(Values) = String.Empty Then
                laChk = "0"
            Else
                laChk = "1"
            End If

            Values = GetStr(Values, Len(Values))

            ' Builds a nine-part key joined by commas; the last part comes from grid column 26,
            ' not from gKey.Weibgu. For example, gKey parts
            ' "1","2","100","A","5","20240101","03","0" with column 26 holding 2 give
            ' "1,2,100,A,5,20240101,03,0,2". The SELECT below groups results by this same key.
            cKey = Trim(gKey.Saup) & "," & Trim(gKey.Weibgu) & "," & Trim(gKey.Chart) & "," & Trim(gKey.Yuhyung) & "," & Trim(gKey.Jinchal) & "," & Trim(gKey.Ymd) & "," & Trim(gKey.Gubun) & "," & Trim(gKey.SebuGubun) & "," & CStr(Weibgu)
            nQuery = " UPDATE " & LATABLE & " SET "
            nQuery = nQuery & " la_key = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(cKey) & "', "
            nQuery = nQuery & " la_chk = '" & laChk & "', "
            nQuery = nQuery & " la_values = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Values) & "', "
            nQuery = nQuery & " la_abnormal = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(abNormal) & "', "
            ' Both branches stamp the finish date, operation time and user, so clearing a value
            ' still records them. Only la_etc3 differs: it gets the tester text when a value is
            ' present and is blanked otherwise.
            If Trim(laChk) = "1" Then
                nQuery = nQuery & " la_finishymd = '" & Format(Date.Now, "yyyyMMdd") & "', "
                nQuery = nQuery & " la_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                nQuery = nQuery & " la_opuser = '" & LUsrR.ID & "', "
                nQuery = nQuery & " la_etc3 = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(jubsuSabun) & "' "
            Else
                nQuery = nQuery & " la_finishymd = '" & Format(Date.Now, "yyyyMMdd") & "', "
                nQuery = nQuery & " la_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                nQuery = nQuery & " la_opuser = '" & LUsrR.ID & "', "
                nQuery = nQuery & " la_etc3 = '' "
            End If
            ' Records flagged la_dc = '1' are never updated.
            nQuery = nQuery & " WHERE la_auto = " & lID & " "
            nQuery = nQuery & " AND la_gdauto = " & gKey.gdAuto & " "
            nQuery = nQuery & " AND la_chauto = " & ChID & " "
            nQuery = nQuery & " AND la_dc <> '1' "
            My_EXECUTE(myCon, nQuery, WSREC.DBDir)

            ' The follow-up calculation runs only for rows flagged as calculated whose value
            ' parses as a number. A non-numeric result on a calculated row skips it silently.
            If Trim(pAuto) = "1" And IsNumeric(Values) = True Then
                Call autoItemCalculate(CDbl(Values), gKey, False)
            End If

            Dim jubchk = "0"
            ' This must run after the UPDATE above so that it counts this row's new la_chk. Zero
            ' matching rows means no result under the key is still done.
            chkPan = " SELECT la_chk FROM " & LATABLE & String.Empty
            chkPan = chkPan & " WHERE la_key = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(cKey) & "' "
            chkPan = chkPan & " AND la_chk = '1' "
            chkPan = chkPan & " AND la_dc <> '1' "
            If My_SELECT(myCon, chkPan, WSREC.DBDir).Rows.Count = 0 Then
                With sprResult.ActiveSheet
                    ' Walks upward from the saved row to row 0. It stops at the first row whose
                    ' column 26 equals Weibgu and whose column 0 is a checkbox. If no such row
                    ' exists, jubchk stays "0" even in the branch where done results were found.
                    For inR = Row To 0 Step -1
                        If Trim(CStr(cspModComSpread.modComSpread.CellX(sprResult.ActiveSheet, inR, 26).Value)) = Trim(CStr(Weibgu)) Then
                            If .Cells(inR, 0).CellType Is Nothing = False Then
                                ' The test matches only when the cell type's ToString returns
                                ' exactly this text.
                                If .Cells(inR, 0).CellType.ToString = "CheckBoxCellType" Then
                                    .Cells(inR, 0).Value = False
                                    jubchk = "0"
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                End With
            Else
                With sprResult.ActiveSheet
                    For inR = Row To 0 Step -1
                        If Trim(CStr(cspModComSpread.modComSpread.CellX(sprResult.ActiveSheet, inR, 26).Value)) = Trim(CStr(Weibgu)) Then
                            If .Cells(inR, 0).CellType Is Nothing = False Then
                                If .Cells(inR, 0).CellType.ToString = "CheckBoxCellType" Then
                                    .Cells(inR, 0).Value = True
                                    jubchk = "1"
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                End With
            End If

            ' jubchk "1" stamps time, user and today's date on the order record. "0" blanks all
            ' three. The row is matched by ChID, order id, chart and date, and cancelled rows are
            ' skipped.
            nQuery = " UPDATE " & CHTABLE & " SET "
            If Trim(jubchk) = "1" Then
                nQuery = nQuery & " ch_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                nQuery = nQuery & " ch_opuser = '" & LUsrR.ID & "', "
                nQuery = nQuery & " ch_gumymd = '" & Format(Date.Now, "yyyyMMdd") & "', "
            Else
                nQuery = nQuery & " ch_opdate = '', "
                nQuery = nQuery & " ch_opuser = '', "
                nQuery = nQuery & " ch_gumymd = '', "
            End If
            nQuery = nQuery & " ch_chk = '" & jubchk & "' "
            nQuery = nQuery & " WHERE ch_auto = " & ChID & " "
            nQuery = nQuery & " AND ch_gdauto = " & gKey.gdAuto & " "
            nQuery = nQuery & " AND ch_chart = '" & gKey.Chart & "' "
            nQuery = nQuery & " AND ch_ymd = '" & gKey.Ymd & "' "
            nQuery = nQuery & " AND ch_dc <> '1' "
            My_EXECUTE(myCon, nQuery, WSREC.DBDir)
        Catch ex As Exception
            ' Any failure is logged and swallowed. Statements that already ran, such as the first
            ' UPDATE, are not undone.
            ErrLog2(ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the form's filter controls into arguments for ListLoad. optIB gives "1", optWe gives
    ''' "2", and optAll leaves the code empty so no outpatient/inpatient filter is applied.
    ''' </summary>
    Private Sub ListRead(nSheet As Integer)
        Dim gdW As String
        Dim tWeibgu As String = String.Empty

        gdW = dtpTDBDate.Value.ToString("yyyyMMdd")

        If optIB.Checked = True Then
            sprPState.Visible = True
            tWeibgu = "1"

        ElseIf optWe.Checked = True Then
            sprPState.Visible = False
            tWeibgu = "2"

        ElseIf optAll.Checked = True Then
            sprPState.Visible = True

        End If

        ' Takes only the first character of the sort combo. Val makes a non-digit "0", so "2 name"
        ' gives "2" and "x" gives "0", which falls to the date-only sort.
        Dim Sort As String = Strings.Left(cmbSort.Text, 1)
        Sort = CStr(Val(Sort))

        ' The whole Setup75 string must equal "Y" in either case. ListLoad checks only its first
        ' character, so "YES" enables the extra sort there but leaves bleedingYn False.
        Dim bleedingYn As Boolean = If(UCase(WSREC.Setup75) = "Y", True, False)

        Call ListLoad(nSheet, tWeibgu, gdW, Sort, bleedingYn)
    End Sub

    ''' <summary>
    ''' Reads all orders for one date in a single query. It then splits them in memory into two
    ''' sheets with DataTable.Select, renames both sheets with their counts, and fills only sheet
    ''' nSheet.
    ''' </summary>
    Private Sub ListLoad(nSheet As Integer, ByVal tWeibgu As String, ByVal Ymd As String, ByVal nSort As String, ByVal bleedingYn As Boolean)

        Dim mData As DataTable = Nothing
        Dim nQuery As String = String.Empty

        ' For inpatients, the room code is taken from the latest bsh row whose bsh_ymd and
        ' bsh_ibymd are both on or before the order date. All other rows get an empty string.
        nQuery = " " & vbCrLf &
"SELECT *," & vbCrLf &
"    CASE WHEN gd_weibgu = '1' THEN" & vbCrLf &
"        (SELECT bsh_bscode FROM bsh WHERE bsh_chart = gd_chart AND bsh_ymd <= gd_ymd AND bsh_ibymd <= gd_ymd ORDER BY bsh_ymd DESC LIMIT 1)" & vbCrLf &
"    ELSE '' END bscode" & vbCrLf &
"FROM gd03 "
        nQuery = nQuery & " WHERE gd_gubun = '03' "
        nQuery = nQuery & " AND gd_ymd = '" & Ymd & "' "
        If Trim(tWeibgu) <> String.Empty Then
            nQuery = nQuery & " AND gd_weibgu = '" & tWeibgu & "' "
        End If
        ' Applies only when Setup206 is "Y" and Setup177 is "P". It then drops rows that have
        ' gd_weibgu '1' and gd_etc1 '0'.
        If UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
            nQuery = nQuery & " AND NOT ( gd_weibgu = '1' AND gd_etc1 = '0' ) "    '2017-09-12;외래에서 입원 환자 제외
        End If
        ' A user in department "03" with a positive Jinchal value sees only rows whose
        ' gd_sebugubun equals that value.
        If LUsrR.Bu = "03" AndAlso Val(LUsrR.Jinchal) > 0 Then
            nQuery = nQuery & " AND gd_sebugubun = '" & LUsrR.Jinchal & "' "
        End If
        nQuery = nQuery & " AND gd_dc <> '1' "

        ' 진료 콤보박스 선택 조건 추가 - 2022.09.01
        If JinComboBox.SelectedValue <> String.Empty Then
            nQuery &= " AND gd_jinchal = '" & JinComboBox.SelectedValue & "' "
        End If

        ' 병동 콤보박스 선택 조건 추가 - 2022.09.01
        If BdComboBox.SelectedValue <> String.Empty And Not optWe.Checked Then
            ' Skipped when optWe is checked. It compares the first three characters of the latest
            ' room code with the wards listed for the chosen station. Unlike the bscode column,
            ' this lookup does not check bsh_ibymd.
            nQuery &= " AND (SELECT LEFT(bsh_bscode, 3) FROM bsh WHERE bsh_chart = gd_chart AND bsh_ymd <= gd_ymd ORDER BY bsh_ymd DESC LIMIT 1) IN" &
                " (SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = '" & BdComboBox.SelectedValue & "') "
        End If

        mData = My_SELECT(myCon, nQuery, WSREC.DBDir)

        Dim QueryCond As String
        Dim SortQ As String
        ' K = 0 fills sheet 0 and K = 1 fills sheet 1. Rows with gd_okchk '1' match both
        ' conditions, so they appear in both sheets.
        For K = 0 To 1
            If K = 1 Then
                QueryCond = "gd_okchk = '1' OR gd_okchk = '2'"
                SortQ = "gd_ymd DESC, gd_chart ASC"
            Else
                ' The bleeding setting narrows only sheet 0, to rows whose gd_jupchk is '1' or
                ' '2'.
                If bleedingYn = False Then
                    QueryCond = "gd_okchk = '0' OR gd_okchk = '1'"
                Else
                    QueryCond = "( gd_okchk = '0' OR gd_okchk = '1' ) AND ( gd_jupchk = '1' OR gd_jupchk = '2' )"
                End If
                ' "1" sorts by chart, "2" by name and then chart, and anything else by date only.
                ' All three sorts put the newest date first.
                Select Case Trim(nSort)
                    Case "1"
                        SortQ = " gd_ymd DESC, gd_chart ASC "

                    Case "2"
                        SortQ = " gd_ymd DESC, gd_suname ASC, gd_chart ASC "

                    Case Else
                        SortQ = " gd_ymd DESC "
                End Select
                ' When Setup75 starts with "Y", rows are further ordered by gd_jupchk descending
                ' and then by gd_juptime ascending.
                SortQ = SortQ & If(UCase(Strings.Left(WSREC.Setup75, 1)) = "Y", ", gd_jupchk DESC, gd_juptime ASC ", String.Empty)
            End If

            Dim dRSelectAuto = mData.Select(QueryCond, SortQ)
            ' The sheet name carries the row count, for example "대기(5)" for five rows. It has no
            ' suffix when there are none. Both sheet names are refreshed on each call.
            LabSpread.Sheets(K).SheetName = IIf(K = 0, "대기", "완료") & IIf(dRSelectAuto.Count = 0, String.Empty, "(" & dRSelectAuto.Count.ToString & ")")

            If K = nSheet Then
                ' Passes "1" when optWe is checked and "2" otherwise. SpreadDIsplay runs its
                ' per-chart period step only when this value is not "2".
                Dim Weibgu As String = If(optWe.Checked, "1", "2")
                SpreadDIsplay(LabSpread, nSheet, dRSelectAuto, , , , Weibgu, Ymd)
            End If
        Next K
    End Sub

    ''' <summary>
    ''' Rebuilds one sheet from the given rows. The Remember object keyed by the Auto column
    ''' brackets the rebuild, so sorting, the active cell and the top visible row are restored
    ''' afterward. Each row's record is kept in column 0's Tag for the second pass over the rows.
    ''' </summary>
    Friend Shared Sub SpreadDIsplay(sprObj As FarPoint.Win.Spread.FpSpread,
                                    nSheet As Integer,
                                    dRarr As DataRow(),
                                    Optional Blood As Boolean = False,
                                    Optional svChart As String = "",
                                    Optional onlyBarcodePrint As Boolean = False,
                                    Optional weibgu As String = Nothing,
                                    Optional ymd As String = Nothing)
        Dim nRow As Integer
        Dim cRPanYmd As String = String.Empty
        With sprObj.Sheets(nSheet)
            Dim AutoCol As Integer = .Columns("Auto").Index

            Dim remember = New cspModCommon.clsSpread.Remember(sprObj.Sheets(nSheet), AutoCol)

            Dim vChart As New List(Of String) ' 회차표 사용을 위한 리스트

            remember.SortRows_Start(False)

            ' Setting RowCount to 0 first discards old rows. The sheet then has exactly one row
            ' per DataRow, which nRow relies on.
            .RowCount = 0
            .RowCount = dRarr.Count

            ' Built with the ymd passed in, before the loop overwrites ymd.
            Dim ccd As New CodeColorData(ymd)

            For Each dr As DataRow In dRarr
                Dim gRS As New cspModComRecord.modComRecord.gdRecord
                gRS = GdReadFromDR(dr)

                vChart.Add(gRS.Chart) ' 회차표 사용을 위한 리스트에 차트번호 추가

                With sprObj.Sheets(nSheet)
                    ' The second loop reads the record back from column 0's Tag. After the loop,
                    ' the sheet's own Tag holds the last row's record.
                    .Cells(nRow, 0).Tag = gRS
                    .Tag = gRS

                    ' ymd ends up holding the last row's date, and that date is used for 특정기간체크
                    ' below.
                    ymd = gRS.Ymd
                    ' The date is shown only when it changes from the previous row. Consecutive
                    ' rows with the same date show it once.
                    If cRPanYmd <> gRS.Ymd Then
                        .Cells(nRow, .Columns("처방일자").Index).Value = vbFormat((gRS.Ymd), "0000-00-00")
                        cRPanYmd = gRS.Ymd
                    End If

                    .Cells(nRow, .Columns("차트번호").Index).Value = gRS.Chart
                    .Cells(nRow, .Columns("유형").Index).Value = CodeMyungSeek("유형", gRS.Yuhyung, False, "", False)
                    .Cells(nRow, .Columns("수진자명").Index).Value = gRS.Suname
                    .Cells(nRow, .Columns("성별").Index).Value = gRS.Sex
                    .Cells(nRow, .Columns("나이").Index).Value = Val(gRS.Nai)
                    .Cells(nRow, .Columns("생년월일").Index).Value = vbFormat((gRS.birthDay), "0000-00-00")

                    Dim rowCells As FarPoint.Win.Spread.Cell = .Cells(nRow, 0, nRow, .ColumnCount - 1)
                    Dim iTch02 As cspModCommon.CodeUtility.Itch = cspModCommon.CodeUtility.GetIbwonData(gRS.Chart, gRS.Ymd, "it_ibymd, it_teymd")

                    ' Later assignments override earlier ones. An inpatient whose admission and
                    ' discharge dates both equal the row date gets the discharge color. The
                    ' barcode colors and the jupChk background below can override both.
                    If gRS.Weibgu = "1" Then
                        If ymd = iTch02.ibYmd Then
                            rowCells.BackColor = ClickColor.IbwonPatient
                        End If
                        If String.IsNullOrEmpty(ymd) = False Then
                            If ymd = iTch02.teYmd Then
                                rowCells.BackColor = ClickColor.TewonPatient
                            End If
                        End If
                    End If

                    ' This needs the rows to carry "printed" and "unprinted" columns. A printed
                    ' row turns pink, and a lighter pink when unprinted is also 1.
                    If onlyBarcodePrint Then
                        Dim pr As Integer = dr.Item("printed")
                        Dim pt As Integer = dr.Item("unprinted")
                        If pr = 1 Then
                            rowCells.BackColor = If(pt = 1, Color.FromArgb(255, 235, 255), Color.FromArgb(255, 200, 255))
                        End If
                    End If

                    ' With Blood, a received row gets blue text. Without it, the row gets a yellow
                    ' background that replaces any earlier background.
                    If gRS.jupChk = "1" Then
                        If Blood = True Then
                            rowCells.ForeColor = Color.Blue
                        Else
                            rowCells.BackColor = Color.FromArgb(255, 255, 192)
                        End If
                    End If

                    Dim typeCell As FarPoint.Win.Spread.Cell = .Cells(nRow, .Columns("유형").Index)
                    If gRS.Weibgu = "1" Then
                        ' Uses the first seven characters of the room code as the formatting
                        ' input.
                        .Cells(nRow, .Columns("병실").Index).Value = vbFormat(Strings.Left(gRS.bsCode, 7), "000동 0000호")
                        .Cells(nRow, .Columns("외/입").Index).Value = "입원"

                        If gRS.teChk = "1" Then
                            typeCell.BackColor = Color.FromArgb(255, 192, 192)
                        End If

                    Else
                        If gRS.snChk = "1" Then
                            .Cells(nRow, .Columns("병실").Index).Value = "※ 수납처리완료"
                        Else
                            .Cells(nRow, .Columns("병실").Index).Value = "미수납..."
                        End If
                        .Cells(nRow, .Columns("외/입").Index).Value = "외래"
                    End If
                    ' Set after the teChk color, so it wins on the type cell.
                    If gRS.spChk = "1" Then
                        typeCell.BackColor = Color.FromArgb(255, 128, 0)
                    End If

                    If gRS.okChk = "1" Then
                        rowCells.ForeColor = Color.Blue
                    End If
                    If gRS.erChk = "1" AndAlso gRS.erChk = "1" Then
                        .Cells(nRow, .Columns("병실").Index).Value = "응급실"
                        .Cells(nRow, .Columns("병실").Index).ForeColor = Color.Red
                    End If

                    .Cells(nRow, .Columns("진").Index).Value = gRS.Jinchal
                    .Cells(nRow, .Columns("사").Index).Value = gRS.Saup

                    .Cells(nRow, .Columns("시간").Index).Value = vbFormat((gRS.Time), "00:00")
                    .Cells(nRow, .Columns("참고사항").Index).Value = gRS.Chamgo

                    .Cells(nRow, .Columns("구분").Index).Value = gRS.Gubun
                    .Cells(nRow, .Columns("세부").Index).Value = gRS.sebuGubun   '체열약침
                    .Cells(nRow, .Columns("Username").Index).Value = gRS.Username
                    .Cells(nRow, .Columns("일자").Index).Value = Trim(gRS.Ymd)
                    .Cells(nRow, .Columns("ER").Index).Value = gRS.erChk

                    .Cells(nRow, .Columns("Auto").Index).Value = gRS.Auto
                    .Cells(nRow, .Columns("jrAuto").Index).Value = gRS.jrAuto

                    ' The Blood flag selects which BloodDrawState the color lookup uses. A result
                    ' of Nothing leaves the chart cell's color unchanged.
                    If ccd.GetColorFromChart(gRS.Chart, gRS.Yuhyung, If(Blood, BloodDrawState.미완료, BloodDrawState.완료)) <> Nothing Then
                        .Cells(nRow, .Columns("차트번호").Index).BackColor = ccd.GetColorFromChart(gRS.Chart, gRS.Yuhyung, If(Blood, BloodDrawState.미완료, BloodDrawState.완료))
                    End If

                    nRow += 1
                End With
            Next

            ' 회차표 사용에 필요한 조건을 만족하면, 계산 과정을 거쳐 차트번호와 매칭하여 스프레드에 반영
            If vChart.Count > 0 AndAlso weibgu <> "2" Then
                Dim sjDAY = New 특정기간체크(ymd, vChart.ToArray)
                For i = 0 To .RowCount - 1
                    Dim gT = CType(.Cells(i, 0).Tag, cspModComRecord.modComRecord.gdRecord)
                    sjDAY.SetCell(
                        .Cells(i, .Columns("정액").Index),
                        gT.Chart,
                        gT.Yuhyung
                    )
                Next
            End If

            remember.SortRows_End(False)
            remember.SortRows_SetActiveCell(False)
            remember.SortRows_SetViewPortTopRow()
        End With
    End Sub

    ''' <summary>
    ''' Enables or disables the working controls together. The two exit sub-items are always set
    ''' opposite to each other.
    ''' </summary>
    Private Sub LogInEnabled(ByVal InTrue As Boolean)
        sprCal.Enabled = InTrue
        sTabLab.Enabled = InTrue

        sprHistory.Enabled = InTrue
        sprHistoryResult.Enabled = InTrue

        cmdReceipt.Enabled = InTrue
        cmdJupsu.Enabled = InTrue
        cmdResult.Enabled = InTrue
        cmdSave.Enabled = InTrue
        cmdCancel.Enabled = InTrue
        cmdPrint.Enabled = InTrue
        If InTrue = True Then
            cmdExit.SubItems(0).Enabled = False
            cmdExit.SubItems(1).Enabled = True
        Else
            cmdExit.SubItems(0).Enabled = True
            cmdExit.SubItems(1).Enabled = False
        End If
    End Sub

    Private Sub Message()
        Dim pPath As String = "쪽지"

        Try
            ' Starts prjLoading.exe from BasePath with "쪽지" as its argument. A launch failure is
            ' shown in a message box instead of being thrown.
            Shell(BasePath & "\prjLoading.exe " & pPath, AppWinStyle.NormalFocus)
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the abNormal passed in unless Values is numeric. In that case it returns
    ''' abNormalCheck's result, which may also change oSign. The value goes through CSng before it
    ''' is passed, so "007.50" becomes "7.5".
    ''' </summary>
    Private Function NormalValue(gKey As modEMRLab.GdKey,
                                Row As Long, Col As Long, Values As String,
                                ByVal sprObj As FarPoint.Win.Spread.FpSpread,
                                ByVal abNormal As String,
                                ByRef oSign As String) As String

        Dim gRet As String
        Dim itmeCode As String
        Dim itemName As String
        Dim itmUnit As String
        Dim refMax As String
        Dim refMen As String
        Dim refPaM As String
        Dim refWoMe As String
        Dim refPaW As String

        With sprObj.ActiveSheet
            itmeCode = Trim(.GetText(Row, 35))
            itemName = Trim(.GetText(Row, 12))
            itmUnit = Trim(.GetText(Row, 16))
            ' Columns 17 through 21 hold the reference ranges that abNormalCheck compares against.
            refMax = Trim(.GetText(Row, 17))
            refMen = Trim(.GetText(Row, 18))
            refPaM = Trim(.GetText(Row, 19))
            refWoMe = Trim(.GetText(Row, 20))
            refPaW = Trim(.GetText(Row, 21))

            If IsNumeric(Values) = True Then
                abNormal = abNormalCheck(gKey.Nai, gKey.Sex, CStr(CSng(Values)), refMax, itmUnit, refPaM, refMen, refPaW, refWoMe, oSign)
            End If
            gRet = abNormal
        End With

        Return gRet
    End Function

    ''' <summary>
    ''' A row whose column 34 is "M" (trimmed, either case) is left unchanged and returns False. Any
    ''' other row gets labDate written into the given cell and returns True.
    ''' </summary>
    Private Function oneTimeExchange(Row As Integer, Col As Integer, labDate As String) As Boolean
        With sprResult.ActiveSheet
            If UCase(Trim(.GetText(Row, 34))) = "M" Then
                oneTimeExchange = False
            Else
                .Cells(Row, Col).Value = labDate
                oneTimeExchange = True
            End If
        End With
    End Function

End Class
