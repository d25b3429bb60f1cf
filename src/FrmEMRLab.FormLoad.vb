Imports System.Threading
Imports cspCalculateStructure
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspVarSetup
Imports cspControls
Imports FarPoint.Win.Spread.CellType
Imports CefSharp
Imports cspModels
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Runtime.CompilerServices
Imports cspChPrint.usrTubeInfo
Imports System.Drawing.Imaging
Imports CefSharp.WinForms
Imports cspDrawPrint.DLDrawing
Imports UserResizeControl
Imports System.Data.OleDb
Imports FarPoint.Win.Spread.Model
Imports GrapeCity.Win.PluginInputMan
Imports cspModComRecord.DsComp
Imports cspRefInterface.modRefDraw
Imports cspDrawPrint
Imports cspModComSpread
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls


Partial Public Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    Dim mySet As New My.MySettings
    ''' <summary>
    ''' Becomes True only at the end of FrmEMRLab_Load. DataLoad sets it False while it resets
    ''' sTabLab to the first tab, then sets it back to True.
    ''' </summary>
    Dim loadChk As Boolean = False
    Dim chkList As List(Of Boolean) = New List(Of Boolean)

    ''' <summary>
    ''' True when Setup75 is "Y" in any letter case. BlWaitSave, DataLoad and firstSetting test the
    ''' same setting directly rather than through this property.
    ''' </summary>
    Private ReadOnly Property 채혈업무사용 As Boolean
        Get
            Return UCase(WSREC.Setup75) = "Y"
        End Get
    End Property

    ''' <summary>
    ''' Started at the end of FrmEMRLab_Load. FrmEMRLab_FormClosed disposes it and sets it to
    ''' Nothing.
    ''' </summary>
    Private WithEvents ListLoadTimer As New System.Windows.Forms.Timer() With {
        .Interval = 15000
    }

    Private mEnter As Boolean = False

    Private WithEvents myTimer As New System.Windows.Forms.Timer() With {
        .Interval = 1500
    }

    ''' <summary>
    ''' Resolved once, when the form is built, from the Bootstrapper service container. GetService
    ''' returns Nothing for an unregistered type, so SetVisibleMMSE reaches it through ?.
    ''' </summary>
    Private _fixedFormAuthService As IFixedFormAuthService = CType(Bootstrapper.Services.GetService(GetType(IFixedFormAuthService)), IFixedFormAuthService)

    Private ReadOnly Property Ymd As String
        Get
            ' Eight-digit year-month-day text of the selected date, the same format that the
            ' queries compare with gd_ymd and bw_ymd.
            Return dtpTDBDate.Value.ToString("yyyyMMdd")
        End Get
    End Property

    Private Sub SetVisibleMMSE()

        ' The MMSE button appears only when the common form is in use, optWe is checked and the
        ' service grants the logged-in user MMSE read access. In every other case it is hidden.
        If WSREC.UseCommonForm AndAlso optWe.Checked Then
            Dim hasKey = _fixedFormAuthService?.HasMMSEReadAuth(LUsrR.ID)

            btnMMSE.Visible = hasKey.Value
        Else
            btnMMSE.Visible = False
        End If
    End Sub

    Private Sub SetVisibleControls()
        bBtn검사변경이력조회.Visible = BaseListR.지원실.검사실_결과치자동저장X
    End Sub

    ''' <summary>
    ''' Sets up the controls before Load runs. The designer controls must exist before sprLab is
    ''' aliased to LabSpread, so InitializeComponent comes first.
    ''' </summary>
    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        sprLab = LabSpread
        mySettingLoad()
        If Not WSREC.UseCommonForm Then
            ' The second row of the patient-state grid is shown only when the common form setting
            ' is on.
            Me.sprPState.Sheets(0).Rows(1).Visible = False
        End If

        ' Setup999에서 102번 항목에 따라 진료 과거력 보이기/ 안보이기 처리
        If WSREC.Setup102 = "Y" Then
            cmdJupsu.Visible = True
        Else
            cmdJupsu.Visible = False
        End If

        ' Both slide panels move into pnlMain and are brought to the front, so they lie over its
        ' other children. Each starts closed at the top-left corner.
        SlidePanel1.Parent = pnlMain
        SlidePanel2.Parent = pnlMain
        SlidePanel1.BringToFront()
        SlidePanel2.BringToFront()

        SlidePanel1.Location = New Point(0, 0)
        SlidePanel2.Location = New Point(0, 0)

        SlidePanel1.IsOpen = False
        SlidePanel2.IsOpen = False

        ' The result and history grids start empty. HisListLoad and HisInsp size them later.
        sprResult.Sheets(0).RowCount = 0
        sprHistory.Sheets(0).RowCount = 0
        sprHistoryResult.Sheets(0).RowCount = 0

        SetVisibleControls()
    End Sub

    Private Sub FrmEMRLab_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The list timer is disposed before the logout record is written, so it stops with the
        ' form.
        ListLoadTimer.Dispose()
        ListLoadTimer = Nothing

        LoginLogInsert_Out(Me.LogAuto, LUsrR, "검사실")
    End Sub

    Private Sub FrmEMRLab_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The shared connection is reopened before any setup step runs a query.
        If myCon.State = ConnectionState.Closed Then
            DbConLoad(True)
        End If

        SpreadSetCursor(Me)
        ' firstSetting sets the date, calendars, lists and combos. SetVisibleMMSE follows because
        ' it reads optWe.
        Call firstSetting()
        Call SetVisibleMMSE()

        loadChk = True

        custTimeSave()
        btnViewer.Visible = (WSREC.Setup153 = "Y")

        ListLoadTimer.Start()

        cmdMeditong.Visible = BaseListR.MediTong.사용
        ' With optWe checked, the column keyed "병실" is relabelled "수납". Only the header text
        ' changes; the key stays the same.
        LabSpread.ActiveSheet.Columns("병실").Label = If(optWe.Checked, "수납", "병실")

        InstallMouseSelectionHandler(LabSpread)
    End Sub

    ''' <summary>
    ''' Adds a menu item under cmdResult at position Idx. The code goes in Tag and the name in Text,
    ''' and btnLabResult_Click reads both back when the item is clicked.
    ''' </summary>
    Private Sub Addbtn(ByVal btnObj As ButtonItem, ByVal Idx As Integer, ByVal midMyung As String, ByVal midCode As String)
        With Me.cmdResult
            btnObj.Tag = midCode
            btnObj.Text = midMyung
            .SubItems.Add(btnObj, Idx)
            AddHandler btnObj.Click, AddressOf btnLabResult_Click
        End With
    End Sub

    ''' <summary>
    ''' Sets the blwait row for one barcode of the visit from its lab rows. If no row is left that
    ''' is unchecked (la_chk not '1') and not discontinued, the row becomes bw_chk '1' and bw_end
    ''' '2'; otherwise it becomes '0' and '1'. Errors are logged, not raised.
    ''' </summary>
    Private Sub BlEndCheck(ByVal gKey As GdKey, ByVal laTbl As String, ByVal LaKey As String, ByVal BarNO As String)
        Dim SQL As String = String.Empty
        Dim UpSql As String = String.Empty

        Try
            SQL = " SELECT la_barno FROM " & laTbl & " "
            SQL = SQL & " WHERE la_gdauto = " & gKey.gdAuto & " "
            ' Compares characters 6-13 of la_key with the chart and characters 21-28 with the
            ' visit date.
            SQL = SQL & " AND MID(la_key, 6, 8) = '" & gKey.Chart & "' "
            SQL = SQL & " AND MID(la_key, 21, 8) = '" & gKey.Ymd & "' "
            SQL = SQL & " AND la_barno = '" & BarNO & "' "
            SQL = SQL & " AND la_chk <> '1' "
            SQL = SQL & " AND la_dc <> '1' "
            If My_SELECT(myCon, SQL, WSREC.DBDir).Rows.Count = 0 Then
                UpSql = " UPDATE blwait SET "
                UpSql = UpSql & " bw_chk = '1', "
                UpSql = UpSql & " bw_end = '2' "
                UpSql = UpSql & " WHERE bw_ymd = '" & gKey.Ymd & "' "
                UpSql = UpSql & " AND bw_gdauto = '" & gKey.gdAuto & "' "
                UpSql = UpSql & " AND bw_barno = '" & BarNO & "' "

                My_EXECUTE(myCon, UpSql, WSREC.DBDir)
            Else
                UpSql = " UPDATE blwait SET "
                UpSql = UpSql & " bw_chk = '0', "
                UpSql = UpSql & " bw_end = '1' "
                UpSql = UpSql & " WHERE bw_ymd = '" & gKey.Ymd & "' "
                UpSql = UpSql & " AND bw_gdauto = '" & gKey.gdAuto & "' "
                UpSql = UpSql & " AND bw_barno = '" & BarNO & "' "

                My_EXECUTE(myCon, UpSql, WSREC.DBDir)
            End If
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try
    End Sub

    '-------------------------------------------------------------------------
    '  함수명   : btnLabResult_Click
    '  설명     : 동적 생성된 분류 버튼을 눌렀을 때 결과 폼을 뛰운다.
    '-------------------------------------------------------------------------
    Private Sub btnLabResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim btnObj As ButtonItem = CType(sender, ButtonItem)
        ' Tag and Text were set by Addbtn, and they are trimmed before being passed on.
        Dim midCode As String = Trim(btnObj.Tag)
        Dim midMyung As String = Trim(btnObj.Text)

        Dim Chart As New clsEMRGallevel
        With gKey
            ' Every patient field comes from the form-level gKey, so the result form opens for the
            ' chart currently loaded.
            Chart.LabResult(LUsrR, midCode, midMyung, .gdAuto, .Chart, .Saup, .Weibgu, .Yuhyung, .Jinchal, .Ymd, .Gubun, .SebuGubun, .Chamgo, .Byungsil, .Suname, .Sex, .Nai, .birthDay, .ErChk)
        End With
    End Sub

    ''' <summary>
    ''' Redraws the month calendar for dtpTDBDate and paints in green each day on which this chart
    ''' has an undiscontinued visit of the same saup, weibgu and gubun.
    ''' </summary>
    Private Sub CalSet()
        Dim SQL As String = String.Empty
        Dim DT As DataTable = Nothing

        Dim LMonth As String = Format(dtpTDBDate.Value, "yyyyMM")
        Dim LastDay As String = DateTime.DaysInMonth(Val(Strings.Left(LMonth, 4)), Val(Mid(LMonth, 5, 2)))

        Dim spCel As SheetView
        Dim SpI(1) As Integer
        Call modEMRYakGuk.Makecal_Dic(sprCal.Sheets(0), Me.dtpTDBDate.Value)

        spCel = Me.sprCal.ActiveSheet
        ' Makecal_Dic leaves in the sheet's Tag a dictionary from date text to a two-item array:
        ' the row, then the column.
        Dim cellModel = DirectCast(sprCal.Sheets(0).Tag, Dictionary(Of String, Integer()))

        SQL = " SELECT DISTINCT gd_ymd FROM gd03 "
        SQL = SQL & " WHERE gd_saup = '" & gKey.Saup & "' "
        SQL = SQL & " AND gd_weibgu = '" & gKey.Weibgu & "' "
        SQL = SQL & " AND gd_chart = '" & gKey.Chart & "' "
        ' LMonth is the year and month as six digits, so LIKE with a trailing % matches every day
        ' of that month.
        SQL = SQL & " AND gd_ymd LIKE '" & LMonth & "%' "
        SQL = SQL & " AND gd_gubun = '" & gKey.Gubun & "' "
        SQL = SQL & " AND gd_dc <> '1' "
        SQL = SQL & " ORDER BY gd_ymd ASC "
        DT = My_SELECT(myCon, SQL, WSREC.DBDir)

        If DT.Rows.Count > 0 Then
            For Each r As DataRow In DT.Rows
                Dim keyDate As String = Trim(r.Item(0) & String.Empty)

                ' A gd_ymd with no calendar entry is skipped. When there is an entry, the cell at
                ' SpI(1) is painted and the cell to its left is left-aligned.
                If cellModel.TryGetValue(keyDate, SpI) Then
                    spCel.Cells(SpI(0), SpI(1)).BackColor = Color.FromArgb(0, 192, 0)
                    spCel.Cells(SpI(0), SpI(1) - 1).HorizontalAlignment = CellHorizontalAlignment.Left
                End If
            Next
        End If

        spCel = Nothing
        DT = Nothing

    End Sub

    Sub callFormUnload()
        ' A zero handle means no loading window is open, so no message is sent.
        If Me.LoadingHwnd <> 0 Then ModCapture.SendMessage(Me.LoadingHwnd, WM_CLOSE, 0, 0)
    End Sub


    ''' <summary>
    ''' Fills a tester combo. The logged-in user comes first, followed by active members of user_bu
    ''' '03' in name order. The current user's name is skipped in the query results, so it appears
    ''' only once.
    ''' </summary>
    Friend Shared Sub ComboUser(ByVal Cmb As ComboBoxEx)
        Dim SQL As String = String.Empty
        Dim DT As DataTable = Nothing

        Cmb.Items.Clear()
        Cmb.Items.Add(LUsrR.Name)

        Try
            SQL = " SELECT user_name FROM member "
            SQL = SQL & " WHERE user_bu = '03' "

            ' user_jungji and today's date are both eight-digit yyyyMMdd text, so comparing them
            ' as strings orders them as dates.
            SQL = SQL & " AND user_jungji > '" & Format(Date.Now, "yyyyMMdd") & "' "
            SQL = SQL & " ORDER BY user_name ASC "
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)

            If DT.Rows.Count > 0 Then
                For Each r As DataRow In DT.Rows
                    Dim UsrName As String = Trim(r.Item("user_name") & String.Empty)

                    If LUsrR.Name <> UsrName Then
                        Cmb.Items.Add(UsrName)
                    End If

                Next
            End If
        Catch ex As Exception
            ' On a query error the combo keeps only the current user, and its Text is not set.
            ErrLog2(ex.Message, True) : Exit Sub
        End Try

        DT = Nothing
        Cmb.Text = LUsrR.Name

    End Sub

    Private Sub custTimeSave()
        ' Only when PassYn is set, the current time is written as 최종시간 in the 검사실기타설정 section of
        ' SuClient.ini.
        If WSREC.PassYn Then
            Dim Root As String = BasePath + "\SuClient.ini"
            Dim Princip As String = "검사실기타설정"
            IniFile_Write(Root, Princip, "최종시간", Format(DateTime.Now, "yyyy-MM-dd HH:mm:ss"))
        End If
    End Sub

    ''' <summary>
    ''' Loads everything for the chart in gKey. It returns False without loading when the chart is
    ''' blank, and clears gKey and returns False when the user may not read the record. The steps
    ''' then fill labels, memos, tabs, blood-wait rows, history, the calendar and the claim check,
    ''' in that order.
    ''' </summary>
    Private Function DataLoad() As Boolean
        If Trim(gKey.Chart) = String.Empty Then Return False
        If Not cls열람.CanReading(LUsrR, gKey.Chart, gKey.Weibgu, gKey.Ymd) Then
            GKeyClear(gKey)
            Return False
        End If

        Dim strPst As String
        Dim gSaup As String
        Dim gWeib As String
        Dim gChart As String
        Dim gYmd As String = gKey.Ymd
        Dim gYuhyung As String
        Dim gJinchal As String
        Dim gSuName As String
        Dim gJumin As String
        Dim gSex As String
        Dim gNai As String
        Dim gSaupKiho As String
        Dim gSaupName As String
        Dim gJinchalName As String
        Dim gJinmyung As String
        Dim R_Byungsil As String = String.Empty
        Dim R_Chamgo As String = String.Empty
        Dim gSjRules As String = String.Empty
        Dim gHealRules As String = String.Empty
        Dim FB As String
        Dim tQuery As String = String.Empty
        Dim DT As DataTable

        strPst = PStatusData.ShowCheckMsg(LUsrR, gKey.Saup, gKey.Chart, gKey.Weibgu, gKey.Ymd)
        ' A check result of "U" disables the result grid, so results cannot be edited.
        Me.sprResult.Enabled = (strPst <> "U")
        Dim SheetIdx As Integer = LabSpread.ActiveSheetIndex

        With gKey
            Call InjukDisp(gKey, lblChart.Text, lblYuhyung.Text, lblSuname.Text, lblJumin.Text, lblSex.Text, lblNai.Text, lblSaupKiho.Text, lblSaupMyung.Text, lblJinchal.Text, lblJinmyung.Text, R_Byungsil, R_Chamgo, lblByungsil.Text, txtChamgo.Text, gSjRules, gHealRules)
            Call Jujung(gKey.Chart, Me.txtJujung, txtWardMemo, False, True)
            Call Dayjung()
            FB = .Weibgu
            Call TkiSetting(Me.txtTki, gSjRules, gHealRules)
        End With


        ' The patient-state grid is filled only for inpatients (Weibgu "1").
        If gKey.Weibgu = "1" Then
            Call It_PatientStatus(Me.sprPState.Sheets(0), gKey.Chart, gKey.Ymd)
        End If

        If loadChk = False Then
            sTabLab.SelectedTabIndex = 0
        Else
            loadChk = False
            sTabLab.SelectedTabIndex = 0
            loadChk = True
        End If

        ' Called directly, so the first tab's content is reloaded for the new chart whether or not
        ' the index change raised the event.
        Call sTabLab_SelectedTabChanged(Nothing, Nothing)

        BarCodeSave(gKey)

        If UCase(WSREC.Setup75) <> "Y" Then
            BlWaitSave(gKey, LUsrR.Name)
        End If

        ' HisListLoad returns True only when at least one past visit was listed. The first visit
        ' is then opened, which fills the history result grid.
        If HisListLoad(gKey) Then
            sprHistory.ActiveSheet.SetActiveCell(0, 0)
            HisInspSeek(0)
            sprHistoryResult.ActiveSheet.SetActiveCell(0, 0)
        End If

        Call CalSet()

        SkRead(gKey)

        tQuery = clientSetupRead("0002", "126")
        ' The patient info panel needs three conditions: Setup153 "Y", client setup 0002/126 "Y",
        ' and an inpatient key.
        If UCase(WSREC.Setup153) = "Y" And UCase(tQuery) = "Y" And Trim(gKey.Weibgu) = "1" Then
            PatientInfoShow(gKey.Chart, gKey.Ymd, LUsrR)
        End If

        CheckedClaim(CType(cmdSave, Control), LUsrR, gKey.Ymd, gKey.Chart, gKey.Saup, gKey.Weibgu)

        Return True

    End Function


    ''' <summary>
    ''' Registers blood-wait entries for the visit's lab barcodes. When Ymd starts with yyyyMM, the
    ''' tables are "la" and "ch" followed by those six characters, and the paths are the saup code
    ''' plus ".jy" or ".ji" and the same six characters.
    ''' </summary>
    Private Sub BlWaitSave(ByVal LKey As GdKey, ByVal Blooder As String)
        If UCase(WSREC.Setup75) <> "Y" Then
            Dim SQL As String = String.Empty
            Dim BarNO As String = String.Empty
            Dim Ymd As String = LKey.Ymd
            Dim JinPath As String = WSREC.JinryoDir & LKey.Saup & ".jy" & Strings.Left(LKey.Ymd, 6)
            Dim JiPath As String = WSREC.JinryoDir & LKey.Saup & ".ji" & Strings.Left(LKey.Ymd, 6)
            Dim LaTbl As String = "la" & Strings.Left(LKey.Ymd, 6)
            Dim CHTBl As String = "ch" & Strings.Left(LKey.Ymd, 6)
            ' Eight trimmed key fields joined by commas, in the same order that HisInSubDisp uses.
            Dim LaKey As String = Trim(LKey.Saup) & "," & Trim(LKey.Weibgu) & "," & Trim(LKey.Chart) & "," & Trim(LKey.Yuhyung) & "," & Trim(LKey.Jinchal) & "," & Trim(LKey.Ymd) & "," & Trim(LKey.Gubun) & "," & Trim(LKey.SebuGubun)
            Dim blChk As Boolean = False
            Dim DT As DataTable

            ''---------------------------------
            ''  오늘 날짜의 채혈 결과가 있는지 체크
            ''--------------------------------
            SQL = " SELECT DISTINCT la_barno FROM " & LaTbl
            SQL = SQL & " WHERE la_gdauto = " & LKey.gdAuto & " "
            SQL = SQL & " AND MID(la_key, 6, 8) = '" & LKey.Chart & "' "
            SQL = SQL & " AND MID(la_key, 21, 8) = '" & LKey.Ymd & "' "
            SQL = SQL & " AND la_etc4 <> '1' "
            SQL = SQL & " AND la_dc <> '1' "
            SQL = SQL & " ORDER BY la_barno ASC "
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
            ' Each distinct barcode that is not la_etc4 '1' and not discontinued is passed to
            ' blWaitAdd with the current time as HHmmss.
            If DT.Rows.Count > 0 Then
                For Each r As DataRow In DT.Rows
                    BarNO = Trim(r.Item(0) & String.Empty)
                    Call FrmLabReceipt.blWaitAdd(LKey, BarNO, LaKey, Blooder, Ymd, Format(Date.Now, "HHmmss"), CHTBl, LaTbl, JinPath, JiPath, False, False)
                Next
            Else
                blChk = True
            End If
            DT.Dispose()
            DT = Nothing
            ' JupChkUpdate runs only when at least one barcode was found.
            If blChk = False Then FrmLabReceipt.JupChkUpdate(LaTbl, LKey.gdAuto, Ymd, Blooder, LKey.Ymd)
        End If
    End Sub

    Private Sub firstSetting()
        ' The date is set to now first, so the calendars, the list and the jin combo that follow
        ' all use today's date.
        Call DateChanged(Date.Now)
        Call CalLoad(Format(dtpTDBDate.Value, "yyyyMMdd"))
        Call LabMakeCal(Format(dtpTDBDate.Value, "yyyy"), Format(dtpTDBDate.Value, "MM"))

        tmrLab.Interval = 10000
        Call ListRead(LabSpread.ActiveSheetIndex)

        Call LabTabSetting()
        LabMenuSetting()

        Call ComboUser(cmbTester)
        Call JinComboset(Me.JinComboBox, Format(dtpTDBDate.Value, "yyyyMMdd"), False)
        Call WardComboset(Me.BdComboBox)

        ' Each beep option begins with its count digit, from 1 to 7. The first entry is a single
        ' space.
        With cmbBeep
            .Items.Clear()
            .Items.Add(" ")
            .Items.Add("1 1명↑")
            .Items.Add("2 2명↑")
            .Items.Add("3 3명↑")
            .Items.Add("4 4명↑")
            .Items.Add("5 5명↑")
            .Items.Add("6 6명↑")
            .Items.Add("7 7명↑")
        End With

        ' Each sort option begins with a code digit. Receipt time, index 0, is the default.
        With cmbSort
            .Items.Clear()
            .Items.Add("0 접수시간")
            .Items.Add("1 차트번호")
            .Items.Add("2 수진자명")
            .SelectedIndex = 0
        End With

        ' The form menu is shown when either Setup153 or Setup244 is "Y".
        stiForm.Visible = UCase(WSREC.Setup153) = "Y" Or UCase(WSREC.Setup244) = "Y"

        If UCase(WSREC.Setup75) = "Y" Then
            '채혈업무 사용
            cmdReceipt.Visible = True
        Else
            cmdReceipt.Visible = False
        End If

        ' The caption shows the logged-in user's ID and name.
        Me.Text = "검사실【 " & LUsrR.ID & " - " & LUsrR.Name & " 】"
    End Sub

End Class
