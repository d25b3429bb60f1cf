
''' <summary>
''' The blood-draw desk's list, search and menu handlers and the helpers its code calls (LaCall,
''' 바코드출력, SettingLoad, TextEdit_Enter, sbselect_query_no_alias). Written from the screen's own code
''' and its twins FrmEMRLab and FrmLabSample.
''' </summary>
Partial Public Class FrmLabReceipt
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Storage key for the department-draw checkbox: SettingLoad reads it and the checkbox handler
    ''' writes "1" or "0" to it.
    ''' </summary>
    Private Const SETTING_부서별채혈 As String = "LabReceipt_부서별채혈설정"

#Region "Helpers the screen calls"
    ''' <summary>Opens the patient held in gKey: patient state and the draw items of the visit.</summary>
    Private Sub LaCall(nSheet As Integer, Optional InProcess As Boolean = False)
        ' With no chart in gKey there is no visit to open, so the list, the patient state and the
        ' item grid are all left as they are.
        If Trim(gKey.Chart) = "" Then Exit Sub
        ' Empties the item list first so that InspDisp fills it fresh, with no rows left over from
        ' the previous patient.
        sprInList.ActiveSheet.RowCount = 0
        modEMRGallevel.It_PatientStatus(sprPState.Sheets(0), gKey.Chart, gKey.Ymd)
        InspDisp(gKey, "", InProcess)
        With sprLabReceipt.Sheets(nSheet)
            ' Moves the list cursor to the row whose Tag record has the same gdAuto as gKey, so
            ' the selection follows the opened visit after a reload. Rows whose Tag is not a
            ' gdRecord are skipped, and only the first match is used.
            For row = 0 To .RowCount - 1
                If TypeOf .Cells(row, 0).Tag Is cspModComRecord.modComRecord.gdRecord AndAlso
                   CType(.Cells(row, 0).Tag, cspModComRecord.modComRecord.gdRecord).Auto = gKey.gdAuto Then
                    .SetActiveCell(row, 0)
                    Exit For
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Passes the flag straight on: True prints for whatever gKey holds without either of the
    ''' selection checks.
    ''' </summary>
    Private Sub 바코드출력(Optional withoutSelectedCheck As Boolean = False)
        BarCodePrintOnly(withoutSelectedCheck)
    End Sub

    Private Sub SettingLoad()
        ' Any stored value other than "1", including no value at all, leaves the box unchecked.
        chkSetting_부서별채혈설정.Checked = (SettingsBase(Of String).GetValue(SETTING_부서별채혈) = "1")
    End Sub

    Private Sub TextEdit_Enter(sender As Object, e As EventArgs)
        Dim t = TryCast(sender, DevExpress.XtraEditors.TextEdit)
        ' Senders that are not a DevExpress TextEdit are ignored.
        If t IsNot Nothing Then t.SelectAll()
    End Sub

    ''' <summary>"printed"/"unprinted" (1 when the visit has lab orders whose barcode was/was not printed) as select columns of gd03.</summary>
    Private Shared Function sbselect_query_no_alias(chTable As String, kind As String) As String
        ' "printed" selects rows with ch_etc17 = '1'; any other kind takes the <> '1' branch.
        Dim cond = If(kind = "printed", "ch_etc17 = '1'", "ch_etc17 <> '1'")
        ' gd_auto is not qualified, so it refers to the outer gd03 row, and the fragment only
        ' works inside a query on gd03. The kind text becomes the column alias, so it must be a
        ' plain identifier.
        Return $"(SELECT IF(COUNT(*) > 0, 1, 0) FROM {chTable} WHERE ch_gdauto = gd_auto AND ch_gubun = '03' AND ch_dc <> '1' AND {cond}) AS {kind}"
    End Function

    Private Sub ShowRow(row As Integer)
        Dim nSheet = sprLabReceipt.ActiveSheetIndex
        ' Rows outside the sheet, such as -1 when no cell is active, are ignored.
        If row < 0 OrElse row >= sprLabReceipt.Sheets(nSheet).RowCount Then Exit Sub
        ' Clearing comes before the key read, so a key read that fails still leaves the screen
        ' empty.
        BlClear()
        ' The drawn list (sheet 1) keys its rows by selectedBwKey and the other sheets by
        ' selectedGdKey. Both fill gKey, and a False result stops before LaCall.
        If Not If(nSheet = 1, modEMRLab.selectedBwKey(sprLabReceipt, row, gKey, nSheet), modEMRLab.selectedGdKey(sprLabReceipt, row, gKey, nSheet)) Then Exit Sub
        LaCall(nSheet)
    End Sub

    ''' <summary>Selects the first row of the shown list whose column text is the value, and opens it.</summary>
    Private Sub SeekAndShow(colLabel As String, value As String)
        If Trim(value) = "" Then Exit Sub
        With sprLabReceipt.ActiveSheet
            Dim col = -1
            ' The column is found by the trimmed text of the first header row, the same labels
            ' that CellClick uses for the header search boxes.
            For c = 0 To .ColumnCount - 1
                If Trim(.ColumnHeader.Cells(0, c).Text) = colLabel Then col = c : Exit For
            Next
            ' If no header matches, the search exits silently without the not-found message.
            If col < 0 Then Exit Sub
            For row = 0 To .RowCount - 1
                ' This is a case-insensitive substring match, so "12" opens the first row
                ' containing it anywhere, such as "1203" or "3120".
                If Trim(.GetText(row, col)).IndexOf(Trim(value), StringComparison.OrdinalIgnoreCase) >= 0 Then
                    .SetActiveCell(row, col)
                    ' Scrolls the found row to the vertical centre before opening it.
                    sprLabReceipt.ShowRow(sprLabReceipt.ActiveSheetIndex, row, FarPoint.Win.Spread.VerticalPosition.Center)
                    ShowRow(row)
                    Exit Sub
                End If
            Next
        End With
        Msg($"{value} 을(를) 목록에서 찾을 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
    End Sub
#End Region

#Region "List"
    Private Sub ListLoadTimer_Tick(sender As Object, e As EventArgs) Handles ListLoadTimer.Tick
        ' Refreshes only the waiting tab, and only while no patient is open, so the periodic
        ' reload never disturbs an opened visit.
        If sTabLabList.SelectedTabIndex <> 0 Then Exit Sub
        If Trim(gKey.Chart) <> "" Then Exit Sub
        ListRead()
        ' The count comes from the first character of the combo text. The blank item gives Val("")
        ' = 0, so there is no beep; "3 3명이상" gives 3 and beeps once sheet 0 holds 3 or more rows.
        Dim beepCount = CInt(Val(Strings.Left(Trim(cmbBeep.Text), 1)))
        If beepCount > 0 AndAlso sprLabReceipt.Sheets(0).RowCount >= beepCount Then Beep()
    End Sub

    Private Sub sTabLabList_SelectedTabChanged(sender As Object, e As EventArgs) Handles sTabLabList.SelectedTabChanged
        ' sTabChk turns True only at the end of Load, so tab changes during setup do not load the
        ' list.
        If Not sTabChk Then Exit Sub
        Dim idx = sTabLabList.SelectedTabIndex
        ' The sheet index follows the tab index: sheet 0 is the waiting list and sheet 1 the drawn
        ' list. Equipment send is offered only on the first, draw cancel only on the second.
        sprLabReceipt.Sheets(0).Visible = (idx = 0)
        sprLabReceipt.Sheets(1).Visible = (idx = 1)
        sprLabReceipt.ActiveSheetIndex = idx
        cmdEqSend.Enabled = (idx = 0)
        cmdBlCancel.Enabled = (idx = 1)
        BlClear()
        ListRead()
    End Sub

    Private Sub cmbWard_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWard.SelectedIndexChanged
        If sTabChk Then ListRead()
    End Sub

    Private Sub chkSetting_부서별채혈설정_CheckedChanged(sender As Object, e As EventArgs) Handles chkSetting_부서별채혈설정.CheckedChanged
        ' The setting is saved at once, so SettingLoad restores it the next time the form opens.
        SettingsBase(Of String).SetValue(SETTING_부서별채혈, If(chkSetting_부서별채혈설정.Checked, "1", "0"))
        If sTabChk Then ListRead()
    End Sub

    Private Sub sprLabReceipt_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprLabReceipt.CellClick
        ' A call with Nothing for the event args opens the active row instead of a clicked one.
        If e Is Nothing Then
            ShowRow(sprLabReceipt.ActiveSheet.ActiveRowIndex)
            Exit Sub
        End If
        With sprLabReceipt.ActiveSheet
            ' A header click on the chart or name column shows that column's search box. Focusing
            ' it sets the IME mode, and Leave clears and hides it again.
            If e.ColumnHeader Then
                Select Case Trim(.ColumnHeader.Cells(0, e.Column).Text)
                    Case "차트번호"
                        txtSsuname.Visible = False
                        txtSchart.Visible = True
                        txtSchart.Focus()
                    Case "수진자명"
                        txtSchart.Visible = False
                        txtSsuname.Visible = True
                        txtSsuname.Focus()
                End Select
                Exit Sub
            End If
            If e.Row < 0 OrElse e.Row >= .RowCount Then Exit Sub
            ' A right click only moves the active cell; the context menu appears only on the
            ' waiting tab.
            If e.Button = MouseButtons.Right Then
                .SetActiveCell(e.Row, e.Column)
                If sTabLabList.SelectedTabIndex = 0 Then ctms대기.Show(Cursor.Position)
                Exit Sub
            End If
            ' The check column of the waiting list only ticks the row (for the batch draw).
            If sTabLabList.SelectedTabIndex = 0 AndAlso e.Column = 0 Then Exit Sub
        End With
        ShowRow(e.Row)
    End Sub
#End Region

#Region "Search boxes"
    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        txtBarcode.ImeMode = ImeMode.Alpha
        txtBarcode.SelectAll()
    End Sub

    ''' <summary>A specimen barcode (barlist) opens its visit; anything else is read as a chart number of the chosen day.</summary>
    Private Sub txtBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Dim code = Trim(txtBarcode.Text)
        If code = "" Then Exit Sub
        ' Takes the most recent barlist entry (by bar_ymd) for the scanned number and returns it
        ' as "chart/yyyyMMdd".
        Dim found = DpQuery(Of String)(myCon, " SELECT CONCAT(gd_chart, '/', gd_ymd) FROM barlist INNER JOIN gd03 ON gd_auto = bar_gdauto WHERE bar_barno = @code ORDER BY bar_ymd DESC LIMIT 1 ",
                                       New With {code}, WSREC.DBDir).FirstOrDefault()
        If found IsNot Nothing Then
            Dim parts = found.Split("/"c)
            ' Moves the date picker to the visit day when it differs. Format with "0000-00-00"
            ' turns the yyyyMMdd number into dashed text that CDate can read.
            If Format(dtpTDBDate.Value, "yyyyMMdd") <> parts(1) Then dtpTDBDate.Value = CDate(Format(Val(parts(1)), "0000-00-00"))
            BarCodeInput(parts(0), parts(1))
        Else
            ' With no barlist match, the scanned text is treated as a chart number on the picker's
            ' day.
            BarCodeInput(code, Format(dtpTDBDate.Value, "yyyyMMdd"))
        End If
        ' Empties the box ready for the next scan.
        txtBarcode.Text = ""
    End Sub

    Private Sub txtSchart_GotFocus(sender As Object, e As EventArgs) Handles txtSchart.GotFocus
        txtSchart.ImeMode = ImeMode.Alpha
    End Sub

    Private Sub txtSchart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSchart.KeyDown
        If e.KeyCode = Keys.Enter Then SeekAndShow("차트번호", txtSchart.Text)
    End Sub

    Private Sub txtSchart_Leave(sender As Object, e As EventArgs) Handles txtSchart.Leave
        txtSchart.Text = ""
        txtSchart.Visible = False
    End Sub

    Private Sub txtSsuname_GotFocus(sender As Object, e As EventArgs) Handles txtSsuname.GotFocus
        txtSsuname.ImeMode = ImeMode.Hangul
    End Sub

    Private Sub txtSsuname_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSsuname.KeyDown
        If e.KeyCode = Keys.Enter Then SeekAndShow("수진자명", txtSsuname.Text)
    End Sub

    Private Sub txtSsuname_Leave(sender As Object, e As EventArgs) Handles txtSsuname.Leave
        txtSsuname.Text = ""
        txtSsuname.Visible = False
    End Sub
#End Region

#Region "Buttons and menus"
    Private Sub btnQC_Click(sender As Object, e As EventArgs) Handles btnQC.Click
        Dim frm As New FrmQCBarcode
        frm.ShowDialog()
    End Sub

    Private Sub LoadLabJo(search As Controller.GallevelSearch)
        ' The lookup dialog needs aSelect = "1".
        If Trim(LUsrR.aSelect) <> "1" Then
            Msg(LUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' No dialog opens when there is nothing to show for the chosen search.
        If Not 검사실.Controller.LabJoController.DataExists(search) Then Exit Sub
        Dim iForm As New FrmLabJo
        iForm.ctr = New 검사실.Controller.LabJoController(iForm, search,
            Sub(gdAuto As Long)
                Dim found = DpQuery(Of String)(myCon, " SELECT CONCAT(gd_chart, '/', gd_ymd) FROM gd03 WHERE gd_auto = @gdAuto ", New With {gdAuto}, WSREC.DBDir).FirstOrDefault()
                If found Is Nothing Then Exit Sub
                Dim parts = found.Split("/"c)
                If Format(dtpTDBDate.Value, "yyyyMMdd") <> parts(1) Then dtpTDBDate.Value = CDate(Format(Val(parts(1)), "0000-00-00"))
                BarCodeInput(parts(0), parts(1))
            End Sub)
        iForm.ShowDialog()
    End Sub

    Private Sub btn기록조회_Click(sender As Object, e As EventArgs) Handles btn기록조회.Click
        LoadLabJo(Controller.GallevelSearch.처리)
    End Sub

    Private Sub btn미검사조회_Click(sender As Object, e As EventArgs) Handles btn미검사조회.Click
        LoadLabJo(Controller.GallevelSearch.미처리)
    End Sub

    ''' <summary>Changes the draw date/time of the opened patient's drawn specimens (blwait) to the picked date and the H/M/S boxes.</summary>
    Private Sub butChange_Click(sender As Object, e As EventArgs) Handles butChange.Click
        ' Changing the time needs aUpdate = "1".
        If Trim(LUsrR.aUpdate) <> "1" Then
            Msg(LUsrR.Name & "님은 `수정`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Allowed only on the drawn tab with a patient opened.
        If sTabLabList.SelectedTabIndex <> 1 OrElse Trim(gKey.Chart) = "" Then
            Msg("채혈완료 목록에서 시간을 변경할 환자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Pads each box to two characters, so "9", "5", "7" become "090507"; this padded string,
        ' not ts, is what gets stored.
        Dim t = txtH.Text.PadLeft(2, "0"c) & txtM.Text.PadLeft(2, "0"c) & txtS.Text.PadLeft(2, "0"c)
        Dim ts As TimeSpan
        ' The parse only validates the hh:mm:ss form; a failed parse stops before any confirmation
        ' or write.
        If Not TimeSpan.TryParse($"{Strings.Left(t, 2)}:{Mid(t, 3, 2)}:{Mid(t, 5, 2)}", ts) Then
            Msg("채혈시간을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg($"{gKey.Suname} 님의 채혈시간을 {YmdPicker.Value:yyyy-MM-dd} {ts:hh\:mm\:ss} 로 변경하시겠습니까?", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        ' Updates every blwait row of the visit (gdAuto) on gKey.Ymd. The new date comes from
        ' YmdPicker, not from the list date dtpTDBDate.
        DpExecute(myCon, " UPDATE blwait SET bw_beginymd = @ymd, bw_begintime = @time WHERE bw_gdauto = @gdAuto AND bw_ymd = @gdYmd ",
                  New With {.ymd = YmdPicker.Value.ToString("yyyyMMdd"), .time = t, .gdAuto = gKey.gdAuto, .gdYmd = gKey.Ymd}, WSREC.DBDir)
        ' Reopens the patient from sheet 1 with InProcess True so that the new time shows.
        LaCall(1, True)
    End Sub

    Private Sub tsmi바코드출력_Click(sender As Object, e As EventArgs) Handles tsmi바코드출력.Click
        ' Loads the active row into gKey first, because printing with True skips both selection
        ' checks.
        ShowRow(sprLabReceipt.ActiveSheet.ActiveRowIndex)
        BarCodePrintOnly(True)
    End Sub

    Private Sub tsmi바코드재출력_Click(sender As Object, e As EventArgs) Handles tsmi바코드재출력.Click, 바코드재출력.Click
        ' Opens the active row only if no patient is open; the second check stops when there is
        ' still none.
        If Trim(gKey.Chart) = "" Then ShowRow(sprLabReceipt.ActiveSheet.ActiveRowIndex)
        If Trim(gKey.Chart) = "" Then Exit Sub
        BarCodeCheck(gKey)
    End Sub

    ''' <summary>Gives the visit's specimens new numbers (barlist) and prints them.</summary>
    Private Sub 바코드재출력검체번호변경_Click(sender As Object, e As EventArgs) Handles 바코드재출력검체번호변경.Click
        If Trim(gKey.Chart) = "" Then Exit Sub
        If Msg("검체번호를 새로 부여하여 바코드를 재출력하시겠습니까?", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        ' Order matters: the old numbers are deleted, BarCodeSave writes the visit's numbers
        ' again, then BarCodeCheck prints whatever barlist now holds.
        DpExecute(myCon, " DELETE FROM barlist WHERE bar_gdauto = @gdAuto AND bar_ymd = @ymd ", New With {.gdAuto = gKey.gdAuto, .ymd = gKey.Ymd}, WSREC.DBDir)
        modEMRLab.BarCodeSave(gKey)
        BarCodeCheck(gKey)
    End Sub

    Private Sub 전체선택_Click(sender As Object, e As EventArgs) Handles 전체선택.Click
        ' True ticks every row of the list and False in the next handler unticks them.
        SelectCheck(True)
    End Sub

    Private Sub 전체선택취소_Click(sender As Object, e As EventArgs) Handles 전체선택취소.Click
        SelectCheck(False)
    End Sub

    Private Sub 채혈취소_Click(sender As Object, e As EventArgs) Handles 채혈취소.Click
        ' The menu item runs the same code as the draw-cancel button.
        cmdBlCancel_Click(sender, e)
    End Sub
#End Region

End Class
