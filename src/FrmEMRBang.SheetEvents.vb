' Event handlers for FrmEMRBang's patient list, calendar grid, history sheets and timer. A
' double-click on a patient in PatientList1 or on a day in sprCal sets the shared ChartData. Both
' then run the same query chain: JinryoChkQuery, SkQuery, ChQuery, Dayjung, Jujung and
' ChamgoQuery, and the chain stops early when ChQuery returns False. The Chart and Ymd fields of
' ChartData feed every query, and the calendar handler replaces Ymd with the date stored in the
' clicked cell. sprHis sheet 0 holds check-box rows edited by clicks and menu items, sheets 1 and
' 2 load on tab click, and Timer1 periodically runs BEEPCHECK.
Imports FarPoint.Win.Spread

Imports cspModCommon
Imports cspModCommon.modCommon

Partial Public Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub PatientList1_CellDoubleClicked_GetData(selectedModel As cspModCommon.GdModel, selectedData As GdStruct) Handles PatientList1.CellDoubleClicked_GetData

        ' Any value of bUsrR.aSelect other than "1" shows the message and loads nothing.
        If Trim(bUsrR.aSelect) <> "1" Then
            Msg(bUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        ' Clear runs before the new data is assigned, and again when CanReading refuses, so
        ' nothing from a rejected chart stays on screen.
        Clear()
        ChartData = selectedData
        If Not cls열람.CanReading(bUsrR, ChartData.Chart, ChartData.Weibgu, ChartData.Ymd) Then
            Clear()
            Exit Sub
        End If


        txtChartNum.Text = ChartData.Chart
        ' The combo text is the code, a space, then the looked-up name, the same pattern used for
        ' cmbJinchal below.
        cmbYuhyung.Text = ChartData.Yuhyung & " " & CodeMyungSeek("유형", ChartData.Yuhyung)
        txtSuname.Text = ChartData.Suname
        txtSex.Text = ChartData.Sex
        txtNai.Text = ChartData.Nai
        cmbJinchal.Text = ChartData.Jinchal & " " & JinchalMyungSeek(ChartData.Jinchal, ChartData.Ymd)
        txtTel.Text = ChartData.Tel
        txtHpTel.Text = ChartData.HpTel
        txtJuso.Text = ChartData.Juso
        TkiSetting(txtTki, ChartData.Chamgo, ChartData.tkiRtf)

        txtXray.Text = ChartData.XrayNO

        lblJumin.Text = ""

        ' An empty birthDay leaves lblJumin blank; otherwise the value goes through sFormat with
        ' the mask and is wrapped in parentheses.
        If ChartData.birthDay <> "" Then
            lblJumin.Text = "( " & sFormat(ChartData.birthDay, "0000-00-00") & " )"
        End If

        ' Single quotes in Chart and Ymd are doubled so they cannot close the SQL literal early;
        ' for example O'K becomes O''K.
        txtMemo.Text = GdData.GetModel("gd05", "gd_chamgo", $" AND gd_chart = '{Replace(ChartData.Chart, "'", "''")}' AND gd_ymd = '{Replace(ChartData.Ymd, "'", "''")}' ").chamgo

        ltxtBsCode.Text = cspModCommon.CodeUtility.GetBsCodeStr(ChartData.bsCode)

        ' Patient status is loaded only when Weibgu is "1".
        If ChartData.Weibgu = "1" Then
            It_PatientStatus(sprPState.Sheets(0), ChartData.Chart, ChartData.Ymd)
        End If

        JinryoChkQuery()

        SkQuery(sprSk, ChartData, ChartData.Ymd)

        ' When ChQuery returns False, everything below is skipped, including Dayjung,
        ' BtnPastMemo1.Init, the EMR viewer load and the sheet reset.
        If ChQuery(ChartData.Chart, ChartData.Ymd) = False Then
            Exit Sub
        End If

        Dayjung()

        Jujung(ChartData.Chart, txtJujung, txtWardMemo)

        ChamgoQuery()

        DDChk(dtpTDBDate.Value)


        BtnPastMemo1.Init("gd05", ChartData.Chart, ChartData.Ymd, Me.txtMemo, ChartData.SebuGubun)

        Dim bpmSetup As String
        bpmSetup = cspModCommon.modCommon.clientSetupRead("0002", "126")
        ' All three tests must pass. With And rather than AndAlso, each condition is evaluated
        ' even after one fails.
        If UCase(cspModCommon.modCommon.WSREC.Setup153) = "Y" And
            UCase(bpmSetup) = "Y" And
            Trim(ChartData.Weibgu) = "1" Then
            PatientInfoShow(ChartData.Chart, ChartData.Ymd, bUsrR)
        End If


        cls열람.EMRViewerLoad(bUsrR, ChartData.Chart, Nothing, True, Nothing, ChartData.Ymd, Nothing, ChartData.Weibgu)

        PopUp_WjBunryu(ChartData.Chart, ChartData.Ymd)

        ' Sheets 0 to 2 each get cell (0,0) as the active cell, and then sheet 0 is shown.
        For lngIn As Integer = 0 To 2
            sprHis.Sheets(lngIn).SetActiveCell(0, 0)
        Next

        sprHis.ActiveSheetIndex = 0
    End Sub

    Private Sub SprCal_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprCal.CellDoubleClick
        Dim strChart As String = txtChartNum.Text
        Dim strJupDate As String = ""
        Dim strPrevSeBu As String
        ' Calendar cells are used in pairs, so an even column maps to the next odd one: clicking
        ' column 4 gives 5, and clicking column 5 stays 5.
        Dim clickedColumn As Integer = IIf(e.Column Mod 2 = 0, e.Column + 1, e.Column)

        ' Clicks on a header (negative row) are ignored before any grid is reset.
        If e.Row < 0 Then
            Exit Sub
        End If

        ' Setting RowCount to 0 and then to 200 drops the old rows and leaves 200 empty ones.
        ' sprHis sheet 0 is reset the same way below.
        With sprSk.ActiveSheet
            .RowCount = 0
            .RowCount = 200
        End With

        PatientList1.Clear()

        With sprHis.Sheets(0)
            .RowCount = 0
            .RowCount = 200
        End With

        With sprCal.Sheets(0)
            ' Cancelling the event stops the spread's own double-click handling on the calendar
            ' cell.
            e.Cancel = True

            .SetActiveCell(.ActiveRowIndex, clickedColumn)

            With sprCal.Sheets(0)
                ' Only a Date tag moves dtpTDBDate and sets ChartData.Ymd to an eight-digit
                ' yyyyMMdd string; otherwise both keep their earlier values.
                If TypeOf .Cells(.ActiveRowIndex, clickedColumn).Tag Is Date Then
                    dtpTDBDate.Value = CDate(.Cells(.ActiveRowIndex, clickedColumn).Tag)
                    ChartData.Ymd = Format(dtpTDBDate.Value, "yyyyMMdd")
                End If
            End With

            ' strChart was read from txtChartNum on entry. With a chart, it is written back and
            ' strJupDate is filled by JupYmd. Without one, only the calendar is rebuilt and
            ' strJupDate stays "".
            If strChart <> "" Then
                JinryoChkQuery()
                txtChartNum.Text = strChart
                JupYmd(dtpTDBDate, strJupDate)
                DDChk(dtpTDBDate.Value)
            Else
                Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)
            End If

            ' The clicked cell is highlighted in the light magenta used to mark the selected day.
            sprCal.ActiveSheet.Cells(e.Row, clickedColumn).BackColor = Color.FromArgb(&HFF, &HC0, &HFF)

        End With
        ' These are the same first two characters as GetSeBu returns, but here they are not
        ' trimmed.
        strPrevSeBu = Strings.Left(cmbGubun.Text, 2)

        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd05", dtpTDBDate.Value, strPrevSeBu)
        ListLoad()

        JinryoChkQuery()

        SkQuery(sprSk, ChartData, strJupDate)

        ' An empty strChart still reaches ChQuery, and when that returns False, ChartData.Auto is
        ' not refreshed.
        If ChQuery(strChart, strJupDate) = False Then Exit Sub

        Dayjung()

        Jujung(strChart, txtJujung, txtWardMemo)

        ChamgoQuery()

        ChartData.Auto = PatientList1.GetGdAuto(strChart, ChartData.Yuhyung, ChartData.Jinchal)

    End Sub

    Private Function GetSeBu() As String
        ' The first two characters of cmbGubun are trimmed, so a one-letter code followed by a
        ' space yields just the letter.
        Return Strings.Left(cmbGubun.Text, 2)?.Trim()
    End Function

    Friend Sub ListLoad(Optional ymd As String = Nothing)

        ' When ymd is Nothing, it is passed through unchanged to PatientList1.ListLoad together
        ' with the current GetSeBu value.
        PatientList1.ListLoad(ymd, GetSeBu())
    End Sub

    Private Sub sprHis_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprHis.ButtonClicked
        Dim strGubun As String
        Dim sp As SheetView = sprHis.Sheets(sprHis.ActiveSheetIndex)
        If sprHis.ActiveSheetIndex = 0 Then
            Select Case e.Column
                Case 0
                    ' The reset applies only to inpatients (Weibgu "1") while Setup206 is "Y" and
                    ' Setup177 is "P".
                    If Trim(ChartData.Weibgu) = "1" And
                        UCase(WSREC.Setup206) = "Y" And
                        Trim(WSREC.Setup177) = "P" Then
                        strGubun = Trim(Trim(sp.GetText(e.Row, 20)))
                        ' For rows whose column 20 holds "0", a changed check value is put back to
                        ' the Tag value, so those rows keep their stored check state.
                        If strGubun = "0" AndAlso sp.Cells(e.Row, 0).Value <> Val(sp.Cells(e.Row, 0).Tag) Then
                            sp.Cells(e.Row, 0).Value = sp.Cells(e.Row, 0).Tag
                        End If
                    End If
            End Select
        End If
    End Sub

    Private Sub sprHis_CellClick(sender As Object, e As CellClickEventArgs) Handles sprHis.CellClick
        If e.Button = MouseButtons.Left Then
            If sprHis.ActiveSheetIndex = 0 Then
                Dim sp As SheetView = sprHis.Sheets(sprHis.ActiveSheetIndex)
                sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

                ' A left click on the column 0 header toggles its Tag between "Chk" and "", then
                ' sets every data row to match: a Tag of "" becomes "Chk" and all rows become
                ' True.
                If e.Column = 0 And e.ColumnHeader = True Then
                    sp.ColumnHeader.Cells(0, 0).Tag = IIf(Trim(sp.ColumnHeader.Cells(0, 0).Tag) = "Chk", "", "Chk")
                    Dim strCheck As String = sp.ColumnHeader.Cells(0, 0).Tag
                    For lngIn As Integer = 0 To sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        sp.Cells(lngIn, 0).Value = IIf(strCheck = "Chk", True, False)
                    Next
                    Exit Sub
                End If
                sprHis.TextTipDelay = 200
                Exit Sub
            End If
        Else
            ' A click with any button other than the left one on sheet 0, columns 9 to 12, asks
            ' for a date or time.
            Dim strDate, strTime As String
            Dim sp As SheetView = sprHis.Sheets(0)
            If sprHis.ActiveSheetIndex = 0 Then
                Select Case e.Column
                    Case 9
                        strDate = InputBox("시작일자를 입력하세요.!!", "시작일자입력", Format(Now, "yyyy-MM-dd"))
                        ' Separators are stripped and the digits are reformatted. A cancelled
                        ' prompt gives "", which fails IsNumeric. Digits 12345678 become
                        ' "1234-56-78", which IsDate then rejects, so the cell is left untouched.
                        strDate = Replace(Replace(strDate, "-", ""), "/", "")
                        If Not IsNumeric(strDate) Then Exit Sub
                        strDate = Format(Val(strDate), "0000-00-00")
                        If Not IsDate(strDate) Then Exit Sub
                        ' With a block selected, blockDataSet writes the value across the block;
                        ' otherwise only the clicked row's cell changes.
                        If sp.IsBlockSelected And sp.SelectionCount > 0 Then
                            blockDataSet(e.Column, strDate)
                        Else
                            sp.Cells(e.Row, 9).Value = strDate
                        End If
                    Case 10
                        strTime = InputBox("시작시간을 입력하세요.!!", "시작시간입력", Format(Now, "HH:mm"))
                        ' Typing 9:30 becomes "930", then Val gives 930 and the format gives
                        ' "09:30", which passes IsDate.
                        strTime = Replace(Replace(strTime, ":", ""), "-", "")
                        If Not IsNumeric(strTime) Then Exit Sub
                        strTime = Format(Val(strTime), "00:00")
                        If Not IsDate(strTime) Then Exit Sub
                        If sp.IsBlockSelected And sp.SelectionCount > 0 Then
                            blockDataSet(e.Column, strTime)
                        Else
                            sp.Cells(e.Row, 10).Value = strTime
                        End If
                    Case 11
                        strDate = InputBox("종료일자를 입력하세요.!!", "종료일자입력", Format(Now, "yyyy-MM-dd"))
                        strDate = Replace(Replace(strDate, "-", ""), "/", "")
                        If Not IsNumeric(strDate) Then Exit Sub
                        strDate = Format(Val(strDate), "0000-00-00")
                        If Not IsDate(strDate) Then Exit Sub
                        If sp.IsBlockSelected And sp.SelectionCount > 0 Then
                            blockDataSet(e.Column, strDate)
                        Else
                            sp.Cells(e.Row, 11).Value = strDate
                        End If
                    Case 12
                        strTime = InputBox("종료시간을 입력하세요.!!", "종료시간입력", Format(Now, "HH:mm"))
                        strTime = Replace(Replace(strTime, ":", ""), "-", "")
                        If Not IsNumeric(strTime) Then Exit Sub
                        strTime = Format(Val(strTime), "00:00")
                        If Not IsDate(strTime) Then Exit Sub
                        If sp.IsBlockSelected And sp.SelectionCount > 0 Then
                            blockDataSet(e.Column, strTime)
                        Else
                            sp.Cells(e.Row, 12).Value = strTime
                        End If
                End Select
            End If
        End If
    End Sub

    Private Sub sprHis_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprHis.CellDoubleClick
        ' Only sheet 2 reacts; its column 1 text replaces txtMemo when a row is hit and the sheet
        ' has data.
        If sprHis.ActiveSheetIndex <> 2 Then Exit Sub

        Dim sp As SheetView = sprHis.Sheets(2)
        Dim strBuf As String
        Dim lngLastRow As Integer = sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
        If e.Row <> -1 And lngLastRow > -1 Then
            strBuf = sp.GetText(e.Row, 1)
            txtMemo.Text = strBuf
        End If

    End Sub

    Private Sub sprHis_SheetTabClick(sender As Object, e As SheetTabClickEventArgs) Handles sprHis.SheetTabClick
        Dim strJupDate As String = ""

        ' Without a loaded chart, tab changes are undone by forcing sheet 0 back.
        If Trim(ChartData.Chart) = "" Then
            sprHis.ActiveSheetIndex = 0
            Exit Sub
        End If

        JupYmd(dtpTDBDate, strJupDate)


        ' Sheet 0 needs no reload. Sheet 1 calls ChHisQuery, and sheet 2 calls DCQuery with the
        ' date JupYmd derived from dtpTDBDate.
        Select Case e.SheetTabIndex
            Case 0
                Exit Sub
            Case 1 'Ych
                ChHisQuery()
            Case 2 'Dc
                DCQuery(ChartData.Chart, strJupDate)
        End Select
    End Sub

    ''' <summary>
    ''' Columns 2, 5 and 6 are compared with columns 17, 18 and 19, and each difference adds one
    ''' line, with lines joined by CRLF. A "0" in column 18 or 19 counts as no earlier value. The
    ''' tip is set or hidden only on sheet 0.
    ''' </summary>
    Private Sub sprHis_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles sprHis.TextTipFetch
        Dim strBuf As String = ""
        Dim sp As SheetView = sprHis.ActiveSheet
        Dim strYoryang As String = sp.GetText(e.Row, 2)
        Dim strIlRae, strIlTu As String
        Dim strChYoryang, strChTuyak, strChTuyakil As String

        strIlRae = sp.GetText(e.Row, 6)
        strIlTu = sp.GetText(e.Row, 5)

        strChYoryang = sp.GetText(e.Row, 17)
        strChTuyak = sp.GetText(e.Row, 18)
        strChTuyakil = sp.GetText(e.Row, 19)

        If Trim(strChYoryang) <> "" And strYoryang <> strChYoryang Then
            strBuf = "♣ 용법 변경 : " & strChYoryang & " → " & strYoryang
        End If

        If Trim(strChTuyak) <> "0" And strIlTu <> strChTuyak Then
            If Trim(strBuf) <> "" Then
                strBuf += vbCrLf
            End If
            strBuf += "♣ 일투 변경 : " & strChTuyak & " → " & strIlTu
        End If

        If Trim(strChTuyakil) <> "0" And strIlRae <> strChTuyakil Then
            If Trim(strBuf) <> "" Then
                strBuf += vbCrLf
            End If
            strBuf += "♣ 횟수 변경 : " & strChTuyakil & " → " & strIlRae
        End If

        If sprHis.ActiveSheetIndex = 0 Then
            If Trim(strBuf) = "" Then
                e.ShowTip = False
            Else
                e.ShowTip = True
                e.TipText = strBuf
            End If
        End If

    End Sub

    ''' <summary>
    ''' Timer1 stays off while BEEPCHECK runs. If BEEPCHECK throws, the line that restarts the timer
    ''' is not reached.
    ''' </summary>
    Private Sub TickLoadPatients()
        Timer1.Enabled = False 'STOP TIMER to avoid overlapping events
        BEEPCHECK(Me, cmbBeep, dtpTDBDate, PatientList1.Sv.FpSpread, bUsrR, "gd", "05")
        Timer1.Enabled = True 'START TIMER
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TickLoadPatients()
    End Sub

    Private Sub txtXray_GotFocus(sender As Object, e As EventArgs) Handles txtXray.GotFocus
        ' Focusing the box selects its whole text, so typing replaces the X-ray number.
        txtXray.SelectionStart = 0
        txtXray.SelectionLength = Len(txtXray.Text)
    End Sub

    Private Sub 모두선택_Click(sender As Object, e As EventArgs) Handles 모두선택.Click
        With sprHis.Sheets(0)
            Dim lngLastRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            ' Rows are changed only when column 0 uses a check-box cell type, compared by its type
            ' name.
            If .Columns(0).CellType.ToString = "CheckBoxCellType" Then
                For lngIn As Integer = 0 To lngLastRow
                    .Cells(lngIn, 0).Value = True
                Next
            End If
        End With
    End Sub

    Private Sub 모두선택해제_Click(sender As Object, e As EventArgs) Handles 모두선택해제.Click
        With sprHis.Sheets(0)
            Dim lngLastRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            If .Columns(0).CellType.ToString = "CheckBoxCellType" Then
                For lngIn As Integer = 0 To lngLastRow
                    ' Only cells not already False are written.
                    If .Cells(lngIn, 0).Value <> False Then
                        .Cells(lngIn, 0).Value = False
                    End If
                Next
            End If
        End With
    End Sub

    Private Sub 해당코드선택_Click(sender As Object, e As EventArgs) Handles 해당코드선택.Click
        ' Check1 receives "1" here and "0" from the handler below.
        Check1("1")
    End Sub

    Private Sub 해당코드해제_Click(sender As Object, e As EventArgs) Handles 해당코드해제.Click
        Check1("0")
    End Sub

    Public Sub callFormUnload()
        ' Without a loading window handle nothing is sent. SendMessage posts WM_CLOSE to that
        ' window and waits for it to handle the message.
        If LoadingHwnd = Nothing Then Exit Sub
        '닫고 
        SendMessage(LoadingHwnd, WM_CLOSE, 0, 0)
    End Sub

End Class
