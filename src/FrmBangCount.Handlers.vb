' Event handlers and helpers for a form that counts radiology examinations. The date pickers, the
' room, visit-type, category and equipment combos, and the picked codes in sprCode give the
' filters that cmdOk_Click checks and passes to DataAdd. DataDisplay then shows the result on one
' of three ListSpread sheets. Option buttons pick the sheet: 0 is the list, 1 the daily total and
' 2 the monthly total, and printing and Excel export use the same index. Codes are chosen by
' double-clicking rows of ChartSpread, which McDataLoad fills. Several handlers act only while the
' shared IsChecked flag is True.
Imports cspModCommon.modCommon
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread

Partial Public Class FrmBangCount
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Looks up the exact kt_code and returns the trimmed kt_myung of the first row, or "" when
    ''' nothing matches or the query throws. No return type is declared, so the function returns
    ''' Object, holding a String on every path.
    ''' </summary>
    Private Function MyungSeek(ByVal KtCode As String) '코드에 대한 명칭
        Dim Dt As DataTable = Nothing
        Dim strQuery As String = ""
        Try
            strQuery = " SELECT kt_myung FROM kt "
            ' Appending "" turns a Nothing code into an empty string before escaping, so a null
            ' input searches for kt_code = '' instead of failing.
            strQuery += " WHERE kt_code = '" & MySqlHelper.EscapeString(KtCode & "") & "' "
            Dt = My_SELECT(myCon, strQuery, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strQuery, True)
            Return ""
        End Try
        If Dt.Rows.Count = 0 Then
            MyungSeek = ""
        Else
            MyungSeek = Trim(Dt.Rows(0).Item("kt_myung") & "")
        End If
        Dt = Nothing
    End Function

    ''' <summary>
    ''' Returns the number of days in a month as a string. Cyy must be four digits and Cmm two,
    ''' because the eight-digit yyyyMM01 number is reshaped by the 0000-00-00 mask. For Cmm "04" the
    ''' code adds one month to day 1, subtracts one day and returns "30".
    ''' </summary>
    Public Function NalsuGaesan(ByVal Cyy As String, ByVal Cmm As String) As String
        '//해당월의 말일자 계산
        '입력값 : Cyy : 년(yyyy)  Cmm : 월(mm)

        Dim tymd As String = CDate(Format(Val(Cyy & Cmm & "01"), "0000-00-00"))
        Return DateAndTime.Day(CDate(CStr(DateAdd("d", -1, DateAdd("m", 1, Year(CDate(tymd)) & "-" & Month(CDate(tymd)) & "-1")))))
    End Function

    ''' <summary>
    ''' Adds up the numeric cells of column Col on sheet tSheet, from row 0 through MaxRow
    ''' inclusive. Rows whose first cell starts with "계" are skipped, so summary rows are not added
    ''' into the sum. Non-numeric or empty cells are ignored; for example, cells 3, "", 5 and a "계"
    ''' row holding 8 give 8.
    ''' </summary>
    Private Function RowTotal(ByVal tSheet As Integer, ByVal MaxRow As Integer, ByVal Col As Integer) As Long

        Dim wSheet As SheetView = ListSpread.Sheets(tSheet)
        Dim r As Long
        RowTotal = 0

        For r = 0 To MaxRow
            If Strings.Left(wSheet.GetText(r, 0), 1) <> "계" Then
                If IsNumeric(wSheet.GetText(r, Col)) Then
                    RowTotal = RowTotal + CLng(wSheet.GetText(r, Col))
                End If
            End If
        Next
        wSheet = Nothing
    End Function

    ''' <summary>
    ''' Returns the name of a kt row whose first two code characters are '45' and whose characters
    ''' 3-4 equal the given code. There is no ORDER BY, so when several rows match, the database
    ''' decides which one is returned. An empty table or a failed query gives "".
    ''' </summary>
    Private Function SebuJangbiQuery(ByVal SebuJangbi As String) As String

        Dim Dt As DataTable = Nothing
        Dim strQuery As String = ""

        Try
            strQuery = " SELECT kt_myung FROM kt  "
            strQuery += "  WHERE LEFT(kt_code, 2) = '45' "
            strQuery += "  AND MID(kt_code, 3, 2) = '" & MySqlHelper.EscapeString(SebuJangbi & "") & "'  "
            Dt = My_SELECT(myCon, strQuery, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strQuery, True)
            Return ""
        End Try
        If Dt.Rows.Count = 0 Then
            SebuJangbiQuery = ""
        Else
            SebuJangbiQuery = Dt.Rows(0).Item(0) & ""
        End If
        Dt = Nothing

    End Function

    ''' <summary>
    ''' Refills cmbGubun with a leading "00" entry followed by "code name" items. Each item starts
    ''' with a two-character code, because cmdOk_Click reads the selection back with
    ''' Strings.Left(..., 2).
    ''' </summary>
    Private Sub sBuCodeLoad()

        Dim genDt As DataTable = Nothing
        Dim strQuery As String = ""
        Try
            strQuery = " SELECT MID(kt_code, 3, 2), kt_myung FROM kt "
            strQuery += " WHERE LEFT(kt_code, 2) = '19' "
            strQuery += " AND kt_kita = '05' "
            strQuery += " AND MID(kt_code, 3, 2) <> '00' "
            strQuery += " ORDER BY kt_code ASC "
            genDt = My_SELECT(myCon, strQuery, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strQuery, True)
            Exit Sub
        End Try

        Dim it As ComboBox.ObjectCollection = cmbGubun.Items
        it.Clear()
        it.Add("00 전       체")
        If genDt.Rows.Count > 0 Then
            With genDt
                For Each r As DataRow In .Rows
                    it.Add(r(0) & "" & " " & r(1) & "")
                Next
            End With
        End If
        ' Selecting index 0 raises cmbGubun_SelectedIndexChanged, which reloads ChartSpread only
        ' while IsChecked is True.
        cmbGubun.SelectedIndex = 0

        it = Nothing : genDt = Nothing

    End Sub

    ''' <summary>
    ''' Prints sheet Index of ListSpread with a title and filter header. When prtDialog is True, the
    ''' empty-data check and the closing confirmation are skipped, and the user chooses the printer
    ''' in the dialog.
    ''' </summary>
    Private Sub SheetPrint(ByVal Index As Integer, Optional ByVal prtDialog As Boolean = False)

        Dim fdate As String, edate As String, prtDate As String
        Dim chkIb As String = "", chkIbStr As String = "", Title As String = ""
        Dim print_info As PrintInfo
        Dim HeaderLeft As String, HeaderCenter As String
        Dim strHeaderFont As String, strHeaderFont2 As String
        Dim SmartPrint1 As SmartPrintRulesCollection

        If prtDialog = False Then
            ' The empty check looks at the active sheet, not at Sheets(Index).
            If ListSpread.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
                Msg("출력 할 자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        fdate = Format(CDate(dtpSymd.Value), "yyyy-MM-dd")
        edate = Format(CDate(dtpEymd.Value), "yyyy-MM-dd")

        ' optWe is tested before optIb. When neither is checked, chkIb stays "" and the header
        ' shows the combined outpatient plus inpatient label.
        If optWe.Checked = True Then
            chkIb = 2
        ElseIf optIb.Checked = True Then
            chkIb = 1
        End If

        If chkIb = "1" Then
            chkIbStr = "     * 입  원"
        ElseIf chkIb = "2" Then
            chkIbStr = "      *외  래"
        Else
            chkIbStr = "      *외래+입원"
        End If

        If Index = 0 Then
            Title = " 방사선 명 부 출 력 "
        ElseIf Index = 1 Then
            Title = " 방사선 일 별 집 계 출 력 "
        ElseIf Index = 2 Then
            Title = " 방사선 월 별 집 계 출 력 "
        End If

        Dim tmpjinchal = "        *진료실 : " & Trim(cmbJinchal.Text)

        prtDate = Format(Date.Now, "yyyy-MM-dd")

        ' 용지설정'

        print_info = ListSpread.Sheets(Index).PrintInfo

        ' These are FarPoint header codes: /fn sets the font name, /fz the size, /c centers, /l
        ' aligns left, /r aligns right, /p prints the page number and /n starts a new line.
        strHeaderFont = "/fn""돋움""/fz""20""/fb0/fi0/fu0/fk0/fs1"
        strHeaderFont2 = "/fn""돋움""/fz""10""/fb0/fi0/fu0/fk0/fs2"


        ' Although it is named HeaderLeft, the /c code makes this the centered title line.
        ' HeaderCenter then adds a left-aligned filter line with the page number on the right.
        HeaderLeft = "/c" & strHeaderFont & Title & "/n /n "
        HeaderCenter = "/l" & strHeaderFont2 & "출력일자 : " & prtDate & "        * 일 자 : " & fdate & "~" & edate & chkIbStr + tmpjinchal & strHeaderFont2 & "/r#Page : /p/n "
        '--> 용지설정끝

        print_info.Header = HeaderLeft & HeaderCenter

        '''' 출력형식 설정 '''''''''''''''''''

        print_info.Orientation = PrintOrientation.Landscape
        print_info.PrintType = PrintType.All
        print_info.UseSmartPrint = True
        SmartPrint1 = New SmartPrintRulesCollection
        ' The scale rule starts at full size and shrinks in 0.01 steps down to 0.3 until the sheet
        ' fits. With SmartPrintPagesWide set to 1, the output is shrunk to one page wide, while
        ' 1000 pages tall leaves the height practically unlimited.
        SmartPrint1.Add(New ScaleRule(ResetOption.All, CSng(1), CSng(0.3), CSng(0.01)))
        print_info.SmartPrintRules = SmartPrint1
        print_info.SmartPrintPagesWide = 1
        print_info.SmartPrintPagesTall = 1000

        If prtDialog = True Then
            print_info.ShowPrintDialog = True
        End If

        ' When ShowPrintDialog was set above, PrintSheet shows the printer dialog before printing.
        ListSpread.PrintSheet(Index)
        print_info = Nothing

        If prtDialog = False Then
            Msg("출력되었습니다.!!", MessageBoxButtons.OK, 1, "")
        End If

    End Sub

    ''' <summary>
    ''' Clears cmbSJangbi and refills it with the '45'-prefixed codes whose kt_kita equals Code.
    ''' Each item shows characters 3-4 of kt_code and then the name. Because the clear happens
    ''' before the query, a failed query leaves the combo empty.
    ''' </summary>
    Private Sub SJangbiLoad(ByVal Code As String)

        Dim genDt As DataTable = Nothing
        Dim strQuery As String = ""

        cmbSJangbi.Items.Clear()
        Try
            strQuery = " SELECT kt_code, kt_myung FROM kt "
            strQuery += " WHERE LEFT(kt_code, 2) = '45'   "
            strQuery += " AND MID(kt_code, 3, 2) <> '00'   "
            strQuery += " AND kt_kita = '" & MySqlHelper.EscapeString(Code & "") & "'   "
            strQuery += " ORDER BY kt_code ASC   "
            genDt = My_SELECT(myCon, strQuery, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strQuery, True)
            Exit Sub
        End Try
        If genDt.Rows.Count > 0 Then
            With cmbSJangbi.Items

                For Each r As DataRow In genDt.Rows
                    .Add(Mid(r("kt_code"), 3, 2) & " " & Trim(r("kt_myung") & ""))
                Next
            End With
        End If
        genDt = Nothing

    End Sub

    ' xraycount 테이블생성 및 삭제
    Private Sub TmpTableCreate()

        ' Drops xraycount in the "test" database when it exists and then recreates it empty. If
        ' the drop fails, the method returns before the create.
        Dim strQuery As String = ""

        If TableExist(myCon, "", "test", "xraycount", False) = True Then
            Try
                strQuery = " DROP TABLE xraycount "
                My_EXECUTE(myCon, strQuery, "test")
            Catch ex As Exception
                ErrLog2(strQuery, True)
                Exit Sub
            End Try
        End If

        '-->집계테이블 생성
        Try
            strQuery = " CREATE TABLE xraycount ( "
            strQuery += " xc_jinchal CHAR(2) NOT NULL, "
            strQuery += " xc_chart VARCHAR(8) NOT NULL, "
            strQuery += " xc_yuhyung CHAR(2) NOT NULL, "
            strQuery += " xc_ymd VARCHAR(8) NOT NULL, "
            strQuery += " xc_code VARCHAR(8) NOT NULL, "
            strQuery += " xc_index CHAR(1) DEFAULT '0', "
            strQuery += " xc_myung VARCHAR(80) DEFAULT ' ', "
            strQuery += " xc_suname VARCHAR(50) DEFAULT ' ', "
            strQuery += " xc_sex CHAR(1) DEFAULT ' ', "
            strQuery += " xc_nai CHAR(3) DEFAULT ' ', "
            strQuery += " xc_xrayno VARCHAR(30) DEFAULT ' ', "
            strQuery += " xc_yongbup VARCHAR(10) DEFAULT ' ', "
            strQuery += " xc_xray CHAR(60) DEFAULT ' ', "
            strQuery += " xc_buwi VARCHAR(60) DEFAULT ' ', "
            strQuery += " xc_jangbi VARCHAR(60) DEFAULT ' ', "
            strQuery += " xc_sebujangbi VARCHAR(60) DEFAULT ' ', "
            strQuery += " xc_yakgu CHAR(1) DEFAULT ' ', "
            strQuery += " xc_count INTEGER DEFAULT 0, "
            strQuery += " xc_jinchalmyung VARCHAR(30) DEFAULT ' ', "
            ' The five-column key allows one row per room, chart, type, day and code, so inserting
            ' the same combination twice is rejected.
            strQuery += " PRIMARY KEY ( xc_jinchal, xc_chart, xc_yuhyung, xc_ymd, xc_code )) "
            My_EXECUTE(myCon, strQuery, "test")
        Catch ex As Exception
            ErrLog2(strQuery, True)
        End Try

    End Sub

    ' X선 번호
    Private Function XrayNOSeek(ByVal Chart As String) As String

        Dim Dt As DataTable = Nothing
        Dim strQuery As String = ""

        Try
            ' Setup21 "M" reads xr.xr_num and any other value reads wj.wj_xray. Both columns are
            ' aliased xrayno, and the DataTable's case-insensitive column lookup lets the code
            ' read it as "XrayNO".
            If WSREC.Setup21 = "M" Then
                strQuery = " SELECT xr_num AS xrayno FROM xr "
                strQuery += " WHERE xr_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' "
            Else
                strQuery = " SELECT wj_xray AS xrayno FROM wj "
                strQuery += " WHERE wj_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' "
            End If
            Dt = My_SELECT(myCon, strQuery, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strQuery, True)
            Return ""
        End Try

        If Dt.Rows.Count = 0 Then
            XrayNOSeek = ""
        Else
            XrayNOSeek = GetStr(Trim(Dt.Rows(0).Item("XrayNO") & ""), 0)
        End If
        Dt = Nothing

    End Function

    ' 판독의 코드를 포함하는지 check
    Private Function YsCodeChk(ByVal Code As String, ByVal MsgYn As Boolean) As Boolean

        ' Returns False when Code, trimmed and compared without case, already appears in column 0
        ' of sprCode. The duplicate message appears only when MsgYn is False. An empty sheet makes
        ' the loop run zero times, so the result is True.
        YsCodeChk = True

        Dim SY As SheetView
        Dim i As Integer

        SY = sprCode.ActiveSheet
        With SY
            For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If UCase(.GetText(i, 0)) = UCase(Trim(Code)) Then
                    If MsgYn = False Then
                        Msg("이미 등록된 코드입니다.!!!", MessageBoxButtons.OK, 1, "")
                    End If
                    YsCodeChk = False
                    Exit Function
                End If
            Next
        End With
        SY = Nothing

    End Function

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged

        ' Both branches empty sprCode, so picked codes never survive a toggle. When checked,
        ' cmdOk_Click skips the code list and sends a one-element empty array; when unchecked,
        ' ChartSpread is reloaded with no filter.
        If chkAll.Checked = True Then
            ChartSpread.Enabled = False
            sprCode.ActiveSheet.RowCount = 0
        Else
            McDataLoad("", "")
            ChartSpread.Enabled = True
            sprCode.ActiveSheet.RowCount = 0
        End If

    End Sub

    Private Sub chkJinchal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkJinchal.CheckedChanged

        Dim wGubun As Integer
        ' Redisplays with the same option-to-sheet mapping as printing; if no option is checked,
        ' wGubun keeps its default of 0.
        If optMyung.Checked = True Then
            wGubun = 0
        ElseIf optDayJip.Checked = True Then
            wGubun = 1
        ElseIf optMonthJip.Checked = True Then
            wGubun = 2
        End If
        Call DataDisplay(wGubun)

    End Sub

    Private Sub cmbBuwi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbBuwi.KeyDown

        If e.KeyCode = Keys.Enter Then
            cmbJangbi.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Enter moves focus along the chain cmbGubun, cmbBuwi, cmbJangbi, cmbSJangbi.
    ''' </summary>
    Private Sub cmbGubun_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbGubun.KeyDown

        If e.KeyCode = Keys.Enter Then
            cmbBuwi.Focus()
        End If

    End Sub

    Private Sub cmbJangbi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbJangbi.KeyDown

        If e.KeyCode = Keys.Enter Then
            cmbSJangbi.Focus()
        End If

    End Sub

    Private Sub cmbJangbi_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJangbi.SelectedIndexChanged

        Dim SebuCode As String
        ' The first two characters of the equipment item become the kt_kita filter for the
        ' sub-equipment list.
        SebuCode = Strings.Left(cmbJangbi.Text, 2)
        Call SJangbiLoad(SebuCode)

    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        ' With no option checked, wGubun stays 0 here, whereas the print handlers fall back to 2.
        Dim wGubun As Integer
        If optMyung.Checked = True Then
            wGubun = 0
        ElseIf optDayJip.Checked = True Then
            wGubun = 1
        ElseIf optMonthJip.Checked = True Then
            wGubun = 2
        End If

        Call ExcelSave(wGubun)
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' Disposing the form closes it.
        Me.Dispose()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        Dim SY As SheetView
        ' The active result sheet is emptied before validation, so a rejected request still leaves
        ' it blank.
        SY = ListSpread.ActiveSheet
        If SY.RowCount > 0 Then
            SY.RemoveRows(0, SY.RowCount)
        End If
        SY = Nothing

        Dim Fdate As String = Format(dtpSymd.Value, "yyyyMMdd")
        If IsDate(Format(Val(Fdate), "0000-00-00")) = False Then
            Msg("시작일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpSymd.Focus()
            Exit Sub
        End If
        Dim Tdate As String = Format(dtpEymd.Value, "yyyyMMdd")
        If IsDate(Format(Val(Tdate), "0000-00-00")) = False Then
            Msg("종료일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If

        ' Both dates are fixed-width yyyyMMdd strings, so a string comparison orders them the same
        ' way as the dates.
        If Trim(Fdate) > Trim(Tdate) Then
            Msg("종료일자가 시작일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If

        Dim wJinchal As String
        wJinchal = Strings.Left(cmbJinchal.Text, 2)

        Dim wGubun As String
        ' The visit type is sent as "1" for optIb, "2" for optWe and "9" when neither is checked.
        If optIb.Checked = True Then
            wGubun = "1"
        ElseIf optWe.Checked = True Then
            wGubun = "2"
        Else
            wGubun = "9"
        End If

        Dim wCode As String
        wCode = Strings.Left(cmbGubun.Text, 2)

        Dim wBuwi As String
        wBuwi = Strings.Left(cmbBuwi.Text, 2)

        Dim wJangbi As String
        wJangbi = Strings.Left(cmbJangbi.Text, 2)

        Dim wSJangbi As String
        wSJangbi = Strings.Left(cmbSJangbi.Text, 2)

        Dim wYsArray() As String = Nothing
        Dim r As Long

        ' The array always has at least one element, so DataAdd receives a single empty string
        ' when all codes are selected.
        ReDim Preserve wYsArray(0)

        If chkAll.Checked = False Then

            SY = sprCode.ActiveSheet
            With SY
                If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
                    Msg("집계할 코드를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                ' Rows 0 through the last non-empty row are copied, so blank rows in between
                ' arrive as empty strings.
                For r = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    ReDim Preserve wYsArray(r)
                    wYsArray(r) = Trim(.GetText(r, 0))
                Next
            End With
            SY = Nothing
        End If

        Dim ShowIndex As Integer

        If optMyung.Checked = True Then
            ShowIndex = 0
        ElseIf optDayJip.Checked = True Then
            ShowIndex = 1
        ElseIf optMonthJip.Checked = True Then
            ShowIndex = 2
        End If
        ' The three buttons are disabled while DataAdd runs, so a second click cannot start a
        ' parallel run. They are re-enabled whether or not the data was added, and DataDisplay
        ' runs only on success.
        cmdOk.Enabled = False
        cmdPrint.Enabled = False
        cmdPrinter.Enabled = False

        If DataAdd(Fdate, Tdate, wGubun, wCode, wBuwi, wJangbi, wSJangbi, wYsArray, wJinchal) = True Then
            Call DataDisplay(ShowIndex)
        End If

        cmdOk.Enabled = True
        cmdPrint.Enabled = True
        cmdPrinter.Enabled = True

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Dim Index As Integer

        ' Any state other than optMyung or optDayJip prints the monthly sheet 2.
        If optMyung.Checked = True Then
            Index = 0
        ElseIf optDayJip.Checked = True Then
            Index = 1
        Else
            Index = 2
        End If

        Call SheetPrint(Index)

    End Sub

    Private Sub cmdPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrinter.Click

        ' Uses the same mapping as cmdPrint_Click but passes True, which shows the printer dialog
        ' and skips the empty check.
        Dim Index As Integer

        If optMyung.Checked = True Then
            Index = 0
        ElseIf optDayJip.Checked = True Then
            Index = 1
        Else
            Index = 2
        End If

        Call SheetPrint(Index, True)

    End Sub

    Private Sub dtpEymd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpEymd.ValueChanged

        ' Reloads the room combo for the new end date, in yyyyMMdd form, only while IsChecked is
        ' True.
        If IsChecked = True Then
            Call JinchalLoad(Format(dtpEymd.Value, "yyyyMMdd"), cmbJinchal, "")
        End If

    End Sub

    ' 일별집계
    Private Sub optDayJip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDayJip.CheckedChanged

        ' CheckedChanged fires for the button losing its check as well, so the inner test limits
        ' the redisplay to the button being selected.
        If IsChecked = True Then
            If optDayJip.Checked = True Then
                Dim wGubun As Integer
                wGubun = 1
                Call DataDisplay(wGubun)
            End If
        End If

    End Sub

    ' 월별집계
    Private Sub optMonthJip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMonthJip.CheckedChanged

        If IsChecked = True Then
            If optMonthJip.Checked = True Then
                Dim wGubun As Integer
                wGubun = 2
                Call DataDisplay(wGubun)
            End If
        End If

    End Sub

    ' 명부출력
    Private Sub optMyung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMyung.CheckedChanged

        If IsChecked = True Then
            If optMyung.Checked = True Then
                Dim wGubun As Integer
                wGubun = 0
                Call DataDisplay(wGubun)
            End If
        End If

    End Sub

    Private Sub SprCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprCode.KeyDown

        Dim SY As SheetView
        SY = sprCode.ActiveSheet

        ' Delete removes the active row, which drops that code from the list cmdOk_Click will
        ' send.
        If e.KeyCode = Keys.Delete Then
            SY.RemoveRows(SY.ActiveRowIndex, 1)
        End If

        SY = Nothing


    End Sub

    Private Sub SprYs_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles ChartSpread.CellClick

        ' Right-clicking the header of column 0 opens an empty code search box, and column 1 opens
        ' a name search box. Only one of the two boxes is visible at a time.
        If e.Button = MouseButtons.Right Then
            If e.Column = 0 And e.ColumnHeader = True Then
                txtCode.Text = ""
                txtCode.Visible = True
                txtMyung.Visible = False
                txtCode.Focus()
            ElseIf e.Column = 1 And e.ColumnHeader = True Then
                txtMyung.Text = ""
                txtCode.Visible = False
                txtMyung.Visible = True
                txtMyung.Focus()
            End If
        End If

    End Sub

    Private Sub SprYs_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles ChartSpread.CellDoubleClick

        Dim Code As String
        Dim Myung As String
        Dim Ilmyung As String
        Dim Jusa As String

        Dim SY As SheetView
        SY = ChartSpread.ActiveSheet
        ' Row -1 is a header click, which copies nothing.
        If e.Row >= 0 Then
            Code = SY.GetText(e.Row, 0)
            Myung = SY.GetText(e.Row, 1)
            Ilmyung = SY.GetText(e.Row, 2)
            Jusa = SY.GetText(e.Row, 3)

            SY = Nothing

            ' The row is copied only when YsCodeChk finds no duplicate; passing False lets it warn
            ' the user.
            If YsCodeChk(Code, False) = True Then
                SY = sprCode.ActiveSheet
                With SY
                    ' Resizing to the last non-empty row + 2 drops trailing blank rows and adds
                    ' one new row. An empty sheet (-1) gets 1 row and writes row 0; with data
                    ' ending at row 2 it gets 4 rows and writes row 3.
                    .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 2
                    .Cells(.RowCount - 1, 0).Value = Code
                    .Cells(.RowCount - 1, 1).Value = Myung
                    .Cells(.RowCount - 1, 2).Value = Ilmyung
                    .Cells(.RowCount - 1, 3).Value = Jusa
                End With
                SY = Nothing
            End If
        End If

    End Sub

    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown

        If e.KeyCode = Keys.Enter Then

            Dim Code As String = txtCode.Text

            ' McDataLoad reports whether any row matched. On a miss, focus stays in the box; on a
            ' hit, the first result cell is activated so the user can move on to ChartSpread.
            If Not McDataLoad("코드", Code) Then
                Msg("데이타가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                txtCode.Focus()
            Else
                ChartSpread.ActiveSheet.SetActiveCell(0, 0)
                ChartSpread.Focus()
            End If
        End If

    End Sub

    Private Sub txtMyung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMyung.KeyDown

        If e.KeyCode = Keys.Enter Then

            Dim Nmae As String
            Nmae = txtMyung.Text

            ' The same search as txtCode_KeyDown, keyed by name instead of code.
            If Not McDataLoad("명칭", Nmae) Then
                Msg("데이타가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                txtMyung.Focus()
            Else
                ChartSpread.ActiveSheet.SetActiveCell(0, 0)
                ChartSpread.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Handles both cmbJinchal and cmbGubun, reloading ChartSpread with no search text whenever
    ''' either selection changes while IsChecked is True.
    ''' </summary>
    Private Sub cmbGubun_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJinchal.SelectedIndexChanged, cmbGubun.SelectedIndexChanged

        If IsChecked = True Then
            Call McDataLoad("", "")
        End If

    End Sub

End Class
