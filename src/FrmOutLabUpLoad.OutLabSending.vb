' Sends the outsourced lab orders for the chosen date to the external lab selected in
' cmbSutakKiho. The routine reads the institution code from the combo and looks up its
' registration with SutakKihoSeek. It can then auto-register specimen collection for checked grid
' rows, and it checks the registered credentials. Control branches first on the lab code in
' sWardID and then, for most codes, on the transmission mode in sKihoHear. Each branch uses one of
' three paths: a file built by OutLabSendSCL and uploaded through an embedded browser, a dedicated
' upload routine, or a REST client fed by GetSendLabList. Buttons are disabled before sending, and
' each exit after that point re-enables them.
Imports System.Data.SqlClient
Imports System.Net.Http
Imports VB = Microsoft.VisualBasic
Imports miteNo.modEMRLab
Imports cspModCommon
Imports cspModComSpread
Imports cspModels.EMR.Labs
Imports cspModels.EMR.Labs.Dto.Antibiotic
Imports cspModels.EMR.Labs.Organism
Imports cspModels.HIS.Entities
Imports FarPoint.Win.Spread


Partial Public Class FrmOutLabUpLoad
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IOutLabUpload

#Region "사용하지 않는 루틴 "

    Private Async Sub OutLabSending()

        ' These locals start empty, and the later checks read sWardID, sWebID, sWebPass, sSuTakID,
        ' sKihoAud, sKihoHear and sPath. Only the SutakKihoSeek lookup can give them a value, so
        ' an unregistered or partly registered lab leaves them blank.
        Dim sKihoAud As String = ""
        Dim FileDir As String = ""
        Dim SearchDir As String = ""

        Dim sSutakKiho As String = ""
        Dim sSutakKihoNm As String = ""

        Dim sWardID As String = ""
        Dim sWebID As String = ""
        Dim sWebPass As String = ""
        Dim sYoKiho As String = ""
        Dim sSuTakID As String = ""
        Dim sPath As String = ""
        Dim sKihoHear As String = ""

        ' The first two characters of the business combo are the business ID. It is only checked
        ' in mode "3", where Val must give at least 1; "00" or a non-numeric prefix gives 0 and is
        ' rejected.
        Dim sSaupID As String = Microsoft.VisualBasic.Left(cmbSaup.Text, 2)

        sPath = ""

        Me.WebOutLab.BringToFront()

        ' The combo text holds an 8-character institution code followed by its name. For example,
        ' "12345678Name" gives the code "12345678" here and the name "Name" from Mid at position
        ' 9.
        sSutakKiho = VB.Trim(VB.Left(cmbSutakKiho.Text, 8))

        If VB.Trim(sSutakKiho) = "" Then

            Msg("위탁검사의뢰기관을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus()
            Exit Sub

        End If

        sSutakKihoNm = Mid(cmbSutakKiho.Text, 9)

        ' A False result means the institution is not registered, and the user is sent back to the
        ' combo. A registered lab with a blank sWardID is rejected just below, because every later
        ' branch selects on that code.
        If SutakKihoSeek(sSutakKiho, sWardID, sWebID, sWebPass, sSuTakID, sKihoAud, "", sKihoHear, sPath) = False Then

            Msg(sSutakKiho & "-" & sSutakKihoNm & "은 등록되어있지 않습니다.!!" & vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")

            cmbSutakKiho.Focus()
            Exit Sub

        End If

        If VB.Trim(sWardID) = "" Then

            Msg(sSutakKiho & "-" & sSutakKihoNm & "은(는) 의뢰기관기호가 등록되어있지 않습니다.!!" & vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")

            cmbSutakKiho.Focus()
            Exit Sub

        End If

        ' The selected date as yyyyMMdd is passed to the file builders and uploaders as SearchDir.
        ' It is not a full path.
        SearchDir = Format(dtpYmd.Value, "yyyyMMdd")

        '검체 Auto 발생
        If BaseListR.지원실.검사실_위탁검사자동채혈 = True Then
            ' When automatic collection is on, each grid row is scanned up to the last row that
            ' has data.
            Dim sheet = sprOutLab.Sheets(0)
            For i = 0 To sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim cell = sheet.Cells(i, sheet.Columns("S").Index)
                ' A row is processed only when its "S" cell has no cell type of its own and holds
                ' a true value. A cell that is false or empty makes Not cell.Value true, so the
                ' row is skipped.
                If cell.CellType IsNot Nothing OrElse Not cell.Value Then
                    Continue For
                End If
                ' Only rows without a collection date get collection registered, so rows already
                ' collected are not saved twice. The row's GdKey, kept in the Tag of column 0,
                ' carries the Auto column value into BarCodeSave and BlWaitSave.
                If String.IsNullOrWhiteSpace(CellX(sheet, i, sheet.Columns("채혈일자").Index).Text) Then
                    Dim key = CType(sheet.Cells(i, 0).Tag, GdKey)
                    key.chAuto = CellX(sheet, i, sheet.Columns("Auto").Index).Text
                    '채혈정보 저장

                    BarCodeSave(key)
                    '채혈체크 (체크안함) -->채혈 처리   
                    BlWaitSave(key, LUsrR.ID)
                    ' The grid is updated in place, so the rows no longer look uncollected. The
                    ' reception date comes from key.Ymd, so eight digits become a dashed 4-2-2
                    ' form, and the collection date becomes today's yyyyMMdd.
                    CellX(sheet, i, sheet.Columns("접수일자").Index).Value = sFormat(key.Ymd, "0000-00-00")
                    CellX(sheet, i, sheet.Columns("채혈일자").Index).Value = DateTime.Now.ToString("yyyyMMdd")
                End If
            Next

        End If

        sYoKiho = Trim(sKihoHear)

        ' Mode "3" returns here, before the per-code credential checks. It needs a business ID,
        ' and it re-enables the buttons whether bizLabSend succeeds or not; only a success reloads
        ' the list.
        If sYoKiho = "3" Then

            If Val(sSaupID) < 1 Then

                Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub

            End If

            buttonEnabled(False)

            If bizLabSend(sSutakKiho, sWardID, sSutakKihoNm, SearchDir, sSaupID) = True Then

                Call ListLoad()

            End If

            buttonEnabled(True)

            Exit Sub

        End If


        ' Credential checks for codes that Is씨젠 does not match. Code "41340990" needs sKihoAud to
        ' be exactly 8 numeric characters. The three codes in the second case need nothing more.
        ' Every other code needs both a web ID and a password.
        If YKihoUtils.Is씨젠(sWardID) = False Then

            Select Case Trim(sWardID)

                Case "41340990"

                    If VB.Trim(sKihoAud) = "" Or Len(sKihoAud) <> 8 Or IsNumeric(sKihoAud) = False Then

                        Msg("거래처코드(요양기호)가 등록되지 않았습니다.!!" & vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")
                        cmbSutakKiho.Focus()
                        Exit Sub

                    End If

                Case "34322582", "12340570", "12364665" '(주)랩소피아

                Case Else

                    If VB.Trim(sWebID) = "" Then

                        Msg(sSutakKiho & "-" & sSutakKihoNm & "은(는) 아이디가 등록되어있지 않습니다.!!" & vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")

                        cmbSutakKiho.Focus()
                        Exit Sub

                    End If

                    If VB.Trim(sWebPass) = "" Then

                        Msg(sSutakKiho & "-" & sSutakKihoNm & "은(는) 패스워드가 등록되어있지 않습니다.!!" & vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")

                        cmbSutakKiho.Focus()
                        Exit Sub

                    End If
            End Select

        End If



        '---------전송건수업데이트 2010.02.10
        Call buttonEnabled(False)


        'result_type = 1 : Active-Xs
        'result_type = 2 : Web Brower (Active-Xs)
        'result_type = 3 : SCL(sinlink)
        'result_type = 4 : Excel

        Call modOutLab.labSiteStatusSend(sSaupID, sWardID, sSutakKihoNm, sKihoHear, sKihoAud)

        '씨젠인경우
        If YKihoUtils.Is씨젠(sWardID) = True Then

            ' For codes matched by Is씨젠, mode "2" uses SeeGeneUpLoad. Every other mode builds a
            ' file with OutLabSendSCL and uploads it through the embedded Chromium browser, then
            ' returns, so these codes never reach the Select below.
            If sKihoHear = "2" Then

                If SeeGeneUpLoad(SearchDir, sSuTakID, sKihoAud, sWebID, sWebPass) = True Then

                    Msg("씨젠으로 위탁검사가 전송되었습니다.!!", MessageBoxButtons.OK, 1, "")
                    Call ListLoad()

                End If

            Else

                sTabOutLab.SelectedTabIndex = 1
                ' FileDir is still empty here. The later browser navigation reads whatever value
                ' this call leaves in it, and a False result re-enables the buttons and exits
                ' before any browser work.
                If _cont.OutLabSendSCL(FileDir, SearchDir, sWardID, sPath) = False Then

                    buttonEnabled(True)
                    Exit Sub

                End If

                ' The browser is attached to SuperTabControlPanel2 before navigation. Tab index 1
                ' is selected first in every browser-based branch.
                ChromiumWebBrowserGallevel.SetChromiumWebBrowser(cWeb, SuperTabControlPanel2)

                Await _cont.NavigateChromeBrowser(cWeb, sWebID, sWebPass, sWardID, FileDir)

                SendingEnd()

                buttonEnabled(True)
                Exit Sub

            End If

        End If


        '------------종목없이 일괄전송 (발행된종목만 전송) 
        Select Case Trim(sWardID) '의뢰기관코드

            Case "41338995"

                If sKihoHear = "1" Then 'Active X

                    sTabOutLab.SelectedTabIndex = 1

                    Dim oList As List(Of SendLab)

                    ' This code, in mode "1", builds its list with both flags True. An empty list
                    ' ends the routine with a message. Otherwise NTL_Upload writes an Excel file
                    ' for the date and code, and NTL_WebController drives WebOutLab with the
                    ' stored credentials.
                    oList = GetSendLabList(True, True)

                    If oList.Count = 0 Then

                        Msg("전송할 항목이 없습니다.", MessageBoxButtons.OK, 1, "")

                        buttonEnabled(True)
                        Exit Sub

                    End If

                    Dim Upload As New NTL_Upload(oList)
                    Upload.SaveExcel(SearchDir, sWardID)

                    Dim Web As New NTL_WebController(WebOutLab, sWebID, sWebPass)

                    If Web.Show_Upload() Then

                        SendingEnd()

                    End If

                End If

            Case "11366036", "41349890"
                'BioClinic-1, BioClinic-2
                If sKihoHear = "1" Then

                    sTabOutLab.SelectedTabIndex = 1

                    ' Exit Select skips the upload when no file was produced and continues to the
                    ' final buttonEnabled(True). Unlike the branch at 192, no Exit Sub is used
                    ' here.
                    If _cont.OutLabSendSCL(FileDir, SearchDir, sWardID, sPath) = False Then Exit Select

                    Dim NTL As New ChromeBrowserSCL(cWeb, sWebID, sWebPass)

                    ChromiumWebBrowserGallevel.SetChromiumWebBrowser(cWeb, SuperTabControlPanel2)

                    Await NTL.Navigate_Upload(FileDir)

                    SendingEnd()

                ElseIf sKihoHear = "4" Then

                    ' Every mode "4" branch follows the same steps: build the list, stop with a
                    ' message if it is empty, send through a RestApi client, and on True call
                    ' SendingEnd and reload. What each client is built from differs: sKihoAud
                    ' here, the web credentials at 319, 339 and 398, and nothing at 493.
                    Dim list = Me.GetSendLabList(True, False)
                    If list.Count = 0 Then
                        Msg("전송할 항목이 없습니다.", MessageBoxButtons.OK, 1, "")
                        buttonEnabled(True)
                        Exit Sub
                    End If

                    Dim Client = New RestApi.SclGateway(sKihoAud)
                    Dim rst = Await Client.SendOrders(list)
                    If rst = True Then
                        SendingEnd()
                        Call ListLoad()
                    End If

                End If

            Case "11357541", "41341473", "34354301"
                'E-One-1, E-One-2, E-One-3
                sTabOutLab.SelectedTabIndex = 1

                If _cont.OutLabSendSCL(FileDir, SearchDir, sWardID, sPath) = False Then Exit Select

                ' These codes build a file with OutLabSendSCL regardless of mode. EOne then runs
                ' with the credentials, date and institution code, and only a True result from
                ' EOneUpload marks the sending as finished.
                EOne(WebOutLab, lblInfo, sWebID, sWebPass, SearchDir, sSutakKiho)

                If EOneUpload(WebOutLab, lblInfo, FileDir, SearchDir) = True Then

                    SendingEnd()

                End If

            Case "41303059", "36335347"
                'Humasis-1, Humasis-2
                If sKihoHear = "1" Then

                    sTabOutLab.SelectedTabIndex = 1

                    If _cont.OutLabSendSCL(FileDir, SearchDir, sWardID, sPath) = False Then Exit Select

                    ChromiumWebBrowserGallevel.SetChromiumWebBrowser(cWeb, SuperTabControlPanel2)

                    Await _cont.NavigateChromeBrowser(cWeb, sWebID, sWebPass, sWardID, FileDir)

                    SendingEnd()

                ElseIf sKihoHear = "4" Then

                    Dim list = Me.GetSendLabList(True, False)
                    If list.Count = 0 Then
                        Msg("전송할 항목이 없습니다.", MessageBoxButtons.OK, 1, "")
                        buttonEnabled(True)
                        Exit Sub
                    End If

                    Dim Client = New RestApi.GCLabs녹십자(sWebID, sWebPass)
                    Dim rst = Await Client.SendOrders(list, "NULL")
                    If rst = True Then
                        SendingEnd()
                        Call ListLoad()
                    End If

                End If

            Case "12320871", "31379010", "41355709"
                'One-Lab.Net

                If sKihoHear = "4" Then
                    ' In this mode "4" branch, the list is built with both flags True. The result
                    ' of SendOrders is tested directly, without Await. Modes other than "4" take
                    ' the browser path, where SendingEnd runs only if the navigation returns True.
                    Dim list = Me.GetSendLabList(True, True)
                    If list.Count = 0 Then
                        Msg("전송할 항목이 없습니다.", MessageBoxButtons.OK, 1, "")
                        buttonEnabled(True)
                        Exit Sub
                    End If

                    Dim Client = New RestApi.랩지노믹스.Post(sWebID, sWebPass)
                    Dim rst = Client.SendOrders(list)

                    If rst = True Then
                        SendingEnd()
                    End If
                Else
                    sTabOutLab.SelectedTabIndex = 1

                    If _cont.OutLabSendSCL(FileDir, SearchDir, sWardID, sPath) = False Then Exit Select

                    ChromiumWebBrowserGallevel.SetChromiumWebBrowser(cWeb, SuperTabControlPanel2)

                    If Await _cont.NavigateChromeBrowser(cWeb, sWebID, sWebPass, sWardID, FileDir) Then

                        SendingEnd()
                    End If

                End If
            Case "35322187"

                ' This code has no mode check. On success it shows a message and reloads the list,
                ' but it does not call SendingEnd.
                If LeeGEUpLoad(SearchDir, sSuTakID, sKihoAud, sWebID, sWebPass) = True Then

                    Msg("가람진단검사의학과로 위탁검사가 전송되었습니다.!!", MessageBoxButtons.OK, 1, "")
                    Call ListLoad()

                End If

            Case "11365200", "34354255"
                'SML-1	, SML-2
                If VB.Trim(sKihoHear) <> "4" Then
                    sTabOutLab.SelectedTabIndex = 1
                Else
                    sTabOutLab.SelectedTabIndex = 0
                End If

                Select Case VB.Trim(sKihoHear)
                    Case "1"
                        If _cont.OutLabSendSCL(FileDir, SearchDir, sWardID, sPath) = False Then Exit Select

                        ChromiumWebBrowserGallevel.SetChromiumWebBrowser(cWeb, SuperTabControlPanel2)

                        If Await New SML_WebController(cWeb, sWebID, sWebPass).Navigate_Upload(FileDir) = True Then
                            SendingEnd()
                        End If

                    Case "2" '삼광의료재단 
                        If SMLUpLoad(SearchDir, sKihoAud, sWebID, sWebPass) = True Then
                            MsgBox("삼광의료재단 위탁검사가 전송되었습니다.!!", MsgBoxStyle.Information, "가온정보 (주)")
                            Call ListLoad()
                        End If
                    Case "4"
                        Dim list = Me.GetSendLabList(True, False)
                        If list.Count = 0 Then
                            Msg("전송할 항목이 없습니다.", MessageBoxButtons.OK, 1, "")
                            buttonEnabled(True)
                            Exit Sub
                        End If

                        Dim Client = New RestApi.삼광의료재단(sWebID, sWebPass)
                        Dim rst = Await Client.SendOrders(list)
                        If rst = True Then
                            SendingEnd()
                            Call ListLoad()
                        End If
                End Select
            ' This code only switches to tab 1 and sends nothing; it then falls through to the
            ' final buttonEnabled(True).
            Case "35320222"
                '고려대 (구로)
                sTabOutLab.SelectedTabIndex = 1

            ' These two codes also skip the credential checks at 139. SProUpLoad is called with an
            ' empty string here, but with sWardID for code "12364665", which acts only in mode
            ' "2".
            Case "34322582", "12340570"
                'Mobacs-1	, Mobacs-2
                '----웹보라 --2014년 07월 04일

                If SProUpLoad("") = True Then
                    Msg("위탁검사가 전송되었습니다.!!", MessageBoxButtons.OK, 1, "")
                    Call ListLoad()
                End If

            ' This is the code whose sKihoAud must pass the 8-digit numeric check before buttons
            ' are disabled.
            Case "41340990"

                If sinwonUpLoad(SearchDir, sSuTakID, sKihoAud, sWebID, sWebPass) = True Then

                    Msg("신원의학연구소로 위탁검사가 전송되었습니다.!!", MessageBoxButtons.OK, 1, "")
                    Call ListLoad()

                End If

            Case "37353951"

                If yujinUpLoad(SearchDir, sSuTakID, sKihoAud, sWebID, sWebPass) = True Then

                    Msg("유진진단검사의학과로 위탁검사가 전송되었습니다.!!", MessageBoxButtons.OK, 1, "")
                    Call ListLoad()

                End If

            Case "38344335" '운경병리과

                If wunkyungUpLoad(SearchDir, sSuTakID, sKihoAud, sWebID, sWebPass) = True Then

                    Msg("운경병리과로 위탁검사가 전송되었습니다.!!", MessageBoxButtons.OK, 1, "")
                    Call ListLoad()

                End If


            Case "12364665" '(주)랩소피아

                Select Case VB.Trim(sKihoHear)

                    Case "2"

                        If SProUpLoad(sWardID) = True Then

                            Msg("위탁검사가 전송되었습니다.!!", MessageBoxButtons.OK, 1, "")
                            Call ListLoad()

                        End If

                End Select


            Case "34343628", "34330330"
                'NTL-1	, NTL-2
                Select Case VB.Trim(sKihoHear)
                    ' In mode "1", BML runs with the credentials, date and institution code. Then
                    ' BMLUpLoad sends the file built by OutLabSendSCL.
                    Case "1"
                        sTabOutLab.SelectedTabIndex = 1

                        If _cont.OutLabSendSCL(FileDir, SearchDir, sWardID, sPath) = False Then Exit Select

                        Call BML(WebOutLab, lblInfo, sWebID, sWebPass, SearchDir, sSutakKiho)

                        If BMLUpLoad(WebOutLab, lblInfo, FileDir) = True Then

                            SendingEnd()

                        End If
                    Case "2"
                        If SProUpLoad("") = True Then

                            Msg("위탁검사가 전송되었습니다.!!", MessageBoxButtons.OK, 1, "")
                            Call ListLoad()

                        End If
                    Case "4"
                        Dim list = Me.GetSendLabList(True, False)

                        If list.Count = 0 Then
                            Msg("전송할 항목이 없습니다.", MessageBoxButtons.OK, 1, "")
                            buttonEnabled(True)
                            Exit Sub
                        End If

                        Dim Client = New RestApi.BmlGateway
                        Dim rst = Await Client.SendOrders(list)

                        If rst = True Then
                            SendingEnd()
                            Call ListLoad()
                        End If

                End Select

            Case "41344502", "41388127" '"SD의학연구소"
                Select Case VB.Trim(sKihoHear)

                    Case "1"

                        ' Mode "1" reuses LeeGEUpLoad, the routine used for code "35322187".
                        ' Unlike that case, it also calls SendingEnd before the message.
                        If LeeGEUpLoad(SearchDir, sSuTakID, sKihoAud, sWebID, sWebPass) = True Then


                            SendingEnd()

                            Msg("`SD의학연구소`로 위탁검사가 전송되었습니다.!!", MessageBoxButtons.OK, 1, "")
                            Call ListLoad()

                        End If

                    Case "2"

                        ' This is the only branch whose exception is caught. The message shows
                        ' ex.Message, and control continues to the final buttonEnabled(True).
                        Try
                            If sqLabUpload(SearchDir, sSuTakID, sKihoAud, sWebID, sWebPass) = True Then

                                SendingEnd()

                                Msg("`SD의학연구소`로 위탁검사가 전송되었습니다.!!", MessageBoxButtons.OK, 1, "")
                                Call ListLoad()

                            End If
                        Catch ex As Exception
                            Msg("`SD의학연구소`로 위탁검사를 전송하지 못했습니다.!!" & vbCrLf & ex.Message, MessageBoxButtons.OK, 1, "")
                        End Try

                End Select


            Case Else

        End Select


        ' Branches that end through Exit Select, through a failed send or through an unmatched
        ' code all arrive here, so the buttons disabled before sending are enabled again.
        buttonEnabled(True)


    End Sub

#End Region


End Class
