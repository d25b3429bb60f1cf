' A pharmacy work-list form that loads pending prescriptions, prints them with their labels and
' bags, and saves its print settings. The constructor makes sure the needed database tables exist
' and builds the combo boxes. It then copies the saved settings and WSREC flags into the controls,
' turning dependent controls on or off to match. The Load event fills the pharmacist list and does
' the first ListLoad. It then starts a ten-second timer whose ticks reload the list and run
' BEEPCHECK. Closing the form disposes that timer and writes a logout entry.
Imports System.Drawing.Printing
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports cspModComSpread
Imports cspRefInterface

''' <summary>
''' 약국
''' </summary>
Partial Public Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IYakukConditions

    Friend WithEvents cmbHangJeong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbWonnae As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents 복약지도출력당일 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrintSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkCmb_Ward As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents chkCmb_Jinchal As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents StackPanel5 As DevExpress.Utils.Layout.StackPanel

#Region "약국환자조회"
    '검색조건
    Private ReadOnly Property ThreeMonthsEndDate As DateTime
        Get
            ' When seDayTerm is positive, the start day counts as day one. A DateInput of the 1st
            ' with a term of 7 ends on the 7th. A term of zero falls back to three months after
            ' DateInput, so the 1st ends on the 1st three months later.
            Return If(Me.seDayTerm.Value > 0, Me.DateInput.Value.AddDays(Me.seDayTerm.Value - 1), Me.DateInput.Value.AddMonths(3))
        End Get
    End Property

    Private ReadOnly Property DateKey As String
        Get
            ' Built from the current clock, not from DateInput, so the constructor's year-suffixed
            ' table always follows today's year.
            Return modCommon.sFormat(CStr(Now), "yyyyMMdd")
        End Get
    End Property

    Private ReadOnly Property MediInfo As String
        Get
            ' Only the first character is used, uppercased. The constructor treats "0" and "2"
            ' specially.
            Return UCase(Mid(WSREC.Setup111, 1, 1))
        End Get
    End Property

    ''' <summary>
    ''' 검색조건 날짜(일 or 개월) 선택시
    ''' 날짜단위 체크박스의 caption 변경
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub seDayTerm_EditValueChanged(sender As Object, e As EventArgs) Handles seDayTerm.EditValueChanged
        ' Zero means no day count, so the caption shows the three-month fallback that
        ' ThreeMonthsEndDate also uses.
        If Me.seDayTerm.Value = 0 Then
            Me.chkAfter.Text = "3개월"
        Else
            Me.chkAfter.Text = String.Format("{0}일", Me.seDayTerm.Value)
        End If
    End Sub

    Private Sub dteEndDateSetting_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dteEndDateSetting.ButtonClick
        ' Only the button captioned "Clear" empties the end date. Other buttons keep the editor's
        ' own behaviour.
        If e.Button.Caption = "Clear" Then
            Me.dteEndDateSetting.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' CheckedIndex takes CInt of the stored text, so the setting must be numeric or CInt throws.
    ''' "2" returns early and leaves the toggle buttons as designed. "1" selects btnIb, and any
    ''' other value selects btnAll. Both of these clear btnWe first and then refresh the dependent
    ''' controls through SetVisible_Weibgu.
    ''' </summary>
    Private Sub SetDefaultWeibgu()
        Dim weib = SettingUtils.YakgukDefaultWeibgu
        Me.defaultWeibControl.CheckedIndex = CInt(weib)
        If weib = "2" Then Return
        Me.btnWe.Checked = False
        If weib = "1" Then
            Me.btnIb.Checked = True
            SetVisible_Weibgu(btnIb.Name)
        Else
            Me.btnAll.Checked = True
            SetVisible_Weibgu(btnAll.Name)
        End If
    End Sub

    ''' <summary>
    ''' The layout is restored first and the tables are created next. Settings are applied last, and
    ''' the chk입원기본설정 block there can override what SetDefaultWeibgu chose.
    ''' </summary>
    Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        LoadLayout(Me, LAYOUT_KEY)
        If Not WSREC.UseCommonForm Then
            ' Row 1 of the first sheet is hidden unless WSREC.UseCommonForm is set.
            Me.sprPState.Sheets(0).Rows(1).Visible = False  '지도공통양식 아닌경우 특이사항 영역 숨김
        End If

        ' These tables must exist before the first ListLoad runs in the Load event.
        Call TableCreate(myCon, "", WSREC.DBDir, "gd01")
        Call TableCreate(myCon, "", WSREC.DBDir, "drugjojelist")
        Call TableCreate(myCon, "", WSREC.DBDir, "drugjojeout")
        Call TableCreate(myCon, "", WSREC.DBDir, "bsbase")
        Call TableCreate(myCon, "", WSREC.DBDir, "me")
        Call TableCreate(myCon, "", WSREC.DBDir, "employee")
        Call TableCreate(myCon, "pham", WSREC.DBDir, "pham")
        Call TableCreate(myCon, "pham", WSREC.DBDir, "phamchart")
        Call TableCreate(myCon, "", WSREC.DBDir, "phamilyun")
        ' The first four characters of DateKey are the year, which gives one phamsub table per
        ' year.
        Call TableCreate(myCon, "pham", WSREC.DBDir, "phamsub" & Strings.Left(DateKey, 4))

        sTabOrder.SelectedTabIndex = 0
        sprList.ActiveSheetIndex = 0
        sprOrder.ActiveSheetIndex = 0

        Me.DateInput.Value = Date.Now
        Me.dtiJoje.Value = Date.Now

        ' The clone copies the first order sheet's layout into a second sheet, so current and past
        ' prescriptions share the same columns.
        Dim shOrder As FarPoint.Win.Spread.SheetView = sprOrder.Sheets(0).Clone
        shOrder.SheetName = "과거처방"

        sprOrder.Sheets.Add(shOrder)

        ' Win32 printer setup is skipped when the port-conversion option is switched off.
        If Not (BaseListR.지원실.출력_포트변환사용안함) Then
            Call InitializeWin32Printer()
        End If
        navFrame.SelectedPage = Me.navPgMain

        modComSpread.SpreadSetCursor(Me)

        Call SetDefaultWeibgu()
        Call ComboSet_Weibgu()
        Call ComboSet_Barcode()

        Call AddComboBoxItemsPrinterName()

        Call Init()

        ' The diagnosis combo is filled for the date in DateInput, passed as yyyyMMdd text.
        Call JinComboset(Me.cmbJin, Format(Me.DateInput.Value, "yyyyMMdd"), False)
        Call WardComboset(Me.cmbBD)
        ' Index 0 means no alarm. Every other entry starts with a digit code followed by its
        ' caption.
        With Me.cmbBeep.Items
            .Clear()                                       'cmbBeep에 알람설정
            .Add(" 해당없음")
            .Add("0 추가시마다")
            .Add("1 명대기시")
            .Add("2 명대기시")
            .Add("3 명대기시")
            .Add("4 명대기시")
            .Add("5 명이상 대기시")
            .Add("7 추가(입원)시메세지")
            .Add("8 추가(외래)시메세지")
            .Add("9 추가(전체)시메세지")
        End With
        Me.cmbBeep.SelectedIndex = 0

        Me.optAll.Checked = True
        ' IIf returns Object, which is converted implicitly to the Boolean Checked value.
        Me.chkJVM.Checked = IIf(UCase(WSREC.Setup143) = "Y", True, False)
        Me.chkInPrint.Checked = (Mid(WSREC.YakukPrt, 1, 1) = "Y")
        ' The colon puts both assignments under the If, so either flag enables chkYakPrint.
        If Mid(WSREC.Setup165, 1, 1) = "Y" Then Me.chkHyangjung.Checked = True : Me.chkYakPrint.Enabled = True
        If Mid(WSREC.Setup233, 1, 1) = "Y" Then Me.chkDrug.Checked = True : Me.chkYakPrint.Enabled = True

        ' With Setup117 set to "Y", the end date is locked to the DateInput value.
        If UCase(WSREC.Setup117) = "Y" Then
            dtiEymd.Enabled = False
            dtiEymd.Value = DateInput.Value
        Else
            dtiEymd.Enabled = True
        End If

        ' When MediInfo is "0", these items keep their designed visibility. When it is "2" and
        ' notDrugInfo is set, they are hidden. Any other value shows them.
        If MediInfo <> "0" Then
            Dim tmp = If(MediInfo = "2" AndAlso WSREC.notDrugInfo, True, False)
            chkDrugInfo.Visible = Not tmp
            복약지도출력.Visible = Not tmp
            복약지도출력퇴원약.Visible = Not tmp
            tssMedi2.Visible = Not tmp
        End If

        의약품정보조회.Visible = True

        ' A fresh MySettings instance reads the stored user settings.
        With New My.MySettings
            txtBatchCnt.Text = .YakGuk_BachCnt
            chkChartPrint.Checked = .YakGuk_ChartPrint
            chkOutdata.Checked = .YakGuk_OutData

            chk진료실분리설정.Checked = .Yakguk_진료실분리설정
            chk처방일구분제거.Checked = .Yakguk_처방일구분제거
            chk입원기본설정.Checked = .Yakguk_입원기본설정

            chkBarcodeUse.Checked = .Yakguk_바코드출력사용
            chkBarcodePrint.Checked = .Yakguk_처방전출력시바코드출력
            chkBarcodeYongbub.Checked = .Yakguk_바코드용법별출력

            cspModCommon.csCombo.SelectedValue(cmbBarcode, 0) = .Yakguk_바코드출력양식
            txtBarcodeMaesu.Text = .Yakguk_바코드출력매수
            txtBarcodePrint.Text = .Yakguk_바코드프린트경로

            ' Each barcode detail control is enabled only while barcode output is turned on. The
            ' bag-printing controls below follow their own switch in the same way.
            chkBarcodePrint.Enabled = .Yakguk_바코드출력사용
            cmbBarcode.Enabled = .Yakguk_바코드출력사용
            chkBarcodeYongbub.Enabled = .Yakguk_바코드출력사용
            txtBarcodeMaesu.Enabled = .Yakguk_바코드출력사용
            txtBarcodePrint.Enabled = .Yakguk_바코드출력사용

            chkYakBongTuUse.Checked = .Yakguk_약봉투출력사용여부
            chkYBTInPrint.Checked = .Yakguk_원내약봉투출력
            chkYBTHyangjung.Checked = .Yakguk_향정약봉투출력
            chkYBTDrug.Checked = .Yakguk_마약약봉투출력
            txtYakBongTuPrint.Text = .Yakguk_약봉투프린트경로

            chkYBTInPrint.Enabled = .Yakguk_약봉투출력사용여부
            chkYBTHyangjung.Enabled = .Yakguk_약봉투출력사용여부
            chkYBTDrug.Enabled = .Yakguk_약봉투출력사용여부
            txtYakBongTuPrint.Enabled = .Yakguk_약봉투출력사용여부

            ' Both checkboxes mirror the one stored flag.
            chkOrderGroup.Checked = SettingsBool.약국_OrderDayGroup
            chkOrderdayGroup.Checked = SettingsBool.약국_OrderDayGroup
            dteEndDateSetting.EditValue = SettingsText.약국_검색끝일자

            seDayTerm.Value = SettingsBase(Of Integer).GetValue(THREE_MONTHS_TO_DAYS_KEY)

            ' The toolbar shortcuts appear only when their feature is enabled.
            bBtn약봉투만출력.Visibility = If(chkYakBongTuUse.Checked, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
            bBtn바코드출력.Visibility = If(chkBarcodeUse.Checked, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

            ' Runs after SetDefaultWeibgu, so this setting wins and forces the inpatient view.
            If chk입원기본설정.Checked Then
                btnIb.Checked = True
                SetVisible_Weibgu(btnIb.Name)
            End If

            ' Only a list of exactly four lines is applied. Nothing, or any other count, leaves
            ' the text boxes as designed.
            If Not .YakGuk_WeMents Is Nothing AndAlso .YakGuk_WeMents.Count = 4 Then
                txtWeMent1.Text = .YakGuk_WeMents(0)
                txtWeMent2.Text = .YakGuk_WeMents(1)
                txtWeMent3.Text = .YakGuk_WeMents(2)
                txtWeMent4.Text = .YakGuk_WeMents(3)
            End If

            If Not .YakGuk_IbMents Is Nothing AndAlso .YakGuk_IbMents.Count = 4 Then
                txtIbMent1.Text = .YakGuk_IbMents(0)
                txtIbMent2.Text = .YakGuk_IbMents(1)
                txtIbMent3.Text = .YakGuk_IbMents(2)
                txtIbMent4.Text = .YakGuk_IbMents(3)
            End If

            ' These options are true when the named key exists under "JW".
            chkDCOrderDay.Checked = clsBaseList.Exists("JW", "y_dcorderday")
            '출력설정
            chkPrintSetting_Changeilto.Checked = clsBaseList.Exists("JW", "y_changeilto")
            chkPrintSetting_ShowToyak.Checked = clsBaseList.Exists("JW", "y_showtoyak")
            chkPrintSetting_ToyakiltoShow.Checked = clsBaseList.Exists("JW", "y_toyakiltoshow")
            chkPrintSetting_YaksaSign.Checked = clsBaseList.Exists("JW", "y_yaksasign")
            chk_주사제일자표시.Checked = clsBaseList.Exists("JW", "y_주사제일자표시")
            chk조제전후.Checked = clsBaseList.Exists("JW", "y_조제전후")
            chk병원명만.Checked = cspModCommon.BaseListData.약국.PrintShowOnlyHosName
            Dim chk = Mid(WSREC.YakukPrt, 3, 1)
            ' The print-date option is shown, and its saved value restored, only when the third
            ' character of YakukPrt is 5, 8 or 9.
            If chk = "5" OrElse chk = "8" OrElse chk = "9" Then
                chkUsePrintYmd.Visible = True
                chkUsePrintYmd.Checked = .YakGuk_UsePrintYmd
            Else
                chkUsePrintYmd.Visible = False
            End If
            '복약지도출력 시 설정 (치료시작일 대신 처방날짜 출력)
            chkOrderDay.Checked = .YakGuk_OrderDay
            chkOrderdaySet.Checked = .YakGuk_OrderDay
        End With
        Call JGubunComboSet(Me.cmbJGubun, "")
        lblInfoSusulColor.BackColor = cspModCommon.ClickColor.SusulOrder
        lblInfoToosukColor.BackColor = cspModCommon.ClickColor.ToosukOrder
        lblinfoPojang.BackColor = ClickColor.PojangColor


        '# subs
        AddHandler sprOrder.ButtonClicked, AddressOf cspModComSpread.modComSpread.sNode_ButtonClickedEvent
        AddHandler sprOrder.ButtonClicked, AddressOf modEMRYakGuk.SprSub_ButtonClicked


    End Sub

    ''' <summary>
    ''' All three combos share the value codes 0, 1 and 2, the same codes SetDefaultWeibgu reads.
    ''' </summary>
    Private Sub ComboSet_Weibgu()
        Dim cmbs() = {cmbPrintWeibgu, Me.cmbPPrintWeibgu, Me.cmbDPrintWeibgu}
        For Each cmb In cmbs
            Call cspModCommon.csCombo.ItemsAdd(cmb, "전체", "0")
            Call cspModCommon.csCombo.ItemsAdd(cmb, "입원", "1")
            Call cspModCommon.csCombo.ItemsAdd(cmb, "외래", "2")
        Next
    End Sub

    ''' <summary>
    ''' A leading blank item allows "no printer". Each dropdown is made as wide as the longest
    ''' installed printer name plus 20 pixels.
    ''' </summary>
    Private Sub AddComboBoxItemsPrinterName()
        Dim cmbs() = {cmbWonnae, Me.cmbHangJeong, Me.cmbMayag}
        Dim prtString = PrinterSettings.InstalledPrinters
        For Each cmb In cmbs
            cmb.Items.Clear()
            Dim maxWidth = 0
            Call cspModCommon.csCombo.ItemsAdd(cmb, "")
            For Each prt As String In prtString
                cspModCommon.csCombo.ItemsAdd(cmb, prt, $"{prt}")
                maxWidth = Math.Max(maxWidth, MeasureItemTextWidth(cmb, prt))
            Next
            cmb.DropDownWidth = maxWidth + 20
        Next
    End Sub

    ''' <summary>
    ''' Stored names are compared case-insensitively after trimming. The scan runs from the end and
    ''' stops at the first hit, so with duplicates the last item wins. A blank stored name matches
    ''' the leading blank item.
    ''' </summary>
    Private Sub LoadComboBoxItemsPrinterName()
        Dim cmbs() = {cmbWonnae, Me.cmbHangJeong, Me.cmbMayag}
        For Each cmb In cmbs
            Dim sel = ""
            Select Case cmb.Name
                Case Me.cmbWonnae.Name : sel = WSREC.YakukPrint_Printer
                Case Me.cmbHangJeong.Name : sel = WSREC.HyPrint_Printer
                Case Me.cmbMayag.Name : sel = WSREC.DrugPrint_Printer
            End Select

            For i = cmb.Items.Count - 1 To 0 Step -1
                Dim o = cmb.Items(i)
                If sel.ToLower.Trim = o.ToString.ToLower.Trim Then
                    cmb.SelectedItem = o
                    Exit For
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Creates a Graphics object for each call and disposes it before returning the width in
    ''' pixels.
    ''' </summary>
    Private Function MeasureItemTextWidth(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, text As String) As Int32
        Dim g = cmb.CreateGraphics
        Dim rectf = TextRenderer.MeasureText(g, text, cmb.Font)

        g.Dispose()
        Return rectf.Width
    End Function

    Private Sub ComboSet_Barcode()
        'cmbBarcode
        Call cspModCommon.csCombo.ItemsAdd(Me.cmbBarcode, "", "0")
        Call cspModCommon.csCombo.ItemsAdd(Me.cmbBarcode, "바코드(60x40)", "1")
    End Sub


    Private Sub FrmEMRYakGuk_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call PatientInfoFormClose()
        Call LoginLogInsert_Out(LogAuto, yUsrR, "약국")
        ' The null-conditional call allows for a close that happens before Load has created the
        ' timer.
        yTimer?.Dispose()
        Me.Dispose()
    End Sub

#Region "FormLoad"
    Private Sub FrmEMRYakGuk_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The button shows when either Setup153 or Setup244 is "Y".
        Me.btnForm.Visible = If(UCase(WSREC.Setup153) = "Y" Or UCase(WSREC.Setup244) = "Y", True, False)
        Call YaksaComboSet()
        Call YakGukTitle()

        Call ListLoad("", False)

        ' A 10000 ms interval, so the list is reloaded every ten seconds while the form is open.
        yTimer = New Timer() With {.Interval = 10000}
        yTimer.Start()

        Me.btnViewer.Visible = If(WSREC.Setup153 = "Y", True, False)
        Me.cmdMeditong.Visible = BaseListR.MediTong.사용
        ' Set only after the whole Load sequence has finished.
        FormLoadChk = True
    End Sub

    Private Function GetOrderDaysFormatText(orderdayText As String) As String
        ' A Nothing input yields an empty string. Otherwise each comma-separated eight-digit day
        ' is formatted as 0000-00-00, and the results are joined with a comma and a space.
        Dim tmp = orderdayText?.Split(",")
        If tmp Is Nothing Then Return ""
        Return String.Join(separator:=", ", values:=From x In tmp Select modCommon.sFormat(x, "0000-00-00"))
    End Function

    Private Sub cmbYaksa_Enter(sender As Object, e As EventArgs) Handles cmbYaksa.Enter
        ' The pharmacist list is rebuilt on every entry, so changes made elsewhere show up without
        ' reopening the form.
        Call YaksaComboSet()
    End Sub
    Private Sub YaksaComboSet()
        modEMRYakGuk.YaksaComboSet(cmbYaksa, yUsrR)
    End Sub

    ''' <summary>
    ''' "전체" carries an empty value, so the default SelectedValue of "" selects it.
    ''' </summary>
    Public Shared Sub JGubunComboSet(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, Optional SelectedValue As String = "")
        Call cspModCommon.csCombo.ItemsAdd(cmb, "전체", "")
        Call cspModCommon.csCombo.ItemsAdd(cmb, "수술", "수술")
        Call cspModCommon.csCombo.ItemsAdd(cmb, "일반", "일반")
        cspModCommon.csCombo.SelectedValue(cmb, 0) = SelectedValue
    End Sub
    Private Sub btnListload_Click(sender As Object, e As EventArgs) Handles btnListload.Click
        Call ListLoad("", False)
    End Sub
#End Region

#Region "타이머"
    Private WithEvents yTimer As Timer
    Private Sub yTimer_Tick(sender As Object, e As EventArgs) Handles yTimer.Tick
        Call ListLoad("", False)
        Call BEEPCHECK()
    End Sub
#End Region

#End Region

#Region "변수"
    ''' <summary>
    ''' An alpha of 100 makes this a semi-transparent tint.
    ''' </summary>
    Private notPickupedColor As Object = Color.FromArgb(100, 150, 10, 0)
    ''' <summary>
    ''' DataCheck is given a reference to this form when the field is initialised.
    ''' </summary>
    Private _dataCheck As DataCheck = New DataCheck(Me)
    Private ListGdData As New List(Of gdRecord)
    Private FormLoadChk As Boolean = False
    Private CustomNpList As New List(Of CustomNamePrintModel)

    '##상용구 단축키 변수
    Dim gdInfo() As String = {"{차트번호}", "{수진자명}", "{성별}", "{나이}", "{생년월일}", "{입원일자}", "{병실}", "{주치의}", "{진료실명칭}", "{주소}", "{출력년}", "{출력월}", "{출력일}", "{일수}", "{처방시작년}", "{처방시작월}", "{처방시작일}"}

    ''' <summary>
    ''' Brace tokens for drug-line fields, used alongside the patient-level tokens in gdInfo.
    ''' </summary>
    Dim chRInfo() As String = {"{약수가코드}", "{약수가명칭}", "{일투}", "{D}", "{용법}", "{총투}"}

#End Region

End Class
