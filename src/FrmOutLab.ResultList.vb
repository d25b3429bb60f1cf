' Fetches outsourced lab results for the institution picked in cmbSutakKiho and shows them in the
' grid or in an embedded browser. OutLabResultList clears the previous output and splits the combo
' text into an institution id and a year. It then calls SutakKihoSeek to fill the empty locals
' with the registered code, credentials, client code, site code and download mode, and validates
' them. After creating the temp table, it branches on the download mode and the institution code
' to a lab-specific routine: browser navigation, a database pull or an API save. When a routine
' reports success or returns, outLabDisplay shows the stored rows. The buttons stay disabled while
' a download runs.
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmOutLab
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Async Function OutLabResultList() As Task
        Dim InstitutionCode As String = ""
        Dim LoginId = ""
        Dim Password = ""
        Dim ProgramCode As String = ""
        Dim ClientCode As String = ""
        Dim SiteCode As String = ""
        Dim sYear As String = ""
        Dim DownloadMode As String = ""
        Dim InstitutionId As String
        ' The grid and info label are cleared before any validation, so an early return still
        ' leaves no stale results from the previous query on screen.
        WebOutLab.BringToFront()
        Me.sprOutLab.ActiveSheet.RowCount = 0
        Me.lblInfo.Text = ""
        ' The combo text carries the institution id in its first eight characters. Everything from
        ' the ninth character on is read as the year below.
        InstitutionId = Trim(VB.Left(Me.cmbSutakKiho.Text, 8))

        If Trim(InstitutionId) = "" Then
            Call cspModCommon.modCommon.Msg("위탁검사의뢰기관을 선택하세요.!!", MessageBoxButtons.OK, cspModCommon.MsgIcon.Information, "")
            Me.cmbSutakKiho.Focus()
            Return
        End If

        ' sYear is only used to build the messages below and does not affect which lab routine
        ' runs.
        sYear = VB.Mid(Me.cmbSutakKiho.Text, 9)

        ' SutakKihoSeek returning False means no registration was found for this id. The settings
        ' locals stay empty in that case, so the method returns before any of them is used.
        If SutakKihoSeek(InstitutionId, InstitutionCode, LoginId, Password, ProgramCode, ClientCode, SiteCode, DownloadMode, "0") = False Then
            Call cspModCommon.modCommon.Msg(InstitutionId & "-" & sYear & "은 등록되어있지 않습니다.!!" & vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, cspModCommon.MsgIcon.Information, "")
            Me.cmbSutakKiho.Focus()
            Return
        End If

        ' A registration can exist with a blank institution code. Every later branch selects the
        ' lab by this code, so a blank one is rejected here.
        If Trim(InstitutionCode) = "" Then
            Call cspModCommon.modCommon.Msg(InstitutionId & "-" & sYear & "은(는) 의뢰기관기호가 등록되어있지 않습니다.!!" & vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, cspModCommon.MsgIcon.Information, "")
            Me.cmbSutakKiho.Focus()
            Return
        End If

        Dim EndingType As String

        ' The three option buttons map to "0", "1" and "2", with "2" as the fallback when neither
        ' of the first two is checked. The value is passed unchanged to the API and database
        ' routines.
        If Me.optEnding.Checked = True Then
            EndingType = "0"
        ElseIf Me.optEnding1.Checked = True Then
            EndingType = "1"
        Else
            EndingType = "2"
        End If

        Dim sBuCode As String
        ' The business code is the first two characters of cmbSaup. For example, "01..." gives Val
        ' = 1 and passes the BizLab check, while a blank selection or "00" gives 0 and is
        ' rejected.
        sBuCode = VB.Left(Me.cmbSaup.Text, 2)

        ' The temp table is created before any mode branch, because the download routines and
        ' outLabDisplay below work against it.
        Call tmpTableCreate()

        ' Mode "3" is handled ahead of all institution-specific checks. It ignores the login and
        ' client code, and Exit Function skips the final completion message.
        Select Case Trim(DownloadMode)
            Case "3" 'BizLab
                '사업자선택 
                If Val(sBuCode) < 1 Then
                    Call cspModCommon.modCommon.Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, cspModCommon.MsgIcon.Information, "")
                    Return
                End If

                ' The buttons are disabled only around the BizLab call and re-enabled before
                ' leaving. The rest of the method uses its own disable/enable pair.
                Call buttonEnabled(False)

                Dim bizLabResult As Boolean
                bizLabResult = Me.bizLabResult(sBuCode, Symd, InstitutionId, SiteCode)
                If bizLabResult = True Then
                    Call outLabDisplay()
                End If
                Call buttonEnabled(True)

                Exit Function

        End Select

        ' Credential checks run only for institutions that are not 씨젠; 씨젠 credentials are not
        ' validated here.
        Select Case YKihoUtils.Is씨젠(InstitutionCode)

            Case False '기관일때

                Select Case Trim(InstitutionCode)

                    ' For this lab the client code must be exactly eight numeric characters. For
                    ' example, "1234567" fails the length test and a blank value fails the trim
                    ' test, and in both cases the method stops with a message.
                    Case "41340990"
                        If Trim(ClientCode) = "" Or Len(ClientCode) <> 8 Or IsNumeric(ClientCode) = False Then
                            '숫자로 입력시 허용
                            Call cspModCommon.modCommon.Msg("거래처코드(요양기호)가 등록되지 않았습니다.!!" & vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, cspModCommon.MsgIcon.Information, "")
                            Me.cmbSutakKiho.Focus()
                            Return
                        End If
                    ' These two codes skip every credential check and go straight to SProDownload
                    ' further down.
                    Case "34322582", "12340570"
                    Case Else
                        '2021-05-04 추가
                        If Trim(LoginId) = "" Then
                            Call cspModCommon.modCommon.Msg(InstitutionId & "-" & sYear & "은(는) 아이디가 등록되어있지 않습니다.!!" & vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, cspModCommon.MsgIcon.Information, "")
                            Me.cmbSutakKiho.Focus()
                            Return
                        End If
                        '2021-05-04 추가
                        If Trim(Password) = "" Then
                            Call cspModCommon.modCommon.Msg(InstitutionId & "-" & sYear & "은(는) 패스워드가 등록되어있지 않습니다.!!" & vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, cspModCommon.MsgIcon.Information, "")
                            Me.cmbSutakKiho.Focus()
                            Return
                        End If
                End Select

        End Select

        ' From here on, each path either reaches the buttonEnabled(True) at the end or re-enables
        ' the buttons itself before an early Return, as the catch blocks do.
        Call buttonEnabled(False)

        ' 씨젠 is handled before the per-code dispatch. Mode "2" pulls results and displays them,
        ' and any other mode opens the results page in the embedded Chromium browser.
        If YKihoUtils.Is씨젠(InstitutionCode) = True Then
            Select Case Trim(DownloadMode)
                Case "2"
                    Call SeeGeneDownload(Symd, ClientCode, LoginId, Password, InstitutionId, SiteCode)
                    Call outLabDisplay()
                Case Else
                    ' Tab 1 hosts the browser. The Chromium control is attached to
                    ' TabControlPanel2 before the lab-specific browser object is built on it.
                    Me.sTabOutLab.SelectedTabIndex = 1
                    ChromiumWebBrowserGallevel.SetChromiumWebBrowser(cWeb, TabControlPanel2)
                    Dim web As New ChromeBrowser씨젠(cWeb, LoginId, Password)
                    Try
                        Await web.Navigate_Download(Symd)
                    Catch ex As Exception
                        Call buttonEnabled(True)
                        Call cspModCommon.modCommon.Msg("씨젠 결과 조회 화면을 열지 못했습니다.!!" & vbCrLf & ex.Message, MessageBoxButtons.OK, cspModCommon.MsgIcon.Information, "")
                        Return
                    End Try
            End Select
        End If

        ' Each case selects a lab by institution code. Inside a case, DownloadMode chooses web
        ' navigation ("1"), a database download ("2") or an API save ("4"). A mode not listed for
        ' a code does nothing but still reaches the completion message.
        Select Case Trim(InstitutionCode)
            Case "41338995"
                Select Case DownloadMode
                    Case "1"
                        Me.sTabOutLab.SelectedTabIndex = 1
                        Dim ntlWeb = New NTL_WebController(WebOutLab, LoginId, Password)
                        ntlWeb.Show_Download()
                    Case Else

                End Select

            Case "11366036", "41349890"
                Select Case DownloadMode
                    Case "1"
                        Me.sTabOutLab.SelectedTabIndex = 1
                        ChromiumWebBrowserGallevel.SetChromiumWebBrowser(cWeb, TabControlPanel2)
                        Dim scl As New ChromeBrowserSCL(cWeb, LoginId, Password)
                        Await scl.Navigate_Download(Symd)
                    Case "4" 'API
                        Dim sclSaveFlag As Boolean
                        ' The API save result gates the display, so outLabDisplay runs only when
                        ' SclSave returns True.
                        sclSaveFlag = Await SclSave(InstitutionId, SiteCode, ClientCode, EndingType)
                        If sclSaveFlag = True Then
                            Call outLabDisplay()
                        End If
                End Select
            Case "11357541", "41341473", "34354301"
                Me.sTabOutLab.SelectedTabIndex = 1
                ' EOne is called with the password before EOneDownload, which receives only the
                ' login id. Both work through the WebOutLab control.
                Call EOne(WebOutLab, lblInfo, LoginId, Password, Symd, InstitutionId)
                Call EOneDownload(WebOutLab, lblInfo, LoginId, Symd, InstitutionId)
            Case "41303059", "36335347"
                Select Case Trim(DownloadMode)
                    Case "1"
                        Me.sTabOutLab.SelectedTabIndex = 1
                        ChromiumWebBrowserGallevel.SetChromiumWebBrowser(cWeb, TabControlPanel2)
                        Dim web = New ChromeBrowser녹십자(cWeb, LoginId, Password)
                        Await web.Navigate_Download(Symd)
                    Case "4" 'API
                        Dim gcSaveFlag As Boolean
                        gcSaveFlag = Await GCLabApiSave(LoginId, Password, InstitutionId, SiteCode, EndingType)
                        If gcSaveFlag = True Then
                            Call outLabDisplay()
                        End If
                End Select
            Case "12320871", "31379010", "41355709"

                Select Case Trim(DownloadMode)
                    Case "1"
                        Me.sTabOutLab.SelectedTabIndex = 1
                        ChromiumWebBrowserGallevel.SetChromiumWebBrowser(cWeb, TabControlPanel2)
                        Dim web = New ChromeBrowser랩지노믹스(cWeb, LoginId, Password)
                        Try
                            Await web.Navigate_Download(Symd)
                        Catch ex As Exception
                            Call buttonEnabled(True)
                            Call cspModCommon.modCommon.Msg("랩지노믹스 결과 조회 화면을 열지 못했습니다.!!" & vbCrLf & ex.Message, MessageBoxButtons.OK, cspModCommon.MsgIcon.Information, "")
                            Return
                        End Try
                    Case "2"
                        Me.sTabOutLab.SelectedTabIndex = 1
                        Call LabGenomicsDownloadFromDatabase(Symd, InstitutionId, ProgramCode, ClientCode, LoginId, Password, SiteCode)
                        Call outLabDisplay()
                    Case "4" 'API
                        Dim 랩지노믹스apiSaveFlag As Boolean
                        랩지노믹스apiSaveFlag = LabgenoApiSave(LoginId, Password, InstitutionId, SiteCode, EndingType)
                        If 랩지노믹스apiSaveFlag = True Then
                            Call outLabDisplay()
                        End If

                End Select

                Exit Select

            Case "35322187"

                Dim leeSave As Boolean
                ' This lab is downloaded for the range from Symd to Eymd regardless of
                ' DownloadMode.
                leeSave = Await LeeGEDownload(Symd, Eymd, InstitutionId, ProgramCode, ClientCode, LoginId, Password, SiteCode)
                If leeSave = True Then
                    Call outLabDisplay()
                End If

            Case "11365200", "34354255"
                ' Mode "4" keeps the grid tab (index 0) in front because the API results are shown
                ' there. All other modes switch to the browser tab.
                If Trim(DownloadMode) <> "4" Then
                    Me.sTabOutLab.SelectedTabIndex = 1
                Else
                    Me.sTabOutLab.SelectedTabIndex = 0
                End If

                Select Case Trim(DownloadMode)
                    Case "1"
                        ChromiumWebBrowserGallevel.SetChromiumWebBrowser(cWeb, TabControlPanel2)
                        Dim smlWeb = New SML_WebController(cWeb, LoginId, Password)

                        Await smlWeb.Navigate_Download(Symd)
                    Case "2"
                        SMLDBDownload(Symd, ClientCode, LoginId, Symd, InstitutionId, "")
                        Call outLabDisplay()
                    Case "4" 'API

                        Dim samgwangSaveFlag As Boolean

                        samgwangSaveFlag = Await SamgwangApiSave(LoginId, Password, InstitutionId, SiteCode, EndingType)

                        If samgwangSaveFlag = True Then
                            Call outLabDisplay()
                        End If

                End Select


            Case "34354255", "35320222"
                Me.sTabOutLab.SelectedTabIndex = 1
            Case "34322582", "12340570"
                Call SProDownload(Symd, InstitutionId, ProgramCode, ClientCode, LoginId, Password, SiteCode, EndingType)
                Call outLabDisplay()
            Case "41340990"
                Call sinwonDownload(Symd, InstitutionId, ProgramCode, ClientCode, LoginId, Password, SiteCode, EndingType)
                Call outLabDisplay()
            Case "37353951"
                Call yujinDownload(Symd, InstitutionId, ProgramCode, ClientCode, LoginId, Password, SiteCode, EndingType)
                Call outLabDisplay()
            Case "38344335"
                Call wunKyungDownload(Symd, InstitutionId, ProgramCode, ClientCode, LoginId, Password, SiteCode, EndingType)
                Call outLabDisplay()
            Case "12364665"

                Select Case Trim(DownloadMode)
                    Case "2"
                        Call SProDownload(Symd, InstitutionId, ProgramCode, ClientCode, LoginId, Password, SiteCode, EndingType)
                        Call outLabDisplay()
                    Case Else

                End Select

            Case "34343628", "34330330" '비엠엘

                Select Case Trim(DownloadMode)
                    Case "1"
                        Me.sTabOutLab.SelectedTabIndex = 1

                        ' BML logs in on WebOutLab first, then BMLDownLoad fetches the results for
                        ' the same date and institution. The two calls must stay in this order.
                        Call BML(WebOutLab, lblInfo, LoginId, Password, Symd, InstitutionId)
                        Call BMLDownLoad(WebOutLab, lblInfo, Symd, InstitutionId, InstitutionCode, SiteCode, ClientCode)
                    Case "2"
                        Call SProDownload(Symd, InstitutionId, ProgramCode, ClientCode, LoginId, Password, SiteCode, EndingType)
                        Call outLabDisplay()
                    Case "4"
                        Dim bmlSaveFlag As Boolean

                        bmlSaveFlag = Await BmlSave(InstitutionId, SiteCode, EndingType)

                        If bmlSaveFlag = True Then
                            Call outLabDisplay()
                        End If
                End Select
            ' For these codes mode "1" uses the same LeeGEDownload range download as the case
            ' above, while mode "2" uses sqLabDownload with the same dates.
            Case "41344502", "41388127"
                Select Case Trim(DownloadMode)
                    Case "1"
                        Me.sTabOutLab.SelectedTabIndex = 1
                        Dim leeSave As Boolean
                        leeSave = Await LeeGEDownload(Symd, Eymd, InstitutionId, ProgramCode, ClientCode, LoginId, Password, SiteCode)
                        If leeSave = True Then
                            Call outLabDisplay()
                        End If
                    Case "2"
                        Call sqLabDownload(Symd, Eymd, InstitutionId, ProgramCode, ClientCode, LoginId, Password, SiteCode, EndingType)
                        Call outLabDisplay()
                End Select
        End Select

        Call buttonEnabled(True)
        ' The "조회가 완료되었습니다" message is suppressed for the two 비엠엘 codes. Every other code that
        ' reaches this line gets it, including paths that only opened a browser page.
        If InstitutionCode <> "34330330" And InstitutionCode <> "34343628" Then Call cspModCommon.modCommon.Msg("조회가 완료되었습니다.!!", MessageBoxButtons.OK, cspModCommon.MsgIcon.Information, "")
    End Function
End Class
