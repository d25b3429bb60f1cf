' Handles the barcode box, the context menus, the tab strips and the buttons of the FrmEMRMulri
' form. Most handlers read the active sprMulri row or the shared CurrentRecord, change tables
' through myCon, and then refresh the list with ListLoad. A scanned chart number goes through
' patientTripInsert and, on success, into barCodeInput. Daegi resets a record in gd04, in the ch
' table for the month and in ptlist. ReLoad copies _prevGd back into CurrentRecord, fills the form
' from it and ends with FindAndFocusInSpread. The slide-out menu closes through mEnter and
' myTimer.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModCommon.CodeUtility
Imports cspModels.Cs2002
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread

Partial Public Class FrmEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    ' GdStruct 이전 이벤트에서 변경 사전을 대비해서 이전 이벤트에서 저장해 준다.

#Region "환자 리스트 이벤트"
    '스캔된 차트번호를 컴퓨터가 체크하고 정상 번호이면  대기실로 입력시켜준다.
    Private Sub txtBarCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown
        ' Only the Enter key does anything. Every other key passes through unhandled.
        Select Case e.KeyCode
            Case Keys.Enter
                Dim sBarcode As String
                Dim yyyyMMdd As String
                Dim mMsg As String = ""

                ' Line-feed characters are removed before validation, so a trailing line feed does
                ' not make the length 9.
                sBarcode = Replace(txtBarcode.Text, Chr(10), "")

                ' The box is emptied before validation, so a rejected scan still leaves it ready
                ' for the next one.
                txtBarcode.Text = ""

                ' Only numeric input of exactly 8 characters goes on. For example, "00012345"
                ' proceeds, while "1234567" or "0001234A" return silently.
                If IsNumeric(sBarcode) = False Or Len(sBarcode) <> 8 Then Exit Sub
                ' Clear(True) runs before patientTripInsert, so the form is cleared even when the
                ' insert then fails and the handler exits.
                Clear(True)
                yyyyMMdd = Format(dtpTDBDate.Value, "yyyyMMdd")
                ' barCodeInput runs only when patientTripInsert returns True. The same mMsg
                ' variable, which starts empty, is passed to both calls.
                If patientTripInsert(sBarcode, "04", "물리치료실", COMNAME, mMsg, mUsrR.ID) = False Then Exit Sub
                barCodeInput(sBarcode, yyyyMMdd, mMsg)
        End Select
    End Sub

    ''' <summary>
    ''' Reads gdAuto from the active sprMulri row, then resets that record in three steps. It sets
    ''' gd04 flags to '0', clears ch_chk and ch_values in the month's ch table, and clears the time
    ''' and operator fields in ptlist for each linked ch row. It finishes with Init.
    ''' </summary>
    Private Sub Daegi()
        Dim gdAuto As Integer
        Dim sSql As String = ""
        Dim strTable As String
        Dim yyyyMMdd As String
        Dim daegiList As List(Of Integer)

        ' The picker value is converted to a string and its dashes are removed, so the result
        ' depends on the culture's date format. For a yyyy-MM-dd rendering, the table name becomes
        ' "ch" plus the first six digits (year and month).
        yyyyMMdd = Replace(dtpTDBDate.Value, "-", "")
        strTable = "ch" & Strings.Left(yyyyMMdd, 6)

        With sprMulri.ActiveSheet
            gdAuto = Val(.Cells(.ActiveRowIndex, .Columns("gdAuto").Index).Value)
        End With
        ' An empty or non-numeric gdAuto cell gives 0 through Val. The method then stops before
        ' any database change.
        If gdAuto = 0 Then Exit Sub

        sSql = " UPDATE gd04 SET gd_chk = '0' "
        ' gd_okchk is reset as well only when WSREC.Setup167 is "Y".
        If WSREC.Setup167 = "Y" Then
            sSql = sSql & " , gd_okchk = '0' "
        End If
        sSql = sSql & " WHERE gd_auto = " & gdAuto & " "
        My_EXECUTE(myCon, sSql, WSREC.DBDir)

        ' Rows with ch_dc = '1' are left untouched, both here and in the ptlist update below.
        sSql = " UPDATE " & strTable & " SET ch_chk = '0', ch_values = '' "
        sSql = sSql & " WHERE ch_gdauto = " & gdAuto & " "
        sSql = sSql & " AND ch_dc <> '1' "
        My_EXECUTE(myCon, sSql, WSREC.DBDir)

        ' The ch row list is fetched from the same month table, for section "04" and this gdAuto.
        ' Each ch_Auto then drives one ptlist update.
        daegiList = ChRepository.GetChAutoList(strTable, "04", gdAuto)

        For Each ch_Auto As Integer In daegiList
            sSql = " UPDATE ptlist SET pl_chk = '0', pl_stime = '', pl_etime = '', "
            sSql = sSql & " pl_opdate = '', "
            sSql = sSql & " pl_opuser = '', "
            sSql = sSql & " pl_opsign = '0' "
            sSql = sSql & " WHERE pl_chauto = " & ch_Auto & " "
            sSql = sSql & " AND pl_dc <> '1' "
            DpExecute(myCon, sSql, WSREC.DBDir, "cs2002")
        Next

        ' Init runs only after all three updates have been issued.
        Init()
    End Sub

    ''' <summary>
    ''' Sets column 0 to True for rows 0 through the last row holding data. On an empty sheet
    ''' GetLastNonEmptyRow gives -1, so the loop does not run. Nothing is written unless column 0
    ''' has a checkbox cell type.
    ''' </summary>
    Private Sub 모두선택_Click(sender As Object, e As EventArgs) Handles 모두선택.Click
        Dim LastRow As Integer
        With sprHis.Sheets(0)
            LastRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            If .Columns(0).CellType.ToString = "CheckBoxCellType" Then
                For i As Integer = 0 To LastRow
                    .Cells(i, 0).Value = True
                Next i
            End If
        End With
    End Sub

    Private Sub 모두선택해제_Click(sender As Object, e As EventArgs) Handles 모두선택해제.Click
        Dim LastRow As Integer
        With sprHis.Sheets(0)
            LastRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            If .Columns(0).CellType.ToString = "CheckBoxCellType" Then
                For i As Integer = 0 To LastRow
                    ' Only cells not already False are written.
                    If .Cells(i, 0).Value <> False Then
                        .Cells(i, 0).Value = False
                    End If
                Next i
            End If
        End With
    End Sub

    Private Sub 보류_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles 보류.ItemClicked
        Dim mID As Integer
        Dim 일련번호 As String
        Dim 잠금수 As String

        ' Any item name not listed leaves mID at 0, which is treated the same as "보류취소".
        Select Case e.ClickedItem.Name
            Case "보류취소"
                mID = 0 '보류취소
            Case "임시보류"
                mID = 1 '임시보류 메모 없이
            Case "완전보류"
                mID = 2 '완전보류 메모 없이
            Case "대기상태로"
                Daegi()
                ListLoad(sprMulri.ActiveSheetIndex, "")
                Exit Sub
            ' These two items return here because each also has its own Click handler below, which
            ' does the work.
            Case "환자정보보기", "접수시간변경"
                Exit Sub
        End Select

        잠금수 = ""
        ' 잠금수 stays empty for mID 0 and becomes "1" or "2" otherwise. So "보류취소" writes an empty
        ' gd_etc3.
        If mID > 0 Then 잠금수 = CStr(mID)

        With sprMulri.ActiveSheet
            일련번호 = Trim(.Cells(.ActiveRowIndex, .Columns("gdAuto").Index).Value)

            If 일련번호 <> "" Then
                ' The SQL is built as a string, and CLng(Val(...)) keeps the WHERE value numeric.
                ' For example, Val("12ab") gives 12.
                Dim sSql = String.Format(" {0}UPDATE gd04 SET gd_etc3 = '{1}' {0}WHERE gd_auto = {2} ", vbCrLf, 잠금수, CLng(Val(일련번호)))
                My_EXECUTE(myCon, sSql, WSREC.DBDir)
                ListLoad(sprMulri.ActiveSheetIndex, "")
            End If
        End With
    End Sub

    Private Sub 시간삭제_Click(sender As Object, e As EventArgs) Handles 시간삭제.Click
        With sprHis
            ' Clears a cell only when four conditions hold: the first sprHis sheet is active, it
            ' has data, a row is active, and the active column is 7 or 8.
            If (.ActiveSheetIndex = 0) And (.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) > -1) And (.ActiveSheet.ActiveColumnIndex = 7 Or .ActiveSheet.ActiveColumnIndex = 8) And (.ActiveSheet.ActiveRowIndex > -1) Then
                .ActiveSheet.Cells(.ActiveSheet.ActiveRowIndex, .ActiveSheet.ActiveColumnIndex).Text = ""
            End If
        End With
    End Sub

    ''' <summary>
    ''' Both handlers call Check1 and differ only in the flag string, "1" to select and "0" to
    ''' clear.
    ''' </summary>
    Private Sub 해당코드선택_Click(sender As Object, e As EventArgs) Handles 해당코드선택.Click
        Check1("1")
    End Sub

    Private Sub 해당코드해제_Click(sender As Object, e As EventArgs) Handles 해당코드해제.Click
        Check1("0")
    End Sub

    Private Sub 대장출력_Click(sender As Object, e As EventArgs) Handles 대장출력.Click
        Dim frm물리치료실 As New frmPhysicalTherapy
        frm물리치료실.Show()

    End Sub

    Private Sub 지원실출력_Click(sender As Object, e As EventArgs) Handles 지원실출력.Click
        Dim tForm = New FrmGallevelPrint With {.tUsrR = mUsrR}
        ' Gubun on CurrentRecord is set to "04" before CurrentRecord is assigned to tForm.Gd.
        CurrentRecord.Gubun = "04"
        tForm.Gd = CurrentRecord ' 검사 및 진료구분
        tForm.Show()
    End Sub

    Private Sub 경과기록리스트_Click(sender As Object, e As EventArgs) Handles 경과기록리스트.Click
        ' If a FrmPtProgressList is already open, its window state is restored instead of opening
        ' a second instance at the top-left corner.
        If FormActing("FrmPtProgressList") = True Then
            Application.OpenForms("FrmPtProgressList").WindowState = FormWindowState.Normal
        Else
            Dim frm경과기록 As New FrmPtProgressList
            frm경과기록.Left = 0
            frm경과기록.Top = 0
            frm경과기록.Show()
        End If
    End Sub

    Private Sub btnSchedulelist_Click(sender As Object, e As EventArgs) Handles btnSchedulelist.Click
        If FormActing("FrmPtScheduleList", True) = True Then Exit Sub
        Dim frm스케줄리스트 As New FrmPtScheduleList
        frm스케줄리스트.Show()
    End Sub

    ''' <summary>
    ''' Runs only after FormLoad and once a chart is selected. The sheet index picks the query: 0
    ''' calls Chquery, 1 calls ChHisQuery(True), 2 calls DCQuery.
    ''' </summary>
    Private Sub sprHis_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprHis.ActiveSheetChanged
        Dim strYMD As String = ""
        If Not FormLoad Then Exit Sub

        If CurrentRecord.Chart = "" Then Exit Sub

        Call JupYmd(dtpTDBDate, strYMD)

        Select Case sprHis.ActiveSheetIndex
            Case 0 '치료
                Chquery(CurrentRecord.Chart, strYMD)
            Case 1 '치료이력
                ChHisQuery(True)
            Case 2 '접수내역
                DCQuery(CurrentRecord.Chart, strYMD)
        End Select
    End Sub

    ''' <summary>
    ''' A numeric Tag shows only the items whose trimmed tag equals it. A non-numeric Tag shows only
    ''' the items whose tags are not numeric. For example, Tag "2" shows items tagged "2" and hides
    ''' those tagged "1" or blank, while Tag "" shows the blank-tagged items and hides "1" and "2".
    ''' The comparison is on strings, so "02" does not match "2".
    ''' </summary>
    Friend Sub MenuBtnDisplay(ItemPnl As ItemPanel, Tag As String)
        Dim bItem
        Dim t As String
        For Each bItem In ItemPnl.Items
            t = Trim(bItem.Tag)
            If IsNumeric(Tag) Then
                If t = Tag Then
                    bItem.Visible = True
                Else
                    bItem.Visible = False
                End If
            Else
                If IsNumeric(t) Then
                    bItem.Visible = False
                Else
                    bItem.Visible = True
                End If
            End If
        Next
        ' Invalidate repaints the panel after the visibility changes.
        ItemPnl.Invalidate()
    End Sub

    ''' <summary>
    ''' sprPState and ltxtBsCode are shown first, then hidden again only on tab 0. Columns 5 and 7
    ''' change only on the active sprMulri sheet. Any tab index other than 0, 1 or 2 leaves the
    ''' columns as they are.
    ''' </summary>
    Private Sub SetVisibleControls()
        sprPState.Visible = True
        ltxtBsCode.Visible = True
        If TabMulri.SelectedTabIndex = 0 Then
            sprPState.Visible = False
            ltxtBsCode.Visible = False
            sprMulri.Sheets(sprMulri.ActiveSheetIndex).Columns(5).Visible = False
            sprMulri.Sheets(sprMulri.ActiveSheetIndex).Columns(7).Visible = False
        ElseIf TabMulri.SelectedTabIndex = 1 Then
            sprMulri.Sheets(sprMulri.ActiveSheetIndex).Columns(5).Visible = False
            sprMulri.Sheets(sprMulri.ActiveSheetIndex).Columns(7).Visible = True
        ElseIf TabMulri.SelectedTabIndex = 2 Then
            sprMulri.Sheets(sprMulri.ActiveSheetIndex).Columns(5).Visible = True
            sprMulri.Sheets(sprMulri.ActiveSheetIndex).Columns(7).Visible = True
        End If
    End Sub

    Private Sub TabMulri_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles TabMulri.SelectedTabChanged
        ' Does nothing until MulriChk is True.
        If Not MulriChk Then Exit Sub

        ' The list is reloaded first, and SetVisibleControls applies column visibility to the
        ' reloaded sheet afterwards.
        ListLoad(sprMulri.ActiveSheetIndex, "")
        SetVisibleControls()
    End Sub

    Private Sub tabPT_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles tabPT.SelectedTabChanged
        Dim chartNum As String = txtChartNum.Text
        Dim ymd = Replace(dtpTDBDate.Value, "-", "")
        ' Needs both a chart number and a date string. Among the tab indexes, only 1 triggers a
        ' load.
        If Trim(chartNum) = "" Or Trim(ymd) = "" Then Exit Sub

        Select Case tabPT.SelectedTabIndex
            Case 1 ' 경과기록 
                ptProgressHistoryLoad(chartNum, ymd)
        End Select
    End Sub

    Private Sub stiForm_Click() Handles stiForm.Click
        Dim frmLists = EmrFormContextMenuStrip1

        frmLists.Show(mUsrR, CurrentRecord.Saup, CurrentRecord.Chart, CurrentRecord.Ymd, CurrentRecord.Weibgu, CurrentRecord.Yuhyung, CurrentRecord.Jinchal, EMRSignAuto)
    End Sub

    ''' <summary>
    ''' Shared by four strip items. Each opens the slide panel and filters the menu buttons by the
    ''' selected tab's trimmed Tag.
    ''' </summary>
    Private Sub stiSearch_Click(sender As Object, e As EventArgs) Handles stiSearch.Click, stiMsg.Click, stiSchedule.Click, stiEtc.Click
        Dim Tag As String
        SlidePanel1.IsOpen = True
        Tag = Trim(sTabMenu.SelectedTab.Tag)
        MenuBtnDisplay(iPnlMenu, Tag)
    End Sub

    Private Sub MouseEnte() Handles iPnlMenu.MouseEnter, sTabMenu.MouseEnter
        mEnter = True
    End Sub

    ''' <summary>
    ''' Leaving sets mEnter to False and starts myTimer, so closing the panel waits for the next
    ''' tick.
    ''' </summary>
    Private Sub MouseLeaves() Handles iPnlMenu.MouseLeave, sTabMenu.MouseLeave

        mEnter = False
        myTimer.Start()
    End Sub

    Private Sub myTick() Handles myTimer.Tick
        ' On the tick the open panel takes the value of mEnter: it stays open if the mouse
        ' re-entered meanwhile. The timer then stops, so only one check happens per leave.
        If SlidePanel1.IsOpen = True Then SlidePanel1.IsOpen = mEnter
        myTimer.Stop()
    End Sub
#End Region

    Private Sub btnPtOrderList_Click(sender As Object, e As EventArgs) Handles btnPtOrderList.Click
        If FormActing("FrmPtOrderList", True) = True Then Exit Sub
        Dim frm환자목록 As New FrmPtOrderList
        frm환자목록.Show()
    End Sub

    Private Sub sprMulri_Enter(sender As Object, e As EventArgs) Handles sprMulri.Enter
        ' Stopping and restarting resets the count. Timer1 ticks every 60 s while sprMulri has
        ' focus and every 10 s after it loses focus.
        Timer1.Stop()
        Timer1.Interval = 60000
        Timer1.Start()
    End Sub

    Private Sub sprMulri_Leave(sender As Object, e As EventArgs) Handles sprMulri.Leave
        Timer1.Stop()
        Timer1.Interval = 10000
        Timer1.Start()
    End Sub

    Private Sub 환자정보보기_Click(sender As Object, e As EventArgs) Handles 환자정보보기.Click
        ' Any open frmChartData is closed and disposed first, so only one stays open.
        Dim mForm = Application.OpenForms("frmChartData")
        If Not mForm Is Nothing Then
            mForm.Close()
            mForm.Dispose()
            mForm = Nothing
        End If
        Dim vals() As String = Split(보류.Tag.ToString(), "|")
        ' 보류.Tag must split on "|" into exactly four parts, for example "a|b|c|d". Any other count
        ' opens nothing.
        If vals.Length = 4 Then
            Dim chartNo As String = vals(0)
            Dim 차트번호 As String = vals(1)
            Dim 수진자 As String = vals(2)
            Dim 처방일자 As String = vals(3)
            Dim formx = New frmChartData(dtpTDBDate.Value, chartNo, 차트번호, 수진자, 처방일자, "04")
            formx.Show()
        End If
    End Sub

    Private Sub 접수시간변경_Click(sender As Object, e As EventArgs) Handles 접수시간변경.Click
        With sprMulri.Sheets(sprMulri.ActiveSheetIndex)
            Dim g_auto As Integer = CInt(.Cells(.ActiveRowIndex, .Columns("gdAuto").Index).Value)
            Dim chartNo As String = CStr(.Cells(.ActiveRowIndex, .Columns("차트번호").Index).Value)
            Dim name As String = CStr(.Cells(.ActiveRowIndex, .Columns("수진자").Index).Value)
            Dim 처방일자 As String = CStr(.Cells(.ActiveRowIndex, .Columns("처방일자").Index).Value)
            Dim 시간 As String = CStr(.Cells(.ActiveRowIndex, .Columns("시간").Index).Value)
            Dim FormJupsu = New FrmJupsutimeChange(g_auto, chartNo, name, 처방일자, 시간)
            ' ShowDialog blocks until the dialog closes, so ListLoad then shows the changed time.
            FormJupsu.ShowDialog()
            ListLoad(sprMulri.ActiveSheetIndex, "")
        End With
    End Sub

    Private Sub btn스케줄_오더만전송취소_Click(sender As Object, e As EventArgs) Handles btn스케줄_오더만전송취소.Click
        Dim frmTask = New frm오더만전송취소
        frmTask.Show()
    End Sub

    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click
        cls열람.EMRViewerLoad(mUsrR, CurrentRecord.Chart, Nothing, False, Nothing, CurrentRecord.Ymd, Nothing, CurrentRecord.Weibgu)
    End Sub

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        flyPnlSetting.ShowBeakForm()
    End Sub

    Private Sub defaultWeibControl_CheckedChanged(weibgu As Integer) Handles defaultWeibControl.CheckedChanged
        If FormLoad Then
            SettingUtils.MuliDefaultWeibgu = CStr(weibgu)
        End If
    End Sub

    ''' <summary>
    ''' Moves to the next visible sheet and wraps past the last one. With three sheets, current 1
    ''' and sheet 2 hidden, the loop checks 2, wraps to 0 and activates 0. If no other sheet is
    ''' visible, the loop ends back at the current index without a change.
    ''' </summary>
    Private Sub sprMulri_SheetTabDoubleClick(sender As Object, e As FarPoint.Win.Spread.SheetTabDoubleClickEventArgs) Handles sprMulri.SheetTabDoubleClick
        Dim currentSheet = sprMulri.ActiveSheet
        Dim currentSheetIndex = sprMulri.ActiveSheetIndex

        Dim nextSheetIndex = currentSheetIndex + 1
        Dim lastSheetIdx = sprMulri.Sheets.Count - 1

        While nextSheetIndex <> currentSheetIndex
            If nextSheetIndex > lastSheetIdx Then
                nextSheetIndex = 0
            End If

            If sprMulri.Sheets(nextSheetIndex).Visible Then
                sprMulri.ActiveSheetIndex = nextSheetIndex
                Exit While
            End If
            nextSheetIndex += 1
        End While
    End Sub

    Private Sub cmdMeditong_Click(sender As Object, e As EventArgs) Handles cmdMeditong.Click

        ' A chart must be selected before the call.
        If CurrentRecord.Chart = "" Then
            Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Of the two columns requested, only ibYmd is passed on.
        Dim itch = GetIbwonData(CurrentRecord.Chart, CurrentRecord.Ymd, "it_ibymd, it_teymd")
        Dim joosik = GetJooSkMyung(sprSk.Sheets(0))
        ' Only Sex equal to "남" maps to "M". Any other value, including empty, maps to "F".
        Dim gender = If(CurrentRecord.Sex = "남", "M", "F")
        MediTongNavi.Create(mUsrR).Qpis(CurrentRecord.Chart, CurrentRecord.Suname, CurrentRecord.Ymd, CurrentRecord.birthDay, gender, CurrentRecord.Jinchal, itch.ibYmd, joosik)
    End Sub

#Region "레이아웃"
    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        ' The three sheet names and a SaveLayout callback under LAYOUT_KEY are passed to
        ' PreprocessingSaveLayout.
        PreprocessingSaveLayout(sprMulri, New String() {"대기", "진행", "완료"}, Sub() SaveLayout(Me, LAYOUT_KEY))
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click '기존 레이아웃 클리어  
        ClearLayout(Me, LAYOUT_KEY)
    End Sub
#End Region

#Region "스크롤 바X2"
    Private Sub sprHis_TopChange(sender As Object, e As TopChangeEventArgs) Handles sprHis.TopChange
        With sprHis
            ' On sheet 1 only, once the viewport's bottom row reaches the last row, ChHisQuery is
            ' called with False. The sheet-change handler calls it with True.
            If .ActiveSheetIndex = 1 Then
                Dim LastRow = .Sheets(1).RowCount - 1
                Dim dataCount As Integer = 0
                Dim topRow = e.NewTop
                Dim viewportBottomRow = .GetViewportBottomRow(0)
                If viewportBottomRow = LastRow Then
                    ChHisQuery(False)
                End If
            End If
        End With

    End Sub
#End Region

#Region "기타 버튼"
    Private Sub btnReSave_Click(sender As Object, e As EventArgs) Handles btnReSave.Click
        ' Save(True) runs inside Transaction on myCon.
        Transaction(myCon, Sub()
                               Save(True)
                           End Sub)
    End Sub

    ''' <summary>
    ''' Clears with Clear(False), then rebuilds the screen from _prevGd. When _prevGd.Chart is
    ''' empty, only the clear happens.
    ''' </summary>
    Private Sub ReLoad()
        Clear(False)

        If Not String.IsNullOrEmpty(_prevGd.Chart) Then
            CurrentRecord = _prevGd
            txtChartNum.Text = CurrentRecord.Chart
            txtSuname.Text = CurrentRecord.Suname
            txtSex.Text = CurrentRecord.Sex
            txtNai.Text = CurrentRecord.Nai

            Dim yuhyung As String = ""
            ' Yuhyung values 4 to 9 map to fixed labels. For example, "5" becomes "05  급 여", while
            ' any other value leaves cmbYuhyung blank.
            If Int(CurrentRecord.Yuhyung) = 4 Then
                yuhyung = "04  보 험"
            ElseIf Int(CurrentRecord.Yuhyung) = 5 Then
                yuhyung = "05  급 여"
            ElseIf Int(CurrentRecord.Yuhyung) = 6 Then
                yuhyung = "06  일 반"
            ElseIf Int(CurrentRecord.Yuhyung) = 7 Then
                yuhyung = "07  자 보"
            ElseIf Int(CurrentRecord.Yuhyung) = 8 Then
                yuhyung = "08  산 재"
            ElseIf Int(CurrentRecord.Yuhyung) = 9 Then
                yuhyung = "09  100%"
            End If
            cmbYuhyung.Text = yuhyung

            ' If the reading check fails, the method clears with Clear(True) and returns before
            ' any of the later queries run.
            If Not cls열람.CanReading(mUsrR, CurrentRecord.Chart, CurrentRecord.Weibgu, CurrentRecord.Ymd) Then
                Clear(True)
                Exit Sub
            End If

            cmbJinchal.Text = GetJinchalText(CurrentRecord.Jinchal, CurrentRecord.Ymd)
            JuJinchalSet(CurrentRecord.Chart, CurrentRecord.Ymd)

            Dim qSql As String
            qSql = " SELECT wj_post, wj_bunji, wj_tel, wj_hptel, wj_chamgo, wj_xray, wj_juso, wj_birthday, wj_rtf FROM wj "
            qSql = qSql & " WHERE wj_chart = @Chart "
            ' @Chart is bound from the anonymous object's chart member. When no wj row exists,
            ' myWj is Nothing and the ?. accesses pass Nothing into the text boxes.
            Dim myWj = DpQueryFirst(Of Wj)(myCon, qSql, New With {.chart = CurrentRecord.Chart}, "cs2002")
            ltxtBsCode.Text = GetBsCodeStr(CurrentRecord.bsCode)
            txtTel.Text = myWj?.Tel
            txtHpTel.Text = myWj?.Hptel
            txtJuso.Text = myWj?.Juso
            TkiSetting(txtTki, myWj?.Chamgo, myWj?.Rtf)
            Call MemoDisplay()
            Call JinryoChkQuery()

            Call SkQuery(sprSk, CurrentRecord, CurrentRecord.Ymd, False)
            Call PTlistInsert(CurrentRecord.Chart, CurrentRecord.Ymd)
            Call Chquery(CurrentRecord.Chart, CurrentRecord.Ymd)
            Call Dayjung()
            Call Jujung(CurrentRecord.Chart, txtJujung, txtWardMemo, False, True)
            Call ChamgoQuery()
            Call MarkCalendarDates(dtpTDBDate.Value)

            Dim strWebClientSV As String
            strWebClientSV = clientSetupRead("0002", "126")
            ' Requires three conditions: Setup153 is "Y", client setup "0002"/"126" is "Y" (both
            ' case-insensitive), and the trimmed Weibgu is "1".
            If UCase(WSREC.Setup153) = "Y" And UCase(strWebClientSV) = "Y" And Trim(CurrentRecord.Weibgu) = "1" Then '환자정보 연동
                PatientInfoShow(CurrentRecord.Chart, CurrentRecord.Ymd, mUsrR)
            End If
            cls열람.EMRViewerLoad(mUsrR, CurrentRecord.Chart, Nothing, True, Nothing, CurrentRecord.Ymd, Nothing, CurrentRecord.Weibgu)

            ' 검사대행 버튼 연동
            PopUp_WjBunryu(CurrentRecord.Chart, CurrentRecord.Ymd)

            ' Moves all three sprHis sheets to their top-left cell.
            For i = 0 To 2
                sprHis.Sheets(i).SetActiveCell(0, 0)
            Next

            FindAndFocusInSpread(CurrentRecord.Auto)
        End If
    End Sub

    ''' <summary>
    ''' Chars 3–4 of the active sheet name choose the search order: "대기" searches sheet 0 then 2,
    ''' and "완료" searches 2 then 0. Any other name returns at once. Each sheet is activated, then
    ''' its rows up to the last data row are compared to searchValue as exact text. A hit selects
    ''' that row; a miss restores the original sheet.
    ''' </summary>
    Private Sub FindAndFocusInSpread(searchValue As String)
        Dim originalIndex As Integer = sprMulri.ActiveSheetIndex
        Dim found As Boolean = False
        Dim foundRowIndex As Integer = -1 ' 초기 값 설정
        Dim targetSheetIndex As Integer = -1 ' 초기 값 설정

        Dim firstSheetIndex As Integer
        Dim secondSheetIndex As Integer

        Dim currentTabSheet As String = Mid(sprMulri.ActiveSheet.SheetName, 3, 2)

        Dim isWaitingTab As Boolean = currentTabSheet = "대기"
        Dim isDoneTab As Boolean = currentTabSheet = "완료"

        If isWaitingTab Then
            firstSheetIndex = 0
            secondSheetIndex = 2
        ElseIf isDoneTab Then
            firstSheetIndex = 2
            secondSheetIndex = 0
        Else
            Exit Sub
        End If

        For Each index As Integer In {firstSheetIndex, secondSheetIndex}
            sprMulri.ActiveSheetIndex = index
            ' DoEvents processes pending messages after each sheet switch, so other handlers may
            ' run before the scan.
            System.Windows.Forms.Application.DoEvents() ' UI 업데이트를 위한 처리

            With sprMulri.Sheets(index)
                Dim totalRows = .RowCount
                Dim lastRowIndex = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                For r As Integer = 0 To lastRowIndex
                    Dim currentNum As String = .Cells(r, .Columns("gdAuto").Index).Text

                    If currentNum = searchValue Then
                        found = True
                        foundRowIndex = r
                        targetSheetIndex = index
                        Exit For
                    End If
                Next r

            End With

            If found Then
                Exit For
            End If
        Next

        If found Then
            With sprMulri.Sheets(targetSheetIndex)
                .SetActiveCell(foundRowIndex, .Columns("차트번호").Index)
                sprMulri.ShowActiveCell(VerticalPosition.Center, HorizontalPosition.Center)
                ' The active cell is centred on the chart-number column, and a one-row selection
                ' of ColumnCount columns is added.
                .AddSelection(foundRowIndex, -1, 1, .ColumnCount)
            End With
        Else
            sprMulri.ActiveSheetIndex = originalIndex
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Holds a single Boolean setting, ChkNotAnother.
    ''' </summary>
    Private Structure SettingRecord
        Public ChkNotAnother As Boolean
    End Structure


End Class
