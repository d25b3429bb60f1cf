' Loads, shows and saves one optometry chart for the date chosen in dtiYmd. Date changes from the
' picker or the calendar reload the day's list. They then either fetch the loaded chart's record
' for the new date or reset the form through Init. ChartLoad builds OptometryData from a stored
' record or from clsWj chart info, and DataLoad pushes it to the progress notes, history, input
' tab, memory-mapped key, optional network write, orders, basic exam and eye exam. LoadChk is
' cleared while code sets the date itself, so ValueChanged does not reload a second time.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports miteNo.Optometry.Common

Partial Public Class frmOptometry
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Filled by ModOptometry.SetComboBoxBeep and set to its first entry in the constructor, then
    ''' handed to uOptoList.TimerListLoad on every timer tick.
    ''' </summary>
    Public WithEvents cmbBeep As DevExpress.XtraEditors.ComboBoxEdit

    Private Sub SetDefaultWeibgu()
        PatientList1.Weibgu = SettingUtils.OptometryDefaultWeibgu
    End Sub

    Private Sub SetKichoGumsaVisible()
        ' When the setting is off, only Dock is cleared and Visible is left as designed.
        If mySet.Optometry_Kicho Then
            pnlBody_Bottom_Bottom.Visible = True
        Else
            pnlBody_Bottom_Bottom.Dock = DockStyle.None
        End If
    End Sub

    Public Sub New(mUsrR As cspVarSetup.clsVarSetup.userRecord)
        ' mySet must exist before SetKichoGumsaVisible reads mySet.Optometry_Kicho a few lines
        ' below.
        mySet = New My.MySettings()
        InitializeComponent()
        SetKichoGumsaVisible()
        ' Current is published before the Order helper is constructed with this form.
        Current = Me
        _userRecord = mUsrR
        _currentOrder = New Order(Me)
        SetDefaultWeibgu()
        SpreadSetCursor(Me)
        ControlsSizeLoad()
        dtiYmd.Value = Date.Now
        btnForum.Visible = BaseListR.검안실.forumViewer.Use
        txtJujung.ReadOnly = Not BaseListR.검안실.주요과목저장
        uCalendar.Makecal(dtiYmd.Value)
        uHistory.ClickEventRemoveAll()
        uHistory.SetOperationMode(FarPoint.Win.Spread.OperationMode.Normal)
        ' smNet exists only when Setup194 is "Y", and every later use checks it for Nothing;
        ' received charts come back through SungminChartLoad.
        If WSREC.Setup194 = "Y" Then
            smNet = New SungMinNetworks(SungMinNetworks.KindOfWrite.Optometry, AddressOf SungminChartLoad)
        End If
        InputTab.SetGroup()
        ' Init runs after the input tab groups are set, and loads the form with an empty record.
        Init()
        ModOptometry.SetComboBoxBeep(cmbBeep)
        ModOptometry.SetComboBoxSearch(cclStatus)
        cmbBeep.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' plogAuto keeps the login log id so that FormClosed can write the matching logout; LoadChk is
    ''' turned on only here, which enables the date and order-sheet handlers.
    ''' </summary>
    Private Sub frmOptometry_Load(sender As Object, e As EventArgs) Handles Me.Load
        uProgress.ProgressClear()
        uOptoList.ListLoad(_userRecord.ID, GetYmd)
        _userRecord.plogAuto = LoginLogInsert(_userRecord, "검안실")
        LoadChk = True
    End Sub

#Region "   SpreadSheet"      'SpreadSheet 명칭 정의

    Private ReadOnly Property svSk As FarPoint.Win.Spread.SheetView
        Get
            Return sprSk.Sheets(0)
        End Get
    End Property
#End Region

    Private ReadOnly Property GetYmd As String
        Get
            Return dtiYmd.Value.ToString("yyyyMMdd")
        End Get
    End Property

    Private ReadOnly Property StatusArr As String()
        Get
            Return cclStatus.SelectedArr
        End Get
    End Property

    Public Sub InputTabLoad()
        InputTab.ListLoad(_userRecord, OptometryData.chart, OptometryData.ymd)
    End Sub

    ''' <summary>
    ''' Only when a chart is loaded and the picker date differs from its ymd is OptometryData
    ''' replaced by that chart's first record on the new date. The result is False when that lookup
    ''' gives an empty chart, otherwise True, including when no chart is loaded at all.
    ''' </summary>
    Private Function DateChartDataExists() As Boolean
        Dim ymd As String = dtiYmd.Value.ToString("yyyyMMdd")
        If dtiYmd.Value.ToString("yyyyMMdd") <> OptometryData.ymd AndAlso OptometryData.chart <> "" Then
            OptometryData = cspModCommon.OptometryData.GetList(
                            Nothing, OptometryData.chart, ymd, Nothing, Nothing, "0", Nothing, "*").Get(0)
            If OptometryData.chart = "" Then
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub uCalendar_CellDoubleClicked(SelDate As Date) Handles uCalendar.CellDoubleClicked
        ' LoadChk is cleared around the assignment so that ValueChanged only rebuilds the
        ' calendar, and the reload below then runs once.
        LoadChk = False
        dtiYmd.Value = SelDate
        LoadChk = True
        uOptoList.ListLoad(_userRecord.ID, GetYmd)

        If DateChartDataExists() Then
            DataLoad()
        Else
            Init()
        End If


    End Sub

    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged
        ' The calendar is rebuilt on every change; the list and record reload only when LoadChk is
        ' set.
        uCalendar.Makecal(dtiYmd.Value)


        If LoadChk Then
            uOptoList.ListLoad(_userRecord.ID, GetYmd)
            If DateChartDataExists() Then
                DataLoad()
            Else
                Init()
            End If
        End If
    End Sub

    ''' <summary>
    ''' 성민 네트워크 수술실에서 전송된 데이터를 읽을 때 불리는 콜백 함수
    ''' </summary>
    Private Sub SungminChartLoad(chart As String)
        ' The date jumps to today without a reload, then ChartLoad runs with isSmNetLoading True
        ' so the received chart is not written back to the network.
        LoadChk = False
        dtiYmd.Value = Date.Now
        LoadChk = True
        ChartLoad(chart, True)
    End Sub
    ''' <summary>
    ''' 외래 접수 리스트에서 항목 더블클릭시 실행.
    ''' </summary>
    ''' <param name="chart"></param>
    ''' <param name="isSmNetLoading">해당 인자가 true이면 성민 네트워크 데이터 전송을 하지않게 됨.</param>
    Public Sub ChartLoad(chart As String, Optional isSmNetLoading As Boolean = False,
                         Optional gdAuto As Long = -1, Optional ymd As String = Nothing,
                         Optional isEyeExamCall As Boolean = False)
        ' Stored on the form for DataLoad, which resets it at its end, so it affects this one load
        ' only.
        Me.isEyeExamCall = isEyeExamCall

        Dim dt As Date = getDate(ymd, Date.MinValue)
        ' Setting the date here raises ValueChanged, which reloads with the previous OptometryData
        ' when LoadChk is True, before the new chart is set below.
        If ymd <> Nothing AndAlso dt.ToString("yyyyMMdd") <> dtiYmd.Value.ToString("yyyyMMdd") Then
            dtiYmd.Value = getDate(ymd, Date.MinValue)
        End If

        ' The record is reset, then given the chart, the order id (-1 by default) and the picker
        ' date.
        OptometryData = Nothing
        OptometryData.chart = chart
        OptometryData.gd_auto = gdAuto
        OptometryData.ymd = dtiYmd.Value.ToString("yyyyMMdd")

        Dim LOpto = cspModCommon.OptometryData.GetList(Nothing, OptometryData.chart, OptometryData.ymd, Nothing, Nothing, "0", Nothing, "*")
        ' A stored record for chart and date replaces the partial one; without one, patient fields
        ' are copied from clsWj so DataLoad still has saup, weibgu and the others.
        If LOpto.Count > 0 Then
            OptometryData = LOpto(0)
            DataLoad(isSmNetLoading)
        Else
            Dim wj As cspModCommon.clsWj.WjStruct = cspModCommon.clsWj.GetChartInfoModel(OptometryData.chart, OptometryData.ymd)
            OptometryData.saup = wj.saup
            OptometryData.suname = wj.suName
            OptometryData.sex = wj.sex
            OptometryData.age = wj.age
            OptometryData.weibgu = wj.weibgu
            OptometryData.yuhyung = wj.yuhyung
            OptometryData.jinchal = wj.jinchal

            DataLoad(isSmNetLoading)
        End If

    End Sub
    ''' <summary>
    ''' Key shared through the memory-mapped file and passed to cspImage.exe; for chart 1234 it is
    ''' "1234|" followed by the yyyyMMdd date, and it is empty when no chart is loaded.
    ''' </summary>
    Private ReadOnly Property MappedKey As String
        Get
            If OptometryData.chart = "" Then
                Return ""
            Else
                Return $"{ OptometryData.chart }|{ OptometryData.ymd }"
            End If
        End Get
    End Property
    Private Sub DataLoad(Optional isSmNetLoading As Boolean = False)
        InjukRead()             '상병
        ProgressNoteRead()      '주요과목. 주과거수진력
        HistoryRead()

        InputTabLoad()

        ' Publishes the current chart key, which is empty after Init.
        cspModCommon.CsMemory.SetMappedFile(cspModCommon.CsMemory.Key.Chart, MappedKey)       '메모리맵적용
        ' Skipped for loads that came from the network callback, so a received chart is not echoed
        ' back.
        If smNet IsNot Nothing AndAlso isSmNetLoading = False Then
            smNet.WriteText(OptometryData.chart)
        End If

        ' With LoadChk set, the sheet change also raises ActiveSheetChanged, which loads orders
        ' for sheet 0.
        sprOrder.ActiveSheetIndex = 0
        ' A positive gd_auto, as passed from PatientList1, selects orders by that id; otherwise
        ' orders are found by saup, chart, date, weibgu and yuhyung.
        If OptometryData.gd_auto > 0 Then
            _currentOrder.SetData(OptometryData.gd_auto)
        Else
            _currentOrder.SetData(OptometryData.saup, OptometryData.chart, OptometryData.ymd, OptometryData.weibgu, OptometryData.yuhyung)
        End If
        _currentOrder.OrderLoad(Order.OrderKind.Base)


        '기본정보 기초검사
        User기초검사1.DataLoad(OptometryData.chart)

        'WJ 분류코드 읽기
        PopUp_WjBunryu(OptometryData.chart, OptometryData.ymd)
        '안과검사 데이터 바인딩
        If Not isEyeExamCall AndAlso OptometryData.chart <> "" Then
            cspModCommon.CsRef.MiteNo.Cls안과검사.FormLoad(_userRecord, Me, "검안실", OptometryData.chart, OptometryData.ymd, OptometryData.jinchal)
        End If

        isEyeExamCall = False
    End Sub


    Private Sub uOptoList_CellDoubleClicked(sender As Object, e As OptometryModel) Handles uOptoList.CellDoubleClicked
        OptometryData = e

        ' Status "2" only raises a notice; loading still continues.
        If e.bo = "2" Then
            Msg("접수 보류된 환자입니다.", MessageBoxButtons.OK, 1, "")
        End If

        DataLoad()

    End Sub

    ''' <summary>
    ''' Rebuilds sprP with one row per status from GetPatientStatus. iCols is the row index,
    ''' starting at -1 so the first row is 0. Key is a comma-separated list of names, and rows whose
    ''' Myung is in it get column C checked.
    ''' </summary>
    Private Sub patientListRead(Key As String)
        Dim sv As FarPoint.Win.Spread.SheetView = sprP.ActiveSheet
        Dim sKey() As String = Split(Trim(Key), ",")
        Dim iCols As Integer = -1

        sv.RowCount = 0
        Dim L현재상태 = GetPatientStatus()

        For Each vo In L현재상태
            iCols += 1

            sv.RowCount += 1
            If sKey.Contains(vo.Myung) Then
                CellX(sv, iCols, "C").Value = True
            End If
            CellX(sv, iCols, "명칭").Value = vo.Myung
        Next

    End Sub

    Private Sub ProgressNoteRead()
        '주요과목은 마지막시진이랑 무조건 매핑이 되어있어야 함...
        uProgress.ClearData()
        uProgress.SetData(_userRecord, OptometryData.saup, OptometryData.ymd, OptometryData.chart, OptometryData.suname, OptometryData.sex, OptometryData.age, OptometryData.weibgu, OptometryData.yuhyung, Nothing, Nothing, Nothing, OptometryData.jinchal, Nothing, Nothing)
        uProgress.ProgressClear()
        uProgress.ProgressRead()

        uProHis.ProgressRead(OptometryData.saup, OptometryData.chart, OptometryData.ymd)
    End Sub


    ''' <summary>
    ''' Any running search is cancelled first; a new search runs only with a chart and uses the
    ''' picker date, not OptometryData.ymd.
    ''' </summary>
    Private Sub HistoryRead()
        uHistory.mCancel()
        If OptometryData.chart <> Nothing Then
            uHistory.FirstSetting(_userRecord, OptometryData.saup, OptometryData.chart, OptometryData.ymd, OptometryData.weibgu, OptometryData.jinchal, False)
            uHistory.mSearch(New ComPublicMSearchArgs With {
                .Ymd = GetYmd})
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when no chart is loaded, and True otherwise, even when the user declines.
    ''' On Yes, the user picks a kind from the 검안실 항목 values, and the new record id is kept in
    ''' OptometryData.auto.
    ''' </summary>
    Private Function Add_OpData_IfNotExists() As Boolean
        If OptometryData.chart = "" Then
            Return False
        End If

        If cspModCommon.OptometryData.GetList(Nothing, OptometryData.chart, OptometryData.ymd, Nothing, Nothing, "0", Nothing, "*").Count = 0 Then
            If Msg("접수된 환자정보가 없습니다. 접수정보를 추가하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                Dim gubun = myDialog.ShowList(
                    BaseListR.검안실.항목.Values.ToList().ToDictionary(Function(x) x, Function(x) x),
                    "검사 종류를 선택하세요.")
                OptometryData.auto = cspModCommon.OptometryData.Save(
                    OptometryData.saup, OptometryData.chart, OptometryData.suname, OptometryData.ymd,
                    OptometryData.weibgu, OptometryData.yuhyung, OptometryData.jinchal,
                    gubun, "0", _userRecord.ID, 0L, "0", "0")
            End If
        End If

        Return True
    End Function

    Private Sub Save_Jujung(chart As String)
        '------------------------------------------------------------------------------------
        '   주요과목 저장...
        '------------------------------------------------------------------------------------

        If BaseListR.검안실.주요과목저장 Then
            SjcData.Insert(New SjcModel With {
                .index = "0",
                .chart = chart,
                .jc = GetStr(RTrim(txtJujung.Text), 0),
                .rtf = SqlStr(txtJujung.Rtf, 0)}, False)
        End If
    End Sub
    ''' <summary>
    ''' The steps after OptometrySave run only on success: eye exam tab refresh, order save, list
    ''' reloads and a full DataLoad. On failure the form is left as it is.
    ''' </summary>
    Private Sub Save(bo As String)
        Dim ops As New OptoSave(OptometryData.auto, OptometryData.saup, OptometryData.chart, OptometryData.ymd, OptometryData.yuhyung, OptometryData.jinchal, OptometryData.weibgu, InputTab)

        If ops.OptometrySave(bo) Then
            '접수저장 후 안과검사 탭 데이터 로드
            EyeExamInputTabLoadCall()

            _currentOrder.Save()

            uOptoList.ListLoad(_userRecord.ID, OptometryData.ymd)
            If PatientList1.Visible Then
                PatientList1.ListLoad(Nothing, "00", Nothing)
            End If

            '리프레쉬
            DataLoad()
        End If
    End Sub

    Private Sub btn검사저장_Click(sender As Object, e As EventArgs) Handles btn검사저장.Click, btn임시저장.Click
        ' bo is "1" for the 임시저장 button and "0" for 검사저장, chosen by control Name; Save runs inside
        ' Transaction on myCon.
        Dim Chart As String = If(sender.Name = btn임시저장.Name, "1", "0")
        Transaction(myCon,
                    Sub()
                        Call Save(Chart)
                    End Sub)
    End Sub

    Private Sub EyeExamInputTabLoadCall()
        '지금 수술실등에서 해당입력탭 바인딩시 데드락 발생 방지.
        Dim frm As Frm안과검사 = Frm안과검사.F
        ' Only an open, undisposed Frm안과검사 showing the same chart is refreshed.
        If frm IsNot Nothing AndAlso frm.IsDisposed = False AndAlso frm.op.chart = OptometryData.chart Then
            frm.InputTabLoad()
        End If
    End Sub
    ''' <summary>
    ''' Clears the record, title, tabs, day list and status list, then runs DataLoad with an empty
    ''' chart so every panel is emptied the same way as for a real load.
    ''' </summary>
    Private Sub Init()
        OptometryData = Nothing
        ModOptometry.SetTitle(Me, "검안실", _userRecord, Nothing, Nothing, Nothing, Nothing)

        tabHistory.SelectedTab = tabi과거력
        InputTab.SelectedTabIndex = 0 '입력탭초기화

        uOptoList.ListLoad(_userRecord.ID, GetYmd)
        patientListRead("")

        DataLoad()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Init()

    End Sub

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        ToolStripDropDownControl1.Show()
    End Sub


    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnScreenShot_Click(sender As Object, e As EventArgs) Handles btnScreenShot.Click
        ' Starts cspImage.exe from the startup folder with MappedKey as argument; Alt+Z triggers
        ' the same button.
        commandExecute(IO.Path.Combine(Application.StartupPath, "cspImage.exe"), MappedKey, False, False)
    End Sub

    Private Sub frmOptometry_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Alt AndAlso e.KeyCode = Keys.Z Then
            btnScreenShot.PerformClick()
        End If
    End Sub
    Private Sub txtChart_Set_ChartLoaded(Chart As String) Handles txtChart.Set_ChartLoaded
        ChartLoad(Chart)
    End Sub

    Private Sub uOptoList_CellDoubleClicked_Ibwon(sender As Object, e As CodeUtility.Itch) Handles uOptoList.CellDoubleClicked_Ibwon
        ChartLoad(e.chart)
    End Sub

    Private Sub frmOptometry_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' A logout is written only when the login insert returned a positive id.
        If _userRecord.plogAuto > 0 Then
            LoginLogInsert_Out(CInt(_userRecord.plogAuto))
        End If
        If smNet IsNot Nothing Then
            smNet.Dispose()
        End If
    End Sub

    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click
        cls열람.EMRViewerLoad(_userRecord, OptometryData.chart, Nothing, False, Nothing, OptometryData.ymd, Nothing, OptometryData.weibgu)
    End Sub

    Private Sub sprOrder_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprOrder.ActiveSheetChanged
        ' Reloads orders for the selected sheet, and is ignored until Load has set LoadChk.
        If LoadChk Then
            _currentOrder.OrderLoad(sprOrder.ActiveSheetIndex)
        End If
    End Sub


    Private Sub uOptoList_TabButtonClicked(buttonText As String) Handles uOptoList.TabButtonClicked
        ' The "처방" button switches to patient-list mode; any other text returns to the history
        ' tab.
        Dim IsPatientListMode As Boolean = buttonText = "처방"
        PatientList1.Visible = IsPatientListMode
        tabHistory.SelectedTab = If(IsPatientListMode, Me.tabi처방내역, Me.tabi과거력)

        If IsPatientListMode Then
            PatientList1.ListLoad(Nothing, "00", Nothing)
        End If
    End Sub

    Private Sub PatientList1_CellDoubleClicked_GetData(gdModel As GdModel, gdStruct As GdStruct) Handles PatientList1.CellDoubleClicked_GetData
        ' The order id is passed on so DataLoad loads orders by gd_auto.
        ChartLoad(gdModel.chart, gdAuto:=gdModel.auto)
    End Sub

    Private Sub uOptoList_TimerTick() Handles uOptoList.TimerTicked
        ' The day list refreshes with the beep choice and selected statuses; PatientList1
        ' refreshes only when it is visible.
        uOptoList.TimerListLoad(cmbBeep, StatusArr)

        If PatientList1.Visible Then
            PatientList1.ListLoad(Nothing, "00", Nothing)
        End If
    End Sub
End Class
