' Loads up to five earlier dated records for one chart into the second sheet of sprHOrder, cancels
' the checked chimguRecord rows, and handles list, tooltip, layout and settings events on the
' frmhEMRChimGu form. ChHisQuery runs only from sprHOrder_ActiveSheetChanged, and only when
' ListGdData holds exactly one gdRecord; it appends rows through chQuerySql and chCGDisplay.
' 취소_Click writes to monthly tables named by MonthTable, with values escaped by SqlText, then
' reloads through ListLoad and chQuery. FormLoadChk stops the sheet-change handlers from running
' before the form has loaded.
Imports ComPublic
Imports cspCalculateStructure
Imports cspChPrint
Imports cspControls.cControl
Imports cspDrawPrint
Imports cspModCommon.cls15Form
Imports cspModCommon.cls5Query
Imports cspModCommon.cls열람
Imports cspModCommon.cls일반
Imports cspModCommon.cls초기값
Imports cspModCommon.modCommon
Imports cspModComRecord
Imports cspModComRecord.modComRecord
Imports cspModComSpread
Imports cspModComSpread.modComSPR
Imports cspModels.Models
Imports CefSharp
Imports cspVarSetup
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports cspModels.Repositories
Imports DevComponents.DotNetBar.Controls

Partial Public Class frmhEMRChimGu
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Nothing becomes an empty string before escaping, so callers can pass concatenated fields;
    ''' the result is meant to sit inside single-quoted SQL literals.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Builds a per-month table name from the prefix plus the first six characters of ymd. For a
    ''' yyyyMMdd value with prefix "hch", this gives `hch` followed by yyyyMM, wrapped in backticks.
    ''' Any backtick in the name is doubled so the quoting is kept.
    ''' </summary>
    Private Shared Function MonthTable(prefix As String, ymd As String) As String
        Return "`" & Replace(prefix & Mid(ymd, 1, 6), "`", "``") & "`"
    End Function

    ''' <summary>
    ''' Picks at most five gd_ymd values earlier than Ymd, newest first, for the chart and yuhyung
    ''' of gdR. The weibgu filter is '2' when btnWe is checked and '1' otherwise, and
    ''' cls열람.MakeQuery adds a further filter for CurrentUser. For each date, a blue header row is
    ''' written, followed by the detail rows from chQuerySql.
    ''' </summary>
    Private Sub ChHisQuery(gdR As gdRecord, Optional Ymd As String = "")
        If Ymd = "" Then Ymd = Format(dtiYmd.Value, "yyyyMMdd")
        Dim sQuery As String
        sQuery = " SELECT gd_ymd FROM hgd04 "
        sQuery += " WHERE gd_chk = '1' "
        sQuery &= " AND gd_chart = '" & SqlText(gdR.Chart & "") & "' "
        sQuery &= " AND gd_yuhyung = '" & SqlText(gdR.Yuhyung & "") & "' "
        sQuery &= " AND gd_weibgu = '" & If(btnWe.Checked, "2", "1") & "' "
        sQuery &= " AND gd_ymd <'" & SqlText(Ymd) & "' "
        sQuery += cspModCommon.cls열람.MakeQuery("gd_ymd", CurrentUser, gdR.Chart, If(btnWe.Checked, "2", "1"))
        sQuery += " ORDER BY gd_ymd DESC LIMIT 5 "
        Dim dtComp As DataTable = My_SELECT(myCon, sQuery, WSREC.DBDir)
        ' When no earlier date exists, the user gets a message and nothing is appended.
        If dtComp.Rows.Count = 0 Then Msg("데이터가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "") : dtComp = Nothing : Exit Sub
        For i = 0 To dtComp.Rows.Count - 1
            ' Val plus the "0000-00-00" format turns a yyyyMMdd value into a dashed date so IsDate
            ' can check it. Non-numeric values become 0 and fail the check, so that row is
            ' skipped.
            Dim ChYmd As String = Format(Val(dtComp.Rows(i).Item(0) & ""), "0000-00-00")
            If IsDate(ChYmd) Then
                sQuery = chQuerySql(gdR, ChYmd, ChYmd, "")
                If Trim(sQuery) <> "" Then
                    Dim dtChGuk As DataTable = My_SELECT(myCon, sQuery, WSREC.DBDir)
                    If dtChGuk.Rows.Count > 0 Then
                        With sprHOrder.Sheets(1)
                            ' Rows are appended after the last data row, so the sheet grows with
                            ' each call; the caller clears RowCount first.
                            Dim nRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                            .RowCount = nRow + 1
                            .Cells(nRow, 0).Value = Format(Val(dtChGuk.Rows(0).Item("ch_ymd")), "0000년 00월 00일")
                            .Cells(nRow, 0).Font = New Font("돋움", 11, FontStyle.Bold)
                            .Cells(nRow, 0).ForeColor = Color.Blue
                            .Cells(nRow, 0).HorizontalAlignment = CellHorizontalAlignment.Left
                            .AddSpanCell(nRow, 0, 1, .ColumnCount - 1)

                            Dim ListChart As New List(Of String)
                            ListChart.Add(gdR.Chart)
                            chCGDisplay(sprHOrder, 1, dtChGuk, False, False, False, False, "01", True)

                            ' Index 4 is the last possible row under LIMIT 5. The button row is
                            ' added only when that fifth date also returned detail rows, and its
                            ' Tag keeps that date's ch_ymd.
                            If i = 4 Then
                                nRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                                .RowCount = nRow + 1
                                Dim BtnCell As New FarPoint.Win.Spread.CellType.ButtonCellType
                                BtnCell.Text = "↓↓↓  더 보기  ↓↓↓"
                                .Cells(nRow, 0).CellType = BtnCell
                                .Cells(nRow, 0).Tag = Trim(dtChGuk.Rows(0).Item("ch_ymd") & "")
                                .AddSpanCell(nRow, 0, 1, 15)
                            End If
                        End With
                    End If
                End If
            End If
        Next
    End Sub
    Private Sub sprHOrder_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprHOrder.ActiveSheetChanged
        If FormLoadChk = False Then Exit Sub
        ' Switching to sheet 1 rebuilds the history from scratch, but only when a single gdRecord
        ' is loaded.
        If sprHOrder.ActiveSheetIndex = 1 AndAlso Me.ListGdData.Count = 1 Then
            sprHOrder.Sheets(1).RowCount = 0
            ChHisQuery(Me.ListGdData(0))
        End If
    End Sub

    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        ' A right click on a column header sorts by that column, except column 0, and opens the
        ' column search. A left click anywhere goes to cgAllCheckSeek. A right click on a body
        ' cell does nothing.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If e.ColumnHeader Then
                With sprList.ActiveSheet
                    If e.Column > 0 Then .SortRows(e.Column, True, False)
                    SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Value)
                End With
                Exit Sub
            End If
        Else
            cgAllCheckSeek(sprList.ActiveSheet, e, 0)
        End If
    End Sub

    Private Sub stabiAll_Click(sender As Object, e As EventArgs) Handles stabiAll.Click, stabiOrder.Click, stabiDC.Click
        ' All three menu items share this path. In batch mode, chQuery replaces DataLoad.
        ListLoad("") : If Batch Then chQuery() : Exit Sub
        DataLoad()
    End Sub

    ''' <summary>
    ''' Returns the jk_ycode from the hjk row with the latest jk_ymd on or before Ymd and passes
    ''' back ys_yakgu through Yakgu. If there is no match, both come back empty.
    ''' </summary>
    Public Function YCodeSearch(ysCode As String, Ymd As String, Optional ByRef Yakgu As String = "") As String
        Dim sQuery As String = " SELECT jk_ycode, ys_yakgu FROM hys, hjk "
        sQuery += " WHERE ys_code = jk_code "
        sQuery &= " AND ys_code = '" & SqlText(ysCode) & "'"
        sQuery &= " And jk_ymd <= '" & SqlText(Ymd) & "' "
        sQuery += " ORDER BY jk_ymd DESC LIMIT 1 "
        Dim dtComp As DataTable = My_SELECT(myCon, sQuery, WSREC.DBDir)
        If dtComp.Rows.Count = 0 Then YCodeSearch = "" : Yakgu = "" : Exit Function
        YCodeSearch = Trim(dtComp.Rows(0).Item("jk_ycode") & "")
        Yakgu = Trim(dtComp.Rows(0).Item("ys_yakgu") & "")
        dtComp = Nothing
    End Function

    Private Sub 취소_Click(sender As Object, e As EventArgs) Handles 취소.Click
        Dim listCh As New List(Of chimguRecord)
        With sprHOrder.Sheets(0)
            Dim nRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            ' A row counts only if its column-1 checkbox is True and its Tag holds a chimguRecord.
            For i = 0 To nRow
                If .Cells(i, 1).Value = True AndAlso TypeOf (.Cells(i, 1).Tag) Is chimguRecord Then listCh.Add(CType(.Cells(i, 1).Tag, chimguRecord))
            Next
        End With
        If listCh.Count > 0 Then
            If Msg("선택한 침구를 취소하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub
            For i = 0 To listCh.Count - 1
                Dim sQuery As String = ""
                With listCh(i)
                    ' Each record uses the monthly hch and jy tables for its own Date, so one
                    ' cancel can touch several months.
                    Dim chTable As String = MonthTable("hch", .Date & "")
                    Dim jyTable As String = MonthTable("jy", .Date & "")
                    Dim autoValue As String = SqlText(.Auto & "")
                    Dim gdAutoValue As String = SqlText(.gdAuto & "")
                    ' ch_chk '0' marks the row as cancelled. Matching on auto, gdAuto, date, chart
                    ' and ysCode limits the update to this one record.
                    sQuery = " UPDATE " & chTable & " SET ch_chk = '0' "
                    sQuery &= " WHERE ch_auto = '" & autoValue & "'"
                    sQuery &= " AND ch_gdauto = '" & gdAutoValue & "'"
                    sQuery &= " AND ch_ymd = '" & SqlText(.Date & "") & "' "
                    sQuery &= " ANd ch_chart = '" & SqlText(.Chart & "") & "' "
                    sQuery &= " AND ch_yscode  ='" & SqlText(.ysCode & "") & "' "
                    My_EXECUTE(myCon, sQuery, WSREC.DBDir)

                    sQuery = " UPDATE " & jyTable & " SET jy_gschk = '' "
                    ' This statement runs against the MisDir+Saup database, so the hch table in
                    ' the subquery is qualified with DBDir.
                    sQuery &= " WHERE jy_auto = (SELECT ch_jyauto FROM " & WSREC.DBDir & "." & chTable & " WHERE ch_auto = '" & autoValue & "') "
                    My_EXECUTE(myCon, sQuery, WSREC.MisDir & .Saup)

                    ' When Setup204 is "Y" and ChargeType is "1", jy rows linked through jy_oauto
                    ' are also cleared.
                    If UCase(WSREC.Setup204) = "Y" And Trim(.ChargeType) = "1" Then
                        sQuery = " UPDATE " & jyTable & " SET jy_gschk = '' "
                        sQuery &= " WHERE jy_oauto = (SELECT ch_jyauto FROM " & WSREC.DBDir & "." & chTable & " WHERE ch_auto = '" & autoValue & "') "
                        My_EXECUTE(myCon, sQuery, WSREC.MisDir & .Saup)
                    End If
                    ' Recomputes the status of the parent hgd04 row from its non-DC '04' rows in
                    ' this month's hch table. @chk is set when any of those rows is active, and
                    ' @nchk when any is not. For example, after one of two rows is cancelled,
                    ' chk=1 and nchk=1, so gd_chk becomes '1' and gd_okchk becomes '1'. If all
                    ' rows are still active, gd_okchk is '2'; if none is active, both fields
                    ' become '0'.
                    sQuery = " UPDATE hgd04, "
                    sQuery &= " (SELECT @chk:= EXISTS(SELECT 1 FROM " & chTable & " WHERE ch_gdauto = '" & gdAutoValue & "' AND ch_gubun = '04' AND ch_dc <> '1' AND ch_chk = '1') ,"
                    sQuery &= vbCrLf & "@nchk:=EXISTS(SELECT 1 FROM " & chTable & " WHERE ch_gdauto = '" & gdAutoValue & "' AND ch_gubun = '04' AND ch_dc <> '1' AND ch_chk <> '1' )) t"
                    sQuery &= " SET "
                    sQuery &= " gd_chk =   (CASE WHEN @chk = 1 THEN '1' ELSE '0' END), "
                    sQuery &= " gd_okchk = (CASE WHEN @chk = 1 AND @nchk = 1 THEN '1' " & vbCrLf &
                             " WHEN @chk = 1 AND @nchk = 0 THEN '2' " & vbCrLf &
                             " ELSE '0' END ) "
                    sQuery &= " WHERE gd_auto = '" & gdAutoValue & "'"
                    sQuery &= " AND gd_dc <> '1'  "
                    My_EXECUTE(myCon, sQuery, WSREC.DBDir)
                End With
            Next i
            ' The list and detail views are reloaded once, after every record has been written.
            ListLoad("")
            chQuery()
        Else
            Msg("항목을 선택해주세요.", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

    Private Sub sprList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList.ActiveSheetChanged
        If FormLoadChk = False Then Exit Sub
        ListLoad("")
    End Sub

    Private Sub btnBatchCntSave_Click(sender As Object, e As EventArgs) Handles btnBatchCntSave.Click
        ' Val turns non-numeric text into 0, so the range check rejects it.
        Dim BatchCnt As Integer = Val(txtBatchCnt.Text)
        If BatchCnt > 31 Or BatchCnt < 1 Then
            Msg("일괄처리 검색일수는 1~31 사이값만 입력이 가능합니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim set1 = New My.MySettings()
        ' The batch count and print flag are saved through My.MySettings, while the default weibgu
        ' goes through SettingUtils.
        set1.Jusa_BatchCnt = BatchCnt
        set1.Jusa_UsePrintYmd = chkUsePrintYmd.Checked
        SettingUtils.ChimguDefaultWeibgu = defaultWeibControl.CheckedIndex
        set1.Save()
        Msg("저장 되었습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub sprList_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles sprList.TextTipFetch
        With sprList.ActiveSheet
            If .RowCount = 0 Then Exit Sub
            ' The tooltip appears only on rows whose column-0 Tag is a gdRecord, and shows that
            ' record's chart number.
            If TypeOf (.Cells(e.Row, 0).Tag) Is gdRecord Then
                e.TipText = "차트번호: " & CType(.Cells(e.Row, 0).Tag, gdRecord).Chart
                e.ShowTip = True
            End If
        End With
    End Sub

    Private Sub sprHOrder_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles sprHOrder.TextTipFetch
        If sprHOrder.ActiveSheetIndex = 0 Then
            With sprHOrder.Sheets(0)
                ' Guards against header or out-of-range rows before reading the Tag of column 2.
                If e.Row < 0 OrElse (e.Row + 1) > .RowCount Then Exit Sub
                Dim tAdd As String = Trim(.Cells(e.Row, 2).Tag)
                e.TipText = tAdd
                ' An empty or blank Tag hides the tooltip instead of showing an empty one.
                If tAdd = "" Then
                    e.ShowTip = False
                Else
                    e.ShowTip = True
                End If
                Exit Sub
            End With
        End If
    End Sub

    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click
        ' Opens the viewer for the chart, date and weibgu of the current GdData.
        EMRViewerLoad(CurrentUser, Me.GdData.Chart, Nothing, False, Nothing, Me.GdData.Ymd, Nothing, Me.GdData.Weibgu)
    End Sub
    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        ' Layout is saved and cleared under the same LAYOUT_KEY, so the reset undoes this save.
        SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub sprCal_Resize(sender As Object, e As EventArgs) Handles sprCal.Resize
        ' The calendar grid is laid out again on every resize of sprCal.
        CalendarResize(Me.sprCal, 65, 35)
    End Sub
End Class
