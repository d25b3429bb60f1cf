' Drives a social-work counselling screen in two halves. The form code fills patient fields,
' edits, deletes and prints counselling history, and routes grid, tab, timer and button events.
' The nested Order class reads the day's patient list and prescription rows into the order
' spreads. Setting Order.SGd builds the shared _patientInfo record that SetPatientInfo and several
' buttons read. Most event handlers do nothing until FormLoadChk is true, so loading the form does
' not set off reloads.
Option Strict Off
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspModComSpread
Imports DevComponents.DotNetBar

Partial Public Class frmSocialWork
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal. Nothing becomes an empty string, each
    ''' backslash is doubled and each single quote is doubled, so O'Neil\x becomes O''Neil\\x.
    ''' </summary>
    Private Shared Function SqlQuote(value As String) As String
        Return If(value, "").Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Copies the current _patientInfo into the header text boxes, so SGd must have been set first.
    ''' ymd is passed on to the clinic-name lookup.
    ''' </summary>
    Private Sub SetPatientInfo(ymd As String)
        txtChart.Text = _patientInfo.Chart
        txtSuname.Text = _patientInfo.Suname
        txtSex.Text = _patientInfo.Sex
        txtNai.Text = _patientInfo.Nai
        txtIbymd.Text = _patientInfo.ibYmd
        txtTeymd.Text = _patientInfo.teYmd
        txtBscode.Text = _patientInfo.bsCode
        txtTel.Text = _patientInfo.Tel
        txthpTel.Text = _patientInfo.hpTel
        txtJuso.Text = _patientInfo.Juso

        Dim jmName As String = ""

        ' jmName starts empty, so txtJinchal shows the clinic code, a space, and whatever jmName
        ' holds after JinchalMyung returns.
        JinchalMyung(myCon, _patientInfo.Jinchal, jmName, ymd)
        txtJinchal.Text = _patientInfo.Jinchal + " " + jmName
    End Sub

    ''' <summary>
    ''' Reruns the history search for the chart in txtChart over the picker range. Both dates are
    ''' sent in yyyyMMdd form.
    ''' </summary>
    Private Sub SetHistroyData()
        Dim symd As String = StartDatePicker1.Value.ToString("yyyyMMdd")
        Dim eymd As String = EndDatePicker1.Value.ToString("yyyyMMdd")
        Dim chart As String = txtChart.Text?.Trim

        HistorySearch(symd, eymd, chart)
    End Sub

    ''' <summary>
    ''' A right-click on a column header sorts the rows ascending by that column, then opens the
    ''' search box with the header caption.
    ''' </summary>
    Private Sub SprIt_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles ItSpread.CellClick
        If e.Button = MouseButtons.Right Then
            If e.ColumnHeader = True Then
                With Me.ItSpread.ActiveSheet
                    ' Column 0 is never sorted, but the search box still opens for it.
                    If e.Column > 0 Then
                        .SortRows(e.Column, True, False)
                    End If
                    SprSearchShow(Me.ItSpread, Me.ItSpread.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Value)
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads a history row into the editor for changing it. The row's Auto key is stored in
    ''' btnInsert.Tag and the button caption becomes "수정".
    ''' </summary>
    Private Sub SprList_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        If e.RowHeader Or e.ColumnHeader Then Exit Sub

        With Me.sprList.Sheets(0)
            Dim CounselDate As String = Trim(Me.sprList.Sheets(0).Cells(e.Row, .Columns("상담일자").Index).Value)
            Dim Neyong As String = Me.sprList.Sheets(0).Cells(e.Row, .Columns("상담내용").Index).Value

            Dim auto As Double = Val(Me.sprList.Sheets(0).Cells(e.Row, .Columns("Auto").Index).Value)
            Me.btnInsert.Tag = auto

            Me.btnInsert.Text = "수정"

            ' CounselLoad resets dtpWymd to today. The row's own date must therefore be set after
            ' this call, or it would be overwritten.
            CounselLoad(Neyong)

            ' A blank or unparseable 상담일자 leaves the picker on today.
            If IsDate(CounselDate) Then
                Me.dtpWymd.Value = CDate(CounselDate)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Resets the editor to today's date and the given text, then reloads the CC list. With no
    ''' argument the content box is emptied.
    ''' </summary>
    Private Sub CounselLoad(Optional Neyong As String = "")

        ' A formatted string is assigned to a date value here, which relies on the implicit
        ' conversion that Option Strict Off permits.
        Me.dtpWymd.Value = Format(Now, "yyyy-MM-dd")

        Me.txtNeyong.Text = Neyong

        ConferCCLoad()

    End Sub

    ''' <summary>
    ''' Double-clicking a code appends its 명칭 to the content on a new line. An empty box receives
    ''' the name with no leading line break, and blank names are ignored.
    ''' </summary>
    Private Sub sprCode_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCode.CellDoubleClick
        If e.RowHeader Or e.ColumnHeader Then Exit Sub

        With Me.sprCode.Sheets(0)
            Dim MyungName As String = Trim(Me.sprCode.Sheets(0).Cells(e.Row, .Columns("명칭").Index).Value)

            If Not Trim(MyungName) = "" Then
                If Trim(Me.txtNeyong.Text) = "" Then
                    Me.txtNeyong.Text = MyungName
                Else
                    Me.txtNeyong.Text = Me.txtNeyong.Text & vbCrLf & MyungName
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' The Delete key soft-deletes the active history row. It passes five gates in order: the
    ''' certificate check, the EMR signing, the aDelete permission equal to "1", the Yes/No
    ''' confirmation, and a non-zero Auto key. Any failure leaves both the database and the grid
    ''' unchanged.
    ''' </summary>
    Private Sub sprList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprList.KeyDown
        With Me.sprList.Sheets(0)
            If e.KeyCode = Keys.Delete Then
                If .RowCount = 0 Then Exit Sub

                If EMRCertProc(_currentUser, "삭제") = False Then Exit Sub

                If EMRSignProc(signFile, "사회사업실", Format(dtpWymd.Value, "yyyyMMdd"), "삭제") = False Then Exit Sub

                If Not Trim(Me._currentUser.aDelete) = "1" Then
                    Msg(Me._currentUser.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                If Msg("선택된 이력을 삭제하시겠습니까", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub

                Dim auto As Integer = Val(.Cells(.ActiveRowIndex, .Columns("Auto").Index).Value)
                If auto = 0 Then Exit Sub

                ' The row is flagged with cs_dc = '1' rather than removed. The delete time is
                ' stored as yyyyMMddHHmmss, along with the user ID and the EMRSignAuto value.
                Dim MQ As String
                MQ = " UPDATE counsel SET "
                MQ += " cs_dc = '1', "
                MQ += " cs_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                MQ += " cs_dcuser = '" & SqlQuote(Me._currentUser.ID) & "', "
                MQ += " cs_dcsign = '" & SqlQuote(EMRSignAuto) & "' "
                MQ += " WHERE cs_auto = " & auto

                My_EXECUTE(myCon, MQ, WSREC.DBDir)

                ' Only the on-screen row is removed, so the grid matches the database without a
                ' reload.
                .RemoveRows(.ActiveRowIndex, 1)
            End If
        End With
    End Sub

    Private Sub btnViewer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewer.Click
        cls열람.EMRViewerLoad(_currentUser, _currentOrder.SGd.chart, Nothing, False, Nothing, _currentOrder.SGd.ymd, Nothing, _currentOrder.SGd.weibgu)
    End Sub

    ''' <summary>
    ''' Runs SaveOrPrint through Transaction on myCon.
    ''' </summary>
    Private Sub btnPrint_list_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint_list.Click
        Transaction(myCon, AddressOf SaveOrPrint)
    End Sub

    ''' <summary>
    ''' The button caption chooses the action. SetButtonText makes it "저장" on the order tab and "출력"
    ''' elsewhere.
    ''' </summary>
    Private Sub SaveOrPrint()
        If btnPrint_list.Text = "저장" Then
            ' After a successful save, the patient list and the base order sheet are reloaded
            ' before the toast is shown. A failed save shows nothing.
            If _currentOrder.Save Then
                _currentOrder.ListLoad()
                _currentOrder.OrderLoad(Order.OrderKind.Base)
                ToastNotification.Show(tabOrder, "저장되었습니다.", eToastPosition.MiddleCenter)
            End If
            Exit Sub
        End If

        ConsultHistoryPrint()
    End Sub

    ''' <summary>
    ''' Prints the history grid with fixed column widths and then restores the user's widths. The
    ''' dup and Auto columns are hidden by giving them zero width for the printout.
    ''' </summary>
    Private Sub ConsultHistoryPrint()
        With sprList.Sheets(0)
            Dim wids As New List(Of Integer)

            ' The widths are captured by column index before any change, so the restore loop can
            ' put each one back in the same position.
            For cnt As Integer = 0 To .ColumnCount - 1
                wids.Add(CInt(.Columns(cnt).Width))
            Next

            .Columns("상담일자").Width = 100
            .Columns("상담내용").Width = 660
            .Columns("상담자").Width = 100
            .Columns("dup").Width = 0
            .Columns("Auto").Width = 0

            clsSpreadPrint.SpreadEasyPrint(sprList, 0, "사회사업실 상담이력", $"수진자명 : {_patientInfo.Suname}({_patientInfo.Chart})", "", "#page : /p", False, PrintHeader.Show, PrintHeader.Show, False)

            For cnt As Integer = 0 To .ColumnCount - 1
                .Columns(cnt).Width = wids(cnt)
            Next
        End With
    End Sub

    ''' <summary>
    ''' A tab change reruns Init once the form has finished loading.
    ''' </summary>
    Private Sub tabList_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabList.SelectedTabChanged
        If FormLoadChk Then
            Call Init()
        End If
    End Sub

    ''' <summary>
    ''' Switching between the 대기 and 완료 sheets rebuilds the list from the database.
    ''' </summary>
    Private Sub sprOrderList_ActiveSheetChanged(sender As Object, e As System.EventArgs) Handles sprOrderList.ActiveSheetChanged
        If FormLoadChk Then
            _currentOrder.ListLoad()
        End If
    End Sub

    Private Sub tabOrder_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabOrder.SelectedTabChanged
        If FormLoadChk Then
            SetButtonText()
        End If
    End Sub

    Private Sub SetButtonText()
        btnPrint_list.Text = If(tabOrder.SelectedTab.Name Is tabiOrder.Name, "저장", "출력")
    End Sub

    ''' <summary>
    ''' The sheet index is cast directly to OrderKind, so the sheet order in sprOrder must match the
    ''' enum values.
    ''' </summary>
    Private Sub sprOrder_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprOrder.ActiveSheetChanged
        If FormLoadChk Then
            _currentOrder.OrderLoad(CType(sprOrder.ActiveSheetIndex, Order.OrderKind))
        End If
    End Sub

    ''' <summary>
    ''' The timer refreshes the patient list only while the order-list tab is showing.
    ''' </summary>
    Private Sub tmrOrderList_Tick(sender As Object, e As EventArgs) Handles tmrOrderList.Tick
        If tabList.SelectedTab Is tabiOrderList Then
            _currentOrder.ListLoad()
        End If
    End Sub

    ''' <summary>
    ''' Header check-all applies only on the sheet named "처방내역".
    ''' </summary>
    Private Sub sprOrder_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprOrder.CellClick
        If sprOrder.ActiveSheet.SheetName <> "처방내역" Then Exit Sub

        CheckAll_SpreadHeader(sprOrder, e)
    End Sub

    ''' <summary>
    ''' Both radio buttons raise this event on every switch. Only the one that became checked passes
    ''' the guard, so the settings are saved once per change.
    ''' </summary>
    Private Sub optSet_orderList_CheckedChanged(sender As Object, e As EventArgs) Handles optSet_ibList.CheckedChanged, optSet_orderList.CheckedChanged
        If Not FormLoadChk OrElse sender.Checked = False Then
            Exit Sub
        End If

        mySet.Save()
    End Sub

    Private Sub btnSForm_Click(sender As Object, e As EventArgs) Handles btnSForm.Click
        EmrFormContextMenuStrip1.Show(_currentUser, _patientInfo.Saup, _patientInfo.Chart, dtpWymd.Value.ToString("yyyyMMdd"), "1", _patientInfo.Yuhyung, _patientInfo.Jinchal, EMRSignAuto)
    End Sub

    ''' <summary>
    ''' Disposes the timer so no further ticks reach a closing form. A logout entry is written only
    ''' when plogAuto is greater than 0.
    ''' </summary>
    Private Sub frmSocialWork_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        tmrOrderList?.Dispose()

        If _currentUser.plogAuto > 0 Then
            LoginLogInsert_Out(CInt(_currentUser.plogAuto))
        End If

        MyBase.Dispose()
    End Sub

    Private Sub btnPsyTongGye_Click(sender As Object, e As EventArgs) Handles btnPsyTongGye.Click
        DllReflection("cspPsyTheraphy.dll", "clsPsyTheraphy").PsyTongGye(_currentUser)
    End Sub

    ''' <summary>
    ''' Needs a selected chart. It sends today's date, the admission date looked up for today, and
    ''' the first 명칭 in DdSpreadC to the MediTongNavi call.
    ''' </summary>
    Private Sub cmdMeditong_Click(sender As Object, e As EventArgs) Handles cmdMeditong.Click
        If _patientInfo.Chart = "" Then
            Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim ymd As String = Format(Now, "yyyyMMdd")
        Dim iw As CodeUtility.Itch = CodeUtility.GetIbwonData(_patientInfo.Chart, ymd, "it_ibymd, it_teymd")
        Dim jooSkName As String = JooSkNameRead()

        MediTongNavi.Create(LUsrR).Qpis(_patientInfo.Chart, _patientInfo.Suname, ymd, _patientInfo.Birthday, _patientInfo.Sex, _patientInfo.Jinchal, iw.ibYmd, jooSkName)
    End Sub

    ''' <summary>
    ''' Returns the 명칭 from the first row of DdSpreadC, or an empty string when that sheet has no
    ''' rows.
    ''' </summary>
    Private Function JooSkNameRead() As String
        Dim ret As String = ""

        Dim mySheet As SheetView = DdSpreadC.Sheets(0)

        If mySheet.RowCount > 0 Then
            ret = mySheet.Cells(0, mySheet.Columns("명칭").Index).Value
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Both layout buttons use the same LAYOUT_KEY, so resetting clears exactly what was saved.
    ''' </summary>
    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

    Partial Private Class Order
        ''' <summary>
        ''' These hold the parent form and its two spreads with WithEvents, so the class can handle
        ''' their events directly.
        ''' </summary>
        Private WithEvents frmParent As frmSocialWork
        Private WithEvents sprOrderList As FpSpread
        Private WithEvents sprOrder As FpSpread

        ''' <summary>
        ''' Setting a patient with a non-empty chart rebuilds frmParent._patientInfo. An empty chart
        ''' stores the value but leaves the previous patient info in place.
        ''' </summary>
        Public Property SGd As GdModel
            Set
                ' value──환자정보 파악
                _sGd = Value
                If _sGd.chart <> "" Then
                    Dim ifR As New infoRecord
                    ifR.Saup = _sGd.saup
                    ifR.Chart = _sGd.chart
                    ifR.Suname = _sGd.suname
                    ifR.Yuhyung = _sGd.yuhyung
                    ifR.Jinchal = _sGd.jinchal
                    ifR.Birthday = _sGd.birthday
                    ifR.Sex = _sGd.sex
                    ifR.Nai = _sGd.nai

                    ' Phone numbers and address come from a separate WjData lookup by chart, not
                    ' from the GdModel.
                    Dim wj As WjModel = WjData.GetModel(_sGd.chart, "wj_tel, wj_hptel, wj_juso", Nothing, False)
                    ifR.Tel = wj.tel
                    ifR.hpTel = wj.hptel
                    ifR.Juso = wj.juso

                    ' The admission date and ward are looked up only when weibgu is "1", and are
                    ' taken from the first match. Otherwise they keep the defaults of the new
                    ' infoRecord.
                    If _sGd.weibgu = "1" Then
                        Dim itList As List(Of CodeUtility.Itch) = CodeUtility.GetIbwonList(_sGd.ymd, _sGd.chart, "it_ibymd")
                        If itList.Count > 0 Then
                            ifR.ibYmd = itList(0).ibYmd
                            ifR.bsCode = itList(0).bsCode
                        End If
                    End If

                    frmParent._patientInfo = ifR
                End If
            End Set
            Get
                Return _sGd
            End Get
        End Property
        Private _sGd As GdModel

        ''' <summary>
        ''' Takes references to the parent's two spreads, so every load writes straight into the
        ''' form's grids.
        ''' </summary>
        Public Sub New(frmParent As frmSocialWork)
            Me.frmParent = frmParent

            sprOrder = frmParent.sprOrder
            sprOrderList = frmParent.sprOrderList
        End Sub

        ''' <summary>
        ''' Reads the date's gd22 rows that are not flagged dc for the chosen weibgu ("2" when
        ''' optOrderWe is checked, otherwise "1"). It splits them into the 대기 and 완료 sets and fills
        ''' only the active sheet.
        ''' </summary>
        Public Sub ListLoad()
            Dim ymd As String = frmParent.dtiOrder.Value.ToString("yyyyMMdd")
            Dim weibgu As String = If(frmParent.optOrderWe.Checked, "2", "1")

            Dim gdList As List(Of GdModel) = GdData.GetList("gd22", "*", $"
                                        AND gd_ymd = '{ymd}' 
                                        AND gd_weibgu = '{weibgu}'
                                        AND gd_dc <> '1' ")

            ' okchk "1" falls in both sets. For example, rows with okchk 0, 1 and 2 give 대기(2) and
            ' 완료(2), and the shared row appears on both sheets.
            Dim gd대기 As List(Of GdModel) = gdList.Where(Function(gd) gd.okchk = "0" Or gd.okchk = "1").ToList
            Dim gd완료 As List(Of GdModel) = gdList.Where(Function(gd) gd.okchk = "1" Or gd.okchk = "2").ToList

            sprOrderList.Sheets(0).SheetName = $"대기({gd대기.Count})"
            sprOrderList.Sheets(1).SheetName = $"완료({gd완료.Count})"

            Dim sv As SheetView = sprOrderList.ActiveSheet
            With sv
                ' The reload is bracketed by FocusRow_Start and FocusRow_End, which are given the
                ' 차트번호 column and the current SGd chart.
                Dim remb As New clsSpread.Remember(sprOrderList.ActiveSheet, .Columns("차트번호").Index)

                remb.FocusRow_Start(False, SGd.chart)

                .RowCount = 0
                gdList = If(sprOrderList.ActiveSheetIndex = 0, gd대기, gd완료)
                Me.ListLoadToSheetView(sv, gdList, weibgu)

                remb.FocusRow_End(False, 0)
            End With
        End Sub

        ''' <summary>
        ''' Writes one row per GdModel and stores the model in column 0's Tag for later lookup. Rows
        ''' with okchk "1" are coloured blue, and all other rows get the default colour.
        ''' </summary>
        Private Sub ListLoadToSheetView(sv As SheetView, gdList As List(Of GdModel), weibgu As String)
            If gdList.Count = 0 Then Exit Sub

            With sv
                .RowCount = gdList.Count
                Dim k As Integer = -1
                For Each gd As GdModel In gdList
                    k += 1

                    ' Unless weibgu is "2", the admission date and ward are fetched per patient
                    ' from the first ibwon entry. This fills the 입원일자 and 병동 columns.
                    If weibgu <> "2" Then
                        Dim itList As List(Of CodeUtility.Itch) = CodeUtility.GetIbwonList(gd.ymd, gd.chart, "it_ibymd")
                        If itList.Count > 0 Then
                            gd.ibymd = itList(0).ibYmd
                            gd.bscode = itList(0).bsCode
                        End If
                    End If

                    .Cells(k, 0).Tag = gd
                    .Cells(k, .Columns("차트번호").Index).Value = gd.chart
                    .Cells(k, .Columns("유형").Index).Value = CodeMyungSeek("유형", gd.yuhyung, False, "", False)
                    .Cells(k, .Columns("수진자명").Index).Value = gd.suname
                    .Cells(k, .Columns("성").Index).Value = gd.sex
                    .Cells(k, .Columns("나이").Index).Value = gd.nai
                    .Cells(k, .Columns("진료실").Index).Value = gd.jinchal & " " & jinchalMyungSeek(gd.jinchal, gd.ymd, "")
                    .Cells(k, .Columns("입원일자").Index).Value = sFormat(gd.ibymd, "0000-00-00")
                    .Cells(k, .Columns("병동").Index).Value = CodeUtility.GetBsCodeStr(gd.bscode)
                    .Cells(k, 0, k, .ColumnCount - 1).ForeColor = If(gd.okchk = "1", Color.Blue, Nothing)
                Next
            End With
        End Sub

        ''' <summary>
        ''' Loads prescription rows for the current SGd from the monthly table. For example, a
        ''' yyyyMMdd ymd selects table ch plus its yyyyMM part. Base selects that day's rows not
        ''' flagged dc, DC selects that day's rows flagged dc, and History selects rows not flagged
        ''' dc dated before that day.
        ''' </summary>
        Public Sub OrderLoad(Optional kind As OrderKind = OrderKind.Base)
            Dim SV As SheetView = sprOrder.ActiveSheet

            Dim chTable As String = $"ch{Strings.Left(SGd.ymd, 6)}"
            Dim where As String = $"
AND ch_saup = '{SqlQuote(SGd.saup)}'
AND ch_weibgu = '{SqlQuote(SGd.weibgu)}'
AND ch_chart = '{SqlQuote(SGd.chart)}'
AND ch_yuhyung = '{SqlQuote(SGd.yuhyung)}'
AND ch_jinchal = '{SqlQuote(SGd.jinchal)}'
AND ch_gubun = '22'
AND ch_sebugubun = '{SqlQuote(SGd.sebugubun)}' 
AND ch_ymd {If(kind = OrderKind.History, "<", "=")} '{SqlQuote(SGd.ymd)}'
AND ch_dc {If(kind = OrderKind.DC, "=", "<>")} '1' "

            ' Inpatient rows with ch_etc3 = '2' are dropped only when Setup206 is "Y" (in any
            ' case) and Setup177 is "P".
            If SGd.weibgu = "1" And UCase(WSREC.Setup206) = "Y" And WSREC.Setup177 = "P" Then
                where &= vbCrLf & "AND ch_etc3 <> '2' "
            End If

            where &= vbCrLf & "ORDER BY ch_ymd, ch_dup1, ch_dup "

            Dim chList As List(Of ChModel) = ChData.GetList(chTable, "*", where)
            ' RowCount is set before the empty check, so an empty result clears the sheet instead
            ' of leaving old rows; clearing to 0 first drops values and borders from a previous load.
            sv.RowCount = 0
            sv.RowCount = chList.Count

            If chList.Count = 0 Then Exit Sub

            Dim k As Integer = -1, ymd As String = ""
            For Each ch As ChModel In chList
                k += 1

                ' In History mode the date is written only on the first row of each date group,
                ' and a sky-blue top border marks each new group after the first. For example,
                ' dates A, A, B show a date on rows 0 and 2 and a border above row 2.
                If kind = OrderKind.History AndAlso ymd <> ch.ymd Then
                    ymd = ch.ymd
                    sv.Cells(k, sv.Columns("처방일자").Index).Value = sFormat(ch.ymd, "0000-00-00")
                    If k > 0 Then BorderSet(sv, k, 0, k, sv.ColumnCount - 1, New FarPoint.Win.ComplexBorderSide(Color.SkyBlue), False, True, False, False)
                End If

                sv.Cells(k, 0).Tag = ch

                ' The C column is a checkbox that is ticked when ch.chk equals "1".
                sv.Cells(k, sv.Columns("C").Index).Value = ch.chk = "1"
                sv.Cells(k, sv.Columns("코드").Index).Value = ch.yscode
                sv.Cells(k, sv.Columns("용법").Index).Value = ch.yongbup
                sv.Cells(k, sv.Columns("명칭").Index).Value = ch.myung
                sv.Cells(k, sv.Columns("예").Index).Value = ch.subcode
                sv.Cells(k, sv.Columns("일투").Index).Value = ch.ilto
                sv.Cells(k, sv.Columns("D").Index).Value = ch.haesu
                sv.Cells(k, sv.Columns("총투").Index).Value = ch.chongto
                sv.Cells(k, sv.Columns("진료실전달사항").Index).Value = ch.chamgo
            Next
        End Sub

    End Class

End Class
