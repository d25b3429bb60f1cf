' Sets up and drives the injection-room order form. The constructor makes sure the gd02, bsbase,
' me and employee tables exist, then prepares the order sheets, the printer and ward-filter
' combos, the beep options and saved settings, and finally restores the layout. Load fills the
' pharmacist combo, loads the list and starts a 10-second timer. Each tick reloads the list and
' calls BEEPCHECK. BEEPCHECK either compares row counts or, for modes 7–9, asks entryListRead to
' announce new gd02 rows and mark them announced.
Imports cspModCommon

Partial Public Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "외부 변수"
#End Region
#Region " 변수 선언 "
    ''' <summary>
    ''' Created in Load with a 10000 ms interval and owned by the components container; it is
    ''' disposed again in FormClosed.
    ''' </summary>
    Private WithEvents yTimer As Timer
    ''' <summary>
    ''' Read by isBuBCodeSelected, which only looks at the case where exactly one record is held.
    ''' </summary>
    Dim ListGdData As New List(Of cspModComRecord.modComRecord.gdRecord)
    ''' <summary>
    ''' Starts False and is set True only as the last step of Load.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
#End Region

    ''' <summary>
    ''' Select Case True takes the first checked button, so btnIb wins over btnAll. When neither is
    ''' checked, for example when only btnWe is, the result is "2".
    ''' </summary>
    Private ReadOnly Property WardCode As String
        Get
            Select Case True
                Case btnIb.Checked
                    Return "1"
                Case btnAll.Checked
                    Return "0"
            End Select
            Return "2"
        End Get
    End Property

    Private ReadOnly Property isBuBCodeSelected() As Boolean
        Get
            ' An empty list or two or more records give False. A single record gives True unless
            ' its Gubun is "02".
            If ListGdData.Count = 1 Then
                Return ListGdData(0).Gubun <> "02"
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' A stored "2" leaves the designer's button state as it is and skips
    ''' SetVisibleControlsByWeibgu. "1" checks btnIb, so WardCode becomes "1". Any other value
    ''' checks btnAll, so WardCode becomes "0".
    ''' </summary>
    Private Sub SetDefaultWeibgu()
        Dim userWeibgu As String = SettingUtils.JusaDefaultWeibgu
        ' The stored string is assigned to CheckedIndex through VB's implicit conversion.
        Me.defaultWeibControl.CheckedIndex = userWeibgu

        Select Case userWeibgu
            Case "2"
            Case Else
                btnWe.Checked = False
                If userWeibgu = "1" Then
                    btnIb.Checked = True
                Else
                    btnAll.Checked = True
                End If
                SetVisibleControlsByWeibgu(Me.WardCode)
        End Select
    End Sub
    Public Sub New()
        InitializeComponent()

        ' Hides the second row of the state sheet when the common form is not in use.
        If cspModCommon.modCommon.WSREC.UseCommonForm = False Then
            sprPState.Sheets(0).Rows(1).Visible = False
        End If


        '환자갱신 테이블 gd02 없으면 생성
        cspModCommon.modCommon.TableCreate(cspModCommon.modCommon.myCon, "", cspModCommon.modCommon.WSREC.DBDir, "gd02")

        '병동,병실 데이터 셋팅
        cspModCommon.modCommon.TableCreate(cspModCommon.modCommon.myCon, "", cspModCommon.modCommon.WSREC.DBDir, "bsbase")

        '급여상태 테이블 me 없으면 생성
        cspModCommon.modCommon.TableCreate(cspModCommon.modCommon.myCon, "", cspModCommon.modCommon.WSREC.DBDir, "me")

        '사원록 테이블 employee 없으면 생성
        cspModCommon.modCommon.TableCreate(cspModCommon.modCommon.myCon, "", cspModCommon.modCommon.WSREC.DBDir, "employee")

        sTabOrder.SelectedTabIndex = 0
        sprList.ActiveSheetIndex = 0
        sprOrder.ActiveSheetIndex = 0

        DateYmdInput.Value = Date.Now
        ' A copy of the first order sheet becomes the second sheet, named for past prescriptions,
        ' so both sheets share the same column layout.
        Dim tmpSheet As FarPoint.Win.Spread.SheetView = sprOrder.Sheets(0).Clone
        tmpSheet.SheetName = "과거처방"
        Me.sprOrder.Sheets.Add(tmpSheet)

        chkInPrint.Checked = True

        '출력포트관련 초기화 함수 
        If cspModCommon.modCommon.BaseListR.지원실.출력_포트변환사용안함 = False Then
            ' Printer-port initialisation runs only when the port-conversion-off option is False.
            modEMRYakGuk.InitializeWin32Printer()
        End If

        Me.PageSlider1.SelectedPage = PageSliderPage1

        ' Runs before ComboSet_Weibgu and Init, so the ward buttons are already set when those
        ' run.
        SetDefaultWeibgu()

        cspModComSpread.modComSpread.SpreadSetCursor(Me)

        ComboSet_Weibgu()

        AddComboBoxItemsPrinterName()

        Init()

        ' Visible when either Setup153 or Setup244 is "Y", in any letter case.
        btnForm.Visible = (UCase(cspModCommon.modCommon.WSREC.Setup153) = "Y" Or UCase(cspModCommon.modCommon.WSREC.Setup244) = "Y")


        '--------- 투약 관련 콤보 세팅 ----------------------------------------------------
        modEMRYakGuk.JinComboset(cmbJin, Format(DateYmdInput.Value, "yyyyMMdd"), False)

        modEMRYakGuk.WardComboset(cmbBD)
        '-----------------------------------------------------------

        With cmbBeep.Items
            ' BEEPCHECK reads only the first character of the chosen item. The first item starts
            ' with a space, which Trim turns into an empty string, so no beep case matches it.
            .Clear()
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

        cmbBeep.SelectedIndex = 0
        optAll.Checked = True

        ' Each option is on when the first character of its setup string is "Y".
        chkHyangjung.Checked = (Mid(cspModCommon.modCommon.WSREC.Setup165, 1, 1) = "Y")
        chkDrug.Checked = (Mid(cspModCommon.modCommon.WSREC.Setup233, 1, 1) = "Y")
        btnBarcode.Visible = (Mid(cspModCommon.modCommon.WSREC.Setup225, 1, 1) = "Y")
        Dim set_ = New My.MySettings
        txtBatchCnt.Text = set_.Jusa_BatchCnt
        chkUsePrintYmd.Checked = set_.Jusa_UsePrintYmd

        ' The pharmacist-sign option reflects whether a JW/j_yaksasign base-list entry exists.
        chkPrintSetting_YaksaSign.Checked = cspModCommon.clsBaseList.Exists("JW", "j_yaksasign")

        ' Both handlers receive every sprOrder button click.
        AddHandler Me.sprOrder.ButtonClicked, AddressOf cspModComSpread.modComSpread.sNode_ButtonClickedEvent
        AddHandler Me.sprOrder.ButtonClicked, AddressOf modEMRYakGuk.SprSub_ButtonClicked
        cspModCommon.modCommon.LoadLayout(Me, LAYOUT_KEY)
    End Sub
    ''' <summary>
    ''' Each of the three printer combos gets a blank first item and then one item per installed
    ''' printer. The drop-down width is the widest measured name plus 20 pixels for the scrollbar,
    ''' so with no printers installed it is 20.
    ''' </summary>
    Private Sub AddComboBoxItemsPrinterName()
        Dim cmbs() As DevComponents.DotNetBar.Controls.ComboBoxEx = {cmbWonnae, cmbHangJeong, cmbMayag}
        Dim printers = Printing.PrinterSettings.InstalledPrinters
        For Each cmb As DevComponents.DotNetBar.Controls.ComboBoxEx In cmbs
            cmb.Items.Clear()
            Dim cmbDropDownWidth As Integer = 0
            csCombo.ItemsAdd(cmb, "")
            For Each prt As String In printers
                csCombo.ItemsAdd(cmb, prt.ToString, String.Format("{0}", prt.ToString))
                cmbDropDownWidth = Math.Max(cmbDropDownWidth, MeasureItemTextWidth(cmb, prt))
            Next
            cmb.DropDownWidth = cmbDropDownWidth + 20   '스크롤바 20
        Next
    End Sub
    ''' <summary>
    ''' The three print-filter combos get the same items, whose values are "0" for all, "1" for
    ''' inpatient and "2" for outpatient, matching the WardCode values.
    ''' </summary>
    Private Sub ComboSet_Weibgu()
        Dim cmbs() As DevComponents.DotNetBar.Controls.ComboBoxEx = {cmbPrintWeibgu, cmbPPrintWeibgu, cmbDPrintWeibgu}
        For Each cmb As DevComponents.DotNetBar.Controls.ComboBoxEx In cmbs
            csCombo.ItemsAdd(cmb, "전체", "0")
            csCombo.ItemsAdd(cmb, "입원", "1")
            csCombo.ItemsAdd(cmb, "외래", "2")
        Next
    End Sub
    ''' <summary>
    ''' Creates a Graphics object for each call and disposes it after measuring with the combo's
    ''' font.
    ''' </summary>
    Private Function MeasureItemTextWidth(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, text As String) As Integer
        Dim g = cmb.CreateGraphics()
        Dim sz = TextRenderer.MeasureText(g, text, cmb.Font)
        g.Dispose()
        Return sz.Width
    End Function
    ''' <summary>
    ''' Stops the timer before writing the logout log, so no tick can reload the list while the form
    ''' closes.
    ''' </summary>
    Private Sub FrmEMRYakGuk_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If yTimer IsNot Nothing Then
            yTimer.Dispose()
        End If
        PatientInfoFormClose()
        LoginLogInsert_Out(LogAuto, modEMRGallevel.jUsrR, "주사실")
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The pharmacist combo is filled before ListLoad, and the timer starts only after the first
    ''' load.
    ''' </summary>
    Private Sub FrmEMRYakGuk_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        YaksaComboSet()

        YakGukTitle()

        ListLoad()

        btnViewer.Visible = (cspModCommon.modCommon.WSREC.Setup153 = "Y")
        btnMeditong.Visible = cspModCommon.modCommon.BaseListR.MediTong.사용

        yTimer = New Timer(components) With {
            .Interval = 10000
        }

        yTimer.Start()


        FormLoadChk = True

    End Sub


    ''' <summary>
    ''' Refills the pharmacist combo each time it gains focus.
    ''' </summary>
    Private Sub cmbYaksa_Enter(sender As Object, e As System.EventArgs) Handles cmbYaksa.Enter
        YaksaComboSet()
    End Sub
    Private Sub YaksaComboSet()
        modEMRYakGuk.YaksaComboSet(Me.cmbYaksa, modEMRGallevel.jUsrR)
    End Sub

    Private Sub btnListload_Click(sender As System.Object, e As System.EventArgs) Handles btnListload.Click
        ListLoad()
    End Sub

    Private Sub yTimer_Tick(sender As Object, e As System.EventArgs) Handles yTimer.Tick

        ListLoad()
        BEEPCHECK()

    End Sub

    ''' <summary>
    ''' The mode is the leading digit of cmbBeep's text.
    ''' </summary>
    Public Sub BEEPCHECK()
        Dim sBeepIndex As String = ""
        Dim tBcnt As Integer = 0

        sBeepIndex = Mid(cmbBeep.Text, 1, 1)

        Dim tmpBeep As Boolean = False

        ' Gives the number of filled rows. An empty sheet gives 0.
        tBcnt = sprList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        Select Case Trim(sBeepIndex)
            Case "0"
                ' Mode 0 beeps only when the count grew since the last check, for example from 3
                ' to 4. The baseline is refreshed on every check, so a drop followed by a rise
                ' beeps again.
                If tBcnt > _lastBeepRowCount Then
                    tmpBeep = True
                End If

                _lastBeepRowCount = sprList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

            Case "1", "2", "3", "4", "5"
                ' With "3" selected, the form beeps on every tick while 3 or more rows are listed.
                If Val(sBeepIndex) <= tBcnt Then
                    tmpBeep = True
                End If

            Case "7", "8", "9"
                ' Modes 7–9 beep only if entryListRead found unannounced rows.
                tmpBeep = entryListRead(sBeepIndex, modEMRGallevel.jUsrR)

        End Select

        If tmpBeep Then
            Beep()
        End If
    End Sub


    ''' <summary>
    ''' Returns True when at least one matching row was found and announced, and False when none was
    ''' found or the query failed.
    ''' </summary>
    Public Function entryListRead(beepIndex As String, tUsrR As cspVarSetup.clsVarSetup.userRecord) As Boolean

        Dim strSql As String = ""

        Dim tDt As DataTable

        Dim gAuto As Integer = 0
        Dim gChart As String = ""
        Dim gName As String = ""

        Dim tmpStr As String = ""
        Dim sendMsg As String = ""
        Dim strWeibgu As String = ""

        Dim tYmd As String = Format(DateYmdInput.Value, "yyyyMMdd")

        '------------------------------------------------------------------------------------------
        strSql = " SELECT gd_auto, gd_chart, gd_suname, gd_weibgu, gd_etc10 FROM gd02 "
        ' The date comes from DateYmdInput in yyyyMMdd form.
        strSql = strSql & " WHERE gd_ymd = '" & tYmd & "' "

        '메시지 발생 조건
        Select Case Trim(beepIndex)
            ' Mode 7 limits the query to inpatients ('1') and mode 8 to outpatients ('2'). Mode 9
            ' adds no filter.
            Case "7"
                strSql = strSql & " AND gd_weibgu = '1' "
            Case "8"
                strSql = strSql & " AND gd_weibgu = '2' "

        End Select

        strSql = strSql & " AND gd_dc IN ('', '0') "
        strSql = strSql & " AND gd_chk IN ('0', '1', '2') "

        strSql = strSql & " AND gd_jupchk = '1' "

        ' Users whose Bu is "05" see only rows for their own Jinchal, unless Setup183 is "Y" or
        ' Jinchal is "99".
        If UCase(cspModCommon.modCommon.WSREC.Setup183) <> "Y" And Trim(tUsrR.Bu) = "05" And Trim(tUsrR.Jinchal) <> "99" Then
            strSql = strSql & " AND gd_sebugubun = '" & tUsrR.Jinchal & "' "
        End If

        ' Only rows with gd_etc10 of '0' or '1' qualify. The update below sets '2', so each row is
        ' announced once.
        strSql = strSql & " AND gd_etc10 IN ( '0', '1' ) "

        strSql = strSql & " ORDER BY gd_time "
        Try
            ' If the select fails, the SQL is logged and the function returns False.
            tDt = modCommon.My_SELECT(myCon, strSql, cspModCommon.modCommon.WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSql, True)
            Return False
        End Try

        If tDt.Rows.Count = 0 Then
            tDt = Nothing
            Return False
        End If

        ' Each row shows its own OK message box before being marked, so several new rows mean
        ' several dialogs in gd_time order.
        For Each tRow As DataRow In tDt.Rows

            gAuto = tRow("gd_auto")
            gChart = Trim(tRow("gd_chart") & "")
            gName = Trim(tRow("gd_suname") & "")

            strWeibgu = IIf(Trim(tRow("gd_weibgu") & "") = "1", "입원", "외래")

            '-----------------
            tmpStr = "주사실오더"
            Select Case Trim(tRow("gd_etc10") & "")
                Case "1"
                    ' An etc10 value of "1" adds the word for "added" to the message. Format
                    ' prints the yyyyMMdd number in 4-2-2 digit groups with year, month and day
                    ' suffixes.
                    sendMsg = gName & "(" & gChart & ")님의 " & Format(Val(tYmd), "0000년 00월 00일") & " 추가된 [" & strWeibgu & "] " & tmpStr & "가 있습니다.!!"

                Case Else
                    sendMsg = gName & "(" & gChart & ")님의 " & Format(Val(tYmd), "0000년 00월 00일") & "[" & strWeibgu & "] " & tmpStr & "가 있습니다.!!"
            End Select

            Msg(sendMsg, MessageBoxButtons.OK, 1, "")
            tDt = Nothing

            ' The row is matched on both gd_auto and the queried date.
            strSql = " UPDATE gd02 SET "
            strSql = strSql & " gd_etc10 = '2' "
            strSql = strSql & " WHERE gd_auto = '" & gAuto & "' "
            strSql = strSql & " AND gd_ymd = '" & tYmd & "' "

            modCommon.My_EXECUTE(myCon, strSql, cspModCommon.modCommon.WSREC.DBDir)

        Next
        Return True

    End Function

End Class
