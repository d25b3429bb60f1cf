' Event handlers for a lab-result form with two spreads: sprLab, the patient list (reached through
' LabSpread), and sprResult, the result sheet for the selected patient. Choosing a list row fills
' the shared gKey, which DataLoad, InspDisp, Dayjung, the viewer and the slide-panel menus all
' read afterward. Edits in the result column of sprResult set ValueChange; whichever of DialogKey
' or EditModeOff runs first saves through NormalValue and LaValueSave2, then clears the flag.
' Timers reload the list on a schedule and close the slide panels once the mouse has left.
Imports cspModCommon
Imports cspModComSpread
Imports cspControls

Partial Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub sprHistoryResult_TextTipFetch(sender As Object, e As FarPoint.Win.Spread.TextTipFetchEventArgs) Handles sprHistoryResult.TextTipFetch
        Dim LabResult As String

        ' Only column 4 gets a tip, and only when its text is not blank; every other column keeps
        ' the grid's default tip settings.
        Select Case e.Column
            Case 4
                LabResult = sprHistoryResult.ActiveSheet.GetText(e.Row, 4)
                If Trim(LabResult) = String.Empty Then
                    e.ShowTip = False
                    Exit Sub
                End If
                e.ShowTip = True
                e.TipWidth = 6500
                e.TipText = LabResult
        End Select
    End Sub

    Private Sub sprLab_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprLab.ActiveSheetChanged
        ' Skipped while loadChk is False, so changing sheets then neither clears the detail view
        ' nor reloads the list.
        If loadChk = False Then Exit Sub

        LabClear(True)
        ListRead(LabSpread.ActiveSheetIndex)
    End Sub

    Private Sub sprLab_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprLab.CellClick
        If e.ColumnHeader Then
            Select Case e.Button
                Case MouseButtons.Left
                    ' Left-clicking a header hands sorting to the shared spread helper;
                    ' right-clicking sorts that column ascending and opens a search for it, titled
                    ' with the header text.
                    Call modComSpread.SpreadSort(DirectCast(sender, FarPoint.Win.Spread.FpSpread), e)

                Case MouseButtons.Right
                    With LabSpread.ActiveSheet
                        .SortRows(e.Column, True, False)
                        Call modCommon.SprSearchShow(LabSpread, LabSpread.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
                    End With
            End Select
        End If

        If e.ColumnHeader = False Then
            With LabSpread.ActiveSheet
                Select Case e.Button
                    Case MouseButtons.Right
                        ' The row context menu is suppressed whenever 채혈업무사용 is True.
                        If 채혈업무사용 = True Then Exit Sub

                        cmsLabList.Show(MousePosition)


                End Select
            End With
        End If
    End Sub


    ''' <summary>
    ''' Shared by double-click and Enter. selectedGdKey must fill gKey from the row before DataLoad,
    ''' the viewer, the popup and the infection check run, because all of them read gKey; a failure
    ''' at any guard stops the chain there.
    ''' </summary>
    Private Sub ListDoubleClick(Row As Integer)
        If LabSpread.ActiveSheet.RowCount = 0 Then Exit Sub
        Call LabClear(False)
        If selectedGdKey(LabSpread, Row, gKey, LabSpread.ActiveSheetIndex) = False Then Exit Sub
        If DataLoad() = False Then Exit Sub

        cls열람.EMRViewerLoad(LUsrR, gKey.Chart, Nothing, True, Nothing, gKey.Ymd, Nothing, gKey.Weibgu)
        PopUp_WjBunryu(gKey.Chart, gKey.Ymd)
        Call 감염병의심정보확인(gKey)
    End Sub


    ''' <summary>
    ''' Shared, so it takes the key as a parameter rather than reading the form's gKey. Weibgu
    ''' values other than "1" and "2" are ignored. For "1", the admission check must succeed, and
    ''' bDate, as left by that call, must equal gkey.Ymd; otherwise nothing is shown.
    ''' </summary>
    Friend Shared Sub 감염병의심정보확인(ByVal gkey As GdKey)
        If BaseListR.EMR인증.사용 = False Then Exit Sub
        If gkey.Weibgu <> "2" AndAlso gkey.Weibgu <> "1" Then
            Exit Sub
        End If

        If gkey.Weibgu = "1" Then
            Dim bDate As String = Nothing
            If CodeUtility.IbwonExists(gkey.Chart, gkey.Ymd, bDate, "") = False Then Exit Sub
            If bDate <> gkey.Ymd Then Exit Sub
        End If


        ' The jumin value is read through WjData.GetModel with a Decryptsql expression and passed
        ' on to the form as juMinNo.
        Dim juMinNo = WjData.GetModel(gkey.Chart, modCommon.Decryptsql("wj_jumin", "wj_jumin"), Nothing, False).jumin

        Dim mf As New CsDUR.감염병의심정보(Nothing, Nothing, Nothing)
        mf.Show(LUsrR, gkey.Saup, gkey.Ymd, gkey.Suname, juMinNo)
    End Sub

    Private Sub sprLab_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprLab.CellDoubleClick
        ' Opening a patient requires LUsrR.aSelect to trim to "1"; any other value shows the
        ' permission message and stops.
        If Trim(LUsrR.aSelect) <> "1" Then
            Call Msg(LUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbNewLine & vbNewLine &
                     "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If LabSpread.ActiveSheet.RowCount = 0 Then Exit Sub

        ListDoubleClick(e.Row)

    End Sub

    ''' <summary>
    ''' Enter follows the same permission rule as double-click and opens the active row.
    ''' </summary>
    Private Sub sprLab_KeyDown(sender As Object, e As KeyEventArgs) Handles sprLab.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Trim(LUsrR.aSelect) <> "1" Then
                Call Msg(LUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbNewLine & vbNewLine &
                         "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            ListDoubleClick(LabSpread.ActiveSheet.ActiveRowIndex)
        End If
    End Sub

    Private Sub sprResult_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprResult.CellClick
        Dim abNummal As String = String.Empty

        With sprResult.ActiveSheet
            ' Only right clicks are handled. A right click on the 시작일시 or 완료일시 header calls
            ' LabTimeExchange in mode 2, but only when the sheet holds data; any other header
            ' click falls through to the column cases below.
            If e.Button = MouseButtons.Right Then
                If e.ColumnHeader Then
                    Select Case e.Column
                        Case .Columns("시작일시").Index, .Columns("완료일시").Index
                            If sprResult.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) >= 0 Then
                                Call LabTimeExchange(e.Column, 2)
                            End If
                            Exit Sub
                    End Select
                End If

                Select Case e.Column
                    Case 7
                        With sprResult.ActiveSheet
                            Dim YJYCode As String = Trim(.GetText(e.Row, 35))
                            Dim LaName As String = Trim(.GetText(e.Row, 5))
                            Dim SubCode As String = Trim(.GetText(e.Row, 12))
                            ' Column 7 opens a picker only when column 35 and column 12 are both
                            ' non-blank. If ComboSet succeeds, the modal frmRltSeek supplies
                            ' ReturnResult. Otherwise the text editor gets a callback that writes
                            ' into the cell itself, and ReturnResult stays empty, so the check at
                            ' the blank test ends the method.
                            If Trim(YJYCode) <> String.Empty And Trim(SubCode) <> String.Empty Then
                                ReturnResult = String.Empty

                                Dim resultText As String = Trim(.GetText(e.Row, 7))
                                Dim callback As ResultAction(Of String) = Sub(ss)
                                                                              .SetText(e.Row, 7, ss)
                                                                          End Sub

                                Using clg As New frmRltSeek()
                                    clg.abNormal = "0"
                                    clg.lblLaName.Text = Trim(LaName)
                                    clg.lblYsCode.Text = Trim(YJYCode)
                                    clg.lblSubCode.Text = Trim(SubCode)
                                    If clg.ComboSet() Then
                                        clg.ShowDialog()

                                        ReturnResult = clg.ResultString
                                        abNummal = clg.abNormal
                                    Else
                                        FormManager.ShowCsTextEditor(resultText, Sub(ss) callback(ss))
                                    End If
                                End Using


                                ' A picked result is appended on a new line under any text already
                                ' in the cell. For example, existing "A" plus picked "B" gives
                                ' "A", a newline, then "B".
                                If Trim(ReturnResult) = String.Empty Then Exit Sub
                                If Trim(resultText) <> String.Empty Then
                                    ReturnResult = resultText & vbNewLine & ReturnResult
                                End If


                                callback(ReturnResult)
                            End If
                        End With


                    ' Columns 28 and 29 change times only when MGJ (column 35) and SubCode (column
                    ' 14) are non-blank and column 34 is not "M" in any case. Mode 1 is used when
                    ' a block is selected; otherwise mode 0 applies to the clicked cell.
                    Case 28, 29
                        Dim LaName As String
                        Dim SubCode As String
                        Dim YJYCode As String

                        With sprResult.ActiveSheet
                            LaName = Trim(.GetText(e.Row, 5))
                            SubCode = Trim(.GetText(e.Row, 14))
                            YJYCode = Trim(.GetText(e.Row, 34))
                            Dim MGJ As String = Trim(.GetText(e.Row, 35))

                            If Trim(MGJ) <> String.Empty And Trim(SubCode) <> String.Empty And UCase(YJYCode) <> "M" Then
                                If .IsBlockSelected = True And .SelectionCount > 0 Then
                                    Call LabTimeExchange(e.Column, 1)
                                Else
                                    Call LabTimeExchange(e.Column, 0)
                                End If
                            End If
                        End With
                    Case Else
                        With sprResult.ActiveSheet
                            ' clFr is a String assigned numbers, so it holds "0" or "1".
                            ' mnuEyeResult shows only when the column 4 cell is True and column 13
                            ' is numeric and equals 72.
                            Dim clFr As String = 0
                            If .Cells(e.Row, 4).Value = True Then
                                clFr = 1
                            End If

                            Dim SdCode As Integer = 0
                            If IsNumeric(.GetText(e.Row, 13)) Then
                                SdCode = .GetText(e.Row, 13)
                            End If

                            If Trim(clFr) = "1" And SdCode = 72 Then
                                mnuEyeResult.Visible = True
                            Else
                                mnuEyeResult.Visible = False
                            End If

                            변경이력조회.Visible = BaseListR.지원실.검사실_결과치자동저장X
                            MenuBar.SetContextMenuEx(sprResult, 검사체크)
                        End With
                End Select
            End If
        End With


    End Sub

    Private Sub sprResult_KeyDown(sender As Object, e As KeyEventArgs) Handles sprResult.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim sh As FarPoint.Win.Spread.SheetView = sprResult.ActiveSheet
            With sh
                Dim tRow As Integer = .RowCount - 1

                Dim ePost As Integer = .ActiveRowIndex + 1


                ' Only on rows whose 구분 is "M" (case-insensitive): Enter in the 결과 column moves
                ' down one row, and does nothing on the last row.
                If Trim(.Cells(.ActiveRowIndex, .Columns("구분").Index).Value)?.ToUpper = "M" Then
                    If .ActiveColumnIndex = .Columns("결과").Index Then
                        If ePost <= tRow Then
                            .SetActiveCell(ePost, .ActiveColumnIndex)
                        End If

                    End If
                End If
            End With
        End If
    End Sub

    Private Sub sprResult_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles sprResult.DialogKey
        Dim sh As FarPoint.Win.Spread.SheetView = sprResult.ActiveSheet
        Dim LaName As String
        Dim SubCode As String
        Dim Row As Integer = sh.ActiveRowIndex
        Select Case e.KeyCode
            Case Keys.Enter
                ' ValueChange is cleared before saving because EditModeOff runs the same save.
                ' Whichever handler sees the flag first saves, and the other then finds it False
                ' and skips.
                If ValueChange Then
                    ValueChange = False
                    Dim rcAbNo As String = String.Empty

                    LaName = Trim(sh.Cells(Row, 7).Value)
                    SubCode = Trim(sh.Cells(Row, 31).Value)

                    ' NormalValue's return replaces SubCode and goes to LaValueSave2 as its
                    ' abNormal argument. LaName, the column 7 text, is the value being saved, and
                    ' rcAbNo becomes oSign.
                    SubCode = NormalValue(gKey, Row, 7, LaName, sprResult, SubCode, rcAbNo)

                    LaValueSave2(gKey, Row, LaName, SubCode, rcAbNo)
                End If

                ' After Enter the cursor moves to column 7 of the next row. From the last
                ' non-empty row it wraps back to row 0.
                If Row = sh.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) Then
                    sh.SetActiveCell(0, 7)
                Else
                    sh.SetActiveCell(Row + 1, 7)
                End If

                sprResult.Focus()
        End Select
    End Sub

    Private Sub sprResult_TextTipFetch(sender As Object, e As FarPoint.Win.Spread.TextTipFetchEventArgs) Handles sprResult.TextTipFetch
        Dim LabResult As String

        ' Tips appear only for non-blank text in columns 7 and 9.
        e.ShowTip = True
        Select Case e.Column
            Case 7, 9
                LabResult = sprResult.ActiveSheet.GetText(e.Row, e.Column)
                If Trim(LabResult) = String.Empty Then
                    e.ShowTip = False
                    Exit Sub
                End If
                e.TipText = LabResult
                e.ShowTip = True

            Case Else
                e.ShowTip = False
        End Select
    End Sub

    Private Sub sTabLab_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles sTabLab.SelectedTabChanged
        If loadChk = False Then Exit Sub

        Dim ResultStatus As Boolean

        ' Sheet index 0 passes ResultStatus False to InspDisp; any other sheet passes True.
        If LabSpread.ActiveSheetIndex = 0 Then
            ResultStatus = False
        Else
            ResultStatus = True
        End If




        Dim EternalSave As Boolean
        ' EternalSave is True only when Setup75 is "Y", in either case.
        If UCase(WSREC.Setup75) = "Y" Then
            EternalSave = True
        Else
            EternalSave = False
        End If

        Dim tcGBN As String
        ' The filter code is characters 2 to 4 of the tab's Tag. A tag like "A012" gives "012",
        ' and "000" becomes an empty string.
        tcGBN = Mid(sTabLab.SelectedTab.Tag, 2, 3)
        If Trim(tcGBN) = "000" Then
            tcGBN = String.Empty
        End If

        InspDisp(gKey, tcGBN, ResultStatus, EternalSave)
    End Sub

    Private Sub tmrLab_Tick(sender As Object, e As EventArgs) Handles tmrLab.Tick
        ' The timer is stopped while the list reloads, so a slow reload cannot overlap the next
        ' tick.
        tmrLab.Stop()

        ListRead(LabSpread.ActiveSheetIndex)
        Dim cntX As Long = LabSpread.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        Dim beepSet As Long

        ' The beep threshold is the first character of cmbBeep's text; a non-numeric first
        ' character disables beeping. For example, "3..." gives 3, so a list with 3 or more
        ' non-empty rows beeps twice.
        If IsNumeric(Strings.Left(cmbBeep.Text, 1)) Then
            beepSet = Strings.Left(cmbBeep.Text, 1)
        Else
            beepSet = 0
        End If


        If beepSet > 0 Then
            If cntX >= beepSet Then
                For i = 1 To 2
                    Beep()
                Next
            End If
        End If

        ' Each tick after the first runs 10000 ms apart, whatever interval the timer began with.
        tmrLab.Interval = 10000
        tmrLab.Start()

    End Sub


    ''' <summary>
    ''' mEnter records whether the mouse is over the menu tab or either slide panel; myTick reads
    ''' it.
    ''' </summary>
    Private Sub MouseEnte() Handles sTabMenu.MouseEnter, iPnlGumsa.MouseEnter, iPnlEMRForm.MouseEnter
        mEnter = True
    End Sub

    Private Sub MouseLeaves() Handles sTabMenu.MouseLeave, iPnlGumsa.MouseLeave, iPnlEMRForm.MouseLeave
        ' Leaving does not close the panels at once. The timer gives the mouse one interval to
        ' re-enter a watched control, which sets mEnter back to True and keeps the panels open.
        mEnter = False
        myTimer.Start()
    End Sub

    Private Sub myTick() Handles myTimer.Tick

        ' Only panels that are already open are touched. An open panel stays open if mEnter is
        ' True and closes otherwise.
        If SlidePanel1.IsOpen Then
            SlidePanel1.IsOpen = mEnter
        End If

        If SlidePanel2.IsOpen Then
            SlidePanel2.IsOpen = mEnter
        End If

        myTimer.Stop()
    End Sub

    ''' <summary>
    ''' 퀵메뉴 패널 아이템 활성화
    ''' </summary>
    Private Sub slidePnl1SubItems_Visible(ParamArray index() As Integer)
        ' Items 0 to 11 are each set explicitly, so iPnlGumsa must hold at least 12 items. Any
        ' index passed outside 0 to 11 has no effect.
        With iPnlGumsa
            For i = 0 To 11
                If index.Contains(i) Then
                    .Items(i).Visible = True
                Else
                    .Items(i).Visible = False
                End If
                .Refresh()
            Next
        End With
    End Sub
    Private Sub stiBlood_Click(sender As Object, e As EventArgs) Handles stiBlood.Click
        ' Each quick-menu tab shows its own subset of the panel items and opens panel 1 while
        ' closing panel 2, so only one slide panel is open at a time.
        slidePnl1SubItems_Visible(11)

        SlidePanel2.IsOpen = False
        SlidePanel1.IsOpen = True
    End Sub

    Private Sub stiCount_Click(sender As Object, e As EventArgs) Handles stiCount.Click
        slidePnl1SubItems_Visible(9, 10)


        SlidePanel2.IsOpen = False
        SlidePanel1.IsOpen = True
    End Sub

    Private Sub stiForm_Click(sender As Object, e As EventArgs) Handles stiForm.Click
        ' Passes the current gKey fields, so the menu reflects whichever patient was last opened.
        EmrFormContextMenuStrip1.Show(LUsrR, gKey.Saup, gKey.Chart, gKey.Ymd, gKey.Weibgu, gKey.Yuhyung, gKey.Jinchal, EMRSignAuto)

    End Sub

    Private Sub stiKicho_Click(sender As Object, e As EventArgs) Handles stiKicho.Click
        slidePnl1SubItems_Visible(0, 1, 2, 3, 4)

        SlidePanel2.IsOpen = False
        SlidePanel1.IsOpen = True
    End Sub

    Private Sub stiMsg_Click(sender As Object, e As EventArgs) Handles stiMsg.Click

        slidePnl1SubItems_Visible(7, 8)

        SlidePanel2.IsOpen = False
        SlidePanel1.IsOpen = True
    End Sub

    Private Sub stiSutak_Click(sender As Object, e As EventArgs) Handles stiSutak.Click

        slidePnl1SubItems_Visible(5, 6)

        SlidePanel2.IsOpen = False
        SlidePanel1.IsOpen = True
    End Sub

    Private Sub 전체체크_Click(sender As Object, e As EventArgs) Handles 전체체크.Click
        ALLCHECK(True)
    End Sub

    Private Sub 전체체크취소_Click(sender As Object, e As EventArgs) Handles 전체체크취소.Click
        ALLCHECK(False)
    End Sub

    ''' <summary>
    ''' Works on Sheets(0) rather than the active sheet. It sets only column 0 cells that have a
    ''' checkbox cell type, up to the last row holding data; rows without a cell type are skipped.
    ''' </summary>
    Private Sub ALLCHECK(Enabled As Boolean)
        With sprResult.Sheets(0)
            For i As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If .Cells(i, 0).CellType Is Nothing Then Continue For

                If TypeOf (.Cells(i, 0).CellType) Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then

                    .Cells(i, 0).Value = Enabled
                End If
            Next
        End With
    End Sub

    Private Sub sprResult_EditChange(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprResult.EditChange
        ' Only edits in column 7, the result column, mark the value as changed for the save
        ' handlers.
        If e.Column = 7 Then
            ValueChange = True
        End If
    End Sub

    Private Sub sprResult_EditModeOff(sender As Object, e As EventArgs) Handles sprResult.EditModeOff
        With sprResult.ActiveSheet
            Select Case .ActiveColumnIndex
                ' This mirrors the Enter path in sprResult_DialogKey, but for leaving edit mode by
                ' any means.
                Case 7
                    If ValueChange Then
                        Dim rcAbNo As String = String.Empty
                        ValueChange = False

                        Dim LaName As String = Trim(.GetText(.ActiveRowIndex, 7))
                        Dim SubCode As String = Trim(.GetText(.ActiveRowIndex, 31))
                        SubCode = NormalValue(gKey, .ActiveRowIndex, .ActiveColumnIndex, LaName, sprResult, SubCode, rcAbNo)

                        Call LaValueSave2(gKey, .ActiveRowIndex, LaName, SubCode, rcAbNo)
                    End If

            End Select
        End With
    End Sub


    Private Sub LaValueSave2(gKey As GdKey, Row As Integer, Values As String, abNormal As String, oSign As String)
        With sprResult.ActiveSheet
            ' Without auto-save, LaValueSave does the saving. With auto-save, only dependent
            ' calculations and the abnormal mark are updated here. Calculations run only when the
            ' row's 계산항목 cell is True and the value is numeric.
            If BaseListR.지원실.검사실_결과치자동저장X = False Then
                Call LaValueSave(gKey, Row, Values, abNormal, oSign)
            Else
                Dim ChkS As String = Trim(If(CBool(CellX(sprResult.ActiveSheet, Row, "계산항목").Value), "1", "0"))
                If ChkS = "1" Then
                    If IsNumeric(Values) Then
                        Call autoItemCalculate(Values, gKey, False)
                    End If
                End If
                Call SetAbNormal(Row, abNormal, oSign)
            End If
        End With

        ' Column C marks whether the row now has a value. SetSpreadGumChk reads this mark to set
        ' the group's checkbox.
        CellX(sprResult.ActiveSheet, Row, "C").Value = Trim(Values) <> String.Empty

        If BaseListR.지원실.검사실_결과치자동저장X = True Then
            Call SetSpreadGumChk(Row)

        End If

    End Sub

    Private Sub SetSpreadGumChkAllRow()
        ' Each row rescans the whole sheet, so the cost grows with the square of the row count.
        For kk As Integer = 0 To sprResult.ActiveSheet.RowCount - 1
            SetSpreadGumChk(kk)
        Next
    End Sub

    ''' <summary>
    ''' Rows sharing a Dup1 value form a group. The scan runs upward from the bottom row and stops
    ''' at the first group row whose 검 cell is a checkbox. Only that row and the group rows below it
    ''' feed mCheck, and that checkbox is set True if any of them has C set.
    ''' </summary>
    Private Sub SetSpreadGumChk(row As Integer)
        With sprResult.ActiveSheet
            Dim mDup As Integer = Val(CellX(sprResult.ActiveSheet, row, "Dup1").Value)
            Dim mCheck As Boolean = False
            Dim cSearchCk As FarPoint.Win.Spread.Cell = Nothing
            For sRow As Integer = .RowCount - 1 To 0 Step -1
                Dim SRowCk As Boolean = CellX(sprResult.ActiveSheet, sRow, "C").Value

                If mDup = Val(CellX(sprResult.ActiveSheet, sRow, "Dup1").Value) Then
                    If SRowCk = True Then mCheck = True
                    If TypeOf CellX(sprResult.ActiveSheet, sRow, "검").CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then
                        cSearchCk = CellX(sprResult.ActiveSheet, sRow, "검")
                        GoTo skipTrueSearched
                    End If
                End If
            Next
skipTrueSearched:
            If cSearchCk IsNot Nothing Then
                cSearchCk.Value = mCheck
            End If
        End With
    End Sub

    Private Sub ListLoadTimer_Tick(sender As Object, e As EventArgs) Handles ListLoadTimer.Tick
        ListRead(LabSpread.ActiveSheetIndex)
    End Sub

    Private Sub sprLab_Enter(sender As Object, e As EventArgs) Handles sprLab.Enter
        ' While the list has focus it reloads every 60 seconds; after focus leaves, every 15
        ' seconds.
        ListLoadTimer.Stop()
        ListLoadTimer.Interval = 60000
        ListLoadTimer.Start()
    End Sub

    Private Sub sprLab_Leave(sender As Object, e As EventArgs) Handles sprLab.Leave
        ListLoadTimer.Stop()
        ListLoadTimer.Interval = 15000
        ListLoadTimer.Start()
    End Sub

    ''' <summary>
    ''' Escapes quote and control characters for MySQL string literals; a null value becomes an
    ''' empty string.
    ''' </summary>
    Private Shared Function SqlValue(value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, String.Empty))
    End Function

    Private Sub Dayjung()
        Dim SQL As String = String.Empty

        Dim dtList As DataTable = Nothing
        ' With no chart loaded, the method exits before clearing txtDayJung, so any earlier text
        ' stays.
        If Trim(lblChart.Text) = String.Empty Then Exit Sub

        txtDayJung.Text = String.Empty

        Try
            ' Setup60 "J" reads names from the monthly jy table; any other value reads chamgo from
            ' the jc table with chgubun '3'. Both table names are JinryoDir + Saup + suffix + the
            ' first six characters of gKey.Ymd.
            If Trim(WSREC.Setup60) = "J" Then
                Dim JinDBCode As String = WSREC.JinryoDir & gKey.Saup & ".jy" & Strings.Left(gKey.Ymd, 6)
                SQL = " SELECT jy_myung AS jcchamgo FROM " & JinDBCode & " "
                SQL += " WHERE jy_saup = '" & SqlValue(gKey.Saup) & "' "
                SQL += " AND jy_weibgu = '" & SqlValue(gKey.Weibgu) & "' "
                SQL += " AND jy_chart = '" & SqlValue(gKey.Chart) & "' "
                SQL += " AND jy_yuhyung = '" & SqlValue(gKey.Yuhyung) & "' "
                ' The jinchal filter is added only when the site's kSetup10 is "M" or its kSetup28
                ' is "Y".
                If Trim(UCase(WKSREC(gKey.Saup).kSetup10)) = "M" Or Trim(UCase(WKSREC(gKey.Saup).kSetup28)) = "Y" Then
                    SQL += " And jy_jinchal = '" & SqlValue(gKey.Jinchal) & "' "
                End If
                SQL += " AND jy_ymd = '" & SqlValue(gKey.Ymd) & "' "
                SQL += " AND jy_yscode = '' AND jy_myung <> '' "
                SQL += " AND jy_dc <> '1'"

                SQL += " ORDER BY jy_dup ASC "
            Else
                Dim JinDBCode As String = WSREC.JinryoDir & gKey.Saup & ".jc" & Strings.Left(gKey.Ymd, 6)
                SQL = " SELECT jc_chamgo AS jcchamgo FROM " & JinDBCode & " "
                SQL += " WHERE jc_saup = '" & SqlValue(gKey.Saup) & "' "
                SQL += " AND jc_weibgu = '" & SqlValue(gKey.Weibgu) & "' "
                SQL += " AND jc_chart = '" & SqlValue(gKey.Chart) & "' "
                SQL += " AND jc_yuhyung = '" & SqlValue(gKey.Yuhyung) & "' "
                If Trim(UCase(WKSREC(gKey.Saup).kSetup10)) = "M" Or Trim(UCase(WKSREC(gKey.Saup).kSetup28)) = "Y" Then
                    SQL += " And jc_jinchal = '" & SqlValue(gKey.Jinchal) & "' "
                End If
                SQL += " AND jc_ymd = '" & SqlValue(gKey.Ymd) & "' "
                SQL += " AND jc_chgubun = '3' "

                SQL += " ORDER BY jc_dup ASC "
            End If

            dtList = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ' On a query failure the SQL text is logged and the box is left empty.
            Call ErrLog2(SQL, True)
            Exit Sub
        End Try

        If dtList.Rows.Count = 0 Then
            dtList = Nothing
            Exit Sub
        End If

        Dim GetString As String = String.Empty
        For Each Rows As DataRow In dtList.Rows
            ' Blank leading rows are dropped, since the first text is taken only while the result
            ' is still blank. Blank rows after that still add empty lines.
            If Trim(GetString) = String.Empty Then
                GetString = Trim(Rows("jcchamgo") & String.Empty)
            Else
                GetString += vbNewLine & Trim(Rows("jcchamgo") & String.Empty)
            End If
        Next

        dtList = Nothing

        txtDayJung.Text = GetString

    End Sub

    Private Sub cmbBD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BdComboBox.SelectedIndexChanged
        If loadChk = False Then Exit Sub

        ListRead(LabSpread.ActiveSheetIndex)
    End Sub

    Private Sub cmbJin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles JinComboBox.SelectedIndexChanged
        If loadChk = False Then Exit Sub

        ListRead(LabSpread.ActiveSheetIndex)
    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        ' The layout is saved only after PreprocessingSaveLayout has run for the 대기 and 완료 sheets.
        ' Control sizes are collected into mySet and take effect on the next start.
        Call PreprocessingSaveLayout(LabSpread, {"대기", "완료"},
                                Sub()
                                    ControlsSize_MakeCollection(Me, mySet.Gumsa_화면저장)
                                    mySet.Save()
                                    Msg("화면이 저장되었습니다. 재실행시 적용됩니다.", MessageBoxButtons.OK, 1, "")
                                End Sub)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ' Clearing the saved layout takes effect only after a restart, as the message says.
        mySet.Gumsa_화면저장 = Nothing
        mySet.Save()
        Msg("화면이 초기화되었습니다. 재실행시 적용됩니다.", MessageBoxButtons.OK, 1, "")

    End Sub


    Private Sub mySettingLoad()
        User환자리스트_입원외래설정1.CheckedIndex = mySet.Gumsa_Weibgu
        ' Weibgu 0 checks optAll and 1 checks optIB; any other value sets only CheckedIndex.
        Select Case mySet.Gumsa_Weibgu
            Case 0
                optAll.Checked = True
            Case 1
                optIB.Checked = True
        End Select

        Call modCommon.ControlsSize_Load(Me, mySet.Gumsa_화면저장)
    End Sub

    Private Sub sti집계(sender As Object, e As EventArgs) Handles SuperTabItem2.Click
        Dim mF As New GallevelForm
        ' The summary grid opens without a modal dialog, with Gubun "03" and the current user.
        mF.Grid.Gubun = "03"
        mF.CurrentUser = LUsrR

        mF.Show()
    End Sub
End Class
