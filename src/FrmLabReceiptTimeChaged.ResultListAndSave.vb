' Lists lab rows in sprResult and lets the user stamp new 채혈일자 and 채혈시간 values on chosen rows,
' then writes those times back to the database. ResultList fills the grid through LabInterface,
' and each row carries records in cell Tags: a ChartRecord on column C, a VisitRecord on 오더시간 and
' a LabResult on 오더일자. Column C holds a checkbox that header clicks, context-menu items, button
' clicks and grid edits all set. AddDate then copies the DateText and Time values into checked
' rows or restores the original values kept in the Tags. btnSave runs Save over the checked rows
' and reloads the list, so the grid must be filled before saving.
Imports System.Globalization
Imports cspModCommon
Imports cspModComSpread.modComSpread
Imports cspModels.Cs2002
Imports FarPoint.Win.Spread

Partial Public Class FrmLabReceiptTimeChaged
    Inherits DevComponents.DotNetBar.OfficeForm

#Region " Private sub Procedure 영역 "
    ''' <summary>
    ''' Print is gated on the user's aPrint flag being "1" and on a Yes answer to the confirmation;
    ''' cmdPrinter passes True for prtDialog, while cmdPrint uses the default False.
    ''' </summary>
    Private Sub PrintList(Optional ByVal prtDialog As Boolean = False)
        If Trim(LUsrR.aPrint) <> "1" Then
            modCommon.Msg(LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        If modCommon.Msg("출력하시겠습니까?", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then Exit Sub

        GdPrint(sprResult, "【 채 혈 시 간 리 스 트 】", prtDialog)
    End Sub

    ''' <summary>
    ''' Validates the filter controls, turns them into code strings, and hands them to LabInterface,
    ''' which fills the grid.
    ''' </summary>
    Private Sub ResultList()
        If Trim(LUsrR.aSelect) <> "1" Then
            modCommon.Msg(LUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If


        ' Only the leading characters of each combo are used: two for cmbJinchal and one for
        ' cmbByungDong. A blank selection falls back to "00" and "0".
        Dim xJinchal As String = Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)
        If Trim(xJinchal) = "" Then xJinchal = "00"
        Dim xByungdong As String = Microsoft.VisualBasic.Left(cmbByungDong.Text, 1)
        If Trim(xByungdong) = "" Then xByungdong = "0"
        Dim xSymd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim xEymd As String = Format(dtpEymd.Value, "yyyyMMdd")
        ' vbFormat inserts hyphens into the eight digits so that IsDate can check the result as a
        ' calendar date.
        If Not IsDate(vbFormat(xSymd, "0000-00-00")) Then
            modCommon.Msg("시작일자 입력이 잘못되었습니다.!!")
            dtpSymd.Focus()
            Exit Sub
        End If
        If Not IsDate(vbFormat(xEymd, "0000-00-00")) Then
            modCommon.Msg("종료일자 입력이 잘못되었습니다.!!")
            dtpEymd.Focus()
            Exit Sub
        End If
        ' Both values are fixed-width yyyyMMdd strings, so comparing them as text gives the same
        ' order as comparing them as dates.
        If Trim(xSymd) > Trim(xEymd) Then
            modCommon.Msg("시작일자가 종료일자보다 큽니다.!!")
            dtpEymd.Focus()
            Exit Sub
        End If
        ' xChabu is "0" when neither exclude option is checked, or "1" or "2" for the option that
        ' is set.
        Dim xChabu As String = "0"
        If ExcludeOption1.Checked Then
            xChabu = "1"
        ElseIf ExcludeOption2.Checked Then
            xChabu = "2"
        End If

        ' optProcess maps to "0" and optProcess1 to "1". Anything else keeps "2".
        Dim xProcess As String = "2"    'BARCODE출력 전체
        If optProcess.Checked Then
            xProcess = "0"
        ElseIf optProcess1.Checked Then
            xProcess = "1"
        End If

        ' The buttons stay disabled while LabInterface runs, so a second query or save cannot
        ' start during the load.
        ButtonEnabled(False)
        LabInterface(xChabu, xJinchal, xByungdong, xSymd, xEymd, xProcess)
        ButtonEnabled(True)

    End Sub

    ''' <summary>
    ''' Asks for a target file and writes the whole spread to it with SaveExcel. The dialog offers a
    ''' .xls name built from sheetName.
    ''' </summary>
    Private Sub SpreadToExcel(ByVal sprObj As FpSpread, ByVal sheetName As String)
        Dim Dig As SaveFileDialog
        Dim f_Name As String
        Dig = New SaveFileDialog()
        f_Name = sheetName & ".xls"
        ' Any error from the dialog or the save jumps to L0, so the routine ends without a
        ' message.
        On Error GoTo L0
        Dig.FileName = f_Name
        Dig.Title = sheetName & "저장"
        Dig.Filter = "(*.csv)|*.csv|(*.xls)|*.xls|All files (*.*)|*.*"
        Dig.FilterIndex = 1
        If Dig.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        f_Name = Dig.FileName
        sprObj.SaveExcel(f_Name)
L0:
    End Sub
#End Region

#Region " Control Event 영역 "
    ''' <summary>
    ''' Selecting the whole text on focus lets typing replace the current value.
    ''' </summary>
    Private Sub cmbByungDong_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbByungDong.GotFocus
        cmbByungDong.SelectionStart = 0
        cmbByungDong.SelectionLength = Len(cmbByungDong.Text)
    End Sub

    ''' <summary>
    ''' Enter and Down move focus forward with a Tab, and Up moves back with Shift+Tab. The other
    ''' combo and both date pickers use the same key handling.
    ''' </summary>
    Private Sub cmbByungDong_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbByungDong.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call SendKeys.Send("{TAB}")
            Case Keys.Up
                Call SendKeys.Send("+{TAB}")
            Case Keys.Down
                Call SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Picking an item moves straight to the next control.
    ''' </summary>
    Private Sub cmbByungDong_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbByungDong.SelectedIndexChanged
        Call SendKeys.Send("{TAB}")
    End Sub

    Private Sub CmbJinchal_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJinchal.GotFocus
        cmbJinchal.SelectionStart = 0
        cmbJinchal.SelectionLength = Len(cmbJinchal.Text)
    End Sub

    Private Sub CmbJinchal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbJinchal.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call SendKeys.Send("{TAB}")
            Case Keys.Up
                Call SendKeys.Send("+{TAB}")
            Case Keys.Down
                Call SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub CmbJinchal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJinchal.SelectedIndexChanged
        Call SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' Export goes through the shared SaveExcel helper, not SpreadToExcel.
    ''' </summary>
    Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        SaveExcel("채혈시간리스트", sprResult, True)
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        PrintList()
    End Sub

    Private Sub cmdPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrinter.Click
        PrintList(True)
    End Sub

    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        ResultList()
    End Sub

    ''' <summary>
    ''' The save and the reload run inside the delegate passed to Transaction. ppnlSave is visible
    ''' while the work runs, and the list is only requeried when Save returns True.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Call Transaction(myCon, Sub()
                                    ppnlSave.Visible = True

                                    If Save() Then
                                        ResultList()
                                    End If

                                    ppnlSave.Visible = False
                                End Sub)
    End Sub

#End Region

#Region " Private Function 영역 "
    ''' <summary>
    ''' Walks the grid and, for each eligible checked row, updates the wait record through
    ''' BlWaitRepository and then the lab, chart and visit tables through updateReceipt.
    ''' </summary>
    Private Function Save()
        ' Performs the table updates for one row. Each table name is a prefix followed by the
        ' yyyyMM part of a date, so different rows can hit different monthly tables.
        Dim updateReceipt = Sub(gd As VisitRecord, ch As ChartRecord, la As LabResult, blYmd As String, blTime As String)
                                Dim xSql As String = ""
                                Dim laTable As String = String.Format("la{0}", Microsoft.VisualBasic.Left(la.BeginYmd, 6))
                                Dim chTable As String = String.Format("ch{0}", Microsoft.VisualBasic.Left(gd.Ymd, 6))
                                Dim jyTable As String = String.Format("jy{0}", Microsoft.VisualBasic.Left(gd.Ymd, 6))

                                '--서버 적용
                                xSql = $" UPDATE {laTable} SET 
                        la_acdate = @AcDate, 
                        la_acuser = @AcUser
                        WHERE la_gdauto = @GdAuto 
                        AND la_barno = @BarNo 
                        AND la_key = @Key
                        AND la_dc <> '1' "
                                ' blYmd and blTime have their separators removed by the caller.
                                ' "yyyy-MM-dd" plus "HH:mm:ss" therefore becomes an 8-digit plus
                                ' 6-digit string, stored as 14 digits in la_acdate. Rows with
                                ' la_dc = '1' are left untouched.
                                Call DpExecute(myCon, xSql, New With {.AcDate = blYmd & blTime, .AcUser = LUsrR.ID, .GdAuto = la.GdAuto, .BarNo = la.BarNo, .Key = la.Key}, "cs2002")

                                xSql = $" UPDATE {chTable} SET 
                            ch_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), 
                            ch_opuser = @OpUser
                            WHERE ch_auto = @ChAuto 
                            AND ch_ymd = @Ymd 
                            AND ch_dc <> '1' "
                                ' ch_opdate is stamped with the database server's current time in
                                ' the same 14-digit yyyyMMddHHmmss form, not with the collection
                                ' time.
                                Call DpExecute(myCon, xSql, New With {.OpUser = LUsrR.ID, .ChAuto = la.ChAuto, .Ymd = gd.Ymd}, "cs2002")

                                '--진료 Jy 적용
                                xSql = $" UPDATE {jyTable} SET 
                             jy_gschk = 'Y'
                             WHERE jy_auto = @JyAuto 
                             AND jy_chart = @Chart 
                             AND jy_ymd = @Ymd "
                                ' The jy update is sent to a database name built from
                                ' WSREC.JinryoDir and the visit's Saup, not to "cs2002".
                                Call DpExecute(myCon, xSql, New With {.JyAuto = la.JyAuto, .Chart = gd.Chart, .Ymd = gd.Ymd}, $"{WSREC.JinryoDir}{gd.Saup}")

                                ' The ji table is only updated when Setup204 is "Y" (in any case)
                                ' and the visit's Weibgu is "1". Here the row is matched on
                                ' jy_oauto and on the ChartRecord's Chart and Ymd.
                                If UCase(WSREC.Setup204) = "Y" And Trim(gd.Weibgu) = "1" Then
                                    Dim jiTable As String = String.Format("ji{0}", Microsoft.VisualBasic.Left(gd.Ymd, 6))

                                    xSql = $" UPDATE {jiTable} SET 
                              jy_gschk =  'Y' 
                              WHERE jy_oauto = @JyAuto 
                              AND jy_chart = @Chart 
                              And jy_ymd = @Ymd "
                                    Call DpExecute(myCon, xSql, New With {.JyAuto = la.JyAuto, .Chart = ch.Chart, .Ymd = ch.Ymd}, $"{WSREC.JinryoDir}{gd.Saup}")
                                End If
                            End Sub

        ' A row is skipped unless its C box is checked and all three Tag records are present.
        For i = 0 To CurrentSheet.RowCount - 1
            If CellX(CurrentSheet, i, CurrentSheet.Columns("C").Index).Value <> True Then Continue For

            Dim chStatus As ChartRecord = CurrentSheet.Cells(i, CurrentSheet.Columns("C").Index).Tag
            If chStatus Is Nothing Then Continue For
            ' Rows whose ChartRecord has MCodeGubun "M" are group headers for ToggleCheck and are
            ' never saved themselves.
            If chStatus?.MCodeGubun = "M" Then Continue For

            Dim gdStatus As VisitRecord = CellX(CurrentSheet, i, "오더시간").Tag
            If gdStatus Is Nothing Then Continue For

            Dim laStatus As LabResult = CellX(CurrentSheet, i, "오더일자").Tag
            If laStatus Is Nothing Then Continue For

            Dim blYmd As String = Replace(CellX(CurrentSheet, i, "채혈일자").Value, "-", "")
            Dim blTime As String = Replace(CellX(CurrentSheet, i, "채혈시간").Value, ":", "")

            ' Only rows whose LabResult has Etc4 "1" and whose GdAuto already exists in
            ' BlWaitRepository are written. Other checked rows are passed over without notice.
            If laStatus.Etc4 = "1" Then
                If BlWaitRepository.Exists(laStatus.GdAuto) Then
                    ' The visit fields are trimmed and joined with commas into one string for
                    ' BlWaitRepository.Update.
                    Dim elTable As String = $"{Trim(gdStatus.Saup)},{Trim(gdStatus.Weibgu)},{Trim(gdStatus.Chart)},{Trim(gdStatus.Yuhyung)},{Trim(gdStatus.Jinchal)},{Trim(gdStatus.Ymd)},{Trim(gdStatus.Gubun)},{Trim(gdStatus.SebuGubun)}"
                    Call BlWaitRepository.Update(laStatus.GdAuto, blYmd, blTime, elTable, laStatus.Bartype)

                    Call updateReceipt(gdStatus, chStatus, laStatus, blYmd, blTime)
                End If
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Same Enter/Up/Down focus movement as the combos.
    ''' </summary>
    Private Sub dtpEymd_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpEymd.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call SendKeys.Send("{TAB}")
            Case Keys.Up
                Call SendKeys.Send("+{TAB}")
            Case Keys.Down
                Call SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub dtpSymd_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpSymd.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call SendKeys.Send("{TAB}")
            Case Keys.Up
                Call SendKeys.Send("+{TAB}")
            Case Keys.Down
                Call SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Gathers lab rows from every monthly la table from the month of sYmd through the month of
    ''' eYmd. For example, a range that starts in one month and ends two months later queries three
    ''' tables.
    ''' </summary>
    Private Function LaTableList(weibgu As String, sYmd As String, eYmd As String) As List(Of LabResult)
        Dim laList = New List(Of LabResult)()

        Dim sYM = Microsoft.VisualBasic.Left(sYmd, 6)
        Dim eYM = Microsoft.VisualBasic.Left(eYmd, 6)
        Dim startDate = DateTime.ParseExact(sYmd, "yyyyMMdd", CultureInfo.InvariantCulture)
        Dim i = 0
        While True
            Dim nextMonth = startDate.AddMonths(i)
            Dim rYM = nextMonth.ToString("yyyyMM")
            Dim currentYM = If(i = 0, sYM, rYM)
            Dim isEnd As Boolean = (currentYM = eYM)

            Dim laTable As String = $"la{currentYM}"
            ' A month with no table is skipped, but the counter still advances and the end check
            ' still applies, so the walk does not stall on a gap.
            If Not TableExist(myCon, "support", WSREC.DBDir, laTable, False) Then
                i = i + 1

                If isEnd Then
                    Exit While
                End If

                Continue While
            End If

            ' Characters 21 to 28 of la_key (MID is 1-based) are compared as yyyyMMdd text against
            ' the range. This means rows are filtered by that key field, not by the table month.
            Dim xSql As String = $" Select * FROM {laTable}
                               WHERE MID(la_key, 21, 8) >= @Symd 
                               AND MID(la_key, 21, 8) <= @Eymd
                               AND la_dc <> '1' "
            ' A weibgu of "0" means no filter. Any other value must match the fourth character of
            ' la_key.
            If Trim(weibgu) <> "0" Then xSql = xSql & " AND MID(la_key, 4, 1) = @Weibgu "
            Dim p = New With {
                .Symd = sYmd,
                .Eymd = eYmd,
                .Weibgu = weibgu
            }
            Dim laListR = DpQuery(Of LabResult)(myCon, xSql, p, "cs2002")

            laList.AddRange(laListR)

            i = i + 1

            If isEnd Then
                Exit While
            End If
        End While

        Return laList
    End Function

    ''' <summary>
    ''' Stores the current control sizes in user settings. The message says they apply on the next
    ''' login.
    ''' </summary>
    Private Sub 화면저장_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 화면저장.Click
        ControlsSave()

        Msg("화면을 저장하였습니다. 재접속 시 적용됩니다.")
    End Sub

    Private Sub 화면초기화_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 화면초기화.Click
        ControlsReset()

        Msg("화면을 초기화하였습니다. 재접속 시 적용됩니다.")
    End Sub
    ''' <summary>
    ''' Returns without changes when no layout has been saved, for example after ControlsReset has
    ''' cleared it.
    ''' </summary>
    Private Sub ControlsLoad()
        Dim settings = New My.MySettings()
        If settings.LabReceiptTime_Size Is Nothing OrElse settings.LabReceiptTime_Size.Count < 1 Then Return

        ControlsSize_Load(Me, settings.LabReceiptTime_Size)
    End Sub

    Private Sub ControlsSave()
        Dim settings = New My.MySettings()

        ControlsSize_MakeCollection(Me, settings.LabReceiptTime_Size)
        settings.Save()
    End Sub

    ''' <summary>
    ''' Clearing the setting makes ControlsLoad fall back to the designer layout.
    ''' </summary>
    Private Sub ControlsReset()
        Dim settings = New My.MySettings()
        settings.LabReceiptTime_Size = Nothing
        settings.Save()
    End Sub

    ''' <summary>
    ''' A left click on the C header toggles every eligible row. A right click inside the grid opens
    ''' CMSChanged at the mouse position.
    ''' </summary>
    Private Sub sprResult_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprResult.CellClick
        Dim Sv As FarPoint.Win.Spread.SheetView = sprResult.ActiveSheet

        If e.ColumnHeader Then
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Select Case e.Column
                    Case Sv.Columns("채혈일자").Index
                    Case Sv.Columns("채혈시간").Index
                End Select
            ElseIf e.Button = MouseButtons.Left Then
                ' CheckExist returns True while any eligible row is unchecked, so the click checks
                ' everything in that case and clears everything once all are checked.
                If e.Column = Sv.Columns("C").Index Then
                    CheckAll(CheckExist)
                End If
            End If
        Else
            If e.Button = MouseButtons.Right Then
                Call CMSChanged.Show(Cursor.Position)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills every non-empty cell of the named column with one value the user confirms. The prompt
    ''' is prefilled with the current time in the given format. A cancel or an empty answer changes
    ''' nothing, and empty cells stay empty.
    ''' </summary>
    Private Sub UpdateColumnValue(columnName As String, format As String, message As String, title As String)
        Dim input = DateTime.Now.ToString(format)
        input = InputBox(message, title, input)
        If String.IsNullOrEmpty(input) Then Return

        Dim targetColIndex = CurrentSheet.Columns(columnName).Index
        For i = 0 To CurrentSheet.RowCount - 1
            If String.IsNullOrEmpty(CellX(CurrentSheet, i, targetColIndex).Value) Then Continue For

            CellX(CurrentSheet, i, targetColIndex).Value = input
        Next
    End Sub

    ''' <summary>
    ''' An eligible row is one with a LabResult Tag whose Etc4 is "1". The function returns True at
    ''' the first eligible row whose box is unchecked.
    ''' </summary>
    Private Function CheckExist() As Boolean
        Dim Sv = sprResult.ActiveSheet

        For i = 0 To Sv.RowCount - 1
            Dim laStatus As LabResult = CellX(Sv, i, "오더일자").Tag
            If laStatus Is Nothing OrElse laStatus.Etc4 <> "1" Then Continue For

            If CellX(Sv, i, Sv.Columns("C").Index).Value = False Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Does nothing unless IsYmd or IsTime is set. AddDate is called with True because the Etc4
    ''' filter has already run here.
    ''' </summary>
    Private Sub CheckAll(isChecked As Boolean)
        If Not IsYmd AndAlso Not IsTime Then Return

        Dim Sv = sprResult.ActiveSheet

        For i = 0 To Sv.RowCount - 1
            Dim laStatus As LabResult = CellX(Sv, i, "오더일자").Tag
            If laStatus Is Nothing OrElse laStatus.Etc4 <> "1" Then Continue For

            CellX(Sv, i, Sv.Columns("C").Index).Value = isChecked
            AddDate(i, True)
        Next
    End Sub

#End Region

    ''' <summary>
    ''' When neither stamping mode is active, the click is undone by forcing the box back to
    ''' unchecked.
    ''' </summary>
    Private Sub sprResult_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprResult.ButtonClicked
        If Not IsYmd AndAlso Not IsTime Then
            CellX(CurrentSheet, e.Row, CurrentSheet.Columns("C").Index).Value = False
            Return
        End If

        ToggleCheck(e.Row)
    End Sub

    ''' <summary>
    ''' Clicking a group row marked "M" copies its check state to every following row up to the next
    ''' "M" row or the end of the sheet. Any other row is only refreshed itself.
    ''' </summary>
    Private Sub ToggleCheck(eRow As Integer)
        Dim chStatus As ChartRecord = CellX(CurrentSheet, eRow, CurrentSheet.Columns("C").Index).Tag
        If chStatus?.MCodeGubun = "M" Then
            Dim isChecked As Boolean = CellX(CurrentSheet, eRow, CurrentSheet.Columns("C").Index).Value

            For i = eRow + 1 To CurrentSheet.RowCount - 1
                Dim mStatus = CellX(CurrentSheet, i, CurrentSheet.Columns("C").Index).Tag
                If mStatus?.MCodeGubun = "M" Then Exit For

                CellX(CurrentSheet, i, CurrentSheet.Columns("C").Index).Value = isChecked
                AddDate(i)
            Next

            Return
        End If

        AddDate(eRow)
    End Sub

    ''' <summary>
    ''' Writes the stamping values into a row when C is checked, or puts back the original values
    ''' from the cell Tags when it is not. Only the columns enabled by IsYmd and IsTime are touched.
    ''' </summary>
    Private Sub AddDate(row As Integer, Optional isChecked As Boolean = False)
        If Not IsYmd AndAlso Not IsTime Then Return

        ' Rows without both original values in the Tags are left as they are.
        If String.IsNullOrEmpty(CellX(CurrentSheet, row, CurrentSheet.Columns("채혈일자").Index).Tag) OrElse String.IsNullOrEmpty(CellX(CurrentSheet, row, CurrentSheet.Columns("채혈시간").Index).Tag) Then Return

        ' When the caller has not filtered rows already, a row without an Etc4 "1" LabResult is
        ' unchecked and not stamped.
        If Not isChecked Then
            Dim laStatus As LabResult = CellX(CurrentSheet, row, "오더일자").Tag
            If laStatus Is Nothing OrElse laStatus.Etc4 <> "1" Then
                CellX(CurrentSheet, row, CurrentSheet.Columns("C").Index).Value = False
                Return
            End If
        End If

        Dim C As Boolean = CellX(CurrentSheet, row, CurrentSheet.Columns("C").Index).Value
        Dim cYmd As String = sFormat(CellX(CurrentSheet, row, CurrentSheet.Columns("채혈일자").Index).Tag, "0000-00-00")
        Dim cTime As String = sFormat(CellX(CurrentSheet, row, CurrentSheet.Columns("채혈시간").Index).Tag, "00:00:00")
        If IsYmd Then CellX(CurrentSheet, row, CurrentSheet.Columns("채혈일자").Index).Value = If(C, sFormat(DateText, "0000-00-00"), cYmd)
        If IsTime Then CellX(CurrentSheet, row, CurrentSheet.Columns("채혈시간").Index).Value = If(C, sFormat(Time, "00:00:00"), cTime)
    End Sub

    ''' <summary>
    ''' Re-runs AddDate on every checked row so they pick up the current DateText and Time values.
    ''' </summary>
    Private Sub CheckedStatus()
        For i = 0 To CurrentSheet.RowCount - 1
            If CellX(CurrentSheet, i, CurrentSheet.Columns("C").Index).Value Then
                AddDate(i)
            End If
        Next
    End Sub

    Private Sub sprResult_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles sprResult.DialogKey
        Call CheckBloodCollectionTime()
    End Sub

    Private Sub sprResult_KeyDown(sender As Object, e As KeyEventArgs) Handles sprResult.KeyDown
    End Sub

    ''' <summary>
    ''' After a dialog key in the grid, marks the active row as changed when its date or time cell
    ''' differs from the original in the Tag.
    ''' </summary>
    Private Sub CheckBloodCollectionTime()
        Dim row As Integer = CurrentSheet.ActiveRowIndex()
        Dim col As Integer = CurrentSheet.ActiveColumnIndex()


        If col = CurrentSheet.Columns("채혈일자").Index Or col = CurrentSheet.Columns("채혈시간").Index Then
            Dim chkYmd As String = Replace(CellX(CurrentSheet, row, CurrentSheet.Columns("채혈일자").Index).Value, "-", "")
            Dim chkTime As String = Replace(CellX(CurrentSheet, row, CurrentSheet.Columns("채혈시간").Index).Value, ":", "")
            Dim oldYmd As String = Replace(CellX(CurrentSheet, row, CurrentSheet.Columns("채혈일자").Index).Tag, "-", "")
            Dim oldTime As String = Replace(CellX(CurrentSheet, row, CurrentSheet.Columns("채혈시간").Index).Tag, ":", "")

            Dim newYmdTime As String = $"{chkYmd}{chkTime}"
            Dim OldYmdTime As String = $"{oldYmd}{oldTime}"
            ' The check compares digits only. For example, an original time of "09:30:00" becomes
            ' "093000" and an edit to "10:00:00" becomes "100000", so the box is checked. Editing
            ' the cell back to the original clears it.
            Dim result As Boolean = newYmdTime <> OldYmdTime
            CellX(CurrentSheet, row, CurrentSheet.Columns("C").Index).Value = result
        End If


    End Sub


    ''' <summary>
    ''' Enter in either stamping editor sends a Right arrow key instead of moving focus.
    ''' </summary>
    Private Sub DateEdit1_KeyDown(sender As Object, e As KeyEventArgs) Handles dptYmd.KeyDown, dptTime.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{RIGHT}")
        End Select
    End Sub

    ''' <summary>
    ''' Applies the check state to each row of every selected block, restricted to eligible rows and
    ''' to when a stamping mode is on.
    ''' </summary>
    Private Sub CheckSelectedRange(isChecked As Boolean)
        Dim Sv = sprResult.ActiveSheet
        Dim selectedRanges = Sv.GetSelections()
        For Each range In selectedRanges
            Dim rangeRow = range.Row
            ' A selection starting at Row 3 with RowCount 4 covers rows 3 through 6.
            Dim rangeRowEnd = range.Row + range.RowCount - 1
            For i = rangeRow To rangeRowEnd
                Dim laStatus As LabResult = CellX(Sv, i, "오더일자").Tag
                If laStatus Is Nothing OrElse laStatus.Etc4 <> "1" Then Continue For

                If IsYmd OrElse IsTime Then
                    CellX(Sv, i, Sv.Columns("C").Index).Value = isChecked
                    AddDate(i, True)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' The four context-menu items map to range check, range uncheck, check all and uncheck all.
    ''' </summary>
    Private Sub 범위선택ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 범위선택ToolStripMenuItem.Click
        CheckSelectedRange(True)
    End Sub

    Private Sub 범위취소ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 범위취소ToolStripMenuItem.Click
        CheckSelectedRange(False)
    End Sub

    Private Sub 전체선택ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 전체선택ToolStripMenuItem.Click
        CheckAll(True)
    End Sub

    Private Sub 전체취소ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 전체취소ToolStripMenuItem.Click
        CheckAll(False)
    End Sub

    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
End Class
