' Event handlers for the form, covering printing, saving, date navigation through a calendar grid,
' report editing from a history grid, patient selection, a per-user form menu and external
' viewers. Picking a patient in PatientList1 fills CurrentPatient and the text boxes, and later
' handlers read that shared record. The date in dtpTDBDate drives the calendar and record queries,
' and calendar double clicks move it. A history double click opens panReport, and while that panel
' is visible, cmdSave refuses to save. Permission flags on bpUsrR and settings on WSREC decide
' which paths run.
Imports cspModCommon

Partial Public Class FrmEMRBangPan
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Print page handler. When view has more than its element 0, it saves first so the printed
    ''' pages match the stored data, counts pages, then picks a layout by the first character of
    ''' WSREC.PandokPrt: "3" uses BangPrint, "2" runs InputData then DPrint for each page, and any
    ''' other value draws the page frame before InputData and DrawPrint. Otherwise only the empty
    ''' page frame is drawn.
    ''' </summary>
    Private Sub pDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim at As New cspDrawPrint.clsDrawPrint
        at.Set_Position(e, 106, 156, 0, 0)

        If UBound(view) > 0 Then

            Save()
            GdPandokSave(1)

            PageCount()
            If Strings.Left(WSREC.PandokPrt, 1) = "3" Then
                MPage = 1

                For i As Integer = 1 To MPage
                    BangPrint(i, i + 50, MPage, at)
                    MPage += 1
                Next
            Else
                For i As Integer = 1 To MPage
                    If Strings.Left(WSREC.PandokPrt, 1) = "2" Then
                        InputData()
                        DPrint(i, at)
                    Else
                        DrawPage(at)
                        InputData()
                        DrawPrint(i, at)
                    End If
                Next
            End If

        Else
            DrawPage(at)
        End If

    End Sub

    ''' <summary>
    ''' Saving needs the insert permission flag to be "1"; any other value, blanks trimmed, shows a
    ''' message and stops.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If Trim(bpUsrR.aInsert) <> "1" Then
            Msg(bpUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If


        ' An open report panel blocks the save, so text being edited there has to be stored
        ' through the panel's own button first.
        If panReport.Visible = True Then
            Msg("입력을 누르시고 저장하여 주십시요.")
            Exit Sub
        End If

        ' SavePandok is not called directly but passed with the shared connection to Transaction.
        Transaction(myCon, AddressOf SavePandok)

    End Sub

    ''' <summary>
    ''' Each of these Leave checks runs IsDate on the picker's value, and on failure shows a message
    ''' and puts focus back on a picker.
    ''' </summary>
    Private Sub dtpChYmd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpChYmd.Leave
        If Not IsDate(dtpChYmd.Value) Then
            Msg("날짜가 잘못되었습니다.")
            dtpChYmd.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub dtpPanYmd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpPanYmd.Leave
        If Not IsDate(dtpPanYmd.Value) Then
            Msg("날짜가 잘못되었습니다.")
            dtpChYmd.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Only Enter reloads. sChart starts empty and is handed to JupYmd before it is used as
    ''' ChQuery's second argument, while Jupsu is the chart number typed on screen.
    ''' </summary>
    Private Sub dtpTDBDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpTDBDate.KeyDown
        Dim sChart As String
        sChart = ""
        Dim Ymd As String
        Dim Jupsu As String
        Jupsu = txtChartNum.Text
        If e.KeyCode = Keys.Enter Then
            Ymd = Format(dtpTDBDate.Value, "yyyyMMdd")
            JupYmd(dtpTDBDate, sChart)
            TableChk("")
            Makecal(CalendarSpread, dtpTDBDate, "", CalendarCells)
            ChangeM(Ymd)
            ChQuery(Jupsu, sChart)

        End If
    End Sub

    ''' <summary>
    ''' Leaving the picker reruns TableChk with an empty argument and does no calendar or record
    ''' reload.
    ''' </summary>
    Private Sub dtpTDBDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpTDBDate.Leave
        TableChk("")
    End Sub

    ''' <summary>
    ''' Closing the drop-down passes the picked date itself, as yyyyMMdd, to TableChk, Makecal and
    ''' ChQuery, rather than the value JupYmd fills in the Enter and ValueChanged paths.
    ''' </summary>
    Private Sub dtpTDBDate_PopupClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpTDBDate.PopupClose
        Dim Ymd As String
        Dim Jupsu As String
        Jupsu = txtChartNum.Text
        Ymd = Format(dtpTDBDate.Value, "yyyyMMdd")
        TableChk(Ymd)
        Makecal(CalendarSpread, dtpTDBDate, Ymd, CalendarCells)
        ChangeM(Ymd)
        ChQuery(Jupsu, Ymd)
    End Sub


    ''' <summary>
    ''' Does nothing while BangPanChk is False. Otherwise it runs the same reload sequence as the
    ''' Enter key, so code that sets dtpTDBDate.Value, such as the calendar double click, can
    ''' trigger it.
    ''' </summary>
    Private Sub dtpTDBDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTDBDate.ValueChanged
        Dim Jupsu, sChart As String
        Dim Ymd As String

        sChart = ""
        If BangPanChk = False Then Exit Sub

        Jupsu = txtChartNum.Text
        Ymd = Format(dtpTDBDate.Value, "yyyyMMdd")
        JupYmd(dtpTDBDate, sChart)
        TableChk("")

        Makecal(CalendarSpread, dtpTDBDate, "", CalendarCells)
        ChangeM(Ymd)
        ChQuery(Jupsu, sChart)

    End Sub

    Private Sub dtpYmd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpYmd.Leave
        If Not IsDate(dtpYmd.Value) Then
            Msg("날짜가 잘못되었습니다.")
            dtpChYmd.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Double clicking a calendar day clears RecordSpread, the patient list and the first history
    ''' sheet to 200 blank rows, moves the picker to that day, then reloads records for it.
    ''' </summary>
    Private Sub sprCal_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles CalendarSpread.CellDoubleClick
        Dim sChartNO As String
        Dim sYmd, sChart As String
        Dim b As Integer

        sChartNO = ""


        If e.Row < 0 Then Exit Sub
        With RecordSpread.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 200
        End With
        PatientList1.Clear()

        With HistorySpread.Sheets(0)
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 200
        End With

        ' Columns come in pairs and the day number is read from the odd column of each pair, so a
        ' click on column 4 or 5 reads column 5. Columns past 13 leave b at 0.
        b = 0
        Select Case e.Column
            Case 0, 1
                b = 1
            Case 2, 3
                b = 3
            Case 4, 5
                b = 5
            Case 6, 7
                b = 7
            Case 8, 9
                b = 9
            Case 10, 11
                b = 11
            Case 12, 13
                b = 13
        End Select

        If CalendarSpread.ActiveSheet.GetText(e.Row, b) <> "" Then
            SelectedDay = CalendarSpread.ActiveSheet.GetText(e.Row, b)
            ' The day text is padded to two digits, so "7" becomes "07", and replaces the last two
            ' characters of the current yyyyMMdd value. Format with "0000-00-00" then puts the
            ' dashes back in before the value is assigned.
            SelectedDay = Format(Val(SelectedDay), "00")
            sYmd = Format(dtpTDBDate.Value, "yyyyMMdd")
            sYmd = Strings.Left(sYmd, 6) & SelectedDay

            dtpTDBDate.Value = Format(Val(sYmd), "0000-00-00")
            ' A cell already painted with this color stops here, after the date has moved, and
            ' skips the reload below.
            If CalendarSpread.ActiveSheet.Cells(e.Row, b).BackColor = Color.FromArgb(142, 199, 255) Then
                Exit Sub
            End If

            sChart = txtChartNum.Text
            JinchalComboSet()
            ' With a chart number on screen, the chart is kept and the calendar entries are
            ' checked. Without one, only the calendar is redrawn.
            If sChart <> "" Then
                txtChartNum.Text = sChart
                JupYmd(dtpTDBDate, sChartNO)
                CheckCalendarEntries(sChartNO)
            Else
                Makecal(CalendarSpread, dtpTDBDate, "", CalendarCells)
            End If

            ' Paints the chosen day, then reloads counts, the patient list, history and records
            ' for it.
            CalendarSpread.ActiveSheet.Cells(e.Row, b).BackColor = Color.FromArgb(255, 192, 255)
            InwonCount()
            PatientList1.ListLoad()
            ChHisQuery()
            SkQuery(RecordSpread, CurrentPatient, sChartNO)

            ChQuery(sChart, sChartNO)
            Dayjung()
            Jujung()
            CurrentPatient.Auto = PatientList1.GetGdAuto(sChart, CurrentPatient.Yuhyung, CurrentPatient.Jinchal)
        End If


    End Sub

    ''' <summary>
    ''' On sheet 0, a row with a code opens the report panel for that row. Gray code cells are
    ''' refused with a message. Columns 5 and 6 are read only when numeric, so other text leaves
    ''' them at 0, and the editor is loaded only when column 6 is above 0.
    ''' </summary>
    Private Sub sprHis_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles HistorySpread.CellDoubleClick
        Dim Value As Double
        Dim DupNO As Long


        If HistorySpread.ActiveSheetIndex = 0 Then
            With HistorySpread.Sheets(0)
                If e.Row < 0 Then Exit Sub
                If Trim(.GetText(e.Row, 1)) = "" Then Exit Sub

                If .Cells(e.Row, 1).BackColor = Color.FromArgb(192, 192, 192) Then
                    Msg("방사선 촬영이 완료되지 않았거나 방사선실에서 전송되지 않았습니다.!!!")
                    Exit Sub
                End If

                panReport.Visible = True
                txtChReport.Text = ""

                DupNO = 0
                Value = 0
                If IsNumeric(.GetText(e.Row, 5)) Then DupNO = .GetText(e.Row, 5)
                If IsNumeric(.GetText(e.Row, 6)) Then Value = .GetText(e.Row, 6)

                If Value > 0 Then
                    BR.Dup = DupNO
                    BR.jyAuto = Value
                    BR.YsCode = Trim(.GetText(e.Row, 1))
                    BR.Myung = Trim(.GetText(e.Row, 2))
                    BR.Num = Trim(.GetText(e.Row, 7))

                    ' The number comes from yeonNOSeek and is split into a six-character part and
                    ' the four characters after it.
                    BR.Num = yeonNOSeek()
                    txtNum1.Text = Strings.Left(BR.Num, 6)
                    txtNum2.Text = Mid(BR.Num, 7, 4)

                    ChReportQuery(BR.jyAuto)
                    ' When no stored report text loads, the editor is seeded with the item name in
                    ' brackets and a line break.
                    If Trim(txtChReport.Text) = "" Then txtChReport.Text = "【" & BR.Myung & "】" & vbCrLf

                    ActionButton.Enabled = True
                    ' Places the caret after the last character so typing continues the text.
                    txtChReport.SelectionStart = Len(txtChReport.Text) + 1
                    txtChReport.Focus()
                End If
            End With
        ElseIf HistorySpread.ActiveSheetIndex = 1 Then
            ' On sheet 1, a confirmed double click appends that row's text after a blank line,
            ' only while ActionButton is enabled. It goes to the report editor when the panel is
            ' open, and otherwise to txtSo when WSREC.Jaboyn is set and Setup19 is "1".
            With HistorySpread.Sheets(1)
                If ActionButton.Enabled = True Then
                    If .GetText(e.Row, 1) <> "" Then
                        If Msg("판독 소견 내용을 반복하시겠습니까?", MessageBoxButtons.OKCancel) = vbOK Then
                            If panReport.Visible = True Then
                                txtChReport.Text = txtChReport.Text & vbCrLf & vbCrLf & .GetText(e.Row, 1)
                            Else
                                If WSREC.Jaboyn And WSREC.Setup19 = "1" And ActionButton.Enabled = True Then
                                    txtSo.Text = txtSo.Text & vbCrLf & vbCrLf & .GetText(e.Row, 1)
                                End If
                            End If
                        End If
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Only the tab at index 1 reruns ChHisQuery on click.
    ''' </summary>
    Private Sub sprHis_SheetTabClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.SheetTabClickEventArgs) Handles HistorySpread.SheetTabClick
        Dim a As Integer
        a = e.SheetTabIndex
        Select Case a
            Case 1
                ChHisQuery()
        End Select
    End Sub

    ''' <summary>
    ''' The timer is stopped while the list loads, so another tick cannot start a second load before
    ''' this one ends.
    ''' </summary>
    Private Sub TickLoadPatients()
        Timer1.Enabled = False
        PatientList1.ListLoad()
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TickLoadPatients()
    End Sub

    ''' <summary>
    ''' Selects the whole copies text on focus, so typing replaces it.
    ''' </summary>
    Private Sub txtCopies_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCopies.GotFocus
        txtCopies.SelectionStart = 0
        txtCopies.SelectionLength = Len(txtCopies.Text)
    End Sub


    ''' <summary>
    ''' Setup241 equal to "Y", in any case, loads one viewer library through DllReflection. Any
    ''' other value loads the other. Exceptions from either call are only logged through ErrLog2.
    ''' </summary>
    Private Sub btnForm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnForm.Click
        If UCase(WSREC.Setup241) = "Y" Then
            Dim emr = DllReflection("cspEMRManagement.dll", "clsEMRManagement")
            Try
                emr.EMRViewer(Me, bpUsrR, "", "")
                emr = Nothing
            Catch ex As Exception
                ErrLog2(ex.Message)
            End Try
            emr = Nothing
        Else
            Dim nEmr = DllReflection("cspEMRNewViewer.dll", "clsEMRNewViewer")
            Try
                nEmr.EMRFormList(WSREC, WKSREC, myCon, bpUsrR, "", "", "", "", "", "", , BasePath)
            Catch ex As Exception
                ErrLog2(ex.Message)
            End Try
            nEmr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Builds the form menu from the forms linked to the user, only when both emr tables exist.
    ''' Rows are distinct code and name pairs in euf_seq order, with the listed kinds left out.
    ''' </summary>
    Private Sub FormMenuAdd()
        Dim dt As DataTable = Nothing
        Dim Jupsu As String = ""
        Dim Index As Integer
        Dim Name As String
        Dim sCode As String
        Dim btnObj() As DevComponents.DotNetBar.ButtonItem
        Index = 0
        ReDim btnObj(Index)
        If TableExist(myCon, , "emr", "mrform") Then
            If TableExist(myCon, , "emr", "emrusersform") Then
                Try
                    Jupsu = " SELECT DISTINCT euf_mrfcode, euf_mrfname FROM emr.emrusersform, emr.mrform "
                    Jupsu = Jupsu & " WHERE euf_mrfcode = mrf_code "
                    ' The user filter is added only for a non-blank ID, so a blank ID lists the
                    ' forms of every user. The ID is escaped before it goes into the SQL text.
                    If Trim(bpUsrR.ID) <> "" Then
                        Jupsu = Jupsu & " AND euf_user = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(bpUsrR.ID) & "' "
                    End If

                    Jupsu = Jupsu & " AND NOT( mrf_kind IN ( 'SCAN', '차트서식' )) "
                    Jupsu = Jupsu & " ORDER BY euf_seq ASC "

                    dt = My_SELECT(myCon, Jupsu, WSREC.DBDir)

                    If dt.Rows.Count = 0 Then
                        dt = Nothing
                        Exit Sub
                    End If

                    If dt.Rows.Count > 0 Then
                        ' Index is raised before use, so the first button gets 2 and the loop
                        ' stops once Index passes 30, giving at most 29 buttons at indexes 2 to
                        ' 30.
                        Index = 1
                        For Each row As DataRow In dt.Rows
                            sCode = Trim(row.Item("euf_mrfcode") & "")
                            Name = Trim(row.Item("euf_mrfname") & "")
                            Index += 1
                            If Index > 30 Then
                                Exit For
                            End If

                            If Index = 2 Then
                                ReDim btnObj(Index)
                            Else
                                ReDim Preserve btnObj(Index)
                            End If

                            btnObj(Index) = New DevComponents.DotNetBar.ButtonItem
                            AddmnuButton(btnObj(Index), Index, Name, sCode)
                        Next
                    End If
                Catch ex As Exception
                    ErrLog2(Jupsu)
                    Exit Sub
                End Try
                dt = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' The tag holds the index and the form code with an F prefix, so index 2 with code A1 gives
    ''' "2,FA1". The button is inserted at that index in grpForm and wired to btnObj_Click.
    ''' </summary>
    Private Sub AddmnuButton(ByVal btnObj As DevComponents.DotNetBar.ButtonItem, ByVal Index As Integer, ByVal mrfName As String, ByVal mrfCode As String)
        Dim grpObj As DevComponents.DotNetBar.ExplorerBarGroupItem
        grpObj = Me.grpForm
        btnObj.Tag = Index & ",F" & mrfCode
        btnObj.Text = mrfName
        grpObj.SubItems.Add(btnObj, Index)

        AddHandler btnObj.Click, AddressOf btnObj_Click
    End Sub

    Private Sub btnViewer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnViewer.Click
        'EMR열람
        cspModCommon.cls열람.EMRViewerLoad(bpUsrR, CurrentPatient.Chart, Nothing, False, Nothing, CurrentPatient.Ymd, Nothing, CurrentPatient.Weibgu)
        'EMR열람
    End Sub

    ''' <summary>
    ''' Selecting a patient needs the view permission flag to be "1". The chosen record replaces
    ''' CurrentPatient before Clear runs, and the screen is then filled from it.
    ''' </summary>
    Private Sub PatientList1_CellDoubleClicked_GetData(selectedModel As GdModel, selectedStruct As GdStruct) Handles PatientList1.CellDoubleClicked_GetData
        If Trim(bpUsrR.aSelect) <> "1" Then
            Msg(bpUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        CurrentPatient = selectedStruct
        Clear()

        txtChartNum.Text = CurrentPatient.Chart
        InsuranceCombo.Text = CurrentPatient.Yuhyung & " " & cspModCommon.modCommon.CodeMyungSeek("유형", CurrentPatient.Yuhyung)
        txtSuname.Text = CurrentPatient.Suname
        txtSex.Text = CurrentPatient.Sex
        txtNai.Text = CurrentPatient.Nai
        cmbJinchal.Text = CurrentPatient.Jinchal & " " & jinchalMyungSeek(CurrentPatient.Jinchal, CurrentPatient.Ymd)
        txtTel.Text = CurrentPatient.Tel
        txtJuso.Text = CurrentPatient.Juso
        TkiSetting(RemarksTextBox, CurrentPatient.Chamgo, CurrentPatient.tkiRtf)
        txtXray.Text = CurrentPatient.XrayNO

        lblJumin.Text = ""
        If CurrentPatient.birthDay <> "" Then
            lblJumin.Text = "( " & sFormat(CurrentPatient.birthDay, "0000-00-00") & " )"
        End If

        BR.Num = yeonNOSeek()
        txtNum1.Text = Strings.Left(BR.Num, 6)
        txtNum2.Text = Mid(BR.Num, 7, 4)

        ' Weibgu "1" is the only value that loads the sprPState sheet.
        If CurrentPatient.Weibgu = "1" Then
            It_PatientStatus(sprPState.Sheets(0), CurrentPatient.Chart, CurrentPatient.Ymd)
        End If


        SkQuery(RecordSpread, CurrentPatient, CurrentPatient.Ymd)

        ChQuery(CurrentPatient.Chart, CurrentPatient.Ymd)
        Dayjung()
        Jujung()
        AllReportQuery()

        CheckCalendarEntries(CurrentPatient.Ymd)

        Dim clientTeleView = clientSetupRead("0002", "126")

        ' The tele view needs both the server setting Setup153 and client setting 126 to be "Y",
        ' in any case, and Weibgu "1".
        If UCase(WSREC.Setup153) = "Y" And UCase(clientTeleView) = "Y" And Trim(CurrentPatient.Weibgu) = "1" Then PatientInfoShow(CurrentPatient.Chart, CurrentPatient.Ymd, bpUsrR)

        cspModCommon.cls열람.EMRViewerLoad(bpUsrR, CurrentPatient.Chart, Nothing, True, Nothing, CurrentPatient.Ymd, Nothing, CurrentPatient.Weibgu)

        PopUp_WjBunryu(CurrentPatient.Chart, CurrentPatient.Ymd)

        CheckedClaim(cmdSave, bpUsrR, CurrentPatient.Ymd, CurrentPatient.Chart, CurrentPatient.Saup, CurrentPatient.Weibgu)

        ' Resets both history sheets to their first cell and shows sheet 0, so the next double
        ' click starts from the first sheet.
        HistorySpread.Sheets(0).SetActiveCell(0, 0)
        HistorySpread.Sheets(1).SetActiveCell(0, 0)
        HistorySpread.ActiveSheetIndex = 0
    End Sub

    Private Sub PatientList1_SelectedTabChanged_GetWeibgu(weibgu As String) Handles PatientList1.SelectedTabChanged_GetWeibgu
        ' Changes are ignored until FormLoad is set. After that, sprPState is hidden only for
        ' Weibgu "2".
        If FormLoad Then
            sprPState.Visible = (weibgu <> "2")
        End If
    End Sub

    ''' <summary>
    ''' Needs a selected chart. The admission dates come from GetIbwonData and the diagnosis names
    ''' from the first record sheet, and both are passed with the patient fields to Qpis.
    ''' </summary>
    Private Sub cmdMeditong_Click(sender As Object, e As EventArgs) Handles cmdMeditong.Click
        If CurrentPatient.Chart = "" Then
            cspModCommon.modCommon.Msg("환자를 먼저 선택하세요.!!")
            Exit Sub
        End If

        Dim iits = cspModCommon.CodeUtility.GetIbwonData(CurrentPatient.Chart, CurrentPatient.Ymd, "it_ibymd, it_teymd")
        Dim diag = GetJooSkMyung(RecordSpread.Sheets(0))

        MediTongNavi.Create(bpUsrR).Qpis(CurrentPatient.Chart, CurrentPatient.Suname, CurrentPatient.Ymd, CurrentPatient.birthDay, CurrentPatient.Sex, CurrentPatient.Jinchal, iits.ibYmd, diag)

    End Sub

    ''' <summary>
    ''' The two layout buttons save or clear the form layout under the same LAYOUT_KEY.
    ''' </summary>
    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub
End Class
