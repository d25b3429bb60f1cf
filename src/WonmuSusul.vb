' Entry points that open the surgery booking, surgery, schedule and reservation-list forms. The
' booking and surgery forms reuse an instance found by name in Application.OpenForms once the
' surgery-room read check passes. The schedule form is instead closed and rebuilt around the
' caller's callback. EMRAuthLoad copies certificate data from the user and, depending on
' workstation settings, sets the signing mode and may prompt for a signature or certificate login.
' ReservationListController links a list view to today's operations, joined to patient records,
' and passes a chosen row to the caller's callback.
Imports System.ComponentModel
Imports ComPublic.clsModuleED
Imports CF = cspModCommon.modConstants
Imports VS = cspVarSetup.clsVarSetup
Imports CM = cspModCommon.modCommon
Imports CR = cspModCommon.clsReflection
Imports CS = cspModComSpread.modComSpread
Imports System.Data.SqlClient
Imports cspModCommon.modConstants
Imports cspModCommon
Imports Devcomponents.DotNetBar
Imports System.Collections.Generic
Imports System.Linq
Imports System.Runtime.Caching
Imports System.Runtime.InteropServices
Imports cspControls
Imports FarPoint
Imports DevExpress.XtraEditors
Imports DX = DevExpress.XtraEditors
Imports DC = cspControls.clsControls

Public Class clsSusul

    ''' <summary>
    ''' Reuses an already open booking form by name, so only one instance exists. Nothing opens
    ''' unless the surgery-room read check passes. Returns True when the booking form was shown.
    ''' </summary>
    Function SusulYeyakLoad(tUsrR As VS.userRecord, EMRSIGN As Integer, EMRSignFile As String, EMRSignAuto As String, Optional Chart As String = "", Optional Jinchal As String = "") As Boolean
        Dim nForm As FORM
        Dim frmChk As FORM = Application.OpenForms("frmSusulYeyak")

        ' If the check fails, nothing opens and the function ends with Boolean's default, False.
        If CM.authReadFromID(tUsrR, "수술실", True) = True Then

            If frmChk IsNot Nothing Then
                nForm = CType(frmChk, frmSusulYeyak)
            Else
                nForm = New frmSusulYeyak()
            End If

            ' With no reservation category set up for surgery, the reservation settings screen
            ' opens instead and Exit Function returns False.
            If Get_ykGubun() = "" Then
                Msg("▷ 예약관리 설정" & vbNewLine & vbNewLine & " - 세부구분이 `2 수술`로 등록된 항목이 없습니다." & vbNewLine & " - 등록 후 사용해주세요.", MessageBoxButtons.OK, 1, "")
                DllReflection("cspWonmu.dll", "clsWonmu").ReserveLoad(Nothing, Nothing, Nothing, tUsrR, , , , , , , , "설정")
                Exit Function
            Else
                With CType(nForm, frmSusulYeyak)
                    .mUsrR = tUsrR
                    .EMRSIGN = EMRSIGN
                    .EMRSignFile = EMRSignFile
                    .EMRSIGNAUTO = EMRSignAuto
                    .Jinchal = Jinchal

                    ' The fields are assigned before FirstSetting and Show, so a reused form also
                    ' picks up the current caller's values.
                    .FirstSetting(Chart)
                    .Show()
                    .Activate()
                End With
                Return True
            End If

        End If
    End Function

    Sub SusulLoad(tUsrR As VS.userRecord, EMRSIGN As Integer, EMRSignFile As String, EMRSignAuto As String, Ymd As String, Optional PJinchal As String = "")
        Dim nForm As FORM
        Dim frmChk As FORM = Application.OpenForms("frmSusul")

        If CM.authReadFromID(tUsrR, "수술실", True) = True Then

            If frmChk IsNot Nothing Then
                nForm = CType(frmChk, frmSusul)
            Else
                nForm = New frmSusul()
            End If

            ' A login log entry is written on every call, including when an already open form is
            ' reused.
            tUsrR.plogAuto = LoginLogInsert(tUsrR, "수술실")

            With CType(nForm, frmSusul)
                .mUsrR = tUsrR
                .EMRSIGN = EMRSIGN
                .EMRSignFile = EMRSignFile
                .EMRSIGNAUTO = EMRSignAuto
                .PJinchal = PJinchal

                ' The form's sign fields are passed ByRef, so the signing mode and signature
                ' values chosen in EMRAuthLoad are written back into the form.
                EMRAuthLoad(.CertR, .mUsrR, "수술실", .EMRSIGN, .EMRSignFile, .EMRSIGNAUTO)

                .FirstSetting(Ymd)
                .Show()
            End With
        End If
    End Sub
    Sub SusulScheduleLoad(tUsrR As VS.userRecord, [date] As Date, actionDateRoom As Action(Of Date, String))
        Dim nForm As FORM
        Dim frmChk As FORM = Application.OpenForms("frmSusulSchedule")
        ' The old instance is closed and disposed so that the new form is bound to this call's
        ' callback and date.
        If frmChk IsNot Nothing Then
            frmChk.Close()
            frmChk.Dispose()
            frmChk = Nothing
        End If

        nForm = New frmSusulSchedule(actionDateRoom)
        CType(nForm, frmSusulSchedule).FirstSetting([date])
        nForm.Show()
    End Sub

    Friend Function EMRAuthLoad(ByRef EMRCertR As VS.EMRCertRecord, tusrR As VS.userRecord, nProgram As String,
                            ByRef EMRSIGN As Integer, ByRef EMRSignFile As String, ByRef EMRSignAuto As String) As Boolean
        EMRCertR.certID = tusrR.certID
        EMRCertR.certDN = tusrR.certDN
        EMRCertR.certNumber = tusrR.certNumber

        ' When signing is enabled, Setup136 = "1" selects mode 2 and any other value selects mode
        ' 1.
        If UCase(WSREC.Setup240) = "Y" Then '설정>기본환경설정>환경설정>진료관련> 사인사용
            If Trim(WSREC.Setup136) = "1" Then
                EMRSIGN = 2
            Else
                EMRSIGN = 1
            End If

            ' The prompt appears only in mode 2 without an automatic signature; Val turns "" or
            ' non-numeric text into 0, so those cases prompt too.
            If EMRSIGN = 2 And Val(EMRSignAuto) = 0 Then
                If Msg("사인을 하시겠습니까?" & vbCrLf & vbCrLf & " 사인을 하지 않으면 저장(삭제) 할 수 없습니다.!!", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.Yes Then
                    Dim ymd As String = Format(DateTime.Now, "yyyyMMdd")
                    DllReflection("cspLogin.dll", "clsLogin").EMRSignRequest(tusrR, ymd, nProgram, EMRSignFile, EMRSignAuto)
                End If
            End If
        End If

        If UCase(WSREC.Setup30) = "Y" Then '설정>기본환경설정>환경설정>진료관련> 인증로그인(전자인증)
            EMRCertR.certIndex = Val(WSREC.Setup32)

            ' Out-of-range values fall back to 1; for example Setup32 "5" or "" (Val 0) both
            ' become 1. Case 1 logs in without asking and ignores the result, while cases 2 and 3
            ' ask first and store the outcome in certYes.
            If EMRCertR.certIndex < 1 Or EMRCertR.certIndex > 3 Then EMRCertR.certIndex = 1
            Select Case EMRCertR.certIndex
                Case 1 '프로그램 발급용
                    EMRCertLogin(EMRCertR, True, False)
                Case 2, 3 '개인, 웹발급용
                    If Msg(" 인증서로그인 하시겠습니까?" & vbCrLf & vbCrLf & " 인증서 로그인을 하지 않으면 저장(삭제) 할 수 없습니다.!!", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.Yes Then
                        EMRCertR.certYes = EMRCertLogin(EMRCertR, False, False)
                    End If
            End Select
        End If

        ' True is returned whatever the user chose in the prompts.
        Return True
    End Function

    Public Shared Sub ShowReservation(action As Action(Of YkModel))
        Dim view = New frm예약리스트
        Dim controller = New ReservationListController(view,
                                                       action)
        view.Show()
    End Sub
End Class

Public Class ReservationListController
    Private ReadOnly _view As IReservationList
    Private ReadOnly _action As Action(Of YkModel)
    Sub New(view As IReservationList,
            action As Action(Of YkModel))
        _view = view
        _action = action
        ' The controller registers with the view before Clear and Search run, so the view can call
        ' Search and Selected back.
        _view.SetController(Me)

        _view.Clear()
        _view.SearchDate = Date.Now
        Search()
    End Sub

    Friend Sub Search()
        ' The date is passed as an eight-digit yyyyMMdd string.
        Dim list = YkModel.GetOperations(_view.SearchDate.ToString("yyyyMMdd"))
        If list.Count > 0 Then
            ' Patient rows are fetched only for the charts found; each chart is wrapped in quotes
            ' with inner quotes doubled, so A'1 becomes 'A''1'. Skipping this when the list is
            ' empty avoids an empty IN ().
            Dim wjList = WjData.GetList(Nothing, "wj_chart, wj_birthday, wj_sex, wj_hptel", $"AND wj_chart IN ('{String.Join("','", list.Select(Function(x) Replace(x.chart, "'", "''")).ToList)}')", False)

            ' This is an inner join, so operations with no matching patient record are dropped
            ' from the list.
            Dim joinList = (From yk In list Join wj In wjList On yk.chart Equals wj.chart Select (yk, wj))
            _view.LoadList(joinList)
        Else
            _view.Clear()
        End If
    End Sub

    Friend Sub Selected(yk As YkModel)
        ' If no callback was given, selecting a row does nothing.
        _action?.Invoke(yk)
    End Sub

End Class
