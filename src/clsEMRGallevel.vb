' Each public method opens one screen or runs one task of the EMR suite. Most launchers follow the
' same path. FormActing stops a second copy of a form, and ComNameSeek runs. EMRAuthLoad may then
' ask for an EMR signature and a certificate login. The caller's user record is stored in a
' module-level field, LoginLogInsert's return value is put on the form's LogAuto, and the form is
' shown modeless. The methods share state held outside the class: myCon, WSREC, the per-screen
' user and certificate records, EMRSIGN, EMRSignFile and EMRSignAuto. CheopDataReadFromDR builds
' an hCheopDataRecord from a row plus two follow-up queries, and CheopLoad either prints that
' record's sheet or places it into a spread.
Imports FarPoint.Win.Spread
Imports System.Windows.Forms
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspChPrint.Lineprn95
Imports cspModComRecord
Imports cspVarSetup
Imports cspVarSetup.clsVarSetup
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports cspCalculateStructure.clsCalculateStructure

Public Class clsEMRGallevel

    ''' <summary>
    ''' Looks for an open frmOptometry in Application.OpenForms by name, so only one instance is
    ''' kept; an existing one is activated and re-maximized instead of being created again.
    ''' </summary>
    Public Sub Optometry(ByVal mUsrR As clsVarSetup.userRecord)
        Dim openedForm As Form = Application.OpenForms("frmOptometry")
        If openedForm IsNot Nothing Then
            openedForm.Activate()
            openedForm.WindowState = FormWindowState.Maximized
            Return
        End If

        ' Set before the constructor runs, so modEMRGallevel.mUsrR already holds this user while
        ' frmOptometry is being built.
        modEMRGallevel.mUsrR = mUsrR
        Dim 안경갯수세기폼 As New frmOptometry(mUsrR) With {
            .WindowState = FormWindowState.Maximized
        }
        안경갯수세기폼.Show()
    End Sub

    Public Sub Besik(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tusrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Long = 0)
        ' When FormActing reports True for this form name, the launcher exits and no second
        ' instance is created; the launchers below repeat this guard.
        Dim fg = FormActing("FrmEMRBesik", True)
        If fg = True Then Exit Sub

        Dim Frm As New FrmEMRBesik
        ' LoadingHwnd arrives as Long and is narrowed with CInt, which throws OverflowException
        ' for a value above Integer.MaxValue.
        Frm.LoadingHwnd = CInt(tLoadingHwnd)
        ' The caller's user goes into module-level eUsrR; unlike Bangsa or Mulri, neither
        ' ComNameSeek nor EMRAuthLoad runs for this screen.
        eUsrR = tusrR
        Frm.Left = 0
        Frm.Top = 0
        ' LoginLogInsert takes the user and a department label, and its return value is kept on
        ' the form as LogAuto.
        Frm.LogAuto = LoginLogInsert(eUsrR, "영양실")
        Frm.Show()
    End Sub

    Public Sub Bangsa(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tusrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Long = 0)
        Dim fg = FormActing("FrmEMRBang", True)
        If fg = True Then Exit Sub

        Dim Frm As New FrmEMRBang
        ComNameSeek()
        ' A fresh certificate record on every open. The 7 is the 1-based position in
        ' WSREC.Setup232 whose "Y" enables the signature and certificate steps for this screen
        ' (see EMRAuthLoad).
        bCertR = New clsVarSetup.EMRCertRecord
        EMRAuthLoad(bCertR, tusrR, "방사선실", 7)
        Frm.WindowState = FormWindowState.Normal

        Frm.LoadingHwnd = CInt(tLoadingHwnd)
        ' Gubun "05" matches the code GallevelResult assigns when its form is on tab 1.
        Frm.ChartData.Gubun = "05"
        Frm.Left = 0
        Frm.Top = 0
        bUsrR = tusrR
        Frm.LogAuto = LoginLogInsert(bUsrR, "방사선실")

        Frm.Show()
    End Sub

    Public Sub BangPan(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tusrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Long = 0)
        Dim fg = FormActing("FrmEMRBangPan", True)
        If fg = True Then Exit Sub

        Dim Frm As New FrmEMRBangPan
        ComNameSeek()

        bpCertR = New clsVarSetup.EMRCertRecord
        ' Position 9 of Setup232 governs this screen; Gubun "09" below matches tab 2 in
        ' GallevelResult.
        EMRAuthLoad(bpCertR, tusrR, "방사선판독실", 9)

        Frm.LoadingHwnd = CInt(tLoadingHwnd)
        Frm.CurrentPatient.Gubun = "09"
        Frm.Left = 0
        Frm.Top = 0
        bpUsrR = tusrR
        Frm.LogAuto = LoginLogInsert(bpUsrR, "방사선판독실")

        Frm.Show()
    End Sub

    Public Sub Lab(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tusrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Long = 0)
        Dim fg = FormActing("FrmEMRLab", True)
        If fg = True Then Exit Sub

        Dim Frm As New FrmEMRLab
        ComNameSeek()
        ' These run against the module-level myCon and WSREC.DBDir after the form object exists
        ' but before Show. TableCreate is used for the blood tables, and TableExist with True for
        ' the mapping tables.
        TableCreate(myCon, "", WSREC.DBDir, "bloodbase")
        TableCreate(myCon, "", WSREC.DBDir, "bloodin")
        TableCreate(myCon, "", WSREC.DBDir, "bloodout")
        TableExist(myCon, "", WSREC.DBDir, "bizmappinglist", True)
        TableExist(myCon, "", WSREC.DBDir, "bizmappingcode", True)

        Frm.WindowState = FormWindowState.Normal
        Frm.LoadingHwnd = CInt(tLoadingHwnd)
        Frm.Left = 0
        Frm.Top = 0
        LUsrR = tusrR
        Frm.LogAuto = LoginLogInsert(LUsrR, "검사실")
        Frm.Show()
    End Sub

    Public Sub Mulri(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Long = 0)
        Dim fg = FormActing("FrmEMRMulri", True)
        If fg = True Then Exit Sub

        Dim Frm As New FrmEMRMulri
        ComNameSeek()
        mCertR = New clsVarSetup.EMRCertRecord
        ' Position 1 of Setup232 controls this screen. hMulri reads the same position but passes
        ' NotSign, so only the certificate step can apply there.
        EMRAuthLoad(mCertR, tUsrR, "물리치료실", 1)

        Frm.WindowState = FormWindowState.Normal
        Frm.LoadingHwnd = CInt(tLoadingHwnd)
        Frm.CurrentRecord.Gubun = "04" '물리치료실 001=외과,003=정형외과,000=내과 일반 //추가 : 소아과 007, 물리치료실 : 04
        Frm.Location = New Point(0, 0)
        mUsrR = tUsrR
        Frm.LogAuto = LoginLogInsert(mUsrR, "물리치료실")
        Frm.Show()
    End Sub

    Public Sub hTangJe(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Integer = 0)
        Dim fg = FormActing("frmhEMRTangJe", True)
        If fg = True Then Exit Sub

        Dim Frm As New frmhEMRTangJe
        Frm.LoadingHwnd = tLoadingHwnd
        ComNameSeek()

        htUsrR = tUsrR

        ' No EMRAuthLoad call here; only the user and Gubun "01" are set before logging and
        ' showing.
        Frm.GdState.Gubun = "01" '탕제실
        Frm.LogAuto = LoginLogInsert(htUsrR, "탕제실")
        Frm.Show()

    End Sub

    Public Sub hMulri(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Integer = 0)
        Dim fg = FormActing("frmhEMRMulri", True)
        If fg = True Then Exit Sub

        Dim Frm As New frmhEMRMulri
        Frm.LoadingHwnd = tLoadingHwnd
        ComNameSeek()

        hmCertR = New clsVarSetup.EMRCertRecord
        ' NotSign True jumps past the signature prompt, so only the certificate-login check in
        ' EMRAuthLoad can run.
        EMRAuthLoad(hmCertR, tUsrR, "한방물리치료실", 1, True)
        hmUsrR = tUsrR

        Frm.CurrentRecord.Gubun = "02" '물리치료실
        Frm.LogAuto = LoginLogInsert(hmUsrR, "한방물리치료실")
        Frm.Show()

    End Sub

    Public Sub hGumsa(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Integer = 0)
        Dim fg = FormActing("frmhEMRGumsa", True)
        If fg = True Then Exit Sub

        Dim Frm As New frmhEMRGumsa
        Frm.LoadingHwnd = tLoadingHwnd
        ComNameSeek()

        hgCertR = New clsVarSetup.EMRCertRecord
        ' Position 5 of Setup232 with NotSign, so only the certificate step applies.
        EMRAuthLoad(hgCertR, tUsrR, "한방검사실", 5, True)
        hgUsrR = tUsrR

        Frm.GdInfo.Gubun = "03"
        Frm.LogAuto = LoginLogInsert(hgUsrR, "한방검사실")
        Frm.Show()
    End Sub

    Public Sub hChimGu(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tUsRR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Integer = 0)
        Dim fg = FormActing("frmhEMRChimGu", True)
        If fg = True Then Exit Sub

        Dim Frm As New frmhEMRChimGu
        Frm.LoadingHwnd = tLoadingHwnd
        ComNameSeek()


        hcCertR = New clsVarSetup.EMRCertRecord
        ' Position 3 of Setup232 with NotSign. Unlike the other launchers, no LoginLogInsert runs
        ' and LogAuto is not set; the user goes to the form's CurrentUser instead of a module
        ' field.
        EMRAuthLoad(hcCertR, tUsRR, "한방침구실", 3, True)

        Frm.CurrentUser = tUsRR
        Frm.GdData.Gubun = "04"
        Frm.Show()
    End Sub

    Public Sub UmuMulriPrt(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, ByVal Chart As String, ByVal Symd As String, ByVal Eymd As String, Optional ByVal YangBangChk As Boolean = True)
        ' Builds a frmPhysicalTherapy that is never shown: filters are filled, the form is hidden,
        ' and StartAndPrint does the work.
        Dim Frm As New frmPhysicalTherapy
        ' The form's user gets every permission flag set to "1", the same values usrAuthSetting
        ' writes, whatever rights the caller has.
        With Frm.CurrentUser
            .All = "1"
            .aSelect = "1"
            .aInsert = "1"
            .aUpdate = "1"
            .aDelete = "1"
            .aPrint = "1"
            .authIndex = "111111"
        End With
        ' YangBangChk True hides column 12 and False hides column 11, so exactly one of the two
        ' stays visible.
        Frm.YangBangYn = YangBangChk
        If Frm.YangBangYn = True Then
            Frm.Spread.Sheets(0).Columns(12).Visible = False
        Else
            Frm.Spread.Sheets(0).Columns(11).Visible = False
        End If
        ' Symd and Eymd are digit strings in yyyyMMdd form. Val makes them numbers, the mask
        ' "0000-00-00" inserts hyphens after the fourth and sixth digits, and CDate parses the
        ' result. Non-numeric input becomes 0, giving "0000-00-00", which CDate rejects with an
        ' exception.
        Frm.dtpSymd.Value = CDate(Format(Val(Symd), "0000-00-00"))
        Frm.dtpEymd.Value = CDate(Format(Val(Eymd), "0000-00-00"))
        ' Set before StartAndPrint so that call sees the option and the chart number.
        Frm.optGain.Checked = True
        Frm.txtChart.Text = Chart
        Frm.Visible = False
        Frm.StartAndPrint()
        Frm = Nothing
    End Sub

    Public Sub InstrOrderEntry(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String, ByVal bCode As String, ByVal Suname As String, ByVal Sex As String, ByVal Age As String, ByVal bsCode As String, ByVal Orders As String, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal callProgram As String = "")
        ' There is no FormActing guard, so every call opens another FrmPtOrder. mUsrR is assigned
        ' before InstrOrderLoad runs.
        ComNameSeek()
        Dim Frm As New FrmPtOrder
        mUsrR = tUsrR

        Frm.InstrOrderLoad(Saup, Weibgu, Chart, Yuhyung, Jinchal, Ymd, bCode, Suname, Sex, Age, bsCode, "")
        Frm.Show()
    End Sub

    Public Function InstrOrderList(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal callProgram As String = "") As String
        ' Returns an empty string both when the form is opened and when it is already open.
        Dim fg = FormActing("FrmPtOrderList", True)
        If fg = True Then Return ""

        Dim Frm As New FrmPtOrderList
        ComNameSeek()
        mUsrR = tUsrR
        ' Reassigning the ByVal parameter changes only this local; mUsrR keeps the record that was
        ' passed in. The same pattern appears in the next launchers.
        tUsrR = New clsVarSetup.userRecord
        Frm.JinchalShow = True
        Frm.Left = 0
        Frm.Top = 0
        Frm.Show()
        Return ""
    End Function

    Public Function PtScheduleList(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal callProgram As String = "") As String
        ' Hands the caller's user to FormManager and always returns an empty string.
        FormManager.Show물리치료스케줄현황(tUsrR)
        Return ""
    End Function

    Public Function PtScheduleEnd(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, ByVal Chart As String, ByVal Lymd As String, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional TewonTrue As Boolean = False, Optional nonMsgShow As Boolean = False) As Boolean
        ' usrAuthSetting writes "1" into every permission flag of tUsrR before it is copied to
        ' mUsrR, so instrOrderEnding runs with full rights. Its Boolean becomes the return value
        ' through the function name.
        usrAuthSetting(tUsrR)
        mUsrR = tUsrR
        PtScheduleEnd = instrOrderEnding(Chart, Lymd, TewonTrue, nonMsgShow)
    End Function

    Public Sub PtPatientScheduleList(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, ByVal Chart As String, ByVal Suname As String, ByVal Ymd As String, ByVal Sex As String, ByVal Age As String, ByVal bsCode As String, ByVal Jinchal As String, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal callProgram As String = "")
        Dim fg = FormActing("FrmPtPatientSchedule", True)
        If fg = True Then Exit Sub

        Dim Frm As New FrmPtPatientSchedule
        ComNameSeek()
        mUsrR = tUsrR
        tUsrR = New clsVarSetup.userRecord
        Frm.Left = 0
        Frm.Top = 0
        ' The patient values are loaded into the form before Show.
        Frm.patientScheduleLoad(Chart, Suname, Sex, Age, bsCode, Jinchal, Ymd)
        Frm.Show()
    End Sub

    Public Sub PtPatientStastics(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, ByVal oDong As String, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal callProgram As String = "")
        Dim fg = FormActing("FrmPtPatientStastics", True)
        If fg = True Then Exit Sub

        Dim Frm As New FrmPtPatientStastics
        ComNameSeek()
        mUsrR = tUsrR
        tUsrR = New clsVarSetup.userRecord
        Frm.Left = 0
        Frm.Top = 0
        ' bDong is assigned before FirstSetting so that initialization sees it.
        Frm.bDong = oDong
        Frm.FirstSetting()
        Frm.Show()
    End Sub

    Public Sub PtSickDateList(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, ByVal oDong As String, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal callProgram As String = "")
        Dim fg = FormActing("FrmPtSickDateList", True)
        If fg = True Then Exit Sub

        Dim Frm As New FrmPtSickDateList
        ComNameSeek()
        mUsrR = tUsrR
        tUsrR = New clsVarSetup.userRecord
        Frm.Left = 0
        Frm.Top = 0
        Frm.bDong = oDong
        Frm.Show()
    End Sub

    Public Function ptScheduleDateList(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal oJinchal As String = "", Optional ByVal oDong As String = "", Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal callProgram As String = "") As String
        Dim fg = FormActing("FrmPtScheduleDateList", True)
        If fg = True Then Return ""

        Dim Frm As New FrmPtScheduleDateList
        ComNameSeek()
        mUsrR = tUsrR
        tUsrR = New clsVarSetup.userRecord
        Frm.Left = 0
        Frm.Top = 0
        ' Both filters are assigned before firstSetting runs.
        Frm.bDong = oDong
        Frm.bJinchal = oJinchal
        Frm.firstSetting()
        Frm.Show()
        Return ""
    End Function

    Public Sub OutLabDownLoad(ByVal wSurec As SuRec, ByVal tCon As MySqlConnection, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Long = 0)
        Dim fg = FormActing("FrmOutLab", True)
        ' Unlike most launchers, an already open form triggers a message before returning.
        If fg = True Then
            Msg("위탁검사결과 조회 화면이 이미 사용중입니다.!!")
            Exit Sub
        End If

        Dim Frm As New FrmOutLab
        ' These table checks, the conversion and the directory creation run after the form object
        ' exists but before Show.
        TableExist(myCon, "", WSREC.DBDir, "dp", True)
        TableConv()
        MakeDirectory()

        TableExist(myCon, "", WSREC.DBDir, "bizmappinglist", True)
        TableExist(myCon, "", WSREC.DBDir, "bizmappingcode", True)

        Frm.LoadingHwnd = CInt(tLoadingHwnd)
        Frm.Left = 0
        Frm.Top = 0
        Frm.Show()
    End Sub

    Public Sub OutLabUpLoad(ByVal wSurec As SuRec, ByVal tCon As MySqlConnection, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Long = 0)
        Dim fg = FormActing("FrmOutLabUpLoad", True)
        If fg = True Then
            Msg("위탁검사전송 화면이 이미 사용중입니다.!!")
            Exit Sub
        End If

        Dim Frm As New FrmOutLabUpLoad
        ' The controller receives the form before it is shown; this method keeps no reference to
        ' the controller.
        Dim controller As New OutLabUploadController(Frm)
        TableExist(myCon, "", WSREC.DBDir, "dp", True)
        TableExist(myCon, "", WSREC.DBDir, "bizmappinglist", True)
        TableExist(myCon, "", WSREC.DBDir, "bizmappingcode", True)
        MakeDirectory()
        Frm.Show()
    End Sub

    Public Sub YakGuk(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Integer = 0)
        Dim fg = FormActing("FrmEMRYakGuk", True)
        If fg = True Then Exit Sub
        Dim aName As String = "약국"
        ' authReadFromID must return True for this user and label, otherwise nothing opens. The
        ' form then created is a DrugListForm.
        If authReadFromID(tUsrR, aName, True) = False Then Exit Sub

        Dim Frm As New DrugListForm
        yUsrR = tUsrR
        Frm.LoadingHwnd = tLoadingHwnd
        ComNameSeek()
        Frm.LogAuto = LoginLogInsert(yUsrR, "약국")
        Frm.Show()
    End Sub

    Public Sub Capture(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Integer = 0, Optional ByVal tSaup As String = "", Optional ByVal tWeibgu As String = "", Optional ByVal tChart As String = "", Optional ByVal tYuhyung As String = "", Optional ByVal tJinchal As String = "", Optional ByVal tYmd As String = "")
        Dim fg = FormActing("FrmEMRCapture", True)
        If fg = True Then Exit Sub

        Dim Frm As New FrmEMRCapture
        Frm.cusrR = tUsrR
        ' CapRecRead reads tUsrR.ID, so tUsrR must not be Nothing here even though the parameter
        ' is Optional.
        Frm.CapRecRead(tSaup, tWeibgu, tChart, tYuhyung, tJinchal, tYmd, tUsrR.ID)
        Frm.Show()
    End Sub

    Public Sub Jusa(Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Integer = 0)
        Dim fg = FormActing("FrmEMRJusa", True)
        If fg = True Then Exit Sub

        Dim Frm As New FrmEMRJusa
        jUsrR = tUsrR
        Frm.LoadingHwnd = tLoadingHwnd
        ComNameSeek()
        Frm.LogAuto = LoginLogInsert(jUsrR, "주사실")
        Frm.Show()
    End Sub

    Public Sub PhamInterfaceSend(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String, ByVal Gubun As String, ByVal SebuGubun As String, ByVal skCode As String, ByVal skMyung As String, Optional ByVal chSave As Boolean = False, Optional ByVal inFinished As Boolean = False, Optional ByVal tUser As String = "", Optional ByVal tappPath As String = "")
        ' Only the ID of module-level yUsrR is overwritten with tUser; its other fields keep
        ' whatever they held before. The phamilyun table is checked before PhamSend receives all
        ' the keys.
        yUsrR.ID = tUser
        TableExist(myCon, "", WSREC.DBDir, "phamilyun", True)
        PhamSend(Saup, Weibgu, Chart, Yuhyung, Jinchal, Ymd, Gubun, SebuGubun, skCode, skMyung, chSave, inFinished)
    End Sub

    Public Sub HyangJungPrint(ByVal tCon As MySqlConnection, ByVal twsRec As SuRec, ByVal twkSrec() As KwaSuRec, ByVal Ymd As String, Optional ByVal usrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Integer = 0, Optional ByVal Chart As String = "", Optional ByVal Were As Boolean = False, Optional ByVal EMRSignAuto As String = "", Optional ByVal JGubunText As String = "일반")
        ' No single-instance guard. Each call builds a new FrmEMRWardPrint with JGubunText, and
        ' the same Ymd fills both the start and end pickers, giving a one-day range.
        Dim myForm As New FrmEMRWardPrint(JGubunText)
        myForm.EMRSignAuto = EMRSignAuto
        myForm.wUsrR = usrR
        myForm.dtiYmd.Value = CDate(Format(Val(Ymd), "0000-00-00"))
        myForm.dtiEymd.Value = CDate(Format(Val(Ymd), "0000-00-00"))
        myForm.Were = Were
        ' Were chooses the title prefix; the same choice builds the label logged below.
        myForm.Text = If(Were = True, "외래", "병동") & "[마약/향정 출력]"
        myForm.PanelEx1.Text = myForm.Text
        myForm.FirstSetting(Chart)
        myForm.LogAuto = LoginLogInsert(myForm.wUsrR, If(Were = True, "외래", "병동") & "[마약/향정]출력")
        myForm.Show()
        ' Clearing the local does not close the form; a shown form stays listed in
        ' Application.OpenForms.
        myForm = Nothing
    End Sub

    Public Sub TooSeok(ByVal tCon As MySqlConnection, ByVal tWSREC As SuRec, ByVal tWKSREC() As KwaSuRec, Optional ByVal tUsrR As clsVarSetup.userRecord = Nothing, Optional ByVal tPath As String = "", Optional ByVal tLoadingHwnd As Integer = 0)
        Dim fg = FormActing("FrmEMRNewTooSeok", True)
        If fg = True Then Exit Sub

        Dim Frm As New FrmEMRNewTooSeok
        tsUsrR = tUsrR
        Frm.LoadingHwnd = tLoadingHwnd
        ComNameSeek()
        ' The log uses tUsrR, the same record just stored in tsUsrR.
        Frm.LogAuto = LoginLogInsert(tUsrR, "투석실")
        Frm.Show()
    End Sub
    Public Sub TooSeokBase(ByVal tUsrR As clsVarSetup.userRecord, ByVal gubun As String)
        Dim fg = FormActing("FrmEMRTooSeok", True)
        If fg = True Then Exit Sub

        Dim Frm As New FrmTooSeokBase(gubun, tUsrR)
        ' ShowDialog blocks the caller until the dialog closes.
        Frm.ShowDialog()
    End Sub
    Public Sub TooSukKichoBase(ByVal tUsrR As clsVarSetup.userRecord)

        Dim fg = FormActing("FrmToosukKichoBase", True)
        If fg = True Then Exit Sub
        Dim Frm As New FrmToosukKichoBase(tUsrR)
        Frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Grants every permission: each flag and all six characters of authIndex become "1". The
    ''' parameter is ByRef, so the caller's variable receives the values.
    ''' </summary>
    Public Sub usrAuthSetting(ByRef ousrR As clsVarSetup.userRecord)
        With ousrR
            .All = "1"
            .aSelect = "1"
            .aInsert = "1"
            .aUpdate = "1"
            .aDelete = "1"
            .aPrint = "1"
            .authIndex = "111111"
        End With
    End Sub

    ''' <summary>
    ''' Runs two independent steps: an optional EMR signature request, then an optional certificate
    ''' login. It always returns True.
    ''' </summary>
    Friend Overloads Shared Function EMRAuthLoad(ByRef EMRCertR As clsVarSetup.EMRCertRecord, ByVal tusrR As clsVarSetup.userRecord, ByVal nProgram As String, ByVal Setup232_StartIndex As Integer, Optional ByVal NotSign As Boolean = False) As Boolean

        ' NotSign skips only the signature step; the certificate step after SkipSign still runs.
        If NotSign = True Then GoTo SkipSign

        ' Both steps use the same switch pattern: a global flag (Setup240 here, Setup30 below)
        ' must be "Y". In addition, either the index is 100, which bypasses the per-screen flag,
        ' or the character at that 1-based position of Setup232 is "Y". Example: index 7 with
        ' Setup232 "NNNNNNY" reads "Y". If Setup232 is shorter than 7, Mid returns "" and the step
        ' is skipped.
        If UCase(WSREC.Setup240) = "Y" And (Setup232_StartIndex = 100 Or
                                            UCase(Mid(WSREC.Setup232, Setup232_StartIndex, 1)) = "Y") Then
            ' EMRSIGN becomes 2 only when Setup136 trims to "1"; with 1 no prompt is shown.
            If Trim(WSREC.Setup136) = "1" Then
                EMRSIGN = 2
            Else
                EMRSIGN = 1
            End If
            If EMRSIGN = 2 Then
                If Msg("사인을 하시겠습니까?" & vbCrLf & vbCrLf &
                    " 사인을 하지 않으면 저장(삭제) 할 수 없습니다.!!",
                        MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ' The request is resolved by reflection from cspLogin.dll at call time. It
                    ' passes today's date as yyyyMMdd, the program label, and the module fields
                    ' EMRSignFile and EMRSignAuto. Answering No skips the call.
                    DllReflection("cspLogin.dll", "clsLogin").EMRSignRequest(tusrR, Format(Date.Now, "yyyyMMdd"), nProgram, EMRSignFile, EMRSignAuto)

                End If
            End If
        End If
SkipSign:

        If UCase(WSREC.Setup30) = "Y" And (Setup232_StartIndex = 100 Or
                                           UCase(Mid(WSREC.Setup232, Setup232_StartIndex, 1)) = "Y") Then
            ' certIndex comes from Val(Setup32), and anything outside 1 to 3 becomes 1; Setup32
            ' "5" or "" both give 1.
            tusrR.certIndex = Val(WSREC.Setup32)
            If tusrR.certIndex < 1 Or tusrR.certIndex > 3 Then tusrR.certIndex = 1
            Select Case tusrR.certIndex
                Case 1                          'KISA ROOT CA
                    ' Index 1 logs in without asking and discards the result, so certYes is not
                    ' assigned on this path.
                    clsCert.Login(tusrR, True)
                Case 2                          'TestSign CA
                    ' Index 2 jumps to the label inside Case 3, so indexes 2 and 3 share the
                    ' confirmation prompt. Only a Yes stores the login result in certYes.
                    GoTo KISACert
                Case 3
KISACert:
                    If Msg(" 인증서로그인 하시겠습니까?" & vbCrLf & vbCrLf &
                        " 인증서 로그인을 하지 않으면 저장(삭제) 할 수 없습니다.!!",
                        MessageBoxButtons.YesNo) = DialogResult.Yes Then
                        tusrR.certYes = clsCert.Login(tusrR)
                    End If
            End Select
        End If
        Return True
    End Function

    Public Sub LabResult(ByVal tusrR As clsVarSetup.userRecord, ByVal MidCode As String, ByVal MidMyung As String, Optional ByVal GdAuto As Integer = 0, Optional ByVal Chart As String = "", Optional ByVal Saup As String = "", Optional ByVal Weibgu As String = "", Optional ByVal Yuhyung As String = "", Optional ByVal Jinchal As String = "", Optional ByVal Ymd As String = "", Optional ByVal Gubun As String = "", Optional ByVal SebuGubun As String = "", Optional ByVal Chamgo As String = "", Optional ByVal Byungsil As String = "", Optional ByVal Suname As String = "", Optional ByVal Sex As String = "", Optional ByVal Nai As String = "", Optional ByVal BirthDay As String = "", Optional ByVal ErChk As String = "")
        ' A blank or whitespace-only user ID stops the method before any table is touched.
        If Trim(tusrR.ID) = "" Then
            Msg("사용자아이디가 없습니다.!!")
            Exit Sub
        End If

        LUsrR = tusrR
        ComNameSeek()
        ' Creates the lab, equipment and interface tables in WSREC.DBDir over myCon before the
        ' result form is built.
        TableCreate(myCon, "", WSREC.DBDir, "kgs")
        TableCreate(myCon, "", WSREC.DBDir, "labbase")
        TableCreate(myCon, "", WSREC.DBDir, "barlist")
        TableCreate(myCon, "", WSREC.DBDir, "equipment")
        TableCreate(myCon, "", WSREC.DBDir, "eqvalue")
        TableCreate(myCon, "", WSREC.DBDir, "eqreturn")
        TableCreate(myCon, "", WSREC.DBDir, "eqIntf")
        TableCreate(myCon, "", WSREC.DBDir, "eqwait")
        TableCreate(myCon, "", WSREC.DBDir, "blwait")
        TableCreate(myCon, "", WSREC.DBDir, "lainterface")
        TableCreate(myCon, "", WSREC.DBDir, "laintfresult")

        Dim GdkKey As New GdKey
        With GdkKey
            ' The key is filled only when GdAuto is nonzero. With 0 every other argument is
            ' ignored and Chart stays empty, which sends the form to list mode below.
            If GdAuto <> 0 Then
                .gdAuto = GdAuto
                .Saup = Saup
                .Weibgu = Weibgu
                .Chart = Chart
                .Yuhyung = Yuhyung
                .Jinchal = Jinchal
                .Ymd = Ymd
                .Gubun = Gubun
                .SebuGubun = SebuGubun
                .Chamgo = Chamgo
                .Byungsil = Byungsil
                .Suname = Suname
                .Sex = Sex
                .Nai = Nai
                .birthDay = BirthDay
                .ErChk = ErChk
            End If
        End With

        Dim Frm As New frmLabInResult
        Frm.gKey = GdkKey
        Frm.LabMid = Trim(MidCode)
        Frm.LabMidMyung = Trim(MidMyung)
        ' With a blank chart, OrElse skips InRLoad, and the list is read and shown. With a chart,
        ' InRLoad runs first and the form is shown only if it returns True; otherwise it is never
        ' displayed.
        If Trim(GdkKey.Chart) = "" OrElse Frm.InRLoad = True Then
            Frm.ListRead(False)
            Frm.Show()
            Frm = Nothing
        End If
    End Sub

    Public Sub SocialWorkLoad(ByVal tusrR As clsVarSetup.userRecord)
        If Trim(tusrR.ID) = "" Then
            Msg("사용자아이디가 없습니다.!!")
            Exit Sub
        End If


        Dim Frm As New frmSocialWork
        ' Index 100 skips the Setup232 position check, so both steps depend only on Setup240 and
        ' Setup30. EMRSignAuto is copied after the call, so the form gets whatever value it holds
        ' once signing is done.
        EMRAuthLoad(certR, tusrR, "사회사업실", 100)
        Frm.EMRSignAuto = EMRSignAuto
        Frm._currentUser = tusrR
        Frm.Show()
    End Sub

    Public Sub GallevelGae(ByVal tUsrR As clsVarSetup.userRecord, Optional ByVal Hanbang As Boolean = False)
        Dim Frm As New GallevelForm
        Frm.CurrentUser = tUsrR
        ' UseYangBang is simply the inverse of Hanbang.
        Frm.UseYangBang = IIf(Hanbang = False, True, False)
        Frm.Show()
    End Sub

    Public Sub LabHistory(ByVal tusrR As clsVarSetup.userRecord, Optional ByVal Chart As String = "", Optional ByVal Ymd As String = "", Optional ByVal Jinchal As String = "")
        ' No single-instance guard; LUsrR is set before ChartSeek runs.
        Dim Frm As New FrmLabHistory
        LUsrR = tusrR
        Frm.ChartSeek(Chart, Ymd, Jinchal)
        Frm.Show()
    End Sub

    ''' <summary>
    ''' Maps the cd_ columns into a record, then fills visit and patient details from the monthly jr
    ''' table and the item list from hcheopdatalist.
    ''' </summary>
    Public Function CheopDataReadFromDR(ByVal dR As DataRow) As hCheopDataRecord
        Dim Rtn As New hCheopDataRecord
        ' fdr returns Nothing for a missing column, so a row lacking some columns still maps. The
        ' string fields add & "" and Trim so that Nothing or DBNull become "", while the numeric
        ' fields keep the raw value. fdr captures dR itself, not its current value.
        Dim fdr = Function(Str As String)
                      If dR.Table.Columns.Contains(Str) = True Then Return dR.Item(Str)
                      Return Nothing
                  End Function
        Rtn.Auto = fdr("cd_auto")
        Rtn.jrAuto = fdr("cd_jrauto")
        Rtn.jyAuto = fdr("cd_jyauto")
        Rtn.index = Trim(fdr("cd_index") & "")
        Rtn.Ymd = Trim(fdr("cd_ymd") & "")
        Rtn.Saup = Trim(fdr("cd_saup") & "")
        Rtn.Chart = Trim(fdr("cd_chart") & "")
        Rtn.Suname = Trim(fdr("cd_suname") & "")
        Rtn.YsCode = Trim(fdr("cd_yscode") & "")
        Rtn.bYsCode = Trim(fdr("cd_byscode") & "")
        Rtn.sYsCode = Trim(fdr("cd_syscode") & "")
        Rtn.chCode = Trim(fdr("cd_chcode") & "")
        Rtn.Gubun = Trim(fdr("cd_gubun") & "")
        Rtn.Bunryu1 = Trim(fdr("cd_bunryu1") & "")
        Rtn.Jujung = Trim(fdr("cd_jujung") & "")
        Rtn.Myung = Trim(fdr("cd_myung") & "")
        Rtn.Hanja = Trim(fdr("cd_hanja") & "")
        Rtn.Chamgo = Trim(fdr("cd_chamgo") & "")
        Rtn.OrderChamgo = Trim(fdr("cd_orderchamgo") & "")
        Rtn.Haesu = fdr("cd_haesu")
        Rtn.Chongto = fdr("cd_chongto")
        Rtn.CC = fdr("cd_cc")
        Rtn.Cheop = fdr("cd_cheop")
        Rtn.Pack = fdr("cd_pack")
        Rtn.Kumak = fdr("cd_kumak")
        Rtn.Seq = fdr("cd_seq")
        Rtn.bSeq = fdr("cd_bseq")
        Rtn.User = Trim(fdr("cd_user") & "")
        Rtn.Dc = Trim(fdr("cd_dc") & "")
        Rtn.Status = Trim(fdr("cd_status") & "")
        Rtn.acceptNO = Trim(fdr("cd_acceptno") & "")
        Rtn.skCode = Trim(fdr("cd_skcode") & "")
        Rtn.skGubun = Trim(fdr("cd_skgubun") & "")
        Rtn.skName = Trim(fdr("cd_skname") & "")
        Rtn.탕전유형 = Trim(fdr("cd_탕전유형") & "")
        Rtn.탕전기관 = Trim(fdr("cd_탕전기관") & "")
        Rtn.탕전기관기호 = Trim(fdr("cd_탕전기관기호") & "")
        Rtn.탕전기관명칭 = Trim(fdr("cd_탕전기관명칭") & "")
        Rtn.처방방제분류 = Trim(fdr("cd_처방방제분류") & "")
        Rtn.변증코드 = Trim(fdr("cd_변증코드") & "")
        Rtn.환자동의여부 = Trim(fdr("cd_환자동의여부") & "")
        Rtn.Reason = Trim(fdr("cd_reason") & "")
        Rtn.inUser = Trim(fdr("cd_inuser") & "")
        Rtn.upUser = Trim(fdr("cd_upuser") & "")
        Rtn.dcUser = Trim(fdr("cd_dcuser") & "")
        Rtn.acUser = Trim(fdr("cd_acuser") & "")
        Rtn.inDate = Trim(fdr("cd_indate") & "")
        Rtn.upDate = Trim(fdr("cd_update") & "")
        Rtn.dcDate = Trim(fdr("cd_dcdate") & "")
        Rtn.acDate = Trim(fdr("cd_acdate") & "")
        Rtn.notSubmit = Trim(fdr("cd_notsubmit") & "")
        Rtn.Etc1 = Trim(fdr("cd_etc1") & "")
        Rtn.Etc2 = Trim(fdr("cd_etc2") & "")
        Rtn.Etc3 = Trim(fdr("cd_etc3") & "")
        Rtn.Etc4 = Trim(fdr("cd_etc4") & "")
        Rtn.Etc5 = Trim(fdr("cd_etc5") & "")
        Rtn.tysCode = Trim(fdr("cd_tyscode") & "")
        ' The database name is WSREC.MisDir followed by Saup, and the table is "jr" followed by
        ' the first six characters of Ymd (year and month). Example: Saup "2" with Ymd yyyyMMdd
        ' reads MisDir2.jryyyyMM.
        Dim tDir As String = WSREC.MisDir & Rtn.Saup
        Dim tTablejr As String = "jr" & Left(Rtn.Ymd, 6)
        Dim tTablejy As String = "jy" & Left(Rtn.Ymd, 6)
        ' The lookup runs only for a numeric Saup from 1 to 4. Otherwise Jinchal, Weibgu, Yuhyung,
        ' Sex, Age, Juso and bsCode keep their default values.
        If IsNumeric(Rtn.Saup) = True AndAlso Val(Rtn.Saup) >= 1 And Val(Rtn.Saup) <= 4 Then
            Dim tSQL As String = " SELECT jr_jinchal, jr_weibgu, jr_yuhyung, wj_birthday, wj_sex, wj_juso,"
            ' For jr_weibgu '1' the subquery takes the bsh row with the latest bsh_ymd for that
            ' chart among rows whose bsh_ibymd and bsh_ymd are both on or before jr_ymd; other
            ' visits get ''.
            tSQL &= " CASE WHEN jr_weibgu = '1' THEN (SELECT bsh_bscode FROM bsh WHERE bsh_chart = jr_chart AND bsh_ibymd <= jr_ymd AND bsh_ymd <= jr_ymd ORDER BY bsh_ymd DESC LIMIT 1) ELSE '' END bscode"
            tSQL &= " FROM " & tDir & "." & tTablejr
            tSQL &= " INNER JOIN wj "
            tSQL &= " ON jr_chart = wj_chart "
            tSQL &= " WHERE jr_auto = " & Rtn.jrAuto
            tSQL &= " GROUP BY jr_auto "
            Dim dTbl As DataTable = My_SELECT(myCon, tSQL, WSREC.DBDir)
            If dTbl.Rows.Count > 0 Then
                Rtn.Jinchal = Trim(dTbl.Rows(0)("jr_jinchal") & "")
                Rtn.Weibgu = Trim(dTbl.Rows(0)("jr_weibgu") & "")
                Rtn.Yuhyung = Trim(dTbl.Rows(0)("jr_yuhyung") & "")
                Dim tBirth As String = Trim(dTbl.Rows(0)("wj_birthday") & "")
                Rtn.Sex = Trim(dTbl.Rows(0)("wj_sex") & "")
                ' Keeps the first three characters of AgeCalculate's text, and Val reads the
                ' leading digits: text starting "7 y" gives 7.
                Rtn.Age = Val(Left(AgeCalculate(Rtn.Ymd, tBirth), 3))
                Rtn.Juso = Trim(dTbl.Rows(0)("wj_juso") & "")
                Rtn.bsCode = Trim(dTbl.Rows(0)("bscode") & "")
            End If
            dTbl.Dispose()
            dTbl = Nothing
        End If
        Rtn.cheopList = New List(Of hCheopDataListRecord)
        Dim tSql1 As String = " SELECT * FROM hcheopdatalist "
        ' Items are read by cdl_cdauto and ordered by cdl_dup, so cheopList keeps that order.
        tSql1 &= " WHERE cdl_cdauto = " & Rtn.Auto
        tSql1 &= " ORDER BY cdl_dup "
        Dim dTbl1 As DataTable = My_SELECT(myCon, tSql1, WSREC.DBDir)
        If dTbl1.Rows.Count > 0 Then
            ' The loop variable is the parameter dR itself, so the fdr closure reads the current
            ' hcheopdatalist row on each pass instead of the original row.
            For Each dR In dTbl1.Rows
                Dim cdRec As New hCheopDataListRecord
                cdRec.cdAuto = Rtn.Auto
                cdRec.Yakjae = Trim(fdr("cdl_yakje") & "")
                cdRec.Code = fdr("cdl_code")
                cdRec.Volumn = fdr("cdl_volumn")
                cdRec.Danwi = Trim(fdr("cdl_danwi") & "")
                cdRec.Dup = fdr("cdl_dup")
                cdRec.Sungbun = Trim(fdr("cdl_sungbun") & "")
                ' Only for Yuhyung "07" or blank, and only when the stored Sungbun is empty, is a
                ' value looked up by the item code with "0".
                If Trim(Rtn.Yuhyung) = "07" Or Trim(Rtn.Yuhyung) = "" Then
                    If Trim(cdRec.Sungbun) = "" Then
                        cdRec.Sungbun = clsCalcModule.hyakjaeSungbunSeek(cdRec.Code, "0")
                    End If
                End If
                Rtn.cheopList.Add(cdRec)
            Next
        End If
        dTbl1 = Nothing
        Return Rtn
    End Function

    Public Sub LabReceiptShow(ByVal tUsrR As clsVarSetup.userRecord)
        ' Single-instance guard; LUsrR is set before the constructor runs.
        If FormActing("FrmLabReceipt", True) = True Then Exit Sub

        LUsrR = tUsrR
        Dim Frm As New FrmLabReceipt(True)
        Frm.Show()
    End Sub

    Public Sub LabReceiptTimeChagedShow(ByVal tUsrR As clsVarSetup.userRecord, Optional ByVal opt As Integer = 0, Optional ByVal byLoad As Boolean = False, Optional ByVal isbusetting As Boolean = False)
        If FormActing("FrmLabReceiptTimeChaged", True) = True Then Exit Sub

        LUsrR = tUsrR
        Dim form = New FrmLabReceiptTimeChaged()
        form.Left = 0
        form.Top = 0
        form.Show()
    End Sub

    Public Sub ScheduleCheck(ByVal tUsrR As clsVarSetup.userRecord)
        ' Only users whose Part is "9" can open this screen; all others get a message.
        If tUsrR.Part <> "9" Then
            Msg("관리자만 사용가능합니다.")
            Exit Sub
        End If

        If FormActing("FrmScheduleCheck", True) = True Then Exit Sub

        Dim form = New FrmScheduleCheck()
        form.CurrentUser = tUsrR
        form.Show()
    End Sub

    Public Sub GallevelResult(ByVal tUsrR As clsVarSetup.userRecord, ByVal Hanbang As Boolean, ByVal Gubun As String, ByVal Ymd As String, ByVal Jinsu As String, ByVal JR As jrRecord, ByVal Wj As wjtRecord, ByVal opublic_Main As Object)
        ' The user needs aSelect "1"; otherwise a message names the user and nothing opens.
        If Trim(tUsrR.aSelect) <> "1" Then
            Msg(tUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If
        ' If the form is already open, its current tab overrides the caller's Gubun: tab 0 gives
        ' "03", tab 1 gives "05", tab 2 gives "09" and tab 3 gives "". Any other index keeps the
        ' passed Gubun.
        Dim FormOpened As Form = Application.OpenForms("frmGallevelResult")
        If FormOpened IsNot Nothing Then
            Select Case CType(FormOpened, frmGallevelResult).Tab_Main.SelectedTabIndex
                Case 0 : Gubun = "03"
                Case 1 : Gubun = "05"
                Case 2 : Gubun = "09"
                Case 3
                    Gubun = ""
            End Select
        End If

        Dim Frm As frmGallevelResult
        ' A new form gets its state and FirstSetting before Show. An existing one gets the same
        ' assignments, then is restored from maximized and activated.
        If FormOpened Is Nothing Then
            Frm = New frmGallevelResult
            Frm.Public_Main = opublic_Main
            Frm.mUsrR = tUsrR
            Frm.ExamInfo = JR
            Frm.Patient = Wj
            Frm.Hanbang = Hanbang
            Frm.FirstSetting(Ymd, Gubun, Jinsu)
            Frm.Show()
        Else
            Frm = CType(FormOpened, frmGallevelResult)
            Frm.Public_Main = opublic_Main
            Frm.mUsrR = tUsrR
            Frm.ExamInfo = JR
            Frm.Patient = Wj
            Frm.Hanbang = Hanbang
            Frm.FirstSetting(Ymd, Gubun, Jinsu)
            If Frm.WindowState = FormWindowState.Maximized Then
                Frm.WindowState = FormWindowState.Normal
            End If

            Frm.Activate()
        End If


        ' This fallback comes after FirstSetting, so FirstSetting receives Ymd as passed; only the
        ' GallevelResult call below can see today's yyyyMMdd in place of an invalid value.
        If IsDate(Format(Val(Ymd), "0000-00-00")) = False Then
            Ymd = Format(Date.Now, "yyyyMMdd")
        End If
        Frm.GallevelResult(Ymd, Gubun, True)

    End Sub

    Public Sub GallevelResultList(ByVal tUsrR As clsVarSetup.userRecord, ByVal Hanbang As Boolean, ByVal Weibgu As String)
        ' Each call opens a new list form; Environment_Setting runs after the user and Weibgu are
        ' assigned.
        Dim Frm As New frmGallevelResultList
        Frm.mUsrR = tUsrR
        Frm.InOutDivision = Weibgu
        Frm.Environment_Setting()
        Frm.Show()
    End Sub

    Public Sub CheopLoad(ByVal Spread As FpSpread, ByVal nSheet As Integer, ByVal cdR As hCheopDataRecord, Optional ByVal Print As Boolean = False)
        '출력화면
        Dim tPrtCheop As New userCheopPrint

        ' CheopDataLoad returns a complete SheetView built from cdR; the two branches below either
        ' print it or place it into Spread.
        Dim nSheetView As SheetView = tPrtCheop.CheopDataLoad(cdR)

        If Print = True Then
            ' The print layout has no row or column headers, is centered both ways, and prints
            ' colors without borders. This branch returns without touching Spread.
            With nSheetView.PrintInfo
                .ShowColumnHeader = PrintHeader.Hide
                .ShowRowHeader = PrintHeader.Hide
                .Centering = Centering.Both
                .ShowColor = True
                .ShowBorder = False
            End With
            nSheetView.FpSpread.SafePrint(nSheetView.FpSpread, 0)
            Return
        End If

        ' The loaded view replaces the sheet at nSheet but keeps that sheet's name and Tag. With
        ' no Spread and no Print, nothing happens.
        If Not Spread Is Nothing Then
            Dim tstr2 As String = Spread.Sheets(nSheet).SheetName
            Dim tag As Object = Spread.Sheets(nSheet).Tag
            nSheetView.SheetName = tstr2
            nSheetView.Tag = tag
            Spread.Sheets(nSheet) = nSheetView
        End If
    End Sub

    ''' <summary>
    ''' Reads or writes the cell whose Tag equals Gubun, searching from the start of the sheet; Get
    ''' trims the value. A cell with that tag must exist.
    ''' </summary>
    Private Property InfoSet(ByVal Sv As SheetView, ByVal Gubun As String) As String
        Get
            Return Trim(Sv.GetCellFromTag(Nothing, Gubun).Value)
        End Get
        Set(ByVal value As String)
            Sv.GetCellFromTag(Nothing, Gubun).Value = value
        End Set
    End Property

    ''' <summary>
    ''' Alignments are passed as raw integers, both defaulting to 2; the font is changed only when
    ''' one is given.
    ''' </summary>
    Private Sub CellSet(ByVal Cell As Cell, ByVal Text As String, Optional ByVal H_align As Integer = 2, Optional ByVal V_algin As Integer = 2, Optional ByVal tFont As Font = Nothing)
        Cell.Text = Text
        Cell.HorizontalAlignment = H_align
        Cell.VerticalAlignment = V_algin   'CellVerticalAlignment.Center
        If Not tFont Is Nothing Then Cell.Font = tFont
    End Sub

    ''' <summary>
    ''' Prepares an empty input cell that can be found later by its Tag. Each call installs a new
    ''' TextCellType whose Multiline and WordWrap both follow MultiLine.
    ''' </summary>
    Private Sub DataCellSet(ByVal Cell As Cell, ByVal Tag As String, Optional ByVal H_align As Integer = 1, Optional ByVal V_algin As Integer = 2, Optional ByVal tFont As Font = Nothing, Optional ByVal MultiLine As Boolean = False)
        Cell.Text = ""
        Cell.Tag = Tag
        Cell.HorizontalAlignment = H_align
        Cell.VerticalAlignment = V_algin
        If Not tFont Is Nothing Then Cell.Font = tFont
        Dim ttCell As New FarPoint.Win.Spread.CellType.TextCellType
        ttCell.Multiline = MultiLine
        ttCell.WordWrap = MultiLine
        Cell.CellType = ttCell

    End Sub
    Public Sub 지시오더일괄종료(mUsrR As userRecord)
        ' Allowed when Bu is "06" or Part is "9"; anyone else gets a message.
        If Not (mUsrR.Bu = "06" Or mUsrR.Part = "9") Then '1.진료실 2.관리자
            Msg("진료실 혹은 관리자 사용자만 사용가능한 기능입니다.")
            Exit Sub
        End If
        Dim frm As New frm지시오더일괄종료(mUsrR)
        frm.Show()
    End Sub

    Public Sub ShowRecentEyeGlass(mUsrR As userRecord, chart As String)
        ' The chart is turned to "" if Nothing and escaped with MySqlHelper.EscapeString before
        ' going into the filter. The newest row by gl_ymd is taken.
        Dim lastGlasses = GlassesData.GetModel("*", String.Format("AND gl_chart = '{0}' ORDER BY gl_ymd DESC LIMIT 1", MySqlHelper.EscapeString(If(chart, ""))))
        ' An empty chart on the result counts as no earlier prescription, so a new model carries
        ' the chart and today's date as yyyyMMdd.
        If lastGlasses.chart = "" Then
            lastGlasses = New GlassesModel With {.chart = chart, .ymd = DateTime.Now.ToString("yyyyMMdd")}
        End If
        Dim frm = New Frm안경처방전(mUsrR, lastGlasses)
        frm.Show()
    End Sub

    Public Sub ShowEndo(mUsrR As userRecord)
        Dim frm As New frmEndo()
        ' The controller gets the form and the user before the form is shown.
        Dim controller As New EndoController(frm, mUsrR)
        frm.Show()
    End Sub

    Public Sub ShowForumLogin()
        ' Using disposes the dialog once ShowDialog returns.
        Using frm = New FrmForumLogin
            frm.ShowDialog()
        End Using
    End Sub

    Public Function labCodeMaking(gdAuto As Double) As Boolean
        Dim tGdkey As New GdKey
        ' When gdCheck fails, the method returns False without searching. Otherwise the table
        ' names are "ch" and "la" followed by the first six characters of the key's Ymd.
        If gdCheck(gdAuto, tGdkey) = False Then Return False
        labOrderSeek(tGdkey, "ch" & Left(tGdkey.Ymd, 6), "la" & Left(tGdkey.Ymd, 6), True)
        Return True
    End Function
    Public Sub LabResultList(ByVal tUsrR As clsVarSetup.userRecord)
        ' FormActing is called here without its second argument. An already open FrmLabResultList
        ' is set back to Normal window state and the method exits.
        If FormActing("FrmLabResultList") = True Then
            Application.OpenForms("FrmLabResultList").WindowState = FormWindowState.Normal
            Exit Sub
        End If
        Dim Frm As New FrmLabResultList
        With Frm
            LUsrR = tUsrR

            Frm.Left = 0
            Frm.Top = 0

            Frm.Show()
        End With
    End Sub
End Class
