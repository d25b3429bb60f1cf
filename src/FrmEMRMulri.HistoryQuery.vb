' Loads a patient's history into the form's spreadsheets and prepares the form's initial state.
' ChamgoQuery fills one sheet with dated notes. ChHisQuery pages through past visits 20 at a time
' and expands each order into its time slots. ChangeM clears the working grids, optionally reloads
' the list and highlights a day on the calendar grid. ChogiLoad resolves codes and options from
' the database and user record, ensures tables exist and resets in-progress flags for the selected
' date. Every query is keyed on txtChartNum and CurrentRecord, so those must be set before these
' methods run.
Option Strict Off
Option Explicit On

Imports cspModels
Imports cspModCommon.Jsons
Imports MySql.Data.MySqlClient
Imports cspModCommon
Imports cspControls
Imports System.Threading
Imports FarPoint.Win.Spread

Partial Public Class FrmEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Fills history sheet 2 with one row per non-deleted gd04 record that has a note, newest
    ''' first; it does nothing when no chart number is entered.
    ''' </summary>
    Private Sub ChamgoQuery()
        Dim rs As DataTable = Nothing

        Dim Sql As String = ""
        Dim RecCnt As Integer

        Dim Chart As String = txtChartNum.Text
        If Chart = "" Then
            Exit Sub
        End If

        Try
            With sprHis.Sheets(2)
                .RowCount = 0

                Sql = " SELECT gd_ymd, gd_chamgo, gd_cusername FROM gd04"
                Sql = Sql & " WHERE gd_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
                Sql = Sql & " AND gd_gubun = '04' AND gd_chamgo <> '' "

                If CurrentRecord.SebuGubun <> "" Then
                    Sql = Sql & " AND gd_sebugubun = '" & MySqlHelper.EscapeString(CurrentRecord.SebuGubun) & "' "
                End If
                Sql = Sql & " AND gd_dc <> '1' "
                Sql = Sql & " ORDER BY gd_ymd DESC "

                ' The sheet is already emptied before the query, so a failed query leaves it blank
                ' rather than showing the previous patient's notes.
                rs = My_SELECT(myCon, Sql, WSREC.DBDir)

                RecCnt = -1

                If rs.Rows.Count > 0 Then
                    .RowCount = rs.Rows.Count
                    For Each r As DataRow In rs.Rows
                        RecCnt = RecCnt + 1

                        ' Val strips the stored date to a number before the mask is applied, e.g.
                        ' "20240315" becomes 20240315 and displays as 2024-03-15.
                        .Cells(RecCnt, 0).Value = Format(Val(r(0) & ""), "####-##-##")
                        .Cells(RecCnt, 1).Value = Trim(r(1) & "")
                        .Cells(RecCnt, 2).Value = Trim(r(2) & "")

                        ' Resizing each row to its preferred height lets multi-line notes show in
                        ' full.
                        .SetRowHeight(RecCnt, .GetPreferredRowHeight(RecCnt))
                    Next

                End If
            End With
        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Exit Sub
        End Try
        rs = Nothing
    End Sub

    ' 전 상태로 되돌려주고 해당 행을 찾아서 포커스 설정
    Private Sub ChangeM(ByVal Value As String)
        Dim TabNo As Integer
        Dim SheetNo As Integer
        Dim findText As Integer

        Dim row, col As Integer
        Dim sv표지 As SheetView

        With sprSk.ActiveSheet
            ' Each grid is emptied and then re-sized to a fixed number of blank rows, so stale
            ' rows from the previous selection cannot remain.
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 200
        End With

        For SheetNo = 0 To 2
            With sprMulri.Sheets(SheetNo)
                If .RowCount > 0 Then .RemoveRows(0, .RowCount)
                .RowCount = 500
            End With
        Next

        With sprHis.Sheets(0)
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 200
        End With

        TabNo = TabMulri.SelectedTabIndex
        SheetNo = sprMulri.ActiveSheetIndex

        ' The list is reloaded only once the form has finished loading; the calendar highlight
        ' below runs either way.
        If FormLoad Then
            ListLoad(SheetNo, Value)
        End If

        findText = CInt(Mid(Value, 7))

        sv표지 = sprCal.ActiveSheet

        ' Scans the 7-column by 6-row calendar grid and activates the first cell whose integer
        ' value equals the day; zero cells are skipped, and nothing is selected if no day matches.
        For col = 0 To 6
            For row = 0 To 5
                If sv표지.Cells(row, col).Value <> 0 Then
                    If Int(sv표지.Cells(row, col).Value) = findText Then
                        sv표지.SetActiveCell(row, col)
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub

    Private Sub Check1(ByVal Chk As String)
        With sprHis.Sheets(0)
            ' The cell-type name is compared as a string, so nothing changes unless column 0 is a
            ' checkbox column; "0" unchecks the active row and any other value checks it.
            If .Columns(0).CellType.ToString = "CheckBoxCellType" Then
                If Chk = "0" Then
                    .Cells(.ActiveRowIndex, 0).Value = False
                Else
                    .Cells(.ActiveRowIndex, 0).Value = True
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' With isInit True the sheet and page counter start over; with False, the next page of 20
    ''' visits is appended below the existing rows, starting at SvRow.
    ''' </summary>
    Private Sub ChHisQuery(Optional isInit As Boolean = True)
        Dim rs As DataTable
        Dim rsHis As DataTable
        Dim rsPtlist As DataTable
        Dim Sql As String, Sql1 As String
        Dim Chart As String
        Dim Ymd As String
        Dim SvRow As Integer
        Dim YmdOld As String
        Dim YMDH As String
        Dim PreYmd As String

        Dim Values1 As String, Values2 As String

        rs = Nothing
        rsHis = Nothing

        Ymd = ""
        JupYmd(dtpTDBDate, Ymd)

        Chart = txtChartNum.Text

        If Chart = "" Then
            Exit Sub
        End If

        _infinitiveLoop.SetLoop(isInit)
        If isInit Then
            sprHis.Sheets(1).RowCount = 0
        Else
            SvRow = sprHis.Sheets(1).RowCount
        End If

        Try

            ' Selects visit dates up to the chosen date, further narrowed by the access filter
            ' from cls열람.MakeQuery.
            Sql1 = " SELECT gd_ymd, gd_cusername FROM gd04 WHERE gd_chk <> '0' AND gd_chart = '" & MySqlHelper.EscapeString(Chart) & "' AND gd_weibgu = '" & MySqlHelper.EscapeString(CurrentRecord.Weibgu & "") & "' "

            If CurrentRecord.SebuGubun <> "" Then
                Sql1 = Sql1 & " AND gd_sebugubun = '" & MySqlHelper.EscapeString(CurrentRecord.SebuGubun) & "' "
            End If

            Sql1 = Sql1 & " AND gd_ymd <= '" & Ymd & "' "
            '-- 삭제 하지 않는 것
            Sql1 = Sql1 & " AND gd_dc <> '1' "
            Sql1 = Sql1 & cls열람.MakeQuery("gd_ymd", mUsrR, Chart, CurrentRecord.Weibgu)
            ' The offset is LoopIndex times 20, e.g. LoopIndex 2 gives LIMIT 40, 20, which covers
            ' the 41st to 60th visit.
            Sql1 = Sql1 & String.Format(" ORDER BY gd_ymd DESC LIMIT {0}, {1} ", _infinitiveLoop.LoopIndex * 20, 20)

            rs = My_SELECT(myCon, Sql1, WSREC.DBDir)

            With sprHis.Sheets(1)
                ' An empty page ends paging without touching rows already shown.
                If rs.Rows.Count = 0 Then
                    rs = Nothing
                    Exit Sub
                End If

                For Each row As DataRow In rs.Rows
                    YMDH = Strings.Left(row.Item("gd_ymd") & "", 6)

                    YmdOld = Trim(row.Item("gd_ymd") & "")

                    ' Orders are split into monthly tables named from the first six characters of
                    ' the visit date, e.g. 20240315 reads ch202403.
                    Sql = " SELECT * FROM ch" & YMDH & " "
                    Sql = Sql & " WHERE ch_ymd = '" & MySqlHelper.EscapeString(YmdOld) & "' AND ch_chart = '" & MySqlHelper.EscapeString(Chart) & "' "

                    Sql = Sql & " AND ch_gubun = '04' "

                    Sql = Sql & " AND ch_weibgu = '" & MySqlHelper.EscapeString(CurrentRecord.Weibgu & "") & "' "

                    Sql = Sql & " AND ch_dc <> '1' "
                    Sql = Sql & cls열람.MakeQuery("ch_ymd", mUsrR, CurrentRecord.Chart, CurrentRecord.Weibgu)
                    Sql = Sql & " ORDER BY ch_dup1 ASC, ch_dup ASC "

                    rsHis = My_SELECT(myCon, Sql, WSREC.DBDir)

                    If rsHis.Rows.Count = 0 Then
                        rsHis = Nothing
                        Continue For
                    End If

                    ' Every order row shares the same ch_ymd because of the WHERE filter, so the
                    ' initial "1" only ensures the date and exam date are written on the first row
                    ' of each visit.
                    PreYmd = 1

                    For Each row1 As DataRow In rsHis.Rows
                        Dim plAuto As Long = CLng(Trim(row1.Item("ch_auto")))

                        .RowCount = SvRow + 1
                        If PreYmd <> row1.Item("ch_ymd") & "" Then
                            .Cells(SvRow, 0).Value = Format(Val(row1.Item("ch_ymd") & ""), "0000-00-00")
                            .Cells(SvRow, 1).Value = sFormat(Trim(row1.Item("ch_gumymd") & ""), "0000-00-00")
                        End If
                        PreYmd = row1.Item("ch_ymd") & ""

                        .Cells(SvRow, 2).Value = Trim(row1.Item("ch_yscode") & "")
                        .Cells(SvRow, 3).Value = Trim(row1.Item("ch_yongbup") & "")
                        .Cells(SvRow, 4).Value = Trim(row1.Item("ch_myung") & "")
                        .Cells(SvRow, 5).Value = Trim(row1.Item("ch_ilto") & "")
                        .Cells(SvRow, 6).Value = Trim(row1.Item("ch_haesu") & "")

                        Dim plPosi = 0
                        ' Each order's time slots are stored in ptlist under its ch_auto key; each
                        ' slot gets its own spreadsheet row.
                        Sql1 = " SELECT pl_stime, pl_etime, pl_dup FROM ptlist " & " WHERE pl_chauto = " & plAuto
                        Sql1 = Sql1 & " AND pl_ymd = '" & MySqlHelper.EscapeString(YmdOld) & "' "
                        rsPtlist = My_SELECT(myCon, Sql1, WSREC.DBDir)

                        If rsPtlist.Rows.Count > 0 Then

                            For i As Integer = 0 To rsPtlist.Rows.Count - 1
                                Dim plRow = rsPtlist.Rows(i)

                                ' The first slot reuses the order's row, and each later slot
                                ' appends a row.
                                If plPosi > 0 Then
                                    .RowCount += 1
                                End If

                                .Cells(SvRow + plPosi, 7).Value = Trim(plRow.Item("pl_dup"))

                                If Trim(plRow.Item("pl_stime") & "") <> "" Then
                                    Values1 = Trim(plRow.Item("pl_stime") & "")
                                    ' Characters 9 to 12 of the stored time are shown, e.g.
                                    ' "202403151030" displays "1030".
                                    .Cells(SvRow + plPosi, 8).Value = Mid(Values1, 9, 4)
                                End If

                                If Trim(plRow.Item("pl_etime") & "") <> "" Then
                                    Values2 = Trim(plRow.Item("pl_etime") & "")
                                    .Cells(SvRow + plPosi, 9).Value = Mid(Values2, 9, 4)
                                End If

                                ' plPosi stops at the last slot's offset, so it always equals the
                                ' number of extra rows this order used.
                                If i < rsPtlist.Rows.Count - 1 Then
                                    plPosi += 1
                                End If
                            Next

                        Else
                            ' Without ptlist entries, the times come from ch_values: the first
                            ' five characters are the start and the rest, from character 6, is the
                            ' end.
                            If Not String.IsNullOrEmpty(row1.Item("ch_values") & "") Then
                                Values1 = Trim(Strings.Left(row1.Item("ch_values") & "", 5))
                                Values2 = Trim(Mid(row1.Item("ch_values") & "", 6))

                                .Cells(SvRow, 8).Value = Values1
                                .Cells(SvRow, 9).Value = Values2
                            End If
                        End If

                        ' The note, user names and colouring apply to the order's first row only.
                        .Cells(SvRow, 10).Value = Trim(row1.Item("ch_chamgo") & "")
                        .Cells(SvRow, 11).Value = Trim(row1.Item("ch_username") & "")
                        .Cells(SvRow, 12).Value = Trim(row.Item("gd_cusername") & "")

                        Select Case Trim(row1.Item("ch_mcodegubun") & "")
                            Case "M"
                                ' For "M" orders the start and end columns are cleared on every
                                ' row the order spans, including any slot rows.
                                For k As Integer = 0 To plPosi
                                    .Cells(SvRow + k, 8).Value = ""
                                    .Cells(SvRow + k, 9).Value = ""
                                Next
                                ColorFont1(SvRow, "M")
                            Case "J"
                                ColorFont1(SvRow, "J")
                            Case Else
                                ColorFont1(SvRow, "G")
                        End Select

                        ' Advances past the order's first row and all of its slot rows, so the
                        ' next order starts on a fresh row.
                        SvRow += plPosi + 1
                    Next
                Next
            End With

            sprHis.Sheets(0).RowCount = SvRow
        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Exit Sub
        End Try

        rsHis = Nothing
        rs = Nothing
    End Sub

    Private Sub SetTitle()
        Dim Loginfo = GetMuliTitle(mUsrR)
        ' The window caption becomes the title followed by the user's ID and name, e.g.
        ' "Title[ID-Name]".
        Text = String.Format("{0}[{1}-{2}]", Loginfo, mUsrR.ID, mUsrR.Name)
    End Sub

    Private Sub ChogiLoad(Optional ByVal Newchk As String = "")
        Dim rs As DataTable = Nothing
        Dim Sql As String = ""

        GijunCode = ""

        Try
            ' GijunCode becomes the last two characters of the lowest matching code, e.g. "1903"
            ' gives "03"; it stays empty when none match.
            Sql = " SELECT kt_code FROM kt "
            Sql = Sql & " WHERE LEFT(kt_code,2) = '19' "
            Sql = Sql & " AND RIGHT(kt_code,2) <> '00' "
            Sql = Sql & " AND kt_kita = '04' "
            Sql = Sql & " ORDER BY kt_code ASC "

            rs = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ' A failed lookup logs the SQL and aborts the rest of the initialisation.
            ErrLog2(Sql, True)
            Exit Sub
        End Try

        If rs.Rows.Count > 0 Then
            Dim row = rs.Rows(0)
            GijunCode = Strings.Right(row("kt_code") & "", 2)
        End If

        rs = Nothing

        Jakup = ""

        ' Jakup is set only for department "04" users whose Jinchal is neither empty nor "99", and
        ' "00" maps to empty.
        If Not (mUsrR.Bu <> "04" Or mUsrR.Jinchal = "" Or mUsrR.Jinchal = "99") Then
            Jakup = If(mUsrR.Jinchal = "00", "", mUsrR.Jinchal)
        End If

        ' MMSE 결과
        btnMMSE.Visible = (mUsrR.Bu = "04")

        ' Save and Next stay enabled only for departments 04, 99 and 10.
        If mUsrR.Bu = "04" Or mUsrR.Bu = "99" Or mUsrR.Bu = "10" Then

        Else
            cmdSave.Enabled = False
            cmdNext.Enabled = False
        End If

        '스케줄러, 검진 확정 사용 안함 처리
        If UCase(WSREC.Setup153) = "Y" Then
            stiSchedule.Visible = True
            btnSchedulelist.Visible = True
            btnPtOrderList.Visible = True
        Else
            stiSchedule.Visible = False
            btnSchedulelist.Visible = False
            btnPtOrderList.Visible = False
        End If
        stiForm.Visible = (UCase(WSREC.Setup153) = "Y" Or UCase(WSREC.Setup244) = "Y")

        SetTitle()

        ' An empty Newchk marks a first load; only then is the date reset to today, without time,
        ' and sheet 1 of sprMulri shown or hidden.
        If Trim(Newchk) = "" Then
            dtpTDBDate.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
            '초진통계바
            If WSREC.Setup167 <> "Y" Then
                sprMulri.Sheets(1).Visible = False
            Else
                sprMulri.Sheets(1).Visible = True
            End If
        End If

        ' Ensures the tables used by the later queries exist before anything reads them.
        TableCreate(myCon, "", WSREC.DBDir, "gd04")
        TableExist(myCon, "", WSREC.DBDir, "doctor", True)

        TableCreate(myCon, "", WSREC.DBDir, "ptlist")
        TableExist(myCon, "", WSREC.DBDir, "labbase", True)

        TableCreate(myCon, "", WSREC.DBDir, "ptcodelist")

        TableCreate(myCon, "", WSREC.DBDir, "instrorder")
        TableCreate(myCon, "", WSREC.DBDir, "instrorderlist")

        TableCreate(myCon, "", WSREC.DBDir, "ptschedule")
        TableCreate(myCon, "", WSREC.DBDir, "ptprogress")

        custTimeSave()
        Init()

        With cmbBeep.Items
            ' Each item's leading digit matches its index, so SelectedIndex doubles as the
            ' waiting-patient count that triggers the beep, and 0 turns it off.
            .Add("0 사용안함")
            .Add("1 명 대기시")
            .Add("2 명 대기시")
            .Add("3 명 대기시")
            .Add("4 명 대기시")
            .Add("5 명 대기시")
            .Add("6 명 대기시")
            .Add("7 명 대기시")
            .Add("8 명 대기시")
            .Add("9 명 대기시")
        End With
        cmbBeep.SelectedIndex = 0
        BEEPCNT = 0

        ' Timer1 ticks every 10 seconds from here on.
        Timer1.Enabled = True : Timer1.Interval = 10000

        ' The barcode field is only ever shown here, never hidden.
        If UCase(WSREC.Setup8) = "Y" Then
            txtBarcode.Visible = True
            lbBarCode.Visible = True
        End If

        Dim Sql1 As String = ""
        Dim YmdBuf As String = ""
        JupYmd(dtpTDBDate, YmdBuf)

        Try

            ' Clears the in-progress flag for every non-deleted record of the selected date in the
            ' current record's gd table, so a restart does not leave patients stuck as in
            ' progress.
            Sql1 = " UPDATE gd" & CurrentRecord.Gubun & " SET "
            Sql1 = Sql1 & " gd_jinryochk = '0' "
            Sql1 = Sql1 & " WHERE gd_gubun = '" & MySqlHelper.EscapeString(CurrentRecord.Gubun & "") & "'   "
            Sql1 = Sql1 & " AND gd_ymd = '" & YmdBuf & "'  "
            Sql1 = Sql1 & " AND gd_jinryochk = '1'   "
            Sql1 = Sql1 & " AND gd_dc <> '1' "
            My_EXECUTE(myCon, Sql1, WSREC.DBDir)

        Catch ex As Exception
            ' If the reset fails, TableCreate_Mulri is skipped.
            ErrLog2(Sql1, True)
            Exit Sub
        End Try

        TableCreate_Mulri()
    End Sub
End Class
