' Windows form that serves as the IEndo view for an EndoController: its properties expose the
' patient input controls and two spreads, a wait list on Spr and a completed list on SprHis. User
' events are forwarded to the controller, which calls back DisplayWaitPatients or
' DisplayCompletePatients to fill the rows. Each row keeps its EndoModel in the Tag of column 0,
' which GetSelectedEndo later reads back. SetController must run before Load, because Load and
' every handler use _cont. Timer1 reloads the wait list and can beep. Checking yKChk switches the
' form into a reservation lookup layout.
Imports System.Runtime.Caching
Imports cspModCommon
Imports cspModComRecord
Imports cspModComSpread
Imports cspModels.Models
Imports cspDrawPrint
Imports cspRefInterface
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Public Class frmEndo
    Implements IEndo

    ''' <summary>
    ''' Assigned only by SetController and used unchecked by every handler, so it must be set before
    ''' the form is shown.
    ''' </summary>
    Dim _cont As EndoController
    ''' <summary>
    ''' Backing value only; no control displays or edits it.
    ''' </summary>
    Dim _yuhyung As String
    ''' <summary>
    ''' Set as the last step of Load, so date changes made before or during Load, including any from
    ''' OnFormLoaded, neither sync dtpYdate nor call DisplayAll.
    ''' </summary>
    Dim _isLoaded As Boolean

    Public Sub New()
        InitializeComponent()

        ' Empties both sheets so no designer rows show before the controller fills them.
        Sv.RowCount = 0
        Sh.RowCount = 0
    End Sub

    Public Property JupsuDate As Date Implements IEndo.JupsuDate
        Get
            Return dtpDate.DateTime
        End Get
        Set(value As Date)
            dtpDate.DateTime = value
        End Set
    End Property

    Public Property SuName As String Implements IEndo.SuName
        Get
            Return txtSuname.Text.Trim()
        End Get
        Set(value As String)
            txtSuname.Text = value
        End Set
    End Property

    Private Property Chart As String Implements IEndo.Chart
        Get
            Return txtChart.Text.Trim()
        End Get
        Set(value As String)
            txtChart.Text = value
        End Set
    End Property

    Private Property birth As String Implements IEndo.birth
        Get
            Return txtbirth.Text.Trim()
        End Get
        Set(value As String)
            txtbirth.Text = value
        End Set
    End Property

    Public Property Yuhyung As String Implements IEndo.Yuhyung
        Get
            Return _yuhyung
        End Get
        Set(value As String)
            _yuhyung = value
        End Set
    End Property

    Public Property YeyakDateTime As Date Implements IEndo.YeyakDateTime
        Get
            ' Takes the day from dtpYdate and the hour and minute from dtpYtime, with seconds
            ' forced to 0; a day picked in dtpYdate plus 14:37 in dtpYtime gives that day at
            ' 14:37:00. The setter writes the same value into both pickers.
            Return New Date(dtpYdate.DateTime.Year, dtpYdate.DateTime.Month, dtpYdate.DateTime.Day,
                            dtpYtime.Time.Hour, dtpYtime.Time.Minute, 0)
        End Get
        Set(value As Date)
            dtpYdate.DateTime = value
            dtpYtime.Time = value
        End Set
    End Property

    Public Property YkDTime As Date Implements IEndo.YkDTime
        Get
            ' Takes both the date and the time from dtpYtime alone, unlike YeyakDateTime, and
            ' likewise drops the seconds.
            Return New Date(dtpYtime.Time.Year, dtpYtime.Time.Month, dtpYtime.Time.Day,
                            dtpYtime.Time.Hour, dtpYtime.Time.Minute, 0)
        End Get
        Set(value As Date)
            dtpYtime.Time = value
        End Set
    End Property

    Public Property Sayu As String Implements IEndo.Sayu
        Get
            Return txtSayu.Text.Trim()
        End Get
        Set(value As String)
            txtSayu.Text = value
        End Set
    End Property

    Public Property Age As String Implements IEndo.Age
        Get
            Return txtAge.Text.Trim()
        End Get
        Set(value As String)
            txtAge.Text = value
        End Set
    End Property

    Public Property Sex As String Implements IEndo.Sex
        Get
            Return txtSex.Text.Trim()
        End Get
        Set(value As String)
            txtSex.Text = value
        End Set
    End Property

    Public Property Jinchal As String Implements IEndo.Jinchal
        Get
            ' Reads and writes the item key through the combo extension methods; the keys are the
            ' dictionary keys added in AddJinchalComboItems.
            Return cmbJinchal.GetValue()
        End Get
        Set(value As String)
            cmbJinchal.SetValue(value)
        End Set
    End Property

    Public WriteOnly Property Title As String Implements IEndo.Title
        Set(value As String)
            Me.Text = value
        End Set
    End Property

    Private ReadOnly Property Spr_IEndo As FpSpread Implements IEndo.Spr
        Get
            Return Spr
        End Get
    End Property

    Private ReadOnly Property SprHis_IEndo As FpSpread Implements IEndo.SprHis
        Get
            Return SprHis
        End Get
    End Property

    Private Property SykYmd_IEndo As DateTime Implements IEndo.SykYmd
        Get
            ' Seconds are zeroed, so the lookup range bounds carry minute precision only; EykYmd
            ' does the same.
            Return New DateTime(sYkYmd.DateTime.Year, sYkYmd.DateTime.Month, sYkYmd.DateTime.Day,
                            sYkYmd.DateTime.Hour, sYkYmd.DateTime.Minute, 0)
        End Get
        Set(value As DateTime)
            sYkYmd.DateTime = value
        End Set
    End Property

    Private Property EykYmd_IEndo As DateTime Implements IEndo.EykYmd
        Get
            Return New DateTime(eYkYmd.DateTime.Year, eYkYmd.DateTime.Month, eYkYmd.DateTime.Day,
                                eYkYmd.DateTime.Hour, eYkYmd.DateTime.Minute, 0)
        End Get
        Set(value As DateTime)
            eYkYmd.DateTime = value
        End Set
    End Property

    Private Property YkChk_IEndo As CheckBox Implements IEndo.YkChk
        Get
            Return yKChk
        End Get
        Set(value As CheckBox)
            yKChk = value
        End Set
    End Property

    Private ReadOnly Property Sv As SheetView
        Get
            ' The sheet is looked up by the name "Sheet1" on every access, so renaming that sheet
            ' in the designer breaks both this property and Sh.
            Return Spr.Sheets("Sheet1")
        End Get
    End Property

    Private ReadOnly Property Sh As SheetView
        Get
            Return SprHis.Sheets("Sheet1")
        End Get
    End Property

    Private ReadOnly Property IsWaitPatientSelected As Boolean
        Get
            ' The getter has a side effect: when the wait sheet has no rows it shows a message
            ' before returning False. It checks only the row count, not whether a row is active.
            If Sv.RowCount = 0 Then
                ShowMessage("환자를 선택하시고 완료하여 주십시요.", MessageBoxButtons.OK)
                Return False
            End If

            Return True
        End Get
    End Property

    Private ReadOnly Property BeepCount As Integer
        Get
            Dim count As Integer
            ' Only the first character of cmbBeep's text is parsed, so thresholds are limited to a
            ' single digit. An empty or non-digit first character leaves count at 0, which
            ' AlertSoundOfPatientCount treats as off.
            Integer.TryParse(Microsoft.VisualBasic.Left(cmbBeep.Text, 1), count)
            Return count
        End Get
    End Property

    Private Sub AlertSoundOfPatientCount()
        Dim count = Me.BeepCount
        ' With a threshold of 3 and four wait rows, two beeps sound 250 ms apart. The Sleep blocks
        ' the UI thread for that gap.
        If count <> 0 AndAlso Me.Sv.RowCount >= count Then
            Beep()
            Threading.Thread.Sleep(250)
            Beep()
        End If
    End Sub

    Private Function FormatDotYmd(ymd As String) As String
        If String.IsNullOrWhiteSpace(ymd) Then Return ""

        ' Expects an eight-character year-month-day string and inserts hyphens: "12345678" becomes
        ' "1234-56-78". A shorter value yields truncated or empty parts.
        Return $"{Strings.Left(ymd, 4)}-{Mid(ymd, 5, 2)}-{Mid(ymd, 7, 2)}"
    End Function

    Private Function WeibguToString(weibgu As String) As String
        ' Any value other than "1", including Nothing, is shown as "외래".
        Return If(weibgu = "1", "입원", "외래")
    End Function

    Private Sub CompleteEndo()
        If Not Me.IsWaitPatientSelected Then Return

        _cont.CompleteEndo()
    End Sub

    Public Sub SetController(controller As EndoController) Implements IEndo.SetController
        _cont = controller
    End Sub


    Private Function IsSpreadBodySelected(e As CellClickEventArgs) As Boolean
        Return e.ColumnHeader = False AndAlso e.RowHeader = False
    End Function


    Private Function IsSpreadBodyRightClicked(e As CellClickEventArgs) As Boolean
        Return e.Button = MouseButtons.Right AndAlso Me.IsSpreadBodySelected(e)
    End Function


    Private Sub ShowWaitContextMenuOnRightClicked(e As CellClickEventArgs)
        If Me.IsSpreadBodyRightClicked(e) Then
            Me.CmsSpr.Show(Cursor.Position)
        End If
    End Sub


    Private Sub ShowContextMenuOnRightClickedOfHis(e As CellClickEventArgs)
        If Me.IsSpreadBodyRightClicked(e) Then
            CmsSprHis.Show(Cursor.Position)
        End If
    End Sub

    Private Sub DisplayToSpreadByEndos(sheet As SheetView, endos As List(Of EndoModel), doctorNameFunc As Func(Of (String, String), String))
        ' Resetting to 0 before setting the new count discards every old cell value and Tag, so no
        ' stale row survives a shorter list.
        sheet.RowCount = 0
        sheet.RowCount = endos.Count

        ' The Integer count is converted to Boolean here, so any nonzero count enters the loop.
        If endos.Count Then
            Dim row As Integer

            For Each endo In endos
                Dim ageWithSex = StringUtils.GetAgeWithSex(endo.Chart)

                ' Column 0's Tag carries the model that GetEndoModelByRow returns, so the row
                ' order here defines the row-to-model mapping.
                sheet.Cells(row, 0).Tag = endo

                If yKChk.Checked Then
                    ' Val turns the date string into a number, which the 0000-00-00 pattern
                    ' splits: "12345678" becomes "1234-56-78". This column is filled only in
                    ' reservation mode, where yKChk_Click makes it visible.
                    CellX(sheet, row, "예약일자").Value = String.Format("{0:0000-00-00}", Val(endo.Ykymd))
                End If

                ' Only the first four characters are used, and the pattern puts a literal " : "
                ' between digit pairs: "1430" becomes "14 : 30" and "930" becomes "09 : 30".
                CellX(sheet, row, "예약시간").Value =
                            String.Format("{0:00 : 00}", Val(Strings.Left(endo.Yktime, 4)))


                ' The delegate receives the reservation date and the Jinchal key as one tuple,
                ' which lets the caller resolve a name per date.
                CellX(sheet, row, "진료실").Value = doctorNameFunc.Invoke((endo.Ykymd, endo.Jinchal))
                CellX(sheet, row, "차트번호").Value = endo.Chart
                CellX(sheet, row, "유형").Value = endo.Yuhyung
                CellX(sheet, row, "수진자명").Value = endo.Suname
                ' Age and sex both come from the tuple returned by GetAgeWithSex for the chart.
                ' Val keeps only the leading number of the age part.
                CellX(sheet, row, "나이").Value = Val(ageWithSex.Item1)
                CellX(sheet, row, "성별").Value = ageWithSex.Item2
                CellX(sheet, row, "예약사유").Value = endo.Sayu
                CellX(sheet, row, "외/입").Value = WeibguToString(endo.Weibgu)
                CellX(sheet, row, "접수일자").Value = FormatDotYmd(endo.Dymd)

                CellX(sheet, row, "접수시간").Value =
                            String.Format("{0:00 : 00}", Val(Strings.Left(endo.Dtime, 4)))

                CellX(sheet, row, "예약자").Value = endo.Ykname

                row += 1
            Next endo
        End If
        Return
    End Sub

    Public Sub StartAlertTimer() Implements IEndo.StartAlertTimer
        Timer1.Start()
    End Sub


    Public Sub AddJinchalComboItems(dict As Dictionary(Of String, String)) Implements IEndo.AddJinchalComboItems
        For Each item In dict
            ' The key stays as the item value, while the display text joins the key and the
            ' dictionary value with a space.
            cmbJinchal.AddItem(item.Key, $"{item.Key} {item.Value}")
        Next item

        ' Selecting the first item means Jinchal returns a key as soon as any items exist.
        If cmbJinchal.Properties.Items.Count > 0 Then
            cmbJinchal.SelectedIndex = 0
        End If
    End Sub

    Public Sub DisplayWaitPatients(endos As List(Of EndoModel), doctorNameFunc As Func(Of (String, String), String)) Implements IEndo.DisplayWaitPatients
        DisplayToSpreadByEndos(Sv, endos, doctorNameFunc)
    End Sub

    Public Sub DisplayCompletePatients(endos As List(Of EndoModel), doctorNameFunc As Func(Of (String, String), String)) Implements IEndo.DisplayCompletePatients
        DisplayToSpreadByEndos(Sh, endos, doctorNameFunc)
    End Sub

    Private Function GetEndoModelByRow(sheet As SheetView, row As Integer) As EndoModel
        ' Returns Nothing when the sheet is empty; otherwise it returns the Tag stored by
        ' DisplayToSpreadByEndos for that row.
        If sheet.RowCount = 0 Then
            Return Nothing
        End If

        Return sheet.Cells(row, 0).Tag
    End Function

    Public Function GetSelectedEndo(isComplete As Boolean, Optional row As Integer = -1) As EndoModel Implements IEndo.GetSelectedEndo
        Dim sheet = If(isComplete, Me.Sh, Me.Sv)
        ' The default of -1 means the active row, which the CellClick handlers set before
        ' notifying the controller.
        If row = -1 Then
            row = sheet.ActiveRowIndex
        End If
        Return Me.GetEndoModelByRow(sheet, row)
    End Function

    Public Function ShowMessage(message As String, buttons As MessageBoxButtons) As DialogResult Implements IEndo.ShowMessage
        Return modCommon.Msg(message, buttons, 1, "")
    End Function

    Public Sub FocusSunameTextBox() Implements IEndo.FocusSunameTextBox
        txtSuname.Focus()
    End Sub

    Private Sub dtpDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpDate.EditValueChanged
        ' Keeps the reservation date picker in step with the receipt date and then reloads every
        ' list, but only once Load has finished.
        If Me._isLoaded Then
            Me.dtpYdate.EditValue = Me.dtpDate.EditValue
            Me._cont.DisplayAll()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Auto-refresh runs only outside reservation mode. The active cell is saved first because
        ' redisplaying resets the row count, and it is restored afterwards so the user's selection
        ' survives the reload.
        If Me.yKChk.Checked = False Then
            Dim pos = (
                Index:=Me.Sv.ActiveRowIndex,
                ColumnIndex:=Me.Sv.ActiveColumnIndex)

            Dim endos = Me._cont.GetWaitPatients()
            Me._cont.DisplayWaitPatients()
            Me.AlertSoundOfPatientCount()

            Me.Sv.SetActiveCell(pos.Index, pos.ColumnIndex)

        End If
    End Sub

    ' 대기자 삭제
    Private Sub 예약삭제Spr_Click(sender As Object, e As EventArgs) Handles 예약삭제Spr.Click
        ' Deletion goes first and the inputs are cleared after it, so the controller can still use
        ' the current selection while deleting.
        Me._cont.DeleteReservation()
        Me._cont.ClearControls()
    End Sub

    ' 전체 새로 보기
    Private Sub btnRefreash_Click(sender As Object, e As EventArgs) Handles btnRefreash.Click
        ' Saves the wait-list position so it can be restored after DisplayAll rebuilds the sheets.
        Dim pos = (
            Index:=Me.Sv.ActiveRowIndex,
            ColumnIndex:=Me.Sv.ActiveColumnIndex)

        Me._cont.DisplayAll()
        Me.Sv.SetActiveCell(pos.Index, pos.ColumnIndex)
    End Sub

    Private Sub txtSuname_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSuname.KeyDown
        ' Enter runs the same search as btnClick and then moves focus to the reason field.
        If e.KeyCode = Keys.Enter Then
            Me._cont.OnPatientSearch()

            txtSayu.Focus()
        End If

    End Sub

    ' 진료 접수
    Private Sub btnJinlyoReceipt_Click(sender As Object, e As EventArgs) Handles btnJinlyoReceipt.Click
        If Not Me.IsWaitPatientSelected Then Return

        Me._cont.JinryoReceiptClicked()
    End Sub

    ' 접수
    Private Sub btnReceipt_Click(sender As Object, e As EventArgs) Handles btnReceipt.Click
        ' The receipt action is run through Transaction with myCon. The 재접수 menu item uses the
        ' identical call, so both paths behave the same.
        Transaction(myCon, AddressOf _cont.ReceiptClicked)
    End Sub

    Private Sub 재접수ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 재접수ToolStripMenuItem.Click
        Transaction(myCon, AddressOf _cont.ReceiptClicked)
    End Sub

    Private Sub btnComplete_Click(sender As Object, e As EventArgs) Handles btnComplete.Click
        Me.CompleteEndo()
    End Sub

    ' 취소
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me._cont.ClearControls()
    End Sub

    ' 대기자 프린트
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Me._cont.Print(EndoPrintType.WaitList)
    End Sub

    ' 완료자 프린트
    Private Sub 출력SprHis_Click(sender As Object, e As EventArgs) Handles 출력SprHis.Click
        Me._cont.Print(EndoPrintType.CompleteList)
    End Sub

    ' 종료
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    Private Sub Spr_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles Spr.CellDoubleClick
        ' Double-clicking a body row completes it through the controller directly; a double-click
        ' on a header is cancelled.
        If Me.IsSpreadBodySelected(e) Then
            Me._cont.CompleteEndo()
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub SprHis_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles SprHis.CellDoubleClick
        ' Opens video capture in completed-list mode for a body row. The event is cancelled in
        ' every case, so the cell never enters edit mode.
        If Me.IsSpreadBodySelected(e) Then
            Me._cont.ShowVideoCapture(True)
        End If
        e.Cancel = True
    End Sub

    Private Sub SortOnSpreadHeaderClicked(spread As FpSpread, e As CellClickEventArgs)
        ' Only a left click sorts; SearchTextInSpread handles right clicks, so a single header
        ' click triggers at most one of the two.
        If e.Button = MouseButtons.Left Then
            modComSpread.SpreadSort(spread, e)
        End If
    End Sub

    Private Sub SearchTextInSpread(spread As FpSpread, e As CellClickEventArgs)
        If e.Button = MouseButtons.Right Then
            modCommon.SprSearchShow(spread, spread.ActiveSheetIndex, e.Column, FrmSpreadSearch.SelectInfo.SearchText)
        End If
    End Sub

    Private Sub Spr_CellClick(sender As Object, e As CellClickEventArgs) Handles Spr.CellClick
        ' For a body click the active cell is set before the controller is notified, so the
        ' controller receives the clicked row and GetSelectedEndo's default row agrees with it.
        ' Header clicks notify the controller, and column headers may also sort or search.
        If Me.IsSpreadBodySelected(e) Then
            Me.ShowWaitContextMenuOnRightClicked(e)
            Me.Sv.SetActiveCell(e.Row, e.Column)
            Me._cont.OnSpreadCellBodyClicked(False, e.Row)
        Else
            Me._cont.OnSpreadCellHeaderClicked()
            If e.ColumnHeader Then
                SortOnSpreadHeaderClicked(sender, e)
                SearchTextInSpread(sender, e)
            End If
        End If
    End Sub

    Private Sub SprHis_CellClick(sender As Object, e As CellClickEventArgs) Handles SprHis.CellClick
        If Me.IsSpreadBodySelected(e) Then
            Me.ShowContextMenuOnRightClickedOfHis(e)
            ' On the completed list only a right click moves the active cell and notifies the
            ' controller. It passes -1 so the controller resolves the row from the active cell; a
            ' left click on the body does nothing here.
            If e.Button = MouseButtons.Right Then
                Me.Sh.SetActiveCell(e.Row, e.Column)
                Me._cont.OnSpreadCellBodyClicked(True, -1)
            End If
        Else
            Me._cont.OnSpreadCellHeaderClicked()
        End If
    End Sub

    Private Sub 내시경연결Spr_Click(sender As Object, e As EventArgs) Handles 내시경연결Spr.Click
        Me._cont.ShowVideoCapture(False)
    End Sub

    Private Sub 내시경연결SprHis_Click(sender As Object, e As EventArgs) Handles 내시경연결SprHis.Click
        Me._cont.ShowVideoCapture(True)
    End Sub

    Private Sub btnPrint_MouseHover(sender As Object, e As EventArgs) Handles btnPrint.MouseHover
        ToolTip.Show("대기자리스트 프린트", btnPrint)
    End Sub

    Private Sub btnClick_Click(sender As Object, e As EventArgs) Handles btnClick.Click
        Me._cont.OnPatientSearch()

        txtSayu.Focus()

    End Sub

    Private Sub btnreServationCheck_Click(sender As Object, e As EventArgs) Handles btnreServationCheck.Click
        Me._cont.DisplayWaitYkPatients()
    End Sub

    Private Sub cmbSeconds_EditValueChanged(sender As Object, e As EventArgs) Handles cmbSeconds.EditValueChanged
        ' The timer is enabled first and then adjusted: index 0 turns it back off, and indexes 1
        ' to 12 give index × 5000 ms, so index 4 gives 20000 ms. Other indexes leave the interval
        ' unchanged with the timer running.
        If Timer1.Enabled = False Then Timer1.Enabled = True
        Select Case cmbSeconds.SelectedIndex
            Case 0
                ' 현재 선택 된 아이템이 0번째(OnOff 값 반환) 이면
                Timer1.Enabled = False
            Case 1
                Timer1.Interval = 5000
            Case 2
                Timer1.Interval = 10000
            Case 3
                Timer1.Interval = 15000
            Case 4
                Timer1.Interval = 20000
            Case 5
                Timer1.Interval = 25000
            Case 6
                Timer1.Interval = 30000
            Case 7
                Timer1.Interval = 35000
            Case 8
                Timer1.Interval = 40000
            Case 9
                Timer1.Interval = 45000
            Case 10
                Timer1.Interval = 50000
            Case 11
                Timer1.Interval = 55000
            Case 12
                Timer1.Interval = 60000
        End Select


    End Sub

    ' 예약일자 조회버튼
    Private Sub yKChk_Click(sender As Object, e As EventArgs) Handles yKChk.Click
        ' Checking switches to reservation lookup: it shows the date range pickers and check
        ' button, hides the receipt buttons and panels, lets the middle panel fill the form, and
        ' empties the wait sheet. Unchecking restores that layout, then reloads everything and
        ' clears the inputs, in that order.
        If yKChk.Checked = True Then
            Spr.ActiveSheet.Columns("예약일자").Visible = True

            Spr.ActiveSheet.Columns("예약사유").Width = 178
            Sv.RowCount = 0
            sYkYmd.Visible = True
            eYkYmd.Visible = True
            btnreServationCheck.Visible = True
            btnRefreash.Visible = False
            btnPrint.Visible = False
            btnReceipt.Visible = False
            btnJinlyoReceipt.Visible = False
            btnComplete.Visible = False
            btnCancel.Visible = False
            PanelTop.Visible = False
            PanelEndoBtm.Visible = False
            PanelEndoMid.Dock = DockStyle.Fill
            waitSplitter.Visible = False
        Else
            Spr.ActiveSheet.Columns("예약일자").Visible = False
            Spr.ActiveSheet.Columns("예약사유").Width = 250
            sYkYmd.Visible = False
            eYkYmd.Visible = False
            btnreServationCheck.Visible = False
            btnRefreash.Visible = True
            btnPrint.Visible = True
            btnReceipt.Visible = True
            btnJinlyoReceipt.Visible = True
            btnComplete.Visible = True
            btnCancel.Visible = True
            PanelTop.Visible = True
            PanelEndoBtm.Visible = True
            PanelEndoMid.Dock = DockStyle.Top
            waitSplitter.Visible = True
            Me._cont.DisplayAll()
            Me._cont.ClearControls()
        End If

    End Sub

    Private Sub frmEndo_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Calls the controller first, then hides the range controls that belong to reservation
        ' mode. _isLoaded is set last so date-change events raised during loading are ignored.
        Me._cont.OnFormLoaded()
        sYkYmd.Visible = False
        eYkYmd.Visible = False
        btnreServationCheck.Visible = False
        Me._isLoaded = True
    End Sub

End Class
