
''' <summary>
''' The older dialysis screen's flow: the gd20 queue (through SheetFiller), opening a patient,
''' save / next / cancel, the order-send panel and the buttons that open other screens.
''' </summary>
Partial Public Class FrmEMRTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Declare Function LockWindowUpdate Lib "user32" (ByVal hWndLock As IntPtr) As Boolean

    ''' <summary>
    ''' Set only at the end of Load. The sheet-change and default-weibgu handlers test it, so events
    ''' fired while the form is being built neither reload the list nor write settings.
    ''' </summary>
    Private _loaded As Boolean

    ''' <summary>One gd20 row of the queue, with the columns SheetFiller.FillSheet reads.</summary>
    Private Class TsGdRow
        Public Property gd_auto As Long
        Public Property gd_jrauto As Long
        Public Property gd_ymd As String
        Public Property gd_saup As String
        Public Property gd_chart As String
        Public Property gd_suname As String
        Public Property gd_yuhyung As String
        Public Property gd_sex As String
        Public Property gd_nai As String
        Public Property gd_time As String
        ''' <summary>
        ''' The name matches the alias in ListLoad's SELECT (gd_jinchal AS gdjinchal), not the table
        ''' column.
        ''' </summary>
        Public Property gdjinchal As String
        Public Property gd_jupchk As String
        Public Property gd_bscode As String
        Public Property gd_weibgu As String
        Public Property gd_gubun As String
        Public Property gd_sebugubun As String
        Public Property gd_chamgo As String
        Public Property gd_okchk As String
        Public Property gd_snchk As String
        Public Property gd_erchk As String
        Public Property gd_spchk As String
        Public Property gd_techk As String
        Public Property gd_username As String
        Public Property gd_dc As String
    End Class

    ''' <summary>
    ''' The table has one column per property, in GetProperties order, with Long properties as Long
    ''' columns and all others as String. Each row's values are read through the same props array,
    ''' so every value lines up with its column. A Nothing value is stored as "".
    ''' </summary>
    Private Shared Function ToTable(rows As IEnumerable(Of TsGdRow)) As DataTable
        Dim dt As New DataTable()
        Dim props = GetType(TsGdRow).GetProperties()
        For Each p In props
            dt.Columns.Add(p.Name, If(p.PropertyType Is GetType(Long), GetType(Long), GetType(String)))
        Next
        For Each r In rows
            dt.Rows.Add(props.Select(Function(p) If(p.GetValue(r, Nothing), CObj(""))).ToArray())
        Next
        Return dt
    End Function

#Region "Load, list, open"
    ''' <summary>
    ''' The order of steps matters here. DateInput is set before Init, because Init draws the
    ''' calendar and head counts for that date. SetDefaultWeibgu runs before ListLoad, which reads
    ''' btnWe and btnIb. _loaded is set last, so events raised during loading are ignored.
    ''' </summary>
    Private Sub FrmEMRTooSeok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListGdData = New List(Of cspModComRecord.modComRecord.gdRecord)
        DateInput.Value = Date.Now
        modEMRYakGuk.WardComboset(cmbBD)
        SetDefaultWeibgu()
        LoadLayout(Me, LAYOUT_KEY)
        Init()
        ListLoad()
        _loaded = True
    End Sub

    ''' <summary>
    ''' Init clears only the screen, meaning patient fields, order and Sk grids, and the send panel,
    ''' and then redraws the calendar and counts for DateInput. It leaves ListGdData alone, so each
    ''' caller that drops the patient clears the list itself.
    ''' </summary>
    Private Sub Init()
        sprOrder.ActiveSheetIndex = 0
        sprOrder.Sheets(0).RowCount = 0
        sprSk.Sheets(0).RowCount = 0
        For Each c As Control In New Control() {txtChartNum, txtSuname, txtNai, txtSex, txtTel, txtHpTel, txtJuso, lblJumin, cmbYuhyung, cmbJinchal, txtMemo, txtTki, txtJujung, txtDayJung, txtWardMemo}
            c.Text = ""
        Next
        ltxtBsCode.Text = Nothing
        pnlOrderSend.Visible = False
        Makecal_Dic(sprCal.Sheets(0), DateInput.Value)
        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd20", DateInput.Value)
        PatientInfoFormClose()
    End Sub

    Private Sub ListLoad()
        If ListGdData Is Nothing Then ListGdData = New List(Of cspModComRecord.modComRecord.gdRecord)
        ' "2" (outpatient) or "1" (inpatient) adds the gd_weibgu filter, and an empty value leaves
        ' both kinds in the list.
        Dim weibgu = If(btnWe.Checked, "2", If(btnIb.Checked, "1", ""))
        ' Appending "" turns a Nothing SelectedValue into an empty string, which means no station
        ' filter.
        Dim station As String = Trim(cmbBD.SelectedValue & "")
        Dim sql = " SELECT gd_auto, gd_jrauto, gd_ymd, gd_saup, gd_chart, gd_suname, gd_yuhyung, gd_sex, gd_nai, gd_time, gd_jinchal AS gdjinchal, " &
                  " gd_jupchk, gd_bscode, gd_weibgu, gd_gubun, gd_sebugubun, gd_chamgo, gd_okchk, gd_snchk, gd_erchk, gd_spchk, gd_techk, gd_username, gd_dc " &
                  " FROM gd20 WHERE gd_gubun = '20' AND gd_ymd = @ymd AND gd_dc <> '1' "
        If weibgu <> "" Then sql &= " AND gd_weibgu = @weibgu "
        If station <> "" Then
            ' A row is kept when the first three characters of the patient's latest bsh code, on
            ' or before the visit date, are among the wards that bsbase lists for the chosen
            ' station with bsb_index '2'.
            sql &= " AND (SELECT LEFT(bsh_bscode, 3) FROM bsh WHERE bsh_chart = gd_chart AND bsh_ymd <= gd_ymd ORDER BY bsh_ymd DESC LIMIT 1) IN (SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = @station) "
        End If
        ' Outpatients are listed by arrival time, and all other rows by gd_spchk, gd_techk and
        ' then gd_bscode.
        sql &= If(weibgu = "2", " ORDER BY gd_time ", " ORDER BY gd_spchk, gd_techk, gd_bscode ")
        ' ToTable turns missing strings into "", so the filters below that test for '' also catch
        ' rows whose gd_okchk was null.
        Dim dt = ToTable(DpQuery(Of TsGdRow)(myCon, sql, New With {.ymd = Format(DateInput.Value, "yyyyMMdd"), .weibgu = weibgu, .station = station}, WSREC.DBDir))
        Dim filler As New SheetFiller With {.OwnerForm = Me, .WardStationMap = modEMRYakGuk.SetWardStation_Dictionary()}
        ' When 투석실오더사용여부 is true, each status has its own sheet: 0/empty waiting, 1 in process, 2
        ' done. Otherwise sheet 1 is not filled and the sheets overlap. A row with gd_okchk '1'
        ' lands in both sheet 0 (not '2') and sheet 2.
        If 투석실오더사용여부 Then
            filler.FillSheet(dt.Select("gd_okchk = '0' OR gd_okchk = ''"), 0, "대기")
            filler.FillSheet(dt.Select("gd_okchk = '1'"), 1, "처리")
            filler.FillSheet(dt.Select("gd_okchk = '2'"), 2, "완료")
        Else
            filler.FillSheet(dt.Select("gd_okchk <> '2'"), 0, "대기")
            filler.FillSheet(dt.Select("gd_okchk = '1' OR gd_okchk = '2'"), 2, "완료")
        End If
        ' Only the active sheet's row count is trimmed to its last row with data.
        With sprList.ActiveSheet
            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        End With
    End Sub

    Private Sub DataLoad()
        ' A user without the select right ("1" in aSelect) gets a message and nothing is loaded.
        If Trim(tsUsrR.aSelect) <> "1" Then
            Msg(tsUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If ListGdData Is Nothing OrElse ListGdData.Count = 0 Then Exit Sub
        Dim gdR = ListGdData(0)
        ' The record's date is forced to the screen date before the read check and every query
        ' below use it.
        gdR.Ymd = Format(DateInput.Value, "yyyyMMdd")
        If Not cls열람.CanReading(tsUsrR, gdR.Chart, gdR.Weibgu, gdR.Ymd) Then
            ' When reading is refused, the selection and the screen are both cleared, which
            ' ListDblClickEvent detects by the empty list.
            ListGdData.Clear()
            Init()
            Exit Sub
        End If
        ChartInfoDisplay(gdR)
        ' Writing gdR back keeps the list entry in step with the local copy, including the Ymd set
        ' above.
        ListGdData(0) = gdR
        ' Patient status is loaded only for visits that are not outpatient ("2").
        If gdR.Weibgu <> "2" Then It_PatientStatus(sprPState.Sheets(0), gdR.Chart, gdR.Ymd)
        Jujung(gdR.Chart)
        Dayjung(gdR)
        BtnPastMemo1.Init("gd20", gdR.Chart, gdR.Ymd, txtMemo, Nothing)
        SkQuery(sprSk, gdR, gdR.Ymd, False)
        ChQuery()
        CheckedClaim(New List(Of Control) From {btnSave, btnNext}, tsUsrR, gdR.Ymd, gdR.Chart, gdR.Saup, gdR.Weibgu)
    End Sub

    Private Sub ListDblClickEvent()
        With sprList.ActiveSheet
            If .RowCount = 0 OrElse .ActiveRowIndex < 0 Then Exit Sub
            ' Only rows whose first cell carries a gdRecord in its Tag can be opened. Header or
            ' blank rows are ignored.
            If Not TypeOf .Cells(.ActiveRowIndex, 0).Tag Is cspModComRecord.modComRecord.gdRecord Then Exit Sub
            Init()
            ListGdData.Clear()
            ListGdData.Add(CType(.Cells(.ActiveRowIndex, 0).Tag, cspModComRecord.modComRecord.gdRecord))
        End With
        ' The sheet the patient was picked from is kept in _saveindex.
        _saveindex = sprList.ActiveSheetIndex
        DataLoad()
        ' DataLoad empties the list when reading is refused, so the viewer opens only for a
        ' patient that passed the check.
        If ListGdData.Count > 0 Then
            cls열람.EMRViewerLoad(tsUsrR, ListGdData(0).Chart, Nothing, True, Nothing, ListGdData(0).Ymd, Nothing, ListGdData(0).Weibgu)
        End If
    End Sub

    ''' <summary>The dialysis orders of the patient in the pick-up/acting panel.</summary>
    Private Sub ToosukPickupActingListLoad()
        If ListGdData Is Nothing OrElse ListGdData.Count = 0 Then Exit Sub
        Dim gdR = ListGdData(0)
        Dim ibYmd As String = "", sYmd As String = "", eYmd As String = ""
        ' ItRead fills the three dates by reference. sYmd is not used afterwards.
        ItRead(gdR.Chart, gdR.Ymd, ibYmd, sYmd, eYmd)
        UserToosukPickupActing.Date = DateInput.Value
        UserToosukPickupActing.ListLoad("di", gdR, ibYmd, eYmd, tsUsrR.ID, tsUsrR.Name)
    End Sub
#End Region

#Region "Save"
    ''' <summary>gd_chk (all picked up), gd_okchk (0 nothing, 1 picked up, 2 all acted) and gd_jupchk (1 all picked up, 2 all acted).</summary>
    Private Function GetGdChks(chR As List(Of ToosukModel)) As Tuple(Of String, String, String)
        ' gd_okchk is "2" only when every order is both picked and acted, and "1" when at least
        ' one is picked. Example: 3 orders, 3 picked, 2 acted gives ("1","1","1"). 3 orders, 1
        ' picked, 0 acted gives ("0","1","0"). An empty list gives all "0".
        Dim n = chR.Count
        If n = 0 Then Return Tuple.Create("0", "0", "0")
        Dim picked = chR.Where(Function(m) m.MyChk = "1").Count()
        ' An act counts only on an order that is also picked.
        Dim acted = chR.Where(Function(m) m.MyChk = "1" AndAlso m.MyActChk = "1").Count()
        Return Tuple.Create(If(picked = n, "1", "0"), If(acted = n, "2", If(picked > 0, "1", "0")), If(acted = n, "2", If(picked = n, "1", "0")))
    End Function

    ''' <summary>Transaction body of btnSave.</summary>
    Private Sub Save()
        ' The list is reloaded only when Ch1Save reports success.
        If Ch1Save() Then ListLoad()
    End Sub

    ''' <summary>
    ''' Next saves inside a transaction and then drops the patient, so the following one has to be
    ''' picked from the refreshed queue. If the transaction fails, the current patient stays loaded.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If Trim(tsUsrR.aInsert) <> "1" Then
            Msg(tsUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If ListGdData Is Nothing OrElse ListGdData.Count = 0 Then Exit Sub
        If Not Transaction(myCon, Sub() Ch1Save(True)) Then Exit Sub
        ListGdData.Clear()
        Init()
        ListLoad()
    End Sub

    ''' <summary>
    ''' Discards the open patient without saving and reloads the queue.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ListGdData.Clear()
        Init()
        ListLoad()
    End Sub
#End Region

#Region "Buttons"
    Private Sub btnWeIb_Click(sender As Object, e As EventArgs) Handles btnIb.Click, btnWe.Click
        ' Both buttons share this handler, and exactly one ends up checked. The flags are set
        ' before ListLoad because ListLoad reads them.
        btnIb.Checked = sender Is btnIb
        btnWe.Checked = sender Is btnWe
        SetVisibleControls()
        ListGdData.Clear()
        Init()
        ListLoad()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click
        Dim gdR = [get](ListGdData, 0)
        cls열람.EMRViewerLoad(tsUsrR, gdR.Chart, Nothing, False, Nothing, gdR.Ymd, Nothing, gdR.Weibgu)
    End Sub

    Private Sub btnForm_Click(sender As Object, e As EventArgs) Handles btnForm.Click
        Dim gdR = [get](ListGdData, 0)
        EmrFormContextMenuStrip1.Show(tsUsrR, gdR.Saup, gdR.Chart, gdR.Ymd, gdR.Weibgu, gdR.Yuhyung, gdR.Jinchal, EMRSignAuto)
    End Sub

    Private Sub btnMsg_Click(sender As Object, e As EventArgs) Handles btnMsg.Click
        ' The library is loaded by file and class name, and its methods are called late-bound on
        ' the returned object.
        Dim obj = DllReflection("cspBojo.dll", "clsBojo")
        obj.clickmessageShow(True, tsUsrR.ID)
    End Sub

    Private Sub btnOrder_Click(sender As Object, e As EventArgs) Handles btnOrder.Click
        Dim obj = DllReflection("cspBojo.dll", "clsBojo")
        obj.OrderChangeInquiry(tsUsrR)
    End Sub

    Private Sub btnGae_Click(sender As Object, e As EventArgs) Handles btnGae.Click
        Dim frm As New GallevelForm
        ' Gubun "20" is the same value ListLoad filters gd_gubun on.
        frm.Grid.Gubun = "20"
        frm.CurrentUser = tsUsrR
        frm.Show()
    End Sub

    Private Sub btnTsYk_Click(sender As Object, e As EventArgs) Handles btnTsYk.Click
        Dim frm As New FrmEMRTooSeokRes
        frm.Show()
    End Sub

    Private Sub btnLabbase_Click(sender As Object, e As EventArgs) Handles btnLabbase.Click
        Dim frm As New FrmEMRTooSeokCode
        frm.ShowDialog()
    End Sub

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        flyPnlSetting.ShowBeakForm()
    End Sub

    Private Sub defaultWeibControl_CheckedChanged(weibgu As Integer) Handles defaultWeibControl.CheckedChanged
        ' This stops SetDefaultWeibgu in Load from writing the setting back while the form is
        ' still being built.
        If Not _loaded Then Return
        SettingUtils.ToosukDefaultWeibgu = CStr(weibgu)
    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

    ''' <summary>Shows or hides the order-send panel (orders entered for the room are sent to the doctor's visit).</summary>
    Private Sub btnOrderSend_Click(sender As Object, e As EventArgs) Handles btnOrderSend.Click
        ' A second click on the button hides the panel again.
        If pnlOrderSend.Visible Then
            pnlOrderSend.Visible = False
            Exit Sub
        End If
        If ListGdData Is Nothing OrElse ListGdData.Count = 0 Then
            Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' The send list is loaded for the screen date, and the panel is raised above the other
        ' controls before it is shown.
        UserOrderSend1.ListLoad("di", Format(DateInput.Value, "yyyyMMdd"))
        pnlOrderSend.BringToFront()
        pnlOrderSend.Visible = True
        ToosukPickupActingListLoad()
    End Sub

    Private Sub UserOrderSend1_CloseButtonClicked() Handles UserOrderSend1.CloseButtonClicked
        pnlOrderSend.Visible = False
    End Sub

    ''' <summary>Sends the picked codes to the patient's visit through the treatment-room library, as the operating room does.</summary>
    Private Sub UserOrderSend1_JinryoSendClicked(JYsArr() As JYsModel.JYs) Handles UserOrderSend1.JinryoSendClicked
        If ListGdData Is Nothing OrElse ListGdData.Count = 0 Then Return
        ' An empty selection or an empty code array returns without calling the library.
        If JYsArr Is Nothing OrElse JYsArr.Count <= 0 Then Return
        Dim gdR = ListGdData(0)
        Dim op As Object = DllReflection("cspEMRJinchal.dll", "clsEMRJinchal")
        op.fChart = gdR.Chart
        op.fYuhyung = gdR.Yuhyung
        ' The date is taken from DateInput. DataLoad has already set gdR.Ymd to the same value.
        op.fYmd = Format(DateInput.Value, "yyyyMMdd")
        op.fWeibgu = gdR.Weibgu
        op.JYsArr = JYsArr
        ' A NewJinchal value of "Y", in either case, uses the newer call. Any other value uses the
        ' older one, which also gets the connection, the station records and the base path.
        Select Case UCase(WSREC.NewJinchal)
            Case "Y" : op.NewJinChal(tsUsrR)
            Case Else : op.JinChal(myCon, WSREC, WKSREC, BasePath, tsUsrR)
        End Select
        ' When the library reports nothing saved, the codes stay in the panel and no message is
        ' shown.
        If op.JYsSaved = False Then Return
        Msg("저장되었습니다", MessageBoxButtons.OK, 1, "")
        UserOrderSend1.Clear()
        ToosukPickupActingListLoad()
        ChQuery()
    End Sub
#End Region

#Region "Grids"
    Private Sub sprCal_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCal.CellDoubleClick
        ' Each day's date is in the Tag of the odd column, so a double-click on the even column to
        ' its left is mapped right. Example: column 4 gives 5, and column 5 stays 5.
        Dim col = If(e.Column Mod 2 = 0, e.Column + 1, e.Column)
        With sprCal.Sheets(0)
            ' Cancelling stops the grid's own double-click handling on the calendar.
            e.Cancel = True
            If TypeOf .Cells(e.Row, col).Tag Is Date Then
                ListGdData.Clear()
                DateInput.Value = CDate(.Cells(e.Row, col).Tag)
                Init()
                ListLoad()
            End If
        End With
    End Sub

    Private Sub sprList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList.ActiveSheetChanged
        If Not _loaded Then Exit Sub
        ListGdData.Clear()
        Init()
        ListLoad()
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        If e.ColumnHeader Then Exit Sub
        ListDblClickEvent()
    End Sub

    Private Sub sprList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprList.KeyDown
        If e.KeyCode = Keys.Enter Then ListDblClickEvent()
    End Sub

    Private Sub sprOrder_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprOrder.ActiveSheetChanged
        ' The order grid is refreshed only when exactly one patient is open and the first sheet
        ' becomes active.
        If Not _loaded OrElse ListGdData Is Nothing OrElse ListGdData.Count <> 1 Then Exit Sub
        If sprOrder.ActiveSheetIndex = 0 Then ChQuery()
    End Sub

    Private Sub sprOrder_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprOrder.ButtonClicked
        If ListGdData Is Nothing OrElse ListGdData.Count <> 1 Then Exit Sub
        With sprOrder.ActiveSheet
            If e.Row < 0 OrElse e.Row >= .RowCount Then Exit Sub
            ' Only clicks on button cells trigger the refresh.
            If TypeOf .Cells(e.Row, e.Column).CellType Is FarPoint.Win.Spread.CellType.ButtonCellType Then ChQuery()
        End With
    End Sub

    ''' <summary>A header click on C/A checks or clears the whole column.</summary>
    Private Sub sprOrder_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprOrder.CellClick
        With sprOrder.Sheets(0)
            If .RowCount = 0 OrElse Not e.ColumnHeader Then Exit Sub
            Dim colC = .Columns("C").Index
            Dim colA = .Columns("A").Index
            If e.Column <> colC AndAlso e.Column <> colA Then Exit Sub
            ' allOn checks every row, locked ones included. When all rows are True, a click clears
            ' them, and otherwise it checks them. Example: True, False, True becomes True, True,
            ' True. A locked False cell keeps allOn False, so further clicks only check.
            Dim allOn = True
            For i = 0 To .RowCount - 1
                If .Cells(i, e.Column).Value <> True Then allOn = False : Exit For
            Next
            For i = 0 To .RowCount - 1
                ' Locked cells keep their value.
                If Not .Cells(i, e.Column).Locked Then .Cells(i, e.Column).Value = Not allOn
            Next
        End With
    End Sub
#End Region

End Class
