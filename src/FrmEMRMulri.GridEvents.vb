' Handles mouse and key events on the form's spreadsheet grids. A calendar grid chooses the
' working date, a patient-list grid chooses the current patient, an order-history grid supports
' bulk checking and time stamping, and a progress grid shows or hides sub items. Choosing a date
' or a patient fills the shared CurrentRecord, then reruns a chain of form queries
' (JinryoChkQuery, SkQuery, PTlistInsert, Chquery, Dayjung, Jujung, ChamgoQuery) that read it.
' Three header columns of the history grid share the AKak flag, so each header click alternates
' between setting and clearing. A timer reloads the patient list unless tab 1 of TabMulri is
' selected.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModCommon.CodeUtility
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "자료배역"
    ''' <summary>
    ''' Double-clicking a calendar cell makes its date the working date, empties the dependent
    ''' grids, and reloads every panel for the patient whose chart number is in txtChartNum.
    ''' </summary>
    Private Sub sprCal_CellDoubleClick(sender As System.Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCal.CellDoubleClick
        ' The chart number is captured before any reload, and that value is used by all the later
        ' calls.
        Dim sChartNum As String = txtChartNum.Text
        Dim jryYmd As String = ""
        ' Calendar columns work in pairs, and both columns of a pair map to the odd one. For
        ' example, a click on column 2 gives nCol 3, and a click on column 3 also gives 3. The odd
        ' column's Tag is the one checked for a date.
        Dim nCol As Integer = CInt(IIf(e.Column Mod 2 = 0, e.Column + 1, e.Column))

        ' Row counts are set to 0 and then back to a fixed size, which clears the old rows while
        ' keeping blank rows ready for the queries below.
        With sprSk.ActiveSheet
            .RowCount = 0
            .RowCount = 200
        End With

        Dim nIdx As Integer
        For nIdx = 0 To 2
            With sprMulri.Sheets(nIdx)
                .RowCount = 0
                .RowCount = 500
            End With
        Next

        With sprHis.Sheets(0)
            .RowCount = 0
            .RowCount = 200
        End With

        With sprProgressHistory.ActiveSheet
            .RowCount = 0
        End With

        With sprCal.Sheets(0)
            ' Cancelling the event stops the default double-click action, such as opening the cell
            ' editor.
            e.Cancel = True
            .SetActiveCell(.ActiveRowIndex, nCol)
            With sprCal.Sheets(0)
                ' The date comes only from a Tag of type DateTime. If a cell has no such Tag,
                ' dtpTDBDate and CurrentRecord.Ymd keep their previous date.
                If TypeOf .Cells(.ActiveRowIndex, nCol).Tag Is System.DateTime Then
                    Me.dtpTDBDate.Value = CDate(.Cells(.ActiveRowIndex, nCol).Tag)
                    CurrentRecord.Ymd = Format(Me.dtpTDBDate.Value, "yyyyMMdd")
                End If
            End With
        End With

        ' With a patient loaded, the patient's data is requeried for the new date. With no
        ' patient, only the calendar is rebuilt for the chosen month.
        If sChartNum <> "" Then
            Call JinryoChkQuery()
            ' The chart number read on entry is written back after JinryoChkQuery, so the calls
            ' that follow work on the same patient.
            txtChartNum.Text = sChartNum
            Call JupYmd(dtpTDBDate, jryYmd)
            Call MarkCalendarDates(dtpTDBDate.Value)
            MemoDisplay()
            Call SkQuery(sprSk, CurrentRecord, jryYmd, False)
        Else
            Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)
        End If

        ' The clicked date is marked with a pink background after the calendar has been redrawn,
        ' so a rebuild by Makecal_Dic does not erase the mark.
        sprCal.ActiveSheet.Cells(e.Row, nCol).BackColor = System.Drawing.Color.FromArgb(255, 192, 255)

        Call InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd04", dtpTDBDate.Value, Jakup)

        ListLoad(sprMulri.ActiveSheetIndex, "")

        Call JinryoChkQuery()

        ' jryYmd was passed to JupYmd only in the patient branch, so in the no-patient case these
        ' calls receive the initial empty string.
        PTlistInsert(sChartNum, jryYmd)

        If tabPT.SelectedTabIndex = 0 Then
            Chquery(sChartNum, jryYmd)
        End If

        Dayjung()

        Call Jujung(sChartNum, txtJujung, txtWardMemo, False, True)
        Call ChamgoQuery()
        Call GdAutoSearch(sChartNum, jryYmd)

    End Sub

    ''' <summary>
    ''' A rule for the check column of the order sheet. When it applies, the check value is forced
    ''' back to the value stored in the cell's Tag, so the user cannot change it.
    ''' </summary>
    Private Sub sprHis_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprHis.ButtonClicked

        If sprHis.ActiveSheetIndex <> 0 Then Return

        With sprHis.ActiveSheet
            Select Case e.Column
                Case 0
                    ' The rule applies only to inpatients (Weibgu "1") when setup 206 is "Y" and
                    ' setup 177 is "P". It also requires column 17 of the row to be "0".
                    If Trim(CurrentRecord.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
                        Dim SujaFlag As String = Trim(.GetText(e.Row, 17))
                        If SujaFlag = "0" Then
                            If .Cells(e.Row, 0).Value <> Val(.Cells(e.Row, 0).Tag) Then
                                .Cells(e.Row, 0).Value = .Cells(e.Row, 0).Tag
                            End If
                        End If
                    End If

            End Select
        End With

    End Sub

    ''' <summary>
    ''' A left click on a header does bulk work on every data row of sheet 0. A click of any other
    ''' button opens the order popup menu at the mouse position.
    ''' </summary>
    Private Sub sprHis_CellClick(sender As Object, e As CellClickEventArgs) Handles sprHis.CellClick

        Dim nRow As Integer

        If e.Button = Windows.Forms.MouseButtons.Left Then

            With sprHis.Sheets(0)
                ' Headers 0, 7 and 8 share AKak. The first click on any of them sets values and a
                ' second click clears them, even when the second click is on a different header.
                If e.Column = 0 And e.ColumnHeader = True Then
                    ' On the first click, the check header unchecks rows, and on the next click it
                    ' checks them. Only rows whose Chk cell is unlocked are changed.
                    If AKak = False Then
                        For nRow = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                            ' Rows with the peach background (255,224,192) are skipped in every
                            ' header action, so those rows are never bulk-edited.
                            If .Cells(nRow, 1).BackColor <> System.Drawing.Color.FromArgb(255, 224, 192) And .Cells(nRow, .Columns("Chk").Index).Locked = False Then
                                .Cells(nRow, 0).Value = False
                            End If
                        Next

                        AKak = True
                    Else
                        For nRow = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                            If .Cells(nRow, 1).BackColor <> System.Drawing.Color.FromArgb(255, 224, 192) And .Cells(nRow, .Columns("Chk").Index).Locked = False Then
                                .Cells(nRow, 0).Value = True
                            End If
                        Next

                        AKak = False
                    End If

                ElseIf e.Column = 7 And e.ColumnHeader = True Then

                    ' An empty sheet returns -1 from GetLastNonEmptyRow, so the method exits
                    ' without toggling AKak.
                    If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Exit Sub

                    If AKak = False Then
                        For nRow = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                            If .Cells(nRow, 1).BackColor <> System.Drawing.Color.FromArgb(255, 224, 192) Then
                                If Trim(.GetText(nRow, 7)) <> "" Then
                                    ' Only rows that already have text in column 7 get the current
                                    ' time (for example "14:05") and are checked. Rows with an
                                    ' empty time stay untouched.
                                    .Cells(nRow, 7).Value = Format(Now, "HH:mm")
                                    .Cells(nRow, 0).Value = True
                                End If
                            End If
                        Next

                        AKak = True
                    Else
                        ' The clearing pass blanks column 7 and unchecks every row that is not
                        ' skipped, whether or not it had a time.
                        For nRow = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                            If .Cells(nRow, 1).BackColor <> System.Drawing.Color.FromArgb(255, 224, 192) Then
                                .Cells(nRow, 7).Value = ""
                                .Cells(nRow, 0).Value = False
                            End If
                        Next

                        AKak = False
                    End If

                ElseIf e.Column = 8 And e.ColumnHeader = True Then

                    If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Exit Sub

                    If AKak = False Then
                        For nRow = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                            If .Cells(nRow, 1).BackColor <> System.Drawing.Color.FromArgb(255, 224, 192) Then
                                If Trim(.GetText(nRow, 8)) <> "" Then
                                    .Cells(nRow, 8).Value = Format(Now, "HH:mm")
                                    .Cells(nRow, 0).Value = True
                                End If
                            End If
                        Next

                        AKak = True
                    Else
                        For nRow = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                            If .Cells(nRow, 1).BackColor <> System.Drawing.Color.FromArgb(255, 224, 192) Then
                                .Cells(nRow, 8).Value = ""
                                .Cells(nRow, 0).Value = False
                            End If
                        Next

                        AKak = False
                    End If

                End If

                ' The tip delay is set on every left click, after any header action has run.
                sprHis.TextTipDelay = 200

            End With
        Else
            처방팝업.Show(Control.MousePosition, ToolStripDropDownDirection.BelowRight)
        End If
    End Sub

    ''' <summary>
    ''' On sheet 2 only, a double-click copies the text in column 1 of the row into txtMemo for
    ''' editing.
    ''' </summary>
    Private Sub sprHis_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprHis.CellDoubleClick
        Dim sMemo As String
        Dim nLastRow As Integer

        If sprHis.ActiveSheetIndex <> 2 Then Exit Sub

        With sprHis.Sheets(2)
            nLastRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            ' e.Row is -1 on a header click, and nLastRow is -1 when the sheet has no data, so
            ' both cases are ignored.
            If e.Row <> -1 And nLastRow > -1 Then
                sMemo = .GetText(e.Row, 1)
                Me.txtMemo.Text = sMemo
            End If
        End With
    End Sub

    ''' <summary>
    ''' Enter moves through the two time columns row by row, from 7 to 8 and then to column 7 of the
    ''' next row. Delete blanks whichever of those two columns is active.
    ''' </summary>
    Private Sub sprHis_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles sprHis.DialogKey

        With sprHis.Sheets(0)
            If e.KeyCode = Keys.Enter Then
                If .ActiveColumnIndex = 7 Then
                    .SetActiveCell(.ActiveRowIndex, 8)
                ' After the move to the next row, ActiveRowIndex - 1 is the row just finished.
                ' That row is checked only when both of its time cells are non-empty.
                ElseIf .ActiveColumnIndex = 8 Then
                    .SetActiveCell(.ActiveRowIndex + 1, 7)

                    If .Cells(.ActiveRowIndex - 1, 7).Value <> "" AndAlso .Cells(.ActiveRowIndex - 1, 8).Value <> "" Then
                        .Cells(.ActiveRowIndex - 1, 0).Value = True
                    End If
                End If
            ElseIf e.KeyCode = Keys.Delete Then
                If .ActiveColumnIndex = 7 Then
                    .Cells(.ActiveRowIndex, 7).Value = ""
                ElseIf .ActiveColumnIndex = 8 Then
                    .Cells(.ActiveRowIndex, 8).Value = ""
                End If
            End If

        End With


    End Sub

    ''' <summary>
    ''' Builds the hover text for an order row by comparing the current usage and daily dose
    ''' (columns 2 and 4) with the values in columns 14 and 15. Each difference becomes one line.
    ''' </summary>
    Private Function GetTipString(row As Integer) As String
        Dim tipString As String
        Dim wonYoungBeopYong As String
        Dim wonYoungIlyoo As String
        Dim sujeongYoungBeopYong As String
        Dim sujeongYoungIlyoo As String
        With sprHis.ActiveSheet
            wonYoungBeopYong = .GetText(row, 2)
            wonYoungIlyoo = .GetText(row, 4)
            sujeongYoungBeopYong = .GetText(row, 14)
            sujeongYoungIlyoo = .GetText(row, 15)
        End With

        tipString = ""
        ' Example: column 14 "TID" and column 2 "BID" give "♣ 용법 변경 : TID → BID". A blank column
        ' 14 means there is nothing to compare.
        If Trim(sujeongYoungBeopYong) <> "" And wonYoungBeopYong <> sujeongYoungBeopYong Then
            tipString = "♣ 용법 변경 : " & sujeongYoungBeopYong & " → " & wonYoungBeopYong
        End If
        ' For dose, a value of "0" in column 15 plays the same role as blank, so no dose line is
        ' added.
        If Trim(sujeongYoungIlyoo) <> "0" And wonYoungIlyoo <> sujeongYoungIlyoo Then
            If Trim(tipString) <> "" Then
                ' When both changes apply, a line break joins the two lines.
                tipString = tipString + vbCrLf
            End If
            tipString = tipString & "♣ 일투 변경 : " & sujeongYoungIlyoo & " → " & wonYoungIlyoo
        End If
        GetTipString = tipString
    End Function

    ''' <summary>
    ''' Supplies tooltips for sprHis. The 진료실전달사항 column uses the tip text already in the event, and
    ''' sheet 0 builds a change tip from GetTipString.
    ''' </summary>
    Private Sub sprHis_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles sprHis.TextTipFetch
        With sprHis.ActiveSheet
            If e.Column = .Columns("진료실전달사항").Index Then
                e.ShowTip = True
            Else
                If sprHis.ActiveSheetIndex = 0 Then
                    '처방 부분에서 툴팁을 띄워준다.

                    Dim tipString As String = GetTipString(e.Row)
                    e.TipText = tipString
                End If
            End If

            ' ShowTip is recomputed from the text here, so the ShowTip = True set for the 진료실전달사항
            ' column is dropped whenever the text is blank.
            If Not String.IsNullOrWhiteSpace(e.TipText) Then
                e.ShowTip = True
            Else
                e.ShowTip = False
            End If

            If e.ShowTip Then
                ' A line break is placed in front of every shown tip.
                e.TipText = vbCrLf & e.TipText
            End If
        End With
    End Sub

    Private Sub sprHis_TopLeftChange(ByVal OldLeft As Long, ByVal OldTop As Long, ByVal NewLeft As Long, ByVal NewTop As Long)

    End Sub

#End Region

#Region "환자리스트"
    ''' <summary>
    ''' Switching sheets in the patient list reloads that sheet and sets column visibility by tab.
    ''' Tab 0 hides columns 5 and 7, tab 1 shows only 7, and tab 2 shows both.
    ''' </summary>
    Private Sub sprMulri_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprMulri.ActiveSheetChanged

        ' Nothing happens until FormLoad is True, so sheet changes made while the form is starting
        ' do not trigger ListLoad.
        If FormLoad = False Then
            Return
        End If

        Dim index As Integer = Me.sprMulri.ActiveSheetIndex
        ListLoad(index, "")

        If TabMulri.SelectedTabIndex = 0 Then
            sprMulri.Sheets(index).Columns(5).Visible = False
            sprMulri.Sheets(index).Columns(7).Visible = False
        ElseIf TabMulri.SelectedTabIndex = 1 Then
            sprMulri.Sheets(index).Columns(5).Visible = False
            sprMulri.Sheets(index).Columns(7).Visible = True
        ElseIf TabMulri.SelectedTabIndex = 2 Then
            sprMulri.Sheets(index).Columns(5).Visible = True
            sprMulri.Sheets(index).Columns(7).Visible = True
        End If
    End Sub
    ''' <summary>
    ''' In the patient list, a left click sorts by the clicked header and records the row's gdAuto
    ''' tag. A right click on a header sorts and opens the column search, and a right click on a row
    ''' opens the hold menu.
    ''' </summary>
    Private Sub sprMulri_CellClick(sender As Object, e As CellClickEventArgs) Handles sprMulri.CellClick

        If e.Button = Windows.Forms.MouseButtons.Left Then 'left
            If e.ColumnHeader = True Then
                With sprMulri.ActiveSheet
                    SpreadSort(sender, e)
                End With
            End If
            ' _gdTag is taken from the Tag of the gdAuto column of the clicked row, and this
            ' happens on every left click, header clicks included.
            _gdTag = CStr(sprMulri.ActiveSheet.Cells(e.Row, sprMulri.ActiveSheet.Columns("gdAuto").Index).Tag)
        Else
            If e.ColumnHeader = True Then
                If e.ColumnHeader = True Then
                    With sprMulri.ActiveSheet
                        If e.Column > 0 Then
                            ' Sorting is ascending, and column 0 is never sorted this way. The
                            ' search popup opens for every column.
                            .SortRows(e.Column, True, False)
                        End If
                        modCommon.SprSearchShow(sprMulri, sprMulri.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Value)
                    End With
                End If
            Else
                With sprMulri.ActiveSheet
                    .SetActiveCell(e.Row, 0)

                    ' Business, chart number, type and exam values are stored in 보류.Tag as
                    ' "사업|차트번호|유형|진", so the hold-menu handlers can get the row without reading
                    ' the grid again.
                    Dim sSaup As String = CStr(.Cells(e.Row, .Columns("사업").Index).Value)
                    Dim sChartNum As String = CStr(.Cells(e.Row, .Columns("차트번호").Index).Value)
                    Dim sWeibgu As String = CStr(.Cells(e.Row, .Columns("유형").Index).Value)
                    Dim sJinchal As String = CStr(.Cells(e.Row, .Columns("진").Index).Value)

                    보류.Tag = sSaup + "|" + sChartNum + "|" + sWeibgu + "|" + sJinchal

                    ' When column 0 of the row is empty, Tag is set but no menu is shown.
                    If Trim(.GetText(e.Row, 0)) = "" Then Exit Sub

                    ' On sheets other than 0, only "back to waiting" is offered. On sheet 0, an
                    ' empty column 17 offers temporary or full hold, and a non-empty one offers
                    ' cancel hold.
                    If sprMulri.ActiveSheetIndex <> 0 Then
                        보류취소.Visible = False
                        임시보류.Visible = False
                        완전보류.Visible = False
                        대기상태로.Visible = True
                    Else
                        대기상태로.Visible = False
                        If Trim(.GetText(e.Row, 17)) = "" Then
                            보류취소.Visible = False
                            임시보류.Visible = True
                            완전보류.Visible = True
                        Else
                            보류취소.Visible = True
                            임시보류.Visible = False
                            완전보류.Visible = False
                        End If
                    End If

                    보류.Show(Control.MousePosition, ToolStripDropDownDirection.BelowRight)
                End With
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads the selected list row as the current patient. It checks permissions, fills
    ''' CurrentRecord and the header fields, reads contact data from table wj, and then runs the
    ''' same query chain used for a date change.
    ''' </summary>
    Private Sub MulriDoubleClick()

        Dim sChartNum As String
        Dim sYuhyung As String = ""
        Dim sChartYuhyung As String
        Dim sSuname As String
        Dim sJinchal As String
        Dim sPost As String = ""
        Dim sTel As String = ""
        Dim sJuso As String = ""
        Dim sSex As String
        Dim sNai As String
        Dim dt As DataTable = Nothing
        Dim jryYmd As String = ""
        Dim sSQL As String = ""
        Dim sRTF As String = ""
        Dim tki As String = ""
        Dim birthDay As String = ""
        Dim sXrayYn As String
        Dim sBoRyu As String

        ' The user must have aSelect set to "1" to view patients. Otherwise a message is shown and
        ' nothing is loaded.
        If Trim(mUsrR.aSelect) <> "1" Then
            Msg(mUsrR.Name + "님은 `조회`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim nRow As Integer

        With sprMulri.ActiveSheet
            nRow = CInt(.ActiveRowIndex)
            If nRow < 0 Then
                Return
            End If

            ' The ?. operator gives Nothing when the 보류 cell is absent, and CStr turns that into
            ' an empty string, so such rows count as not held.
            sBoRyu = CStr(.Cells(nRow, .Columns("보류").Index)?.Value)

            If nRow = -1 Or .GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
                Exit Sub
            Else
                ' A held patient clears the form and is refused. Execution still continues after
                ' the With block to CheckedClaim and the sheet resets below.
                If sBoRyu <> "" Then
                    Call Clear(True)
                    Msg("보류 환자는 선택할 수 없습니다.", MessageBoxButtons.OK, 1, "")
                Else
                    Call Clear(False)

                    If .GetText(nRow, 0) = "" Then Exit Sub

                    sChartNum = .GetText(nRow, 0)
                    txtChartNum.Text = sChartNum
                    CurrentRecord.Chart = sChartNum

                    sChartYuhyung = .GetText(nRow, 1)
                    CurrentRecord.Yuhyung = sChartYuhyung

                    ' The type code in column 1 maps to the combo text. For example, "5" gives "05
                    ' 급 여". Codes outside 4 to 9 leave the combo blank.
                    If Int(sChartYuhyung) = 4 Then
                        sYuhyung = "04  보 험"
                    ElseIf Int(sChartYuhyung) = 5 Then
                        sYuhyung = "05  급 여"
                    ElseIf Int(sChartYuhyung) = 6 Then
                        sYuhyung = "06  일 반"
                    ElseIf Int(sChartYuhyung) = 7 Then
                        sYuhyung = "07  자 보"
                    ElseIf Int(sChartYuhyung) = 8 Then
                        sYuhyung = "08  산 재"
                    ElseIf Int(sChartYuhyung) = 9 Then
                        sYuhyung = "09  100%"
                    End If
                    cmbYuhyung.Text = sYuhyung

                    sSuname = .GetText(nRow, 2)
                    txtSuname.Text = sSuname
                    CurrentRecord.Suname = sSuname

                    sSex = .GetText(nRow, 3)
                    txtSex.Text = sSex
                    CurrentRecord.Sex = sSex

                    sNai = .GetText(nRow, 4)
                    txtNai.Text = sNai
                    CurrentRecord.Nai = sNai

                    ' Column 5 text decides the visit kind: "외래" gives Weibgu "2" and "입원" gives
                    ' "1". Any other text keeps the earlier value.
                    If .GetText(nRow, 5) = "외래" Then
                        CurrentRecord.Weibgu = "2"
                    ElseIf .GetText(nRow, 5) = "입원" Then
                        CurrentRecord.Weibgu = "1"
                    End If

                    sJinchal = .GetText(nRow, 6)
                    CurrentRecord.Jinchal = sJinchal

                    ' Separators are removed from the stored values. For example, "2024-01-05" in
                    ' column 10 becomes "20240105".
                    CurrentRecord.bsCode = Replace(.GetText(nRow, 7), "/", "")
                    CurrentRecord.Gumymd = Replace(.GetText(nRow, 10), "-", "")

                    ' The 구분 text is split by position. "0102" gives Gubun "01" and SebuGubun
                    ' "02".
                    CurrentRecord.Gubun = Strings.Left(.GetText(nRow, .Columns("구분").Index), 2)
                    CurrentRecord.SebuGubun = Mid(.GetText(nRow, .Columns("구분").Index), 3)

                    ' CDbl needs a numeric gdAuto value, and this number later identifies the
                    ' record in _prevGd.
                    CurrentRecord.Auto = CDbl(Trim(.GetText(nRow, .Columns("gdAuto").Index)))
                    CurrentRecord.Saup = Trim(.GetText(nRow, .Columns("사업").Index))

                    Call JupYmd(dtpTDBDate, jryYmd)

                    CurrentRecord.Ymd = jryYmd

                    ' The reading-access check runs after CurrentRecord has its date. A refusal
                    ' clears the form and returns before any further query or the end steps.
                    If cls열람.CanReading(mUsrR, CurrentRecord.Chart, CurrentRecord.Weibgu, CurrentRecord.Ymd) = False Then
                        Call Clear(True)
                        Return
                    End If

                    cmbJinchal.Text = GetJinchalText(sJinchal, jryYmd)

                    Call JuJinchalSet(CurrentRecord.Chart, CurrentRecord.Ymd)

                    Dim sHptel As String = ""

                    ' The chart number is escaped with MySqlHelper.EscapeString before it is put
                    ' into the SQL text. Only the first row returned is used.
                    sSQL = " SELECT wj_post, wj_bunji, wj_tel, wj_hptel, wj_chamgo, wj_xray, wj_juso, wj_birthday, wj_rtf FROM wj "
                    sSQL += " WHERE wj_chart = '" & MySqlHelper.EscapeString(sChartNum) & "' "

                    dt = My_SELECT(myCon, sSQL, WSREC.DBDir)
                    If dt.Rows.Count > 0 Then
                        With dt.Rows(0)
                            ' Adding & "" turns DBNull into an empty string before Trim, so null
                            ' columns become blanks.
                            sPost = Trim(.Item("wj_post") & "")
                            sTel = Trim(.Item("wj_tel") & "")
                            sHptel = Trim(.Item("wj_hptel") & "")
                            tki = Trim(.Item("wj_chamgo") & "")
                            sXrayYn = Trim(.Item("wj_xray") & "")
                            birthDay = Trim(.Item("wj_birthday") & "")
                            sJuso = Trim(.Item("wj_juso") & "")
                            sRTF = Trim(.Item("wj_rtf") & "")

                        End With
                    End If
                    dt = Nothing

                    ltxtBsCode.Text = GetBsCodeStr(CurrentRecord.bsCode)
                    txtTel.Text = sTel
                    txtHpTel.Text = sHptel
                    txtJuso.Text = sJuso

                    TkiSetting(txtTki, tki, sRTF)

                    CurrentRecord.Post = sPost
                    CurrentRecord.Tel = sTel
                    CurrentRecord.Juso = sJuso
                    CurrentRecord.birthDay = birthDay

                    MemoDisplay()

                    ' The patient status grid is filled only for inpatients.
                    If CurrentRecord.Weibgu = "1" Then
                        It_PatientStatus(sprPState.Sheets(0), CurrentRecord.Chart, CurrentRecord.Ymd)
                    End If

                    Call JinryoChkQuery()
                    SkQuery(sprSk, CurrentRecord, jryYmd, False)

                    Call PTlistInsert(sChartNum, jryYmd)

                    Call Chquery(sChartNum, jryYmd)

                    Call Dayjung()

                    Call Jujung(sChartNum, txtJujung, txtWardMemo, False, True)

                    Call ChamgoQuery()

                    Call MarkCalendarDates(dtpTDBDate.Value)

                    Dim sParam As String = clientSetupRead("0002", "126")

                    ' The patient info window opens only when setup 153 and client setting
                    ' 0002/126 are both "Y" and the patient is an inpatient.
                    If UCase(WSREC.Setup153) = "Y" And UCase(sParam) = "Y" And Trim(CurrentRecord.Weibgu) = "1" Then
                        PatientInfoShow(sChartNum, jryYmd, mUsrR)
                    End If


                    cls열람.EMRViewerLoad(mUsrR, CurrentRecord.Chart, Nothing, True, Nothing, CurrentRecord.Ymd, Nothing, CurrentRecord.Weibgu)

                    ' 의무분류
                    PopUp_WjBunryu(sChartNum, jryYmd)
                End If
            End If
        End With

        ' CheckedClaim receives the Save and Next buttons with the current patient, date, business
        ' and visit kind.
        CheckedClaim(New List(Of Control)({cmdSave, cmdNext}), mUsrR, CurrentRecord.Ymd, CurrentRecord.Chart, CurrentRecord.Saup, CurrentRecord.Weibgu)

        Dim nIdx As Integer
        ' All three history sheets go back to their top-left cell, and sheet 0 becomes active at
        ' the end.
        For nIdx = 0 To 2
            sprHis.Sheets(nIdx).SetActiveCell(0, 0)
        Next
        ' _prevGd is set to CurrentRecord after every run that reaches this point, including the
        ' held-patient case.
        _prevGd = CurrentRecord
        sprHis.ActiveSheetIndex = 0
    End Sub

    ''' <summary>
    ''' Pressing Enter in the list does the same as a double-click.
    ''' </summary>
    Private Sub sprMulri_KeyDown(sender As Object, e As KeyEventArgs) Handles sprMulri.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call MulriDoubleClick()
        End If
    End Sub

    Private Sub sprMulri_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprMulri.CellDoubleClick
        Call MulriDoubleClick()
    End Sub


#End Region

#Region "경과정보보기"
    ''' <summary>
    ''' The check in column 0 of the progress sheet controls subItemVisible. The row is passed
    ''' together with whether the box is now checked, which becomes the bold flag.
    ''' </summary>
    Private Sub sprProgressHistory_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprProgressHistory.ButtonClicked
        Dim boldStyle As Boolean
        With sprProgressHistory.ActiveSheet
            Select Case e.Column
                Case 0
                    If .Cells(e.Row, 0).Value = True Then
                        boldStyle = True
                    End If
                    subItemVisible(e.Row, boldStyle)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' ConferCCLoad runs each time sheet tab 1 is clicked, so that sheet is reloaded on every
    ''' visit.
    ''' </summary>
    Private Sub sprProgressHistory_SheetTabClick(sender As Object, e As SheetTabClickEventArgs) Handles sprProgressHistory.SheetTabClick
        If e.SheetTabIndex = 1 Then
            Call ConferCCLoad()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Reloads the active patient-list sheet on each tick unless TabMulri is on tab 1.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped while ListLoad runs, so a slow reload cannot be overlapped by the
        ' next tick. It is started again afterwards.
        Me.Timer1.Enabled = False

        Dim nIdx As Integer = Me.TabMulri.SelectedTabIndex

        Select Case nIdx
            Case 1

            Case Else
                Call ListLoad(sprMulri.ActiveSheetIndex, "")
        End Select

        Me.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Selecting all text on focus makes the next input replace the previous barcode instead of
    ''' being appended.
    ''' </summary>
    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        With Me.txtBarcode
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub
End Class
