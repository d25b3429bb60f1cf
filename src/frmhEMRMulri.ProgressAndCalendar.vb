' Drives the calendar grid, the progress-note history sheets and the note editor of this form. A
' double-click or key press on a calendar cell sets the working date in CurrentRecord, repaints
' the calendar for the current chart through CheckChartCalendar, and reloads the lists. Depending
' on the selected history tab, it then loads either the chart history or the progress notes
' through ProgressRead and then ProgressChartLoad. Each query is built as SQL text, with caller
' values passed through SqlValue, and run by My_SELECT on the shared myCon connection. FormLoadChk
' keeps the sheet-change handler idle until the form has finished loading.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports cspModCommon
Imports cspVarSetup.clsVarSetup

Partial Public Class frmhEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal, so
    ''' a'b becomes a''b and a\b becomes a\\b. Appending "" turns Nothing into an empty string
    ''' before Replace runs.
    ''' </summary>
    Private Shared Function SqlValue(ByVal Value As String) As String
        Return (Value & "").Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Colours one row of the given HistorySpread sheet from StartCol to the last column. The code
    ''' "M", in any case, gives dark red text, a light orange background and a locked row. Any other
    ''' code only resets the text to black and leaves the background and lock as they were.
    ''' </summary>
    Private Sub ColorFont(ByVal nSheet As Integer, ByVal Rowcnt As Integer, ByVal FColor As String, Optional ByVal StartCol As Integer = 1)
        Dim l_Font As System.Drawing.Color
        Select Case UCase(FColor)
            Case "M"
                l_Font = Drawing.Color.FromArgb(&HC0, &H0, &H0)
            Case Else
                l_Font = Drawing.Color.Black
        End Select
        With HistorySpread.Sheets(nSheet)
            .Cells(Rowcnt, StartCol, Rowcnt, .ColumnCount - 1).ForeColor = l_Font
            ' The test is on the chosen colour, not on FColor, so the background and lock are
            ' applied only in the "M" case.
            If l_Font = Drawing.Color.FromArgb(&HC0, &H0, &H0) Then
                .Cells(Rowcnt, StartCol, Rowcnt, .ColumnCount - 1).BackColor = Drawing.Color.FromArgb(&HFF, &HE0, &HC0)
                .Cells(Rowcnt, StartCol, Rowcnt, .ColumnCount - 1).Locked = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Shades the calendar cells that have a non-cancelled hgd02 entry of type '02' for the chart
    ''' in txtChartNum. With no chart number, the calendar is left untouched.
    ''' </summary>
    Private Sub CheckChartCalendar(ByVal DateYmd As Date)
        Dim Chart As String
        Chart = txtChartNum.Text
        If Chart = "" Then Exit Sub
        Dim SqlSt As String
        Dim SqlDt As DataTable
        SqlDt = Nothing

        Dim Fstr As String = ""

        Dim stYmd As Date
        Dim FixYmd1 As Date
        Dim FixYmd2 As Date
        ' Example: if the 1st falls on a Wednesday, Weekday with a Sunday start returns 4, so
        ' AddDays(-3) lands on the Sunday before it.
        stYmd = CDate(Format(DateYmd, "yyyy-MM-01"))
        FixYmd2 = stYmd.AddDays(-Weekday(stYmd, FirstDayOfWeek.Sunday) + 1)             '해당월의 1일이 포함되어 있는 일요일
        ' Adding 41 days to that Sunday gives the Saturday six weeks later, covering the 42 cells
        ' of a six-row month grid.
        FixYmd1 = FixYmd2.AddDays(41)                                                       '입력월의 마지막일이 포함된 다음 토요일

        Dim inArry(1) As Integer
        Makecal_Dic(Me.sprCal.Sheets(0), Me.dtpTDBDate.Value)
        ' The sheet Tag maps date strings, compared here with gd_ymd values, to a two-element
        ' array used below as row and column.
        Dim Jcal As Dictionary(Of String, Integer()) = Me.sprCal.Sheets(0).Tag

        With Me.sprCal.ActiveSheet
            Fstr = " SELECT gd_ymd, gd_chk FROM hgd02 "
            Fstr &= " WHERE gd_chart = '" & SqlValue(Chart) & "' "
            Fstr &= " AND gd_gubun = '02' "
            Fstr &= " AND gd_ymd >= '" & Format(FixYmd2, "yyyyMMdd") & "' "
            Fstr &= " AND gd_ymd <= '" & Format(FixYmd1, "yyyyMMdd") & "' "
            ' The SebuGubun filter is added only when CurrentRecord carries a value, so an empty
            ' value matches every subdivision.
            If CurrentRecord.SebuGubun <> "" Then Fstr &= " AND gd_sebugubun = '" & SqlValue(CurrentRecord.SebuGubun) & "' "
            Fstr &= " AND gd_dc <> '1' "
            Fstr &= " ORDER BY gd_ymd ASC "
            SqlDt = My_SELECT(myCon, Fstr, WSREC.DBDir)
            Call Makecal_Dic(Me.sprCal.Sheets(0), Me.dtpTDBDate.Value)
            If SqlDt.Rows.Count > 0 Then
                For Each tmpRow As DataRow In SqlDt.Rows
                    SqlSt = Trim(tmpRow(0) & "")
                    If Jcal.TryGetValue(SqlSt, inArry) Then
                        With .Cells(inArry(0), inArry(1))
                            ' Characters 5-6 of the yyyyMMdd string are the month. Days from the
                            ' neighbouring months that appear in the grid get the paler shade of
                            ' the same colour pair.
                            If Format(DateYmd, "MM") = Mid(Trim(SqlSt), 5, 2) Then
                                ' Any gd_chk other than "1", including an empty value, falls to
                                ' the grey shade.
                                .BackColor = IIf(Trim(tmpRow(1) & "") = "1", Color.FromArgb(&HC0, &HFF, &HC0), Color.FromArgb(&HC0, &HC0, &HC0))      '1의 경우 환자 예약이고, 0의 경우 회의 예약건이다.
                            Else
                                .BackColor = IIf(Trim(tmpRow(1) & "") = "1", Color.FromArgb(&HDC, &HFF, &HDC), Color.FromArgb(&HDC, &HDC, &HDC))     '1의 경우 환자 예약이고, 0의 경우 회의 예약건이다.
                            End If
                        End With
                    End If
                Next
            End If
        End With
        SqlDt = Nothing
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Init(False)
    End Sub

    '경과기록, 차트설정 시행
    '차트번호를 찾아 마지막일자의 경과기록, 차트설정 가져오기
    Private Sub ProgressRead(ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String)
        '경과기록 읽어오기
        Dim SqlSt As String
        Dim SqlDt As DataTable
        SqlDt = Nothing
        Dim Chartymd As String
        Dim AutoNum As Double
        Dim tmpWeibgu As String
        Dim tmpGdymd As String
        Dim tmpDrName As String
        Dim tmpUserName As String
        Dim tmpYuhyng As String
        Dim tmpChal As String
        Dim tmpProgress As String
        Dim tmpJubsu As String
        Dim tmpDup As Integer
        Dim tmpGbn As String
        Dim Row As Integer
        Dim tmpRtf As String

        Dim tmpBohum As String = ""
        Dim tmpSaname As String = ""
        Dim tmpNowMonth As String = ""
        Dim StartDdate As String

        ' Without a date nothing is loaded, and the history sheet keeps its previous rows.
        If Trim(Ymd) = "" Then Exit Sub
        ' For weibgu "1", the upper date bound is the month value returned by ItRead, or Ymd when
        ' that is empty. Otherwise it is yyyyMM of Ymd followed by NalsuGaesan2's result for that
        ' year and month.
        If Trim(Weibgu) = "1" Then
            Call ItRead(CurrentRecord.Chart, CurrentRecord.Yuhyung, CurrentRecord.Ymd, tmpBohum, tmpSaname, tmpNowMonth)
            If UCase(Mid(Trim(WSREC.Setup42), 3, 1)) = "Y" Then              '***** 실거주지 조회를 설정한곳
                If Trim(tmpSaname) = "" Then

                End If
            Else
                If Trim(tmpBohum) <> "" Then
                End If
            End If
            If Trim(tmpNowMonth) = "" Then
                Chartymd = Ymd
            Else
                Chartymd = tmpNowMonth
            End If
        Else
            StartDdate = Format(DateAdd("d", -60, Format(Val(Ymd), "0000-00-00")), "yyyyMMdd")
            Chartymd = Strings.Left(Ymd, 6) & NalsuGaesan2(CInt(Strings.Left(Ymd, 4)), CInt(Mid(Ymd, 5, 2)))
        End If

        Dim Cyoung As String

        ' The sheet is emptied before the query, so an empty result leaves no stale rows.
        Me.sprProgressHistory.Sheets(0).RowCount = 0
        Cyoung = "G"
        Try
            SqlSt = " SELECT prog_auto, prog_ymd, prog_weibgu, prog_yuhyung, prog_jinchal, prog_dup, prog_time, prog_progress, prog_rtf, prog_username "
            SqlSt &= " FROM progressnote "
            SqlSt &= " WHERE prog_gubun = '" & Cyoung & "' "
            SqlSt &= " AND prog_saup = '" & SqlValue(Saup) & "' "
            SqlSt &= " AND prog_chart = '" & SqlValue(Chart) & "' "
            ' Weibgu, yuhyung and jinchal are not filtered, so notes of every visit type up to
            ' Chartymd are listed together.
            SqlSt &= " AND prog_ymd <= '" & SqlValue(Chartymd) & "' "
            SqlSt &= " AND prog_dc <> '1' "
            ' Newest first, so the most recent note sits at the top. Ties on the same date and
            ' time are ordered by visit type and dup number.
            SqlSt &= " ORDER BY prog_ymd DESC, prog_time DESC, prog_weibgu ASC, prog_yuhyung ASC, prog_dup ASC "
            SqlDt = My_SELECT(myCon, SqlSt, WSREC.DBDir)
            If SqlDt.Rows.Count = 0 Then
                SqlDt = Nothing : Exit Sub
            End If
            With Me.sprProgressHistory.Sheets(0)
                ' Each record takes two rows: a header row with the date, author and visit labels,
                ' and a body row with the note text.
                .RowCount = SqlDt.Rows.Count * 2
                For Each tmpRow As DataRow In SqlDt.Rows
                    AutoNum = tmpRow("prog_auto")
                    tmpWeibgu = Trim(tmpRow("prog_weibgu") & "")
                    tmpYuhyng = Trim(tmpRow("prog_yuhyung") & "")
                    tmpGdymd = Trim(tmpRow("prog_ymd") & "")
                    tmpChal = Trim(tmpRow("prog_jinchal") & "")
                    tmpProgress = Trim(tmpRow("prog_progress") & "")
                    tmpRtf = Trim(tmpRow("prog_rtf") & "")
                    tmpDup = tmpRow("prog_dup")
                    tmpUserName = Trim(tmpRow("prog_username") & "")
                    '처방내린 해당 dr 혹은 로긴유저 찾기
                    If Trim(tmpUserName) <> "" Then
                        tmpDrName = userNameSeek(tmpUserName)
                        If Trim(tmpDrName) = "" Then
                            tmpDrName = doctorNameSeek(tmpChal, tmpGdymd)
                        End If
                    Else
                        tmpDrName = doctorNameSeek(tmpChal, tmpGdymd)
                    End If
                    If Trim(tmpWeibgu) = "1" Then
                        tmpGbn = "입원"
                    Else
                        tmpGbn = "외래"
                    End If
                    ' Only these five yuhyung codes get their own label; any other code, including
                    ' empty, is shown as general.
                    Select Case Trim(tmpYuhyng)
                        Case "04" : tmpJubsu = "보험"
                        Case "05" : tmpJubsu = "의급"
                        Case "07" : tmpJubsu = "자보"
                        Case "08" : tmpJubsu = "산재"
                        Case "09" : tmpJubsu = "보험100%"
                        Case Else : tmpJubsu = "일반"
                    End Select
                    ' The eight-digit yyyyMMdd value is formatted with dashes after the fourth and
                    ' sixth digits.
                    .Cells(Row, 0).Value = Format(Val(tmpGdymd), "0000-00-00")
                    .Cells(Row, 1).Value = "【" & Trim(tmpDrName) & "】☞『" & tmpGbn & "," & tmpJubsu & "』"
                    .Cells(Row, 0, Row, 1).ForeColor = Color.Blue
                    ' Columns 2-4 of the header row keep the date, prog_auto and prog_dup of the
                    ' record, so the row can be traced back to its database entry.
                    .Cells(Row, 2).Value = Format(Val(tmpGdymd), "0000-00-00")
                    .Cells(Row, 3).Value = AutoNum
                    .Cells(Row, 4).Value = tmpDup
                    Row += 1
                    ' The body row spans the first two columns so the note text has the full
                    ' width. Column 5 keeps the RTF source beside it.
                    .AddSpanCell(Row, 0, 1, 2)
                    .Cells(Row, 0).Value = tmpProgress
                    .Cells(Row, 0).HorizontalAlignment = Spread.CellHorizontalAlignment.Left
                    .Cells(Row, 0).Font = New System.Drawing.Font("돋움", 10)
                    .Cells(Row, 5).Value = tmpRtf
                    ' The row height is set after the text and font are in place, so the preferred
                    ' height fits the wrapped note.
                    .Rows(Row).Height = .GetPreferredRowHeight(Row)
                    Row += 1
                Next
            End With
            SqlDt = Nothing
        Catch ex As Exception
            SqlDt = Nothing
            ErrLog2(ex.ToString, True)
        End Try
    End Sub
    '경과기록 시행
    Private Sub ProgressChartLoad(ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String)
        '경과기록 읽어오기
        Dim SqlSt As String
        Dim SqlDt As DataTable
        SqlDt = Nothing
        Dim Cyoung As String
        Dim myProg As String
        Dim myRtf As String

        Cyoung = "G"
        ' Matches one exact visit (same saup, weibgu, chart, yuhyung and date) with dup number 1.
        ' Only the first returned row is used.
        SqlSt = " SELECT prog_progress, prog_rtf FROM progressnote "
        SqlSt &= " WHERE prog_gubun = '" & Cyoung & "' "
        SqlSt &= " AND prog_saup = '" & SqlValue(Saup) & "' "
        SqlSt &= " AND prog_weibgu = '" & SqlValue(Weibgu) & "' "
        SqlSt &= " AND prog_chart = '" & SqlValue(Chart) & "' "
        SqlSt &= " AND prog_yuhyung = '" & SqlValue(Yuhyung) & "' "
        SqlSt &= " AND prog_ymd = '" & SqlValue(Ymd) & "' "
        SqlSt &= " AND prog_dup = 1 "
        SqlSt &= " AND prog_dc <> '1' "
        SqlDt = My_SELECT(myCon, SqlSt, WSREC.DBDir)
        If SqlDt.Rows.Count = 0 Then
            myProg = ""
            myRtf = ""
        Else
            myProg = RTrim(SqlDt.Rows(0).Item("prog_progress") & "")
            myRtf = RTrim(SqlDt.Rows(0).Item("prog_rtf") & "")
        End If
        SqlDt = Nothing

        ' The stored RTF is preferred. A string the editor rejects throws inside the empty Catch
        ' and leaves the editor as it was before the text check below.
        If Trim(myRtf) <> "" Then
            Try
                Me.txtProgress.Rtf = myRtf
            Catch
            End Try
            ' When the rendered text differs from the stored plain text, the plain text replaces
            ' it and the RTF formatting is lost.
            If Trim(Me.txtProgress.Text) <> Trim(myProg) Then Me.txtProgress.Text = myProg
        Else
            Me.txtProgress.Text = myProg
        End If
    End Sub
    ''' <summary>
    ''' Fills the second history sheet with every cc entry of group '05', ordered by code, one row
    ''' per entry.
    ''' </summary>
    Private Sub ConferCCLoad()
        Dim SqlSt As String
        Dim SqlDt As DataTable
        SqlDt = Nothing
        Dim Row As Integer

        Me.sprProgressHistory.Sheets(1).RowCount = 0

        Try
            SqlSt = " SELECT cc_code, cc_myung FROM cc "
            SqlSt &= " WHERE cc_gubun = '05' "
            SqlSt &= " ORDER BY cc_code ASC "
            SqlDt = My_SELECT(myCon, SqlSt, WSREC.DBDir)
            If SqlDt.Rows.Count = 0 Then
                SqlDt = Nothing : Exit Sub
            End If
            With Me.sprProgressHistory.Sheets(1)
                .RowCount = SqlDt.Rows.Count
                For Each tmpRow As DataRow In SqlDt.Rows
                    .Cells(Row, 0).Value = Trim(tmpRow("cc_code") & "")
                    .Cells(Row, 1).Value = Trim(tmpRow("cc_myung") & "")
                    Row += 1
                Next
            End With
            SqlDt = Nothing
        Catch ex As Exception
            SqlDt = Nothing
            ErrLog2(ex.ToString, True)
        End Try

    End Sub
    Private Sub sprProgressHistory_ActiveSheetChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sprProgressHistory.ActiveSheetChanged
        If FormLoadChk = False Then Exit Sub                '전체 로딩이 끝난 상태가 아닌경우 작동않함
        ' Only sheet 1 reacts, and it is reloaded from the database every time it becomes active.
        Select Case Me.sprProgressHistory.ActiveSheetIndex
            Case 1
                ConferCCLoad()
        End Select
    End Sub
    Private Sub sprCal_CellDoubleClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCal.CellDoubleClick
        Dim myChart As String = txtChartNum.Text
        Dim Col As Integer

        ' Example: a double-click in column 4 is handled as column 5, while column 3 stays column
        ' 3.
        Col = IIf(e.Column Mod 2 = 0, e.Column + 1, e.Column)      '짝수칼럼을 클릭해도 홀수칼럼을 클릭한것으로 간주
        ' Cancelling stops the grid's default double-click edit. It is set before the header
        ' check, so header double-clicks are cancelled too.
        e.Cancel = True
        If e.Row < 0 Then Exit Sub
        PatientList1.Clear()
        ' The previous selection's grids and editor are cleared before anything is reloaded for
        ' the new date.
        Call sprClear(New Object() {sprSk, HistorySpread, sprProgressHistory}, False)
        txtProgress.Text = ""
        With Me.sprCal.Sheets(0)
            With Me.sprCal.Sheets(0)
                e.Cancel = True
                .SetActiveCell(.ActiveRowIndex, Col)                            '현재 위치한 칼럼의 가용일자를 가져오기위함
            End With
            With sprCal.Sheets(0)
                ' Only a cell whose Tag holds a Date changes the working date. Otherwise
                ' dtpTDBDate and CurrentRecord.Ymd keep their previous values.
                If TypeOf (.Cells(.ActiveRowIndex, Col).Tag) Is Date Then           '활성화된 셀이 가용일자를 가진 경우만
                    dtpTDBDate.Value = CDate(.Cells(.ActiveRowIndex, Col).Tag)
                    CurrentRecord.Ymd = Format(dtpTDBDate.Value, "yyyyMMdd")
                End If
            End With
            If myChart <> "" Then
                Call JinryoChkQuery()
                ' The chart number captured on entry is written back after JinryoChkQuery, so the
                ' calendar shading below uses that chart.
                Me.txtChartNum.Text = myChart
                Call CheckChartCalendar(dtpTDBDate.Value)
                Me.BtnPastMemo1.Init("hgd02", CurrentRecord.Chart, CurrentRecord.Ymd, txtMemo, Jakup)
            Else
                Call Makecal_Dic(Me.sprCal.Sheets(0), Me.dtpTDBDate.Value)
            End If
            ' The clicked cell is painted after the calendar has been rebuilt and shaded, so this
            ' selection colour is not overwritten. It uses e.Row, not the active row.
            .Cells(e.Row, Col).BackColor = Drawing.Color.FromArgb(&HFF, &HC0, &HFF)
            Call InwonCount(Me.txtWeDayhap, Me.txtWeMonhap, Me.txtIbDayhap, Me.txtIbMonhap, "hgd02", dtpTDBDate.Value, Jakup)
            Call ListLoad(Nothing)
            Call JinryoChkQuery()
            Call SkQuery(sprSk, CurrentRecord, CurrentRecord.Ymd, True)
            ' Tab index 0 loads the chart history and button colours. Any other tab loads the
            ' progress-note history and then the exact-visit note into the editor.
            If Me.tabHis.SelectedTabIndex = 0 Then              '선택된 tab이 이력에 대한 것이면 Chartload로 설정된 데이타를 select하여 가져온다.
                Call Chquery(myChart, CurrentRecord.Ymd)
                Call PTlistInsert(myChart, CurrentRecord.Ymd)          '버튼색
            Else
                Call ProgressRead(CurrentRecord.Saup, CurrentRecord.Weibgu, CurrentRecord.Chart, CurrentRecord.Yuhyung, CurrentRecord.Jinchal, CurrentRecord.Ymd) '경과기록 가져오기
                Call ProgressChartLoad(CurrentRecord.Saup, CurrentRecord.Weibgu, CurrentRecord.Chart, CurrentRecord.Yuhyung, CurrentRecord.Jinchal, CurrentRecord.Ymd)     '경과기록 순서에 따라 Chart로딩
            End If
            Call Dayjung()                                      '주사스케줄 날짜별 정리하기
            Call Jujung()                                       '주사스케줄 날짜별 정리하기
            Call ChamgoQuery()
            ' The record number is read last, after the reloading calls above have run for the new
            ' date.
            CurrentRecord.Auto = PatientList1.GetGdAuto(myChart, CurrentRecord.Yuhyung, CurrentRecord.Jinchal)
        End With
    End Sub
    Private Sub sprCal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprCal.KeyDown
        With sprCal.Sheets(0)
            ' Any key pressed on the calendar runs the double-click handler for the active cell,
            ' as a left click with no modifiers.
            Call sprCal_CellDoubleClick(sender, New FarPoint.Win.Spread.CellClickEventArgs(sprCal.GetRootWorkbook, .ActiveRowIndex, .ActiveColumnIndex, 0, 0, MouseButtons.Left, False, False))
        End With
    End Sub

    Private Sub cmdInput_Click(sender As Object, e As EventArgs) Handles cmdInput.Click
        Dim myJung As String
        ' clsKicho is loaded from cspKicho.dll at run time, so Jung below is a late-bound call
        ' resolved only when it runs.
        Dim ClsInst As Object = DllReflection("cspKicho.dll", "clsKicho")
        Dim TmpUser As New userRecord
        TmpUser = hmUsrR
        ' Permission is checked on a copy that starts as hmUsrR. Jung runs only when the check
        ' passes, and it receives the editor's plain text with group code "05", the same group
        ' ConferCCLoad lists.
        If authReadFromID(TmpUser, "증상등록", True) Then
            myJung = Trim(txtProgress.Text)
            Call ClsInst.Jung(WSREC, myCon, TmpUser, "05", myJung)
            ClsInst = Nothing
        End If
    End Sub

    Private Sub cmdPCancel_Click(sender As Object, e As EventArgs) Handles cmdPCancel.Click
        txtProgress.Text = ""
    End Sub

    Private Sub cmdPFont_Click(sender As Object, e As EventArgs) Handles cmdPFont.Click
        Dim MF As New System.Windows.Forms.FontDialog
        MF.ShowColor = True
        ' Any result other than Cancel applies the chosen font and colour, and only to the current
        ' selection in the editor.
        If MF.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            txtProgress.SelectionFont = MF.Font
            txtProgress.SelectionColor = MF.Color
        End If
    End Sub
    Private Sub pBtnSeek()
        ' Shows a warning when PassYn is set and the user's department is not "04". Nothing else
        ' is blocked here.
        If WSREC.PassYn And UserBuseo <> "04" Then Call Msg("사용자가 물리치료실인 경우만 등록할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
    End Sub



End Class
