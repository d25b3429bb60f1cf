' Handles the drug list form's buttons, menus and check boxes, and answers the search conditions
' the form exposes through IYakukConditions by reading its controls. Most handlers that reload or
' persist something first test FormLoadChk and do nothing while it is False. chkIndate's handler
' clears FormLoadChk, changes the tabs, restores the flag and then reloads the list. The form
' checks for pending DUR entries both when it is shown and when it is closing, and closing is
' cancelled if the user goes to the DUR check. Barcode printing groups the chosen records into one
' job per chart and date, using the barcode settings saved by btnBatchCntSave_Click.
Imports cspModComRecord.modComRecord

Partial Public Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IYakukConditions

    Private Sub btnMsg_Click(sender As Object, e As EventArgs) Handles btnMsg.Click
        cspModCommon.modCommon.DllReflection("cspBojo.dll", "clsBojo").clickmessageShow(True, yUsrR.ID)
    End Sub

    Private Sub btnForm_Click(sender As Object, e As EventArgs) Handles btnForm.Click
        ' The first record of ListGdData supplies the chart, date, ward group and room context for
        ' the EMR form menu.
        Dim gdRec As gdRecord = cspModCommon.modCommon.[get](ListGdData, 0)
        EmrFormContextMenuStrip1.Show(yUsrR, gdRec.Saup, gdRec.Chart, gdRec.Ymd, gdRec.Weibgu, gdRec.Yuhyung, gdRec.Jinchal, Nothing)
    End Sub
    Private Sub txtBatchCnt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBatchCnt.KeyPress
        cspModCommon.modCommon.CheckNum(e)
    End Sub
    Private Sub btnBatchCntSave_Click(sender As Object, e As EventArgs) Handles btnBatchCntSave.Click
        ' Val reads leading digits and gives 0 for empty or non-numeric text. For example, ""
        ' becomes 0 and fails the 1 to 99 check, while "12abc" becomes 12 and passes.
        Dim intBatchCnt As Integer = CInt(Val(txtBatchCnt.Text))
        If intBatchCnt > 99 Or intBatchCnt < 1 Then
            cspModCommon.modCommon.Msg("일괄처리 검색일수는 1~99 사이값만 입력이 가능합니다.")
            Exit Sub
        End If

        ' The new settings object collects every value below, but only the values set on it
        ' through the With block are written by the Save call further down.
        With New My.MySettings()
            ' Stores the index of the checked default ward option as text, so index 1 is saved as
            ' "1".
            SettingUtils.YakgukDefaultWeibgu = defaultWeibControl.CheckedIndex.ToString()
            .YakGuk_ChartPrint = chkChartPrint.Checked
            .YakGuk_BachCnt = intBatchCnt
            .YakGuk_UsePrintYmd = chkUsePrintYmd.Checked
            .YakGuk_OrderDay = chkOrderdaySet.Checked
            .YakGuk_OutData = chkOutdata.Checked
            .Yakguk_진료실분리설정 = chk진료실분리설정.Checked
            .Yakguk_처방일구분제거 = chk처방일구분제거.Checked
            .Yakguk_입원기본설정 = chk입원기본설정.Checked
            ' The four ward message boxes are kept in slot order 1 to 4. ?.Trim leaves a Nothing
            ' text as Nothing instead of failing.
            .YakGuk_WeMents = New Specialized.StringCollection() From {
                txtWeMent1.Text?.Trim,
                txtWeMent2.Text?.Trim,
                txtWeMent3.Text?.Trim,
                txtWeMent4.Text?.Trim
            }

            .YakGuk_IbMents = New Specialized.StringCollection() From {
                txtIbMent1.Text?.Trim,
                txtIbMent2.Text?.Trim,
                txtIbMent3.Text?.Trim,
                txtIbMent4.Text?.Trim
            }

            .Yakguk_바코드출력사용 = chkBarcodeUse.Checked
            .Yakguk_처방전출력시바코드출력 = chkBarcodePrint.Checked
            .Yakguk_바코드용법별출력 = chkBarcodeYongbub.Checked
            .Yakguk_바코드출력양식 = CStr(cspModCommon.csCombo.SelectedValue(cmbBarcode))
            ' Appending "" turns a Nothing text into "" before Trim, so an empty box is saved as
            ' an empty string.
            .Yakguk_바코드출력매수 = Trim(txtBarcodeMaesu.Text & "")
            .Yakguk_바코드프린트경로 = Trim(txtBarcodePrint.Text & "")

            .Yakguk_약봉투출력사용여부 = chkYakBongTuUse.Checked
            .Yakguk_원내약봉투출력 = chkYBTInPrint.Checked
            .Yakguk_향정약봉투출력 = chkYBTHyangjung.Checked
            .Yakguk_마약약봉투출력 = chkYBTDrug.Checked
            .Yakguk_약봉투프린트경로 = txtYakBongTuPrint.Text

            ' The lines after Save write to SettingsBool, SettingsText and SettingsBase, which are
            ' separate stores that this Save call does not persist.
            .Save()

            cspModCommon.SettingsBool.약국_OrderDayGroup = chkOrderGroup.Checked
            ' Date.MinValue means no end date was chosen and is stored as an empty string. Any
            ' other value is stored as the chosen date, converted to text on assignment.
            cspModCommon.SettingsText.약국_검색끝일자 = If(dteEndDateSetting.DateTime = Date.MinValue, "", dteEndDateSetting.DateTime)
            ' The day count from seDayTerm is kept as an integer under THREE_MONTHS_TO_DAYS_KEY.
            cspModCommon.SettingsBase(Of Integer).SetValue(Me.THREE_MONTHS_TO_DAYS_KEY, seDayTerm.Value)
        End With

        cspModCommon.modCommon.Msg("저장 되었습니다.")

    End Sub
    Private Sub btnOrder_Click(sender As Object, e As EventArgs) Handles btnOrder.Click
        cspModCommon.modCommon.DllReflection("cspBojo.dll", "clsBojo").OrderChangeInquiry(yUsrR)
    End Sub

    Private Sub bBtn지원실출력_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn지원실출력.ItemClick
        Dim sFrm As New FrmGallevelPrint
        ' Gubun is always "01". The chart, ward group and date of the first list record are copied
        ' only when the list has records.
        Dim gdRec As New GdStruct

        If ListGdData.Count > 0 Then
            gdRec.Gubun = "01"
            gdRec.Saup = ListGdData(0).Saup
            gdRec.Weibgu = ListGdData(0).Weibgu
            gdRec.Chart = ListGdData(0).Chart
            gdRec.Ymd = ListGdData(0).Ymd
        Else
            gdRec.Gubun = "01"
        End If
        sFrm.tUsrR = yUsrR
        sFrm.Gd = gdRec
        ' Show opens the print form modelessly, so this handler returns at once.
        sFrm.Show()
    End Sub
    Private Sub btnYaksa_Click(sender As Object, e As EventArgs)
        cspModCommon.modCommon.DllReflection("cspKicho.dll", "clsKicho").employeeInsert(cspModCommon.modCommon.myCon, cspModCommon.modCommon.WSREC, cspModCommon.modCommon.WKSREC, "01", yUsrR, cspModCommon.modCommon.BasePath)
    End Sub

    Private Sub 조제보고에데이터전송_Click(sender As Object, e As EventArgs) Handles 조제보고데이터전송.Click
        ' Sends the checked rows of the first order sheet, using the dispensing date as yyyyMMdd
        ' text and the fixed code "01".
        DrugJojelist_Setting(sprOrder.Sheets(0), Format(dtiJoje.Value, "yyyyMMdd"), True, "01")
        cspModCommon.modCommon.Msg("선택항목들이 조제보고에 전송되었습니다.")
    End Sub
    ''' <summary>
    ''' One handler serves the order-day, Tewon and after-period boxes, and reloads the list only
    ''' once the form has finished loading.
    ''' </summary>
    Private Sub chkTe_CheckedChanged(sender As Object, e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkOrderDay.CheckedChanged, chkTe.CheckedChanged, chkAfter.CheckedChanged
        If FormLoadChk = True Then ListLoad("", False)
    End Sub

    Private Sub sprList_Enter(sender As Object, e As EventArgs) Handles sprList.Enter
        ' Stopping and starting the timer restarts its countdown. The refresh waits 60 seconds
        ' while the list has focus and 10 seconds once focus leaves it.
        If Me.yTimer Is Nothing = False Then
            Me.yTimer.Stop()
            Me.yTimer.Interval = 60000
            Me.yTimer.Start()
        End If
    End Sub
    Private Sub sprList_Leave(sender As Object, e As EventArgs) Handles sprList.Leave
        If Me.yTimer Is Nothing = False Then
            Me.yTimer.Stop()
            Me.yTimer.Interval = 10000
            Me.yTimer.Start()
        End If
    End Sub
    Private Sub chkYakPrint_CheckedChanged(sender As Object, e As EventArgs) Handles chkYakPrint.CheckedChanged
        If FormLoadChk = True Then
            ' The sort option only applies when printing is on, so turning printing off also
            ' disables and clears the sort option.
            If chkYakPrint.Checked = True Then
                chkYakPrint_Sort.Enabled = True
            Else
                chkYakPrint_Sort.Enabled = False
                chkYakPrint_Sort.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each option handler below passes its check box, the group "JW" and its own key to
    ''' SetBaseListSetting. Changes made while FormLoadChk is False are not stored.
    ''' </summary>
    Private Sub chkDCOrderDay_CheckedChanged(sender As Object, e As EventArgs) Handles chkDCOrderDay.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        SetBaseListSetting(chkDCOrderDay, "JW", "y_dcorderday")
    End Sub

    Private Sub chkPrintSetting_ToyakiltoShow_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintSetting_ToyakiltoShow.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        SetBaseListSetting(chkPrintSetting_ToyakiltoShow, "JW", "y_toyakiltoshow")
    End Sub
    Private Sub chkPrintSetting_Changeilto_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintSetting_Changeilto.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        SetBaseListSetting(chkPrintSetting_Changeilto, "JW", "y_changeilto")
    End Sub
    Private Sub chkPrintSetting_ShowToyak_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintSetting_ShowToyak.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        SetBaseListSetting(chkPrintSetting_ShowToyak, "JW", "y_showtoyak")
    End Sub

    Private Sub chk조제전후_CheckedChanged(sender As Object, e As EventArgs) Handles chk조제전후.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        SetBaseListSetting(chk조제전후, "JW", "y_조제전후")
    End Sub
    Private Sub chk병원명만_CheckedChanged(sender As Object, e As EventArgs) Handles chk병원명만.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        ' Unlike the handlers around it, this one writes straight to the shared BaseListData
        ' pharmacy option instead of calling SetBaseListSetting.
        cspModCommon.BaseListData.약국.PrintShowOnlyHosName = chk병원명만.Checked
    End Sub
    Private Sub chk_주사제일자표시_CheckedChanged(sender As Object, e As EventArgs) Handles chk_주사제일자표시.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        SetBaseListSetting(chk_주사제일자표시, "JW", "y_주사제일자표시")
    End Sub
    Private Sub chkPrintSetting_YaksaSign_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintSetting_YaksaSign.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        SetBaseListSetting(chkPrintSetting_YaksaSign, "JW", "y_yaksasign")
    End Sub
    ''' <summary>
    ''' Sets the column "C" check box to the given value. The method only acts on the sheet named
    ''' 처방내역 and does nothing when that sheet has no rows.
    ''' </summary>
    Private Sub LineCheck(ByVal bool As Boolean)
        If sprOrder.ActiveSheet.SheetName <> "처방내역" Then Exit Sub

        With sprOrder.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            Dim ColIndex As Integer = .Columns.Item("C").Index

            ' The lambda captures the target value and the column index, so every branch sets the
            ' same cell in the same way.
            Dim setCheckboxValue = Sub(rowIndex As Integer)
                                       .Cells(rowIndex, ColIndex).Value = bool
                                   End Sub

            ' With a block selection, every row selected in the active column is changed, not only
            ' the active row.
            If cspModComSpread.modComSpread.IsBlockedSpread(sprOrder, sprOrder.ActiveSheetIndex) Then
                For i As Integer = 0 To .RowCount - 1
                    If .IsSelected(i, .ActiveColumnIndex) Then
                        setCheckboxValue(i)

                        ' A row whose check cell tag splits on "_" to "odr" first (for example
                        ' "odr_3") also gets a simulated button click, so that
                        ' SprSub_ButtonClicked runs for that row.
                        If TypeOf .Cells(i, 1).Tag Is String AndAlso Split(CStr(.Cells(i, ColIndex).Tag), "_")(0) = "odr" Then
                            SprSub_ButtonClicked(sprOrder, New FarPoint.Win.Spread.EditorNotifyEventArgs(sprOrder.GetRootWorkbook, Nothing, i, ColIndex))
                        End If
                    End If
                Next
                Exit Sub
            End If

            ' Without a block selection, only the active row is changed and no button click is
            ' simulated.
            setCheckboxValue(.ActiveRowIndex)
        End With
    End Sub

    Private Sub 선택항목체크_Click(sender As Object, e As EventArgs) Handles 선택항목체크.Click

        LineCheck(True)
    End Sub

    Private Sub 선택항목체크해제_Click(sender As Object, e As EventArgs) Handles 선택항목체크해제.Click
        LineCheck(False)
    End Sub

    Private Sub chkIndate_CheckedChanged(sender As Object, e As EventArgs) Handles chkIndate.CheckedChanged
        If Me.FormLoadChk = True Then
            ' FormLoadChk is kept False while the visibility changes run, so handlers gated on it
            ' ignore the control changes made here.
            Me.FormLoadChk = False
            ListControl_Visible()

            ' Batch is switched off when the search is by written date.
            If chkIndate.Checked = True Then Batch = False
            Me.FormLoadChk = True

            ' The old records are cleared and Init runs before ListLoad is called with True, so
            ' the list is rebuilt from scratch under the new search mode.
            ListGdData.Clear()
            Call Init()
            ListLoad("", True)
        End If
    End Sub
    Private Sub ListControl_Visible()

        ' In written-date mode outside ward view, the order tab is hidden and the batch button is
        ' hidden. The selection moves to stabiAll first so the hidden tab is not left selected.
        If chkIndate.Checked = True Then
            If btnWe.Checked = False Then
                If sTabOrder.SelectedTab.Name = stabiOrder.Name Then
                    sTabOrder.SelectedTab = stabiAll
                End If
                stabiOrder.Visible = False
            End If
            btnBatch.Visible = False
        Else
            If btnWe.Checked = False Then stabiOrder.Visible = True
            btnBatch.Visible = True
        End If
    End Sub
    Private Sub FrmEMRYakGuk_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        durPhamacyExist()
    End Sub

    Private Sub FrmEMRYakGuk_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' durPhamacyExist returns True only when the user chose to go to the DUR check, and in
        ' that case the close is cancelled.
        If Me.durPhamacyExist() Then
            e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' Returns False at once when Setup64 is "Y" in any letter case. Otherwise it looks for one
    ''' unchecked, sent and not cancelled DUR entry of types 01, 05, 06 or 23.
    ''' </summary>
    Public Function durPhamacyExist() As Boolean
        If UCase(cspModCommon.modCommon.WSREC.Setup64) = "Y" Then
            Return False
        End If

        Dim sTodate As String = Format(Now(), "yyyyMMdd")
        ' Both bounds are fixed-width yyyyMMdd strings, so comparing them as text matches
        ' comparing the dates, from seven days ago through today inclusive.
        Dim sToday7 As String = Format(Now().AddDays(-7), "yyyyMMdd")
        Dim sSql As String = "", bFlag As Boolean = False

        sSql = " SELECT * FROM durlist "
        sSql &= " WHERE dl_type IN ( '01', '05', '06', '23' ) "
        sSql &= " AND dl_ymd >= '" & sToday7 & "' "
        sSql &= " AND dl_ymd <= '" & sTodate & "' "
        sSql &= " AND dl_pmchk <> '2' "
        sSql &= " AND dl_send = '1' "
        sSql &= " AND dl_dc <> '1' "
        ' LIMIT 1 is enough because the query only tests whether any matching row exists.
        sSql &= " LIMIT 1 "

        Dim dt = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, sSql, cspModCommon.modCommon.WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            ' The method returns True only when rows exist and the user answers Yes, after
            ' durPhamacyCall has run. A No answer or no rows gives False.
            If cspModCommon.modCommon.Msg("심평원DUR 미점검 내역이 있습니다(최근일주일).!!" & vbNewLine &
                                          vbNewLine & "DUR조제점검으로 이동하시겠습니까?", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                durPhamacyCall()
                bFlag = True
            Else
                bFlag = False
            End If
        End If
        dt.Dispose()

        Return bFlag
    End Function

    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click
        Dim gdRec As gdRecord = ListGdData.FirstOrDefault()
        ' The chart is an empty string when there are no list records.
        Dim ch As String = If(ListGdData.Count > 0, gdRec.Chart, "")
        cspModCommon.cls열람.EMRViewerLoad(yUsrR, ch, Nothing, False, Nothing, gdRec.Ymd, Nothing, gdRec.Weibgu)
    End Sub

    Public ReadOnly Property JGubunValue As String Implements IYakukConditions.JGubunValue
        Get
            Return CStr(cspModCommon.csCombo.SelectedValue(cmbJGubun))
        End Get
    End Property

    Public ReadOnly Property 진료실분리 As Boolean Implements IYakukConditions.진료실분리
        Get
            Return chk진료실분리설정.Checked
        End Get
    End Property

    Public ReadOnly Property TabPageText As String Implements IYakukConditions.TabPageText
        Get
            Return sTabOrder.SelectedTab.Text
        End Get
    End Property

    Public ReadOnly Property SearchQuery As YakgukSearchQuery Implements IYakukConditions.SearchQuery
        Get
            Dim result As YakgukSearchQuery
            ' A checked written-date box switches the search to 작성일기준. Otherwise the default query
            ' is used.
            If chkIndate.Checked = True Then
                result = YakgukSearchQuery.작성일기준
            Else
                result = YakgukSearchQuery.기본
            End If
            Return result
        End Get
    End Property

    Public ReadOnly Property 조회기간3개월 As Boolean Implements IYakukConditions.조회기간3개월
        Get
            Return chkAfter.Checked
        End Get
    End Property

    Public ReadOnly Property Weibgu As String Implements IYakukConditions.Weibgu
        Get
            ' An empty string selects all ward groups. The ward button gives "2" and any other
            ' choice gives "1".
            If btnAll.Checked Then
                Return ""
            Else
                If btnWe.Checked Then Return "2" Else Return "1"
            End If
        End Get
    End Property

    Public ReadOnly Property 마약구분 As String Implements IYakukConditions.마약구분
        Get
            ' The options are tested in order and the first checked one wins. With none checked,
            ' the result is Nothing.
            Select Case True
                Case optNormal.Checked : Return "일반"
                Case optHyang.Checked : Return "향정"
                Case optMa.Checked : Return "마약"
                Case Else : Return Nothing
            End Select
        End Get
    End Property

    Public ReadOnly Property Jinchal As String Implements IYakukConditions.Jinchal
        Get
            Return CStr(cmbJin.SelectedValue)
        End Get
    End Property

    Public ReadOnly Property HCode As String Implements IYakukConditions.HCode
        Get
            ' The three-state injection box gives "04" when checked and "03" when indeterminate.
            ' When unchecked, the result is Nothing.
            Select Case chkInj.CheckState
                Case CheckState.Checked : Return "04"
                Case CheckState.Indeterminate : Return "03"
                Case Else : Return Nothing
            End Select
        End Get
    End Property

    Public ReadOnly Property ViewOrderday As Boolean Implements IYakukConditions.ViewOrderday
        Get
            Return chkOrderDay.Checked
        End Get
    End Property

    Public ReadOnly Property Station As String Implements IYakukConditions.Station
        Get
            Return CStr(cmbBD.SelectedValue)
        End Get
    End Property

    Public ReadOnly Property ViewTewon As Boolean Implements IYakukConditions.ViewTewon
        Get
            Return chkTe.Checked
        End Get
    End Property

    Public ReadOnly Property OrderdayGroup As Boolean Implements IYakukConditions.OrderdayGroup
        Get
            Return chkOrderdayGroup.Checked
        End Get
    End Property

    Private Sub bBtn처방바코드_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn처방바코드.ItemClick
        ' The barcode form opens for the chart of the first list record.
        cspModCommon.FormManager.Show처방바코드출력(yUsrR, cspModCommon.modCommon.[get](ListGdData, 0).Chart, "1", False, "약국")
    End Sub

    Private Sub sprList_TextTipFetch(sender As Object, e As FarPoint.Win.Spread.TextTipFetchEventArgs) Handles sprList.TextTipFetch
        If e.ColumnHeader = True Then Exit Sub

        ' Only data rows whose column C back color equals notPickupedColor get the tooltip. Header
        ' cells are skipped.
        Dim c = cspModComSpread.modComSpread.CellX(sprList.ActiveSheet, e.Row, "C").BackColor
        Select Case c
            Case notPickupedColor
                e.TipText = vbNewLine & "픽업이 안된 처방이 존재합니다."
                e.ShowTip = True
        End Select

    End Sub

    ''' <summary>
    ''' Groups the records by chart and then by date, and prints one barcode job for each chart and
    ''' date pair. For example, two charts where one has two dates give three jobs.
    ''' </summary>
    Private Sub PrintBarcode(chList As List(Of chYakgukRecord))
        Dim barcodePrinter = New cspChPrint.clsBarcode()
        Dim groups = chList.GroupBy(Function(x) x.Chart)
        Dim args As New List(Of (chYakgukRecord, List(Of cspChPrint.YakgukBarcodeRecord)))
        Dim prPrinterName As String = Trim(txtBarcodePrint.Text & "")
        Dim prMaesu As Integer = 1
        Dim chkBarcodeYongbub_Value As String = If(chkBarcodeYongbub.Checked, "Y", "")

        ' Or evaluates every condition. Any missing barcode setting (use turned off, form "0",
        ' empty copy count or empty printer name) stops the method before anything is printed.
        If Not chkBarcodeUse.Checked Or cspModCommon.csCombo.SelectedValue(cmbBarcode) = "0" Or
            Trim(txtBarcodeMaesu.Text & "") = "" Or prPrinterName = "" Then
            cspModCommon.modCommon.Msg("바코드프린터 설정을 확인해주세요.")
            Exit Sub
        End If


        ' GetLastNonEmptyRow returns -1 when the order sheet holds no data, and in that case
        ' nothing is printed.
        If sprOrder.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) <> -1 Then

            If Trim(txtBarcodeMaesu.Text & "") <> "" Then
                ' A copy count that is not numeric, such as "abc", leaves the count at 1.
                If IsNumeric(txtBarcodeMaesu.Text & "") Then prMaesu = CInt(txtBarcodeMaesu.Text)
            End If

            For Each chg In groups
                Dim chgKey = chg.Key
                ' The dates are ordered before grouping, so each chart's jobs are printed in date
                ' order.
                For Each ymdg In chg.OrderBy(Function(x) x.[Date]).GroupBy(Function(x) x.[Date])
                    Dim ymdgKey = ymdg.Key

                    Dim ymdgRecords = New List(Of cspChPrint.YakgukBarcodeRecord)()
                    For Each y In ymdg
                        ymdgRecords.Add(New cspChPrint.YakgukBarcodeRecord() With {
                            .YsMyung = y.Myung,
                            .Ymd = y.[Date],
                            .Ilto = y.Ilto,
                            .Haesu = y.Haesu,
                            .Chongto = y.Chongto,
                            .Yongbup = y.Yongbup,
                            .HCode = y.HCode
                            })
                    Next
                    ' The patient header fields for the job are taken from the first record of the
                    ' chart and date group.
                    args.Add((ymdg.FirstOrDefault(), ymdgRecords))

                Next
            Next

            For Each item In args
                Dim barcodeArg As New cspChPrint.YakgukPrintBarcodeArgs() With {
                    .Chart = item.Item1.Chart,
                    .Suname = item.Item1.GdSuname,
                    .Sex = item.Item1.PatientSex,
                    .Age = item.Item1.PatientAge,
                    .Ymd = item.Item1.[Date],
                    .BsCode = item.Item1.GdBsCode,
                    .Jinchal = item.Item1.Jinchal,
                    .PrinterName = prPrinterName,
                    .Weibgu = item.Item1.WriteGroup,
                    .Maesu = prMaesu,
                    .Records = item.Item2,
                    .PMethod = "1",
                    .PMethodSub = chkBarcodeYongbub_Value
                }
                barcodePrinter.YakgukBarcode(barcodeArg)
            Next
        End If

    End Sub

    Private Sub bBtn바코드출력_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn바코드출력.ItemClick
        ' Printing requires the user's print right to be "1" after trimming.
        If Trim(yUsrR.aPrint) <> "1" Then
            cspModCommon.modCommon.Msg(yUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        ' Stops without printing when IsChanged reports true.
        If _dataCheck.IsChanged() Then
            Exit Sub
        End If

        ' The buttons are disabled while the pharmacist combo is set and InAllPrint runs with only
        ' its third flag True, and they are enabled again afterwards.
        ButtonEnabled(False)
        YaksaComboSet()
        InAllPrint(False, False, True, False, False)
        ButtonEnabled(True)

    End Sub


    Private Sub chkBarcodeUse_CheckedChanged(sender As Object, e As EventArgs) Handles chkBarcodeUse.CheckedChanged

        If FormLoadChk = False Then Exit Sub

        ' Every barcode setting control follows the use check box, and the barcode toolbar button
        ' is visible only while barcode use is on.
        chkBarcodePrint.Enabled = chkBarcodeUse.Checked
        cmbBarcode.Enabled = chkBarcodeUse.Checked
        chkBarcodeYongbub.Enabled = chkBarcodeUse.Checked
        txtBarcodeMaesu.Enabled = chkBarcodeUse.Checked
        txtBarcodePrint.Enabled = chkBarcodeUse.Checked

        bBtn바코드출력.Visibility = If(chkBarcodeUse.Checked, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

    End Sub


End Class
