' Drives an examination screen for one patient chart and date. A chart can come from the chart
' box, the list, or an outside caller, and every path ends in InjukSetting. InjukSetting builds
' the shared op model, fills the header fields, and then reloads every child panel through
' DataLoad. The flags loadChk and tabChanging gate the event handlers, so date and tab changes
' reload data only after Form1_Load has run, and not while tabs are switched in code. Saving runs
' inside a transaction; on success it refreshes this form and also the open frmOptometry when that
' form shows the same chart.
Imports cspControls
Imports cspModels
Imports DevComponents.DotNetBar
Imports cspModCommon
Imports cspVarSetup
Imports cspModComSpread
Imports cspDrawPrint
Imports System.IO
Imports cspControls.안과검사
Imports miteNo.Optometry.Common

Public Class Frm안과검사
    ''' <summary>
    ''' Holds the most recently constructed instance; the Disposed handler clears it again.
    ''' </summary>
    Public Shared F As Frm안과검사
    ''' <summary>
    ''' Current chart and date record, replaced on each InjukSetting call and read by the load and
    ''' save methods below.
    ''' </summary>
    Public op As OptometryModel
    ''' <summary>
    ''' Set to True only at the end of Form1_Load; until then the date and tab change handlers do
    ''' nothing.
    ''' </summary>
    Friend loadChk As Boolean
    Friend mySet As New My.MySettings
    ''' <summary>
    ''' True while tabs are selected or hidden in code, so tab과거력_SelectedTabChanged skips reloading
    ''' for those changes.
    ''' </summary>
    Private tabChanging As Boolean
    Private mUsrR As New userRecord
    Private programName As String
    Private isOptoCalling As Boolean
    ''' <summary>
    ''' Hands the user record to the child controls, hooks chart events, restores the saved tab and
    ''' layout, and defaults the date to today. Setting dtiYmd here reloads nothing because loadChk
    ''' is still False.
    ''' </summary>
    Public Sub New(mUsrR As userRecord)

        ' 디자이너에 필요합니다.
        InitializeComponent()
        F = Me
        Me.mUsrR = mUsrR
        Me.UserInputWithTab1.SetGroup()
        User안과검사1.mUsrR = mUsrR
        User설정2.mUsrR = mUsrR
        SetSelectDefaultTab()
        DisplaySettingLoad()
        FrmHistorys1.Environment_Setting()
        FrmHistorys1.ClickEventRemoveAll()
        FrmHistorys1.SetOperationMode(FarPoint.Win.Spread.OperationMode.Normal)
        AddHandler txtChart.DoubleClick, AddressOf ChartSelect

        ' A chart reported as loaded by the chart box goes through the same InjukSetting path as
        ' any other selection.
        AddHandler txtChart.Set_ChartLoaded, Sub(chart)
                                                 InjukSetting(chart)
                                             End Sub
        dtiYmd.Value = Date.Now

        ModOptometry.SetComboBoxBeep(cmbBeep)
        ModOptometry.SetComboBoxSearch(cclStatus)
        cmbBeep.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' The picker date as eight digits in year-month-day order with no separators, the form used
    ''' for op.ymd.
    ''' </summary>
    Friend Property Ymd As String
        Get
            Return dtiYmd.Value.ToString("yyyyMMdd")
        End Get
        Set(value As String)
            dtiYmd.Value = value.getDate()
        End Set
    End Property

    ''' <summary>
    ''' The statuses currently chosen in cclStatus, used when checking beeps.
    ''' </summary>
    Private ReadOnly Property StatusArr As String()
        Get
            Return cclStatus.Get_SelectedArr()
        End Get
    End Property
    Private Overloads Sub ChartSelect()
        ChartSelect(False)
    End Sub
    ''' <summary>
    ''' Numeric input is padded to eight digits, so 123 becomes 00000123. On double-click, or when a
    ''' key-down lookup does not find exactly one WjData match, a search runs first. After the
    ''' search only the first eight characters are kept, and an empty result stops here. A key-down
    ''' lookup with a single match goes straight to InjukSetting.
    ''' </summary>
    Private Overloads Sub ChartSelect(onKeyDown As Boolean)
        Dim chart As String = txtChart.Text?.Trim()
        If IsNumeric(chart) Then chart = chart.sFormat("00000000")
        If onKeyDown = False OrElse WjData.GetList(chart, " * ").Count <> 1 Then
            CsRef.PelnodexSeek.ClsSeek.InjukSearch(chart)
            chart = Strings.Left(chart, 8)
            If Trim(chart) = "" Then
                Exit Sub
            End If
        End If
        InjukSetting(chart)
    End Sub


    ''' <summary>
    ''' loadChk is set last, so the date and tab handlers start reloading only after this first
    ''' load.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListLoad()
        DataLoad()
        loadChk = True
    End Sub

    ''' <summary>
    ''' For "진료실" both save buttons are hidden. For "검안실" the tabiUProgress tab is shown in place of
    ''' tabiUProHis. tabChanging is raised around the visibility changes so that hiding the selected
    ''' tab does not trigger TabDataLoad.
    ''' </summary>
    Public Sub SetProgramName(programName As String)
        Me.programName = programName
        Dim jinchalFalse = (programName = "진료실")
        Me.btn검사저장.Visible = Not jinchalFalse
        Me.btn임시저장.Visible = Not jinchalFalse
        User안과검사1.SetProgramName(programName)
        tabChanging = True
        Dim isOptoCall = (programName = "검안실")
        Me.tabiUProgress.Visible = isOptoCall
        Me.tabiUProHis.Visible = Not isOptoCall
        tabChanging = False
    End Sub

    ''' <summary>
    ''' Resets the default tab, then builds op from the first saved record for this chart and date,
    ''' or from chart info when none exists. An explicit jinchal overrides the loaded one, and an
    ''' empty result falls back to chart info. With an empty chart the header is blanked, but
    ''' DataLoad still runs. Passing optoCall False avoids calling back into frmOptometry.
    ''' </summary>
    Public Sub InjukSetting(chart As String, Optional jinchal As String = Nothing, Optional optoCall As Boolean = True)
        SetSelectDefaultTab()
        op = New OptometryModel With {.chart = chart, .ymd = Me.Ymd}
        Dim birthday$ = ""
        Dim wjModel As New WjModel
        If chart <> "" Then

            Dim list = OptometryData.GetList(Nothing, op.chart, op.ymd, Nothing, Nothing, "0")
            If list.Count > 0 Then
                op = list(0)
            Else
                With clsWj.GetChartInfoModel(op.chart, op.ymd)
                    op.saup = .saup
                    op.suname = .suName
                    op.sex = .sex
                    op.age = .age
                    op.weibgu = .weibgu
                    op.yuhyung = .yuhyung
                    op.jinchal = .jinchal
                End With
            End If
            If jinchal <> "" Then op.jinchal = jinchal
            If op.jinchal = Nothing Then op.jinchal = clsWj.GetChartInfoModel(chart, Me.Ymd).jinchal

            wjModel = WjData.GetModel(chart, "wj_chamgo, wj_rtf, wj_sex, wj_birthday, wj_memo, wj_memortf, wj_juso, wj_hptel")
            birthday = wjModel.birthday
            op.sex = wjModel.sex
            ' Age is the leading three characters of AgeCalculate passed through Val, which keeps
            ' only the leading number.
            op.age = Val(Strings.Left(modCommon.AgeCalculate(op.ymd, wjModel.birthday), 3))
        End If

        SetTitle(Me, "안과검사", mUsrR, op.chart, op.ymd, wjModel.juso, wjModel.hptel)
        txtChart.Text = chart
        txtSuname.Text = op.suname
        txtSex.Text = op.sex
        txtAge.Text = op.age
        txtBirthday.Text = modCommon.sFormat(birthday, "0000-00-00")
        TkiSetting(txtTki, wjModel.chamgo, wjModel.rtf)
        modEMRGallevel.SetSjcToTextBox(txtJujung, "0", op.chart)
        Dayjung(txtDayJung, op.saup, op.chart, op.ymd)
        TkiSetting(txtWjMemo, wjModel.memo, wjModel.memoRtf)

        ' Panels reload only after op is complete, since each of them reads it.
        DataLoad()
        If optoCall Then
            OptometryChartLoadCall()
        End If
    End Sub

    Public Sub ListLoad()
        UserOptometryList1.ListLoad(mUsrR.ID, Me.Ymd)
    End Sub

    ''' <summary>
    ''' The exam control's jinchal is filled from op only when its own load left it empty.
    ''' </summary>
    Public Sub DataLoad()
        User안과검사1.DataLoad(op.chart, op.ymd)
        If User안과검사1.Jinchal = "" Then User안과검사1.Jinchal = op.jinchal
        TabDataLoad()
        InputTabLoad()
        User기초검사1.DataLoad(op.chart)
    End Sub
    ''' <summary>
    ''' The two flags passed are opposites, decided by whether the program is "검안실".
    ''' </summary>
    Public Sub InputTabLoad()
        Dim isOptoCall = (programName = "검안실")
        UserInputWithTab1.ListLoad(mUsrR, op.chart, op.ymd, Not isOptoCall, isOptoCall)
    End Sub
    Private Sub UserOptometryList1_CellDoubleClicked(sender As Object, e As OptometryModel) Handles UserOptometryList1.CellDoubleClicked
        InjukSetting(e.chart, e.jinchal)
    End Sub
    Private Sub UserOptometryList1_CellDoubleClicked_Ibwon(sender As Object, e As clsIt.Itch) Handles UserOptometryList1.CellDoubleClicked_Ibwon
        InjukSetting(e.chart, e.jinchal)
    End Sub
    ''' <summary>
    ''' Moves op to the new date without reloading patient details, then refreshes the list and the
    ''' panels.
    ''' </summary>
    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged
        If loadChk = True Then
            op.ymd = Me.Ymd
            ListLoad()
            DataLoad()
        End If
    End Sub
    ''' <summary>
    ''' The panel reloads only after a successful save. The frmOptometry panel showing the same
    ''' chart is refreshed either way.
    ''' </summary>
    Private Sub btnSave_kichoGumsa_Click(sender As Object, e As EventArgs) Handles btnSave_기초검사.Click
        If User기초검사1.Save(op.chart, op.yuhyung, mUsrR.ID) Then
            User기초검사1.DataLoad(op.chart)
        End If
        Dim frm = frmOptometry.Current
        If frm IsNot Nothing AndAlso frm.IsDisposed = False AndAlso frm.OptometryData.chart = Me.op.chart Then
            frm.User기초검사1.DataLoad(op.chart)
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Passing Nothing leaves op with an empty chart and blanks the header fields.
        InjukSetting(Nothing, Nothing)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        ToolStripDropDownControl1.Show()
    End Sub
    Private Sub User설정1_안과검사설정Changed() Handles User설정2.안과검사설정Changed
        User안과검사1.DataLoad(op.chart, op.ymd)
    End Sub

    Private Sub tab과거력_SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs) Handles tab과거력.SelectedTabChanged
        If loadChk = True AndAlso Not tabChanging Then
            TabDataLoad()
        End If
    End Sub

    ''' <summary>
    ''' Loads only the selected tab's panel, matched by Name; a name with no match loads nothing.
    ''' </summary>
    Private Sub TabDataLoad()
        Select Case tab과거력.SelectedTab.Name
            Case tabi과거력.Name
                HistoryLoad()
            Case tabi경과기록.Name
                ProgressHistoryLoad(u경과기록)
            Case tabiUProgress.Name
                ProgressLoad()
            Case tabiUProHis.Name
                ProgressHistoryLoad(Me.UProHis)
        End Select
    End Sub

    Private Sub ProgressHistoryLoad(control As userProgressNoteOnlyHistory)
        control.ProgressRead(op.saup, op.chart, op.ymd)
    End Sub

    ''' <summary>
    ''' The history panel is cancelled first, so an empty chart leaves it cleared.
    ''' </summary>
    Private Sub HistoryLoad()
        FrmHistorys1.mCancel()
        If op.chart <> Nothing Then
            FrmHistorys1.FirstSetting(mUsrR, op.saup, op.chart, op.ymd, op.weibgu, op.jinchal)
            FrmHistorys1.mSearch(New ComPublicMSearchArgs With {.Ymd = op.ymd})
        End If
    End Sub

    Private Sub ProgressLoad()
        UProgress.ClearData()
        UProgress.SetData(mUsrR, op.saup, op.ymd, op.chart, op.suname, op.sex, op.age, op.weibgu, op.yuhyung, , , , op.jinchal)
        UProgress.ProgressClear()
        UProgress.ProgressRead()
    End Sub
    ''' <summary>
    ''' bo is "1" for a temporary save and "0" for a final one. The refreshes and the txtJujung save
    ''' run only when OptometrySave returns True.
    ''' </summary>
    Private Sub Save(bo As String)
        Dim p As New OptoSave(op.auto, op.saup, op.chart, op.ymd, op.yuhyung, op.jinchal, op.weibgu, Me.UserInputWithTab1)
        If p.OptometrySave(bo) Then
            OptometryInputTabLoadCall()
            p.JujungSave(op.chart, txtJujung)
            ListLoad()
            DataLoad()
        End If
    End Sub
    Private Sub btn검사저장_Click(sender As Object, e As EventArgs) Handles btn검사저장.Click, btn임시저장.Click
        ' Both save buttons share this handler; the sender's name picks the save kind.
        Dim bo = If(sender.Name = btn임시저장.Name, "1", "0")
        ' Save runs through Transaction on myCon so that its writes are grouped together.
        Transaction(myCon, Sub() Me.Save(bo))
    End Sub

    Private Sub btnForum_Click(sender As Object, e As EventArgs) Handles btnForum.Click
        ForumViewer.ChartShow(op.chart)
    End Sub
    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click
        cls열람.EMRViewerLoad(mUsrR, op.chart, , , , op.ymd, , op.weibgu)
    End Sub

    Private Sub btnScreenShot_Click(sender As Object, e As EventArgs) Handles btnScreenShot.Click
        commandExecute(IO.Path.Combine(Application.StartupPath, "cspImage.exe"))
    End Sub



    Private Sub User안과검사1_SaveClicked() Handles User안과검사1.SaveClicked
        ListLoad()
    End Sub

    ''' <summary>
    ''' Reaches the open frmOptometry only when it is live and shows the same chart as this form.
    ''' </summary>
    Private Sub OptometryInputTabLoadCall()
        Dim frm = frmOptometry.Current
        If frm IsNot Nothing AndAlso frm.IsDisposed = False AndAlso frm.OptometryData.chart = Me.op.chart Then
            frm.InputTabLoad()
        End If
    End Sub
    ''' <summary>
    ''' Skipped for an empty chart; the null-conditional call does nothing when no frmOptometry is
    ''' open.
    ''' </summary>
    Private Sub OptometryChartLoadCall()
        If op.chart <> Nothing Then
            frmOptometry.Current?.ChartLoad(op.chart, False, -1, Me.Ymd, True)
        End If
    End Sub


    Private Sub Frm안과검사_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        F = Nothing
    End Sub

    ''' <summary>
    ''' A right-click on any of the four tabs stores that tab's name on the menu item, so the menu
    ''' can save it as the default.
    ''' </summary>
    Private Sub tabi과거력_MouseUp(sender As Object, e As MouseEventArgs) Handles tabi과거력.MouseUp, tabi경과기록.MouseUp, tabiUProHis.MouseUp, tabiUProgress.MouseUp

        If e.Button = Windows.Forms.MouseButtons.Right Then
            tsmi탭기본설정.Tag = sender.Name
            ctmsTabSetting.Show(Windows.Forms.Cursor.Position)
        End If
    End Sub

    Private Sub tsmi탭기본설정_Click(sender As Object, e As EventArgs) Handles tsmi탭기본설정.Click
        mySet.EyeExam_DefaultSelectionTabName = sender.Tag
        mySet.Save()
    End Sub

    ''' <summary>
    ''' Selects the saved default tab when it exists and is visible, and otherwise selects tabi과거력.
    ''' tabChanging is held so the selection does not trigger a reload.
    ''' </summary>
    Private Sub SetSelectDefaultTab()
        tabChanging = True
        If mySet.EyeExam_DefaultSelectionTabName <> "" Then
            Dim tab = tab과거력.Tabs.Cast(Of Object).Select(Function(x) DirectCast(x, TabItem)).Where(Function(x) x.Name = mySet.EyeExam_DefaultSelectionTabName).ToList().get(0)
            If tab IsNot Nothing AndAlso tab.Visible Then
                tab과거력.SelectedTab = tab
                tabChanging = False
                Exit Sub
            End If
        End If
        tab과거력.SelectedTab = tabi과거력
        tabChanging = False
    End Sub
    ''' <summary>
    ''' "저장" captures the current control sizes into settings and "초기화" clears them. Settings are
    ''' saved and the message is shown for any key.
    ''' </summary>
    Private Sub User설정1_DisplaySetting(k As String) Handles User설정2.DisplaySetting
        Select Case k
            Case "저장"
                modCommon.ControlsSize_MakeCollection(Me, mySet.EyeExam_DisplaySetting)
            Case "초기화"
                mySet.EyeExam_DisplaySetting = Nothing
        End Select
        mySet.Save()
        modCommon.Msg("설정되었습니다.!!")
    End Sub
    Private Sub DisplaySettingLoad()
        ControlsSize_Load(Me, mySet.EyeExam_DisplaySetting)
    End Sub

    ''' <summary>
    ''' A fresh settings object is created before the printer name is read and handed to the
    ''' callback.
    ''' </summary>
    Private Sub User안과검사1_PrintCalled(printerNameCallback As [Delegate]) Handles User안과검사1.PrintCalled
        mySet = New My.MySettings
        printerNameCallback.DynamicInvoke(mySet.EyeExam_Printer)
    End Sub

    Private Sub btnWorkList_Click(sender As Object, e As EventArgs) Handles btnWorkList.Click
        Dim workListForm As New FrmOpticWorkList()
        workListForm.Show()
    End Sub

    Private Sub btnEMRForm_Click(sender As Object, e As EventArgs) Handles btnEMRForm.Click
        Me.EmrFormContextMenuStrip1.Show(mUsrR, op.saup, op.chart, op.ymd, op.weibgu, op.yuhyung, op.jinchal, Nothing)
    End Sub

    ''' <summary>
    ''' On each list timer tick, beeps are checked against the chosen beep option and the selected
    ''' statuses.
    ''' </summary>
    Private Sub UserOptometryList1_TimerTicked() Handles UserOptometryList1.TimerTicked
        UserOptometryList1.Beepcheck(Me.cmbBeep, StatusArr)
    End Sub

    Private Sub btnForum로그인_Click(sender As Object, e As EventArgs) Handles btnForum로그인.Click
        Using loginForm As New FrmForumLogin
            loginForm.ShowDialog()
        End Using
    End Sub
End Class
