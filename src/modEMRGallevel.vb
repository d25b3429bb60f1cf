' Shared record structures and helper routines for EMR order, schedule and memo screens. Most
' helpers build MySQL text, run it with My_SELECT or My_EXECUTE on the shared myCon connection
' against WSREC.DBDir or a per-business database, and write the results into DotNetBar boxes,
' combo boxes or FarPoint spread sheets. Module-level fields such as the user records and the
' EMRSIGN settings are shared state. Some flows need a fixed order: BEEPCHECK lets entryListRead
' see pending rows before entryListSave marks them, Makecal rebuilds the GHDD day-to-cell map, and
' PreprocessingSaveLayout swaps sheet names only while its callback runs.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports cspModCommon
Imports cspVarSetup.clsVarSetup

Module modEMRGallevel

#Region "변수선언부"

    ''' <summary>
    ''' Grid position of one calendar day. Makecal stores, for day number I, the spread row and
    ''' column where that number was written, so GHDD(I) maps a day back to its cell; slot 0 of that
    ''' array is left at its default.
    ''' </summary>
    Public Structure CalendarCell
        Dim GHRow As Integer
        Dim GHCol As Integer
    End Structure

    Public Structure SoData
        Dim YearNum As String
        Dim Chart As String
        Dim Suname As String
        Dim Jumin As String
        Dim Nai As String
        Dim Sex As String
        Dim Juso As String
        Dim Tel As String
        Dim BalYmd As String
        Dim Byungname As String
        Dim ByungJuso As String
        Dim ByungTel As String
        Dim ByungFax As String
        Dim Meonheo As String
        Dim DocName As String
        Dim Saup As String
        Dim Yuhyung As String
        Dim Weibgu As String
        Dim Jinchal As String
        Dim SebuGubun As String
        Dim Post As String
    End Structure

    Public Structure EmTechRecord
        Dim QueueID As String
        Dim InsertDate As Date
        Dim DoneFlag As String
        Dim ControlCode As String
        Dim PatId As String
        Dim PatName As String
        Dim PatBirth As String
        Dim PatSex As String
        Dim PatAge As String
        Dim PatRace As String
        Dim PatPreg As String
        Dim PatAddr As String
        Dim PatStatus As String
        Dim PatWard As String
        Dim PatHeight As String
        Dim PatWeight As String
        Dim AccessNo As String
        Dim OrdDate As String
        Dim OrdKind As String
        Dim OrdCode As String '요양종류번호/검사코드
        Dim OrdDesc As String
        Dim Dept As String
        Dim DocID As String
        Dim DocName As String
        Dim DocMsg As String
        Dim EmgFlag As String
        Dim ExamReason As String
        Dim RoomID As String
        Dim Modality As String
    End Structure

    Public Structure HisOrderQueue
        Dim QueueId As String
        Dim Flag As String
        Dim WorkTime As String
        Dim patID As String
        Dim PatID2 As String
        Dim PatID3 As String
        Dim EventType As String
        Dim HisOrderId As String
        Dim AccessionNO As String
        Dim Emergency As String
        Dim ExamDate As String
        Dim ExamTime As String
        Dim ExamRoom As String
        Dim ExamRoomID As String
        Dim examCode As String
        Dim ExamName As String
        Dim OrderDoc As String
        Dim Disease As String
        Dim RequestMemo As String
        Dim OpDept As String
        Dim OpDeptID As String
        Dim OpDoc As String
        Dim OpTech As String
        Dim OrderFrom As String
        Dim OrderFromID As String
        Dim Recptdate As String
        Dim RecptTime As String
        Dim SpecialReading As String
        Dim PatName As String
        Dim PatName2 As String
        Dim PatPersonalID As String
        Dim PatBirthDay As String
        Dim PatZip As String
        Dim PatAddress1 As String
        Dim PatAddress2 As String
        Dim PatTelNO1 As String
        Dim PatTelNO2 As String
        Dim PatAttendDoc As String
        Dim PatReferDoc As String
        Dim patSex As String
        Dim PatDept As String
        Dim PatDeptID As String
        Dim PatType As String
        Dim PatWard As String
        Dim PatWardID As String
        Dim PatRoomNO As String
        Dim PatRoomNOID As String
    End Structure

    Public Structure ResOrderTab
        Dim ResOrderKey As String
        Dim OrderClass As String
        Dim NewOrderClass As String
        Dim PatientID As String
        Dim AcessNumber As String
        Dim KPatientName As String
        Dim EPatientName As String
        Dim DateOfBirth As String
        Dim PatientSex As String
        Dim PatientClass As String
        Dim Modality As String
        Dim modalityCode As String
        Dim examCode As String
        Dim examDescription As String
        Dim stationAE As String
        Dim reqPhysicianID As String
        Dim reqPhysicianName As String
        Dim PhysicianID As String
        Dim PhysicianName As String
        Dim OrderDept As String
        Dim OrderWard As String
        Dim insertDate As String
        Dim orderDate As String
        Dim studyDate As String
        Dim admitDate As String
        Dim disChargeDate As String
        Dim SicknessName As String
        Dim SicknessCode As String
        Dim ClinicalComment As String
        Dim ExamReason As String
        Dim PROCDESC As String
        Dim ReadCompTime As String
        Dim ResStaus As String
        Dim ResStatusPolling As String
        Dim ReadingPriority As Integer
        Dim HisAddedInfo1 As String
        Dim HisAddedInfo2 As String
        Dim HisAddedInfo3 As String

    End Structure

    Public Structure MEDPAXRecord
        Dim INSERT_KEY As String
        Dim MESSAGE_GU As String
        Dim EVENT_GU As String
        Dim IDNO As String
        Dim ACCESS_ID As String
        Dim NAMEK As String
        Dim NAMEE As String
        Dim JUMINNO1 As String
        Dim TARGETIDNO As String
        Dim Sex As String
        Dim Age As String
        Dim IOGU As String
        Dim Modality As String
        Dim ROOMCD As String
        Dim SUGACD As String
        Dim SUGANM As String
        Dim STAFFID As String
        Dim STAFFNAME As String
        Dim DOCTID As String
        Dim DOCTNAME As String
        Dim Ward As String
        Dim KWACD As String
        Dim KWANAME As String
        Dim REVYMD As String
        Dim DISEASECD As String
        Dim DISEASENM As String
        Dim DOCT_COMMENT As String
        Dim REASON_INSPECT As String
        Dim PROCDESC As String
        Dim READDOCTID As String
        Dim SHOOTDOCTID As String
        Dim SHOOTDOCTNAME As String
        Dim RESULT_STATUS As String
        Dim PROCESS_FLAG As String
        Dim LEVEL_FLAG As String
        Dim READYMD As String
        Dim READTIME As String
        Dim READ_DOCTID As String
        Dim READ_DOCTNAME As String
        Dim READ_STAFFID As String
        Dim READ_STAFFNAME As String
        Dim READING1 As String
        Dim READING2 As String
        Dim TRANSCRIBID As String
        Dim TRANSCRIBNAME As String
        Dim DELETE_FLAG As Integer
        Dim ORDYMD As String
        Dim ORDGU As String
        Dim ORDNO As Integer
        Dim TYPEDESC As String
        Dim PATHNO As String
        Dim SPECIMEN_NAME As String
        Dim OP_NAME As String
        Dim PATIENT_COMMENTS As String
    End Structure

    Public Structure Mwl
        Dim MWL_KEY As Long
        Dim Trigger_dttm As String
        Dim Replica_dttm As String
        Dim CHARACTER_SET As String
        Dim Scheduled_aetitle As String
        Dim Scheduled_dttm As String
        Dim Scheduled_modality As String
        Dim Scheduled_station As String
        Dim Scheduled_location As String
        Dim Scheduled_proc_id As String
        Dim Scheduled_proc_desc As String
        Dim Scheduled_action_codes As String
        Dim Scheduled_proc_status As String
        Dim Premedication As String
        Dim Contrast_agent As String
        Dim Requested_proc_id As String
        Dim Requested_proc_desc As String
        Dim Requested_proc_codes As String
        Dim Requested_proc_priority As String
        Dim Requested_proc_reason As String
        Dim Requested_proc_comments As String
        Dim Study_instance_uid As String
        Dim Proc_placer_order_no As String
        Dim Proc_filler_order_no As String
        Dim Accession_no As String
        Dim PERFORM_DOCTOR As String
        Dim REQUEST_DOCTOR As String
        Dim REFER_DOCTOR As String
        Dim REQUEST_DEPARTMENT As String
        Dim IMAGING_REQUEST_REASON As String
        Dim IMAGING_REQUEST_COMMENTS As String
        Dim IMAGING_REQUEST_DTTM As String
        Dim ISR_PLACER_ORDER_NO As String
        Dim ISR_FILLER_ORDER_NO As String
        Dim ADMISSION_ID As String
        Dim PATIENT_TRANSPORT As String
        Dim PATIENT_LOCATION As String
        Dim PATIENT_RESIDENCY As String
        Dim Patient_Name As String
        Dim Patient_ID As String
        Dim PATIENT_BIRTH_DTTM As String
        Dim PATIENT_SEX As String
        Dim PATIENT_WEIGHT As String
        Dim PATIENT_SIZE As String
        Dim PATIENT_STATE As String
        Dim CONFIDENTIALITY As String
        Dim PREGNANCY_STATUS As String
        Dim MEDICAL_ALERTS As String
        Dim CONTRAST_ALLERGIES As String
        Dim SPECIAL_NEEDS As String
        Dim SPECIALTY As String
        Dim DIAGNOSIS As String
    End Structure

    Public Structure RAYPAXRecord
        Dim Placer_Order_Number As String
        Dim Send_App As String
        Dim Send_Fac As String
        Dim Patient_ID As String
        Dim Patient_Name As String
        Dim birthDay As String
        Dim Sex As String
        Dim Patient_Class As String
        Dim Doctor_ID As String
        Dim Doctor_Name As String
        Dim Order_Stat As String
        Dim Order_Time As String
        Dim Order_Code As String
        Dim Order_Kor_Desc As String
        Dim Order_Eng_Desc As String
        Dim Modality As String
        Dim Rec_Date As String
        Dim Rec_Stat As String
    End Structure

    Private Structure SYSTEMTIME
        Dim wYear As Integer
        Dim wMonth As Integer
        Dim wDayOfWeek As Integer
        Dim wDay As Integer
        Dim wHour As Integer
        Dim wMinute As Integer
        Dim wSecond As Integer
        Dim wMilliseconds As Integer
    End Structure

    Public Structure IViewRecord
        Dim AccNo As String
        Dim ChartNo As String
        Dim PName As String
        Dim PSex As String
        Dim Page As String
        Dim PBirthDate As String
        Dim OrdDate As String
        Dim OrdTime As String
        Dim OrdCode As String
        Dim OrdName As String
        Dim Modality As String
        Dim docName As String
        Dim Department As String
        Dim IsCancel As String
        Dim docCode As String
        Dim Status As String
    End Structure

    Public Structure BReportData
        Dim Auto As Double
        Dim gdAuto As Double
        Dim jrAuto As Double
        Dim jyAuto As Double
        Dim Num As String
        Dim Dup As Integer
        Dim YsCode As String
        Dim Myung As String
        Dim Suname As String
        Dim Jumin As String
        Dim Post As String
        Dim Juso As String
        Dim result As String
        Dim BalhangYmd As String
        Dim PandokJinchal As String
        Dim Meonheo As String
        Dim DocName As String
        Dim USERNAME As String
        Dim ChalYmd As String
    End Structure

    Public Structure QueueRecord
        Dim oID As Long
        Dim ClassID As Integer
        Dim birthDate As Date
        Dim BodyPart As String
        Dim CardCode As String
        Dim LastName As String
        Dim FirstName As String
        Dim MiddleName As String
        Dim DiagnVersion As String
        Dim DiagnComment As String
        Dim DiagnCode As String
        Dim ReqInstitution As String
        Dim ReqPhFirstName As String
        Dim ReqPhMiddleName As String
        Dim ReqPhPhone As String
        Dim ResDiagnVersion As String
        Dim ResDiagnCode As String
        Dim ResDiagnComment As String
        Dim PhysicianCode1 As String
        Dim PhysicianCode2 As String
        Dim Room As String
        Dim Dose As Single
        Dim Urgent As Integer
        Dim ID As Long
        Dim PatientStatus As String
        Dim WardInfo As String
        Dim ModalityName As String
        Dim ReqDepartment As String
        Dim ReqphLastName As String
        Dim Sex As String
        Dim Status As Integer
        Dim StudyID As Integer
        Dim StudyName As String
        Dim SugaCode As String
        Dim TimeDate As Date
    End Structure

    Public Structure PtListRecord
        Dim Auto As Double
        Dim Ymd As String
        Dim chAuto As Double
        Dim psAuto As Double
        Dim Dup As Long
        Dim Dc As String
        Dim Chk As String
        Dim ysCode As String
        Dim ysMyung As String
        Dim sTime As String
        Dim eTime As String
        Dim pChk As String
        Dim Progress As String
        Dim ProgressRTF As String
        Dim opDate As String
        Dim opUser As String
        Dim opSign As String
        Dim opCert As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String

        Dim Chart As String
        Dim Base As String
        Dim baseName As String
        Dim baseEtc As String
        Dim etcName As String
        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim bsCode As String
    End Structure

    Public Structure PtProgressRecord
        Dim Auto As Double
        Dim Ymd As String
        Dim chAuto As Double
        Dim plAuto As Double
        Dim psAuto As Double

        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String
        Dim jCode As String
        Dim Progress As String
        Dim ProgressRTF As String
        Dim ysCode As String
        Dim ysMyung As String

        Dim Base As String
        Dim baseName As String
        Dim baseEtc As String
        Dim ptOPERATOR As String
        Dim operName As String
        Dim etcName As String

        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim bsCode As String

        Dim Dc As String
        Dim inDate As String
        Dim Update As String
        Dim dcDate As String

        Dim inUser As String
        Dim upUser As String
        Dim dcUser As String

        Dim inSign As String
        Dim upSign As String
        Dim dcSign As String

        Dim inCert As String
        Dim upCert As String
        Dim dcCert As String

        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String

        Dim oProgress As String
    End Structure

    Public Structure PtScheduleRecord
        Dim Auto As Double
        Dim ioAuto As Double
        Dim iolAuto As Double

        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Ymd As String

        Dim Center As String
        Dim CenterName As String
        Dim bCode As String
        Dim baseEtc As String
        Dim Dup As Long
        Dim etcName As String
        Dim Base As String
        Dim baseName As String
        Dim ptOPERATOR As String
        Dim operName As String
        Dim sTime As String
        Dim eTime As String

        Dim Added As String
        Dim Chk As String

        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim bsCode As String

        Dim jyAuto As Double
        Dim ysCode As String
        Dim ysMyung As String
        Dim Ilto As Double
        Dim Chamgo As String
        Dim Dc As String
        Dim inDate As String
        Dim Update As String
        Dim adDate As String
        Dim dcDate As String

        Dim inUser As String
        Dim upUser As String
        Dim adUser As String
        Dim dcUser As String
        Dim inSign As String
        Dim upSign As String
        Dim adSign As String
        Dim dcSign As String
        Dim inCert As String
        Dim upCert As String
        Dim adCert As String
        Dim dcCert As String

        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String

        Dim FIbymd As String
        Dim Ibymd As String
        Dim Teymd As String

        Dim pChk As String
        Dim chAuto As Double
        Dim plAuto As Double
        Dim psPerTime As Integer

        Dim notDuplicate1 As String
        Dim notDuplicate2 As String
        Dim notDuplicate3 As String
        Dim notDuplicate4 As String

        Dim exBaseEtc As String

        ''' <summary>
        ''' Passing True presets the Added, Chk, pChk and notDuplicate1-4 flags to "0". Passing
        ''' False, or using the implicit parameterless structure constructor, leaves every string
        ''' field Nothing rather than "0".
        ''' </summary>
        Public Sub New(Base As Boolean)
            If Base = True Then
                Added = "0"
                Chk = "0"
                pChk = "0"

                notDuplicate1 = "0"
                notDuplicate2 = "0"
                notDuplicate3 = "0"
                notDuplicate4 = "0"
            End If
        End Sub

    End Structure

    Public Structure OperatorColorRecord
        Dim ptOPERATOR As String
        Dim operName As String
        Dim operColor As String
    End Structure

    Public Structure InstrOrderRecord
        Dim Auto As Double
        Dim oAuto As Double

        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Ymd As String

        Dim Center As String
        Dim CenterName As String
        Dim bCode As String
        Dim Dup As Long
        Dim Count As Long
        Dim Lymd As String
        Dim Chk As String

        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim bsCode As String

        Dim Orders As String
        Dim OrdersRTF As String
        Dim Progress As String
        Dim ProgressRTF As String

        Dim Dc As String
        Dim inDate As String
        Dim Update As String
        Dim dcDate As String

        Dim inUser As String
        Dim upUser As String
        Dim dcUser As String
        Dim inSign As String
        Dim upSign As String
        Dim dcSign As String
        Dim inCert As String
        Dim upCert As String
        Dim dcCert As String

        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String

        Dim Ibymd As String
        Dim Teymd As String
        Dim itGubun As String
    End Structure


    Public Structure InstrOrderListRecord
        Dim Auto As Double
        Dim ioAuto As Double
        Dim Dup As Long
        Dim Ymd As String
        Dim Lymd As String

        Dim Center As String
        Dim CenterName As String
        Dim Chk As String

        Dim Base As String
        Dim baseName As String
        Dim baseEtc As String
        Dim etcName As String

        Dim Ilto As Double
        Dim Chamgo As String
        Dim Dc As String
        Dim inDate As String
        Dim Update As String
        Dim dcDate As String

        Dim inUser As String
        Dim upUser As String
        Dim dcUser As String
        Dim inSign As String
        Dim upSign As String
        Dim dcSign As String
        Dim inCert As String
        Dim upCert As String
        Dim dcCert As String

        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String

        Dim notDuplicate1 As String
        Dim notDuplicate2 As String
        Dim notDuplicate3 As String
        Dim notDuplicate4 As String

        Dim exBaseEtc As String
    End Structure

    Public Structure hisTabRecord
        Dim hisKey As String
        Dim hisClass As String
        Dim patID As String
        Dim patKName As String
        Dim patEName As String
        Dim AcessNO As String
        Dim birthDate As String
        Dim patSex As String
        Dim patKind As String
        Dim Modality As String
        Dim modalityCode As String
        Dim examCode As String
        Dim examDescription As String
        Dim stationAE As String
        Dim reqPhysicianID As String
        Dim reqPhysicianName As String
        Dim PhysicianID As String
        Dim PhysicianName As String
        Dim Department As String
        Dim Ward As String
        Dim insertDate As String
        Dim orderDate As String
        Dim studyDate As String
        Dim admitDate As String
        Dim disChargeDate As String
        Dim diseaseName As String
        Dim diseaseCode As String
        Dim doctorComment As String
        Dim reasonInspect As String
        Dim procedureDesc As String
        Dim readingDate As String
        Dim hisStatusFlag As String
        Dim hisPollingFlag As String
        Dim readingFlag As Integer
        Dim Kwamok As String

    End Structure

#End Region

    Private Declare Sub GetSystemTime Lib "kernel32.dll" (ByVal lpSystemTime As SYSTEMTIME)

    ''' <summary>
    ''' Module-wide user records that start as Nothing; of these, only mUsrR is read by the routines
    ''' below, when EMRSignProc requests a signature.
    ''' </summary>
    Friend yUsrR As userRecord = Nothing
    Friend jUsrR As userRecord = Nothing
    Friend gUsrR As userRecord = Nothing
    Friend LUsrR As userRecord = Nothing
    Friend mUsrR As userRecord = Nothing
    Friend bUsrR As userRecord = Nothing
    Friend bpUsrR As userRecord = Nothing

    ''' <summary>
    ''' Shows stored text in a rich text box, preferring the RTF form. TkiRtf is tried first, and if
    ''' it is empty or the control rejects it as RTF, the plain TkiStr is shown instead through the
    ''' shared NoRTF label. The box is cleared first so a failed RTF assignment does not leave the
    ''' previous content behind.
    ''' </summary>
    Friend Sub TkiSetting(ByVal TxtTkiObj As RichTextBoxEx, ByVal TkiStr As String, ByVal TkiRtf As String)
        TxtTkiObj.Text = Nothing
        If TkiRtf <> "" Then
            Try
                TxtTkiObj.Rtf = TkiRtf
            Catch
                GoTo NoRTF
            End Try
        Else
NoRTF:
            TxtTkiObj.Text = TkiStr
        End If

    End Sub

    ''' <summary>
    ''' Same RTF-first, plain-text-fallback display as TkiSetting, but the content comes from
    ''' SjcData.GetModel for one sjc_index and sjc_chart pair, both escaped before being placed in
    ''' the filter. The box is not cleared beforehand; either the RTF or the jc text replaces its
    ''' content.
    ''' </summary>
    Friend Sub SetSjcToTextBox(textBox As RichTextBoxEx, index As String, chart As String)
        Dim result = SjcData.GetModel("sjc_jc, sjc_rtf", $"AND sjc_index = '{EscapeSql(index)}' AND sjc_chart = '{EscapeSql(chart)}'", False)
        If result.rtf <> "" Then
            Try
                textBox.Rtf = result.rtf
            Catch
                GoTo NoRTF
            End Try
        Else
NoRTF:
            textBox.Text = result.jc
        End If
    End Sub

    ''' <summary>
    ''' Any open FrmPatientInfo is disposed before a new one is requested. The form comes from
    ''' cspPatientInfo.dll, loaded by name through DllReflection and called late-bound with the
    ''' shared connection, workstation settings, chart, date, the caller's user record and the
    ''' startup path.
    ''' </summary>
    Friend Sub PatientInfoShow(ByVal Chart As String, ByVal Ymd As String, ByVal tUsrR As userRecord)
        PatientInfoFormClose()
        Dim exObj As Object = DllReflection("cspPatientInfo.dll", "clsPatientInfo")
        exObj.patientInFormation(myCon, WSREC, Chart, Ymd, Nothing, tUsrR, Application.StartupPath)
    End Sub

    ''' <summary>
    ''' Application.OpenForms looks the form up by its Name; Dispose closes and releases it, and
    ''' nothing happens when no form with that name is open.
    ''' </summary>
    Friend Sub PatientInfoFormClose()
        Dim frm As Form = Application.OpenForms("FrmPatientInfo")
        If frm IsNot Nothing Then
            frm.Dispose()
        End If
    End Sub

    Public gCertR As EMRCertRecord
    Friend LCertR As EMRCertRecord
    Friend mCertR As EMRCertRecord
    Friend bCertR As EMRCertRecord
    Friend bpCertR As EMRCertRecord
    Friend certR As EMRCertRecord
    Friend eUsrR As userRecord

    Friend htUsrR As userRecord
    Friend hmUsrR As userRecord
    Friend hmCertR As EMRCertRecord

    Friend hgUsrR As userRecord
    Friend hgCertR As EMRCertRecord

    Friend hcUsrR As userRecord
    Friend hcCertR As EMRCertRecord

    Friend tsUsrR As userRecord

    Friend cUsrR As userRecord

    Public Structure NeyongPrint
        Dim Chk As String
        Dim Code As String
        Dim BrCode As String
        Dim Myung As String
        Dim subMyung As String
        Dim Ilto As String
        Dim Chongto As String
        Dim Haesu As String
        Dim Yongbup As String
        Dim Jungsang As String
        Dim Result As String
        Dim Ymd As String
        Dim Sutak As String
        Dim mcGubun As String '소모성 여부
    End Structure
    Public Neyong() As NeyongPrint
    Public SuNeyong() As NeyongPrint

    Public Structure GallevelPrint
        Dim Chart As String
        Dim Yuhyung As String
        Dim Suname As String
        Dim Sex As String
        Dim Nai As String
        Dim Ymd As String
        Dim Kwamok As String

        Dim Jumin As String '바코드에 사용하기위해.생년월일+성별
    End Structure

    Public Structure kgsRecord
        Dim Code As String
        Dim Dup As Integer
        Dim SubCode As String
        Dim MidCode As String '중분류 바코드를 위해서.
        Dim Myung As String
        Dim SubMyung As String
        Dim Link As Integer
        Dim Jungsang As String
        Dim MaleHigh As String
        Dim MaleLow As String
        Dim FemaleHigh As String
        Dim FemaleLow As String
        Dim ChildHigh As String
        Dim ChildLow As String
        Dim Equipno As Integer
        Dim Danwi As String
        Dim SampleType As String
        Dim Labs As String
        Dim BarType As String
        Dim StatCode As String
        Dim Chamgo As String
        Dim UserName As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
    End Structure

    Public BR As BReportData

    Public baseSebu As String

    Public RECODE As String
    Public EMRSignAuto As String
    Public EMRSignFile As String
    ''' <summary>
    ''' EMRSIGN picks the branch in EMRSignProc: 1 requests a signature through the external login
    ''' library using EMRSignAuto, 2 reuses EMRSignFile and requires Val(EMRSignAuto) to be nonzero,
    ''' and any other value lets the action go ahead without a signature.
    ''' </summary>
    Public EMRSIGN As Integer
    Public Const WM_CLOSE As Short = 16
    Public So As SoData

    ''' <summary>
    ''' Collects the bsb_ward values of bsbase rows with bsb_index '2' for one station and returns
    ''' them in ward order as a quoted, comma-separated list, the shape of a SQL IN list. An empty
    ''' string means no rows or a query error, which is logged through ErrLog2.
    ''' </summary>
    Public Function stationSeek(ByVal Station As String) As String
        Dim Sql As String = ""
        Dim Dt As DataTable
        Dim Rtn As String

        Dim myList As New List(Of String)

        Try
            Sql = " SELECT * FROM bsbase "
            Sql = Sql & " WHERE bsb_index = '2' "
            Sql = Sql & " AND bsb_station = '" & EscapeSql(Station) & "' "
            Sql = Sql & " ORDER BY bsb_ward ASC "

            Dt = My_SELECT(myCon, Sql, WSREC.DBDir)

            If Dt.Rows.Count = 0 Then
                Dt = Nothing
                Return ""
            End If
            For Each dr As DataRow In Dt.Rows
                myList.Add(Trim(dr("bsb_ward") & ""))
            Next

        Catch ex As Exception
            ErrLog2(ex.ToString, True)
            Return ""
        End Try
        Dt = Nothing

        If myList.Count = 0 Then
            Rtn = ""
        Else
            ' Example: wards W1 and W2 give 'W1','W2', because Join puts ',' between the values
            ' and the outer quotes close the first and the last.
            Rtn = "'" & Join(myList.ToArray, "','") & "'"
        End If

        Return Rtn
    End Function
    ''' <summary>
    ''' Writes the Value of a date picker, read late-bound so any control with a Value property
    ''' works, into Ymd as an eight-digit yyyyMMdd string, the date format this module uses in its
    ''' WHERE clauses.
    ''' </summary>
    Public Sub JupYmd(ByVal dtpObj As Object, ByRef Ymd As String)
        Ymd = Format(dtpObj.Value, "yyyyMMdd")
    End Sub
    ''' <summary>
    ''' Takes the yyyyMM prefix of Tymd and passes "support", WSREC.DBDir and the table name ch plus
    ''' that prefix to TableCreate; with the default empty Tymd the name is just "ch".
    ''' </summary>
    Public Sub TableChk(Optional ByVal Tymd As String = "")
        Dim Tyymm As String
        Tyymm = Left(Tymd, 6)
        TableCreate(myCon, "support", WSREC.DBDir, "ch" & Tyymm)
    End Sub
    ''' <summary>
    ''' Returns the id produced by the most recent AUTO_INCREMENT insert on myCon. MySQL's
    ''' LAST_INSERT_ID() is per connection and ignores the FROM table, which only supplies a row: if
    ''' esTbl is empty the query returns no rows and the result is 0. Call it right after the insert
    ''' on the same connection, before any other insert runs there.
    ''' </summary>
    Public Function esAutoSeek(ByVal esTbl As String) As Double
        Dim esSQL As String = ""
        Dim esDT As DataTable
        Dim esEntNo As Double

        Try
            esSQL = " SELECT LAST_INSERT_ID() AS esauto FROM " & esTbl & " "
            esSQL = esSQL & " LIMIT 1 "

            esDT = My_SELECT(myCon, esSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(esSQL, True)
            Return 0
        End Try

        If esDT.Rows.Count = 0 Then
            esEntNo = 0
        Else
            ' The alias is esauto while the lookup uses esAuto; DataRow column names are matched
            ' case-insensitively, so both refer to the same column.
            esEntNo = esDT.Rows(0)("esAuto")
        End If

        esDT = Nothing

        Return esEntNo
    End Function

    ''' <summary>
    ''' Reads the chart's it rows newest it_ibymd first and copies the first row's it_bscode into
    ''' bsCode only when it is non-blank. With no rows, a blank code or a query error, the caller's
    ''' bsCode is left as it was, so a value set before the call acts as the default.
    ''' </summary>
    Public Sub ItChk(ByVal Chart As String, ByRef bsCode As String)
        Dim Sql As String = ""
        Dim dt As DataTable
        Try
            Sql = " SELECT it_bscode FROM it  "
            Sql = Sql & " WHERE it_chart = '" & EscapeSql(Chart) & "' "
            Sql = Sql & " ORDER BY it_ibymd DESC "

            dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql, True)
            Exit Sub
        End Try

        If dt.Rows.Count > 0 Then


            If Not CStr(dt.Rows(0)("it_bscode") & "") = "" Then
                bsCode = Trim(dt.Rows(0)("it_bscode") & "")
            End If
        End If

        dt = Nothing

    End Sub

    ''' <summary>
    ''' Builds an eight-digit yyyyMMdd birth date from Jumin: its first six characters give yyMMdd
    ''' and its seventh character picks the century prefix.
    ''' </summary>
    Public Function birthDaySeek(ByVal Jumin As String) As String
        Dim sBirthday As String = " "
        Dim Birth As String = Left(Jumin, 6)

        ' Seventh character 0 or 9 gives "18"; 3, 4, 7 or 8 gives "20"; 5, 6 and every other
        ' character, including an absent one, give "19". For example, a Jumin whose seventh
        ' character is 3 turns its yyMMdd into "20" followed by yyMMdd.
        Select Case Mid(Jumin, 7, 1)
            Case "0", "9"
                sBirthday = "18" & Birth
            Case "3", "4"
                sBirthday = "20" & Birth
            Case "5", "6"
                sBirthday = "19" & Birth
            Case "7", "8"
                sBirthday = "20" & Birth
            Case Else
                sBirthday = "19" & Birth

        End Select
        Return sBirthday
    End Function
    ''' <summary>
    ''' Draws a month calendar into the spread's active sheet. Day numbers go into the odd columns
    ''' 1, 3, ..., 13, one per weekday starting with Sunday, and a new row starts each week; even
    ''' columns are not written here. Days listed in gh for business '00' and the first weekday
    ''' column are red, the last column is blue. GHDD is rebuilt so GHDD(day) gives that day's cell,
    ''' and the cell of Tymd's day becomes the active cell.
    ''' </summary>
    Public Sub Makecal(ByVal sprObj As Object, ByVal dtpObj As Object, Optional ByVal Tymd As String = "", Optional ByRef GHDD() As CalendarCell = Nothing)
        Dim Sql As String = ""
        Dim Dt As DataTable
        Dim I As Integer
        Dim kk As Integer
        Dim Rp As Integer
        Dim Tdate As Date
        Dim Tcolor(31) As Boolean
        With sprObj.ActiveSheet
            ' Clearing and restyling happen only when the sheet already has rows. The seven even
            ' columns get one border style and the seven odd columns another that sets one more
            ' side.
            If .RowCount > 0 Then
                .ClearRange(0, 0, .RowCount, .ColumnCount, False)
                Dim FPBO As ComplexBorder = New ComplexBorder( _
                    New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide(ComplexBorderSideStyle.None), _
                    New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide( _
                    CType(6, ComplexBorderSideStyle)), New ComplexBorderSide(ComplexBorderSideStyle.None), False, False)
                Dim FPB1 As ComplexBorder = New ComplexBorder( _
                   New ComplexBorderSide(ComplexBorderSideStyle.None), New ComplexBorderSide(ComplexBorderSideStyle.None), _
                   New ComplexBorderSide( _
                   CType(6, ComplexBorderSideStyle)), New ComplexBorderSide( _
                   CType(6, ComplexBorderSideStyle)), New ComplexBorderSide(ComplexBorderSideStyle.None), False, False)

                For I = 0 To 12 Step 2
                    .Columns.Get(I).Border = FPBO
                Next
                For I = 1 To 13 Step 2
                    .Columns.Get(I).Border = FPB1
                Next

            End If

            ' Without an explicit Tymd the date comes from the picker. Format(Val(Tymd),
            ' "0000-00-00") turns an eight-digit yyyyMMdd value into yyyy-MM-dd text that IsDate
            ' and the Date conversion accept; a value that fails IsDate leaves Tdate at its
            ' default.
            If Tymd = "" Then
                JupYmd(dtpObj, Tymd)
            End If
            If IsDate(Format(Val(Tymd), "0000-00-00")) = True Then
                Tdate = Format(Val(Tymd), "0000-00-00")
            End If

            ' Each gh row for business '00' in the displayed month, except day '99', sets Tcolor
            ' for its two-digit day so that day is drawn red below; Tcolor has slots 0 to 31,
            ' which covers every day of a month.
            Try
                Sql = " SELECT MID(gh_ymd, 7, 2) AS dd FROM gh "
                Sql = Sql & " WHERE LEFT(gh_ymd,6)  = '" & Format(Tdate, "yyyyMM") & "' "
                Sql = Sql & " AND gh_saup = '00' "
                Sql = Sql & " AND RIGHT(gh_ymd,2) <> '99' "
                Dt = My_SELECT(myCon, Sql, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(Sql, True)
                Exit Sub
            End Try

            For Each tDR As DataRow In Dt.Rows
                Tcolor(Val(tDR("dd"))) = True
            Next

            Try
                ''요일, 해당일을 나타냄
                kk = Weekday(Format(Tdate, "yyyy") & "-" & Format(Tdate, "MM") & "-01") - 1
                ' Weekday gives 1 for Sunday, so kk becomes that value minus one, doubled, plus
                ' one, and the month's first day lands in one of the odd columns. Example: a month
                ' starting on a Wednesday gives Weekday 4, kk 3, then 7, so day 1 is written at
                ' row 0, column 7.
                kk = (kk * 2) + 1

                ' GHDD is erased and regrown one slot per day with ReDim Preserve, so after the
                ' loop its upper bound equals the number of days in the month.
                Erase GHDD

                For I = 1 To Date.DaysInMonth(Format(Tdate, "yyyy"), Format(Tdate, "MM"))
                    ' Past the last odd column (13) the next day wraps to column 1 of the next
                    ' row. Continuing the Wednesday example, days 2 to 4 go to columns 9, 11 and
                    ' 13, kk reaches 15, and day 5 starts row 1 at column 1.
                    If kk >= 14 Then
                        Rp = Rp + 1
                        kk = 1
                    End If
                    .Cells(Rp, kk).Value = I
                    .Cells(Rp, kk).HorizontalAlignment = CellHorizontalAlignment.Right

                    ' Red takes precedence over blue: a gh-listed day in the last column is still
                    ' red, and column 1 is always red.
                    If Tcolor(I) = True OrElse kk = 1 Then
                        .Cells(Rp, kk).ForeColor = Color.Red
                    ElseIf kk = 13 Then
                        .Cells(Rp, kk).ForeColor = Color.Blue
                    Else
                        .Cells(Rp, kk).ForeColor = Color.Black
                    End If
                    ' Comparing two-digit day strings selects the cell of Tdate's day as the
                    ' active cell, so the calendar opens on the requested date.
                    If Format(Tdate, "dd") = Format(I, "00") Then
                        .SetActiveCell(Rp, kk)

                    End If


                    ReDim Preserve GHDD(I)
                    GHDD(I).GHRow = Rp
                    GHDD(I).GHCol = kk

                    kk = kk + 2
                Next
            Catch
                ' Any failure while laying out days, such as an unusable year or month, ends in
                ' this message instead of an exception; cells written before the failure stay on
                ' the sheet.
                Msg("년도, 월을 올바르게 입력해 주세요.", MessageBoxButtons.OK, 1, "")
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Fills the ByRef address and contact fields for one patient. Jinchal '99' reads the exampat
    ''' row keyed by ep_examno, with no mobile number or RTF, an address built from juso plus bunji
    ''' and ep_etc1 as the xray number; any other value reads the wj row keyed by wj_chart. Column
    ''' aliases make both queries return the same names, so one reader handles either.
    ''' </summary>
    Friend Sub injukSeek(ByVal Chart As String, ByVal Jinchal As String, ByRef Jumin As String, ByRef Post As String, ByRef Juso As String, ByRef Bunji As String, ByRef Tel As String, ByRef Chamgo As String, ByRef ChamgoRtf As String, ByRef XrayNO As String, ByRef birthDay As String, ByRef hpTel As String)
        Dim Sql As String = ""
        Dim dt As DataTable = Nothing

        Try
            If Trim(Jinchal) <> "99" Then
                Sql = " SELECT " & Decryptsql("wj_jumin", "jumin") & ", wj_post AS post, wj_bunji AS bunji, wj_tel AS tel, wj_hptel hptel, wj_chamgo AS chamgo, wj_xray AS xray, wj_juso AS juso, wj_enctype AS enctype, wj_birthday AS birthday, IFNULL(wj_rtf, '') rtf FROM wj "
                Sql = Sql & " WHERE wj_chart = '" & EscapeSql(Chart) & "' "
            Else
                Sql = " SELECT " & Decryptsql("ep_jumin", "jumin") & ", ep_post AS post, ep_bunji AS bunji, ep_tel AS tel, '' hptel, ep_chamgo AS chamgo, ep_etc1 AS xray, CONCAT(ep_juso, ' ', ep_bunji) AS juso, ep_enctype AS enctype, ep_birthday AS birthday, '' rtf FROM exampat "
                Sql = Sql & " WHERE ep_examno = '" & EscapeSql(Chart) & "' "
            End If

            dt = My_SELECT(myCon, Sql, WSREC.DBDir)
            ' With no row every output is cleared except ChamgoRtf, which keeps whatever the
            ' caller passed in.
            If dt.Rows.Count = 0 Then
                Post = ""
                Juso = ""
                Bunji = ""
                Tel = ""
                hpTel = ""
                Chamgo = ""
                XrayNO = ""
                Jumin = ""
                birthDay = ""
            Else
                Dim dRow As DataRow = dt.Rows(0)

                ' The jumin column comes through Decryptsql in the query and is then passed with
                ' the row's enctype to DecryptValue; lookups such as "Jumin" and "Post" match the
                ' lower-case aliases because DataRow column names are case-insensitive.
                Jumin = DecryptValue(Trim(dRow("Jumin") & ""), Trim(dRow("encType") & ""))
                Post = Trim(dRow("Post") & "")
                Bunji = Trim(dRow("Bunji") & "")

                Tel = Trim(dRow("Tel") & "")
                hpTel = Trim(dRow("hptel") & "")
                Chamgo = Trim(dRow("Chamgo") & "")
                XrayNO = Trim(dRow("xray") & "")
                Juso = Trim(dRow("Juso") & "")
                birthDay = Trim(dRow("birthDay") & "")
                ' rtf is read without the & "" guard; both queries supply a non-NULL value for it,
                ' through IFNULL or an empty literal.
                ChamgoRtf = CStr(dRow("rtf"))
            End If

        Catch ex As Exception
            ErrLog2(Sql, True)
            Exit Sub
        End Try

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Ymd 날짜기준 신환자, 재환자 여부에 따라 보험증입력 날짜
    ''' </summary>
    ''' <param name="chart">등록번호</param>
    ''' <param name="ymd">조회 날짜</param>
    ''' <param name="ibymd">보험증 입력 날짜</param>
    ''' <param name="startYmd">보험증 사용시작일</param>
    ''' <param name="endYmd">보험증 사용종료일</param>
    ''' <param name="gubun">0:외래, 1:입원</param>
    Public Sub ItRead(ByVal chart As String, ByVal ymd As String, ByRef ibymd As String, ByRef startYmd As String, ByRef endYmd As String, Optional ByVal gubun As String = "")
        ' Picks one row as a single string: GROUP_CONCAT joins each matching it/ich pair as
        ' ibymd/startymd/endymd, with endymd empty when NULL, ordered by ch_startymd newest first,
        ' and SUBSTRING_INDEX keeps the text before the first comma, which is the newest entry.
        Dim sql As String = $" SELECT SUBSTRING_INDEX(GROUP_CONCAT(it_ibymd, '/', ch_startymd,'/', IFNULL(ch_endymd, '') ORDER BY ch_startymd DESC), ',', 1) AS data FROM it "
        sql &= $" INNER JOIN ich "
        sql &= $" ON it_chart = ch_chart AND it_ibymd = ch_ibymd "
        sql &= $" WHERE ch_chart = '{EscapeSql(chart)}' "
        sql &= $"  AND ch_ibymd <= '{EscapeSql(ymd)}' "
        ' A row qualifies when ch_gubun is '0' and it has started by ymd, or when ymd falls
        ' between ch_startymd and ch_endymd inclusive; every date is a yyyyMMdd string, so string
        ' comparison orders them correctly.
        sql &= $"  AND ((ch_gubun = '0' AND ch_startymd <= '{EscapeSql(ymd)}' ) OR (ch_startymd <= '{EscapeSql(ymd)}' AND ch_endymd >= '{EscapeSql(ymd)}' )) "
        ' gubun "1" keeps only ch_jabo '0'; any other gubun, including the default empty one,
        ' keeps every ch_jabo except '0'.
        sql &= "  AND ch_jabo " & IIf(gubun = "1", "= '0'", "<> '0'")

        Dim dt As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
        ' An aggregate query without GROUP BY returns one row, holding NULL when nothing matched,
        ' so the DBNull test is what detects no match; then the three ByRef outputs keep the
        ' caller's values. Example: entries A/S1/E1 and B/S2/ with S2 newer give "B/S2/", so ibymd
        ' is B, startYmd S2 and endYmd empty.
        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)(0)) Then
            Dim data() As String = Split(dt.Rows(0)(0), "/")
            ibymd = data(0)
            startYmd = data(1)
            endYmd = data(2)
        End If
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Finds the newest it/ich pair, by ch_startymd, for a chart and yuhyung whose period covers
    ''' Ymd and whose it_ibymd is not after Ymd, returning True with that row's it_ibymd,
    ''' ch_startymd and ch_endymd. The outputs are reset to empty first, so on False they are all
    ''' empty.
    ''' </summary>
    Public Function ItRead(ByVal Chart As String, ByVal Yuhyung As String, ByVal Ymd As String, ByRef Ibymd As String, ByRef Chungymd As String, ByRef TeYmd As String, Optional ByVal Gubun As String = "") As Boolean
        Dim Sql As String
        Dim Dt As DataTable
        Ibymd = ""
        Chungymd = ""
        TeYmd = ""
        Sql = " SELECT it.*, ich.* FROM it, ich "
        Sql = Sql & " WHERE it_chart = ch_chart "
        Sql = Sql & " AND it_ibymd = ch_ibymd "
        Sql = Sql & " AND it_chart = '" & EscapeSql(Chart) & "' "
        Sql = Sql & " AND it_ibymd <= '" & EscapeSql(Ymd) & "' "
        Sql = Sql & " AND ch_yuhyung = '" & EscapeSql(Yuhyung) & "'  "
        Sql = Sql & " AND ((ch_gubun = '0' AND ch_startymd <= '" & EscapeSql(Ymd) & "' ) "
        Sql = Sql & " OR (ch_startymd <= '" & EscapeSql(Ymd) & "' "
        Sql = Sql & " AND ch_endymd >= '" & EscapeSql(Ymd) & "' ))  "
        ' Gubun "1" keeps ch_jabo '0' only; otherwise every ch_jabo except '2' is accepted.
        If Gubun = "1" Then
            Sql = Sql & " AND ch_jabo = '0' "
        Else
            Sql = Sql & " AND ch_jabo <> '2' "
        End If
        Sql = Sql & " ORDER BY ch_startymd DESC "
        Try
            Dt = My_SELECT(myCon, Sql, WSREC.DBDir)
            If Dt.Rows.Count = 0 Then
                ItRead = False
                Exit Function
            End If
            Dim dr As DataRow = Dt.Rows(0)
            Ibymd = Trim(dr("it_ibymd") & "")
            Chungymd = Trim(dr("ch_startymd") & "")
            TeYmd = Trim(dr("ch_endymd") & "")

            ItRead = True
        Catch ex As Exception
            ErrLog2(ex.Message & ", sql문 = " & Sql, True)
            ItRead = False
        End Try
    End Function
    ''' <summary>
    ''' Reloads an order list and beeps when entries warrant attention. The first character of the
    ''' combo text selects the rule: 7, 8 and 9 pop up a message per pending row for weibgu 1,
    ''' weibgu 2 or both; 0 beeps when the reload added rows; 1 to 5 beep once the list holds at
    ''' least that many rows. Pending rows are then marked through entryListSave, so the next
    ''' entryListRead no longer picks them up.
    ''' </summary>
    Public Sub BEEPCHECK(ByVal Frmobj As Object, ByVal cmbObj As Object, ByVal dtpObj As Object, ByVal sprObj As Object, ByVal usrR As userRecord, Optional ByVal TbName As String = "gd", Optional ByVal GdGubun As String = "")
        Dim beepIndex As String
        Dim beepTime As Long
        Dim EntTime As Long
        Dim isBeep As Boolean = False
        beepIndex = Left(cmbObj.Text, 1)


        ' Row count before the reload: GetLastNonEmptyRow returns -1 on an empty sheet, so adding
        ' 1 gives 0 there and the row count otherwise; only sheet 0 is counted.
        beepTime = sprObj.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        If Trim(beepIndex) = "7" OrElse Trim(beepIndex) = "8" OrElse Trim(beepIndex) = "9" Then '해당 예약일 및 시간 때문에 생성
            isBeep = entryListRead(dtpObj, TbName, GdGubun, beepIndex, usrR)
        End If
        ' TbName and GdGubun together name the table, for example gd05 or hgd01. Those four
        ' combinations cast to their specific form types; every other form must expose a ListLoad
        ' that accepts the active sheet index, called late-bound.
        Select Case TbName & GdGubun
            Case "gd05"
                CType(Frmobj, FrmEMRBang).ListLoad(Nothing)
            Case "hgd01"
                CType(Frmobj, frmhEMRTangJe).ListLoad(Nothing)
            Case "hgd02"
                CType(Frmobj, frmhEMRMulri).ListLoad(Nothing)
            Case "hgd03"
                CType(Frmobj, frmhEMRGumsa).ListLoad(Nothing)
            Case Else
                Frmobj.ListLoad(sprObj.ActiveSheetIndex)

        End Select

        ' This must follow entryListRead: it sets gd_etc10 to '2' on the same day's pending rows,
        ' which takes them out of what entryListRead looks for.
        entryListSave(dtpObj, TbName, GdGubun, usrR)

        EntTime = sprObj.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        ' Example: with index "3" and four rows after the reload, 3 <= 4 and the two beeps sound;
        ' with index "0" they sound only if the row count grew, say from 4 to 5.
        Select Case Trim(beepIndex)
            Case "0"
                If EntTime > beepTime Then isBeep = True
            Case "1", "2", "3", "4", "5"
                If Val(beepIndex) <= EntTime Then isBeep = True
        End Select

        If isBeep = True Then
            Beep()
            ' The pause between the two beeps runs on the calling thread, so the UI waits for it.
            System.Threading.Thread.Sleep(250)
            Beep()
        End If
    End Sub

    ''' <summary>예약환자 존재 체크 (본관)</summary>
    ''' <param name="TbName">gd, hgd, exampat</param>
    ''' <param name="usrR">로그인 사용자정보</param>
    ''' <returns>Boolean</returns>
    Public Function entryListRead(dtpObj As Object, TbName As String, Gubun As String, beepIndex As String, usrR As userRecord) As Boolean
        Dim Sql = ""
        Dim dt As DataTable
        Dim msgText = ""
        Dim Chart As String
        Dim Suname As String
        Dim entgubun As String
        Dim weibgu As String
        Dim weibguStr As String
        Dim msgname As String = ""
        Dim Ymd As String = ""
        ' The date comes from the picker as yyyyMMdd, and the table name is TbName followed by
        ' Gubun, so gd plus 03 gives gd03.
        JupYmd(dtpObj, Ymd)
        Try
            Sql = " SELECT * FROM " & TbName & Gubun & " "
            Sql = Sql & " WHERE gd_ymd = '" & Ymd & "' "
            ' beepIndex 7 limits the query to gd_weibgu '1', 8 to '2', and any other index takes
            ' both.
            Select Case Trim(beepIndex)
                Case "7"
                    Sql = Sql & " AND gd_weibgu = '1' "
                Case "8"
                    Sql = Sql & " AND gd_weibgu = '2' "
            End Select
            Sql = Sql & " AND gd_jupchk = '1' "

            ' When setting 183 is not Y and the user belongs to Bu '05' with a Jinchal other than
            ' '99', only rows of the user's own gd_sebugubun are read; entryListSave applies the
            ' same sebugubun condition when marking rows.
            If UCase(WSREC.Setup183) <> "Y" And Trim(usrR.Bu) = "05" And Trim(usrR.Jinchal) <> "99" Then
                Sql = Sql & " AND gd_sebugubun = '" & EscapeSql(usrR.Jinchal) & "' "
            End If
            ' Only rows with gd_jupchk '1', gd_dc other than '1' and gd_etc10 still '0' or '1'
            ' count as pending.
            Sql = Sql & " AND gd_etc10 IN ( '0', '1' ) "
            Sql = Sql & " AND gd_dc <> '1' "

            Sql = Sql & " ORDER BY gd_time "
            dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
            Return False
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        End If
        ' Any row found makes the result True, whatever the messages below show.
        entryListRead = True
        For Each dr As DataRow In dt.Rows
            Chart = Trim(dr("gd_chart") & "")
            Suname = Trim(dr("gd_suname") & "")
            entgubun = Trim(dr("gd_etc10") & "")
            weibguStr = Trim(dr("gd_weibgu") & "")
            weibgu = "외래"
            If Trim(weibguStr) = "1" Then
                weibgu = "입원"
            End If
            ' Gubun picks the order name used in the message; a Gubun outside 01 to 05 leaves it
            ' empty.
            Select Case Gubun
                Case "01"
                    msgname = "약국오더"
                Case "02"
                    msgname = "주사오더"
                Case "03"
                    msgname = "검사오더"
                Case "04"
                    msgname = "물리치료오더"
                Case "05"
                    msgname = "방사선오더"
            End Select
            ' gd_etc10 '1' gets the wording for an added order; '0' gets the plain wording.
            Select Case Trim(entgubun)
                Case "1"
                    msgText = Suname & "(" & Chart & ")님의 " &
                    Format(Val(Ymd), "0000년 00월 00일") & " 추가된 [" & weibgu & "] " & msgname & "가 있습니다.!!"
                Case Else
                    msgText = Suname & "(" & Chart & ")님의 " &
                    Format(Val(Ymd), "0000년 00월 00일") & "[" & weibgu & "] " & msgname & "가 있습니다.!!"
            End Select
            ' One modal message per row, in gd_time order, so several pending rows mean several
            ' boxes to dismiss before the list reloads.
            Msg(msgText, MessageBoxButtons.OK, 1, "")
        Next

        dt = Nothing

    End Function

    ''' <summary>
    ''' Marks every pending row of the picker's day by setting gd_etc10 to '2'. Unlike entryListRead
    ''' it has no gd_weibgu filter, so rows of both weibgu values are marked even when only one was
    ''' announced. Returns False after logging when the update fails.
    ''' </summary>
    Public Function entryListSave(dtpObj As Object, TbName As String, Gubun As String, usrR As userRecord) As Boolean
        Dim Sql As String = ""
        Dim Ymd As String = ""

        JupYmd(dtpObj, Ymd)

        Try
            Sql = " UPDATE " & TbName & Gubun & " SET "
            Sql = Sql & " gd_etc10 = '2' "
            Sql = Sql & " WHERE gd_ymd = '" & Ymd & "' "
            Sql = Sql & " AND gd_jupchk = '1' "
            If UCase(WSREC.Setup183) <> "Y" And Trim(usrR.Bu) = "05" And Trim(usrR.Jinchal) <> "99" Then
                Sql = Sql & " AND gd_sebugubun = '" & EscapeSql(usrR.Jinchal) & "' "
            End If
            Sql = Sql & " AND gd_etc10 IN ( '0', '1' ) "
            Sql = Sql & " AND gd_dc <> '1' "

            My_EXECUTE(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, True)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Wraps each DataRow in a GdModel; when the row carries a non-blank bscode column, that value
    ''' replaces the model's bscode, otherwise the model keeps what its constructor set.
    ''' </summary>
    Public Function GetGdModelListFromDataTable(dT As DataTable) As List(Of GdModel)
        Dim list As New List(Of GdModel)

        For Each x As DataRow In dT.Rows
            ' getField returns Nothing for a column the query did not select, and Nothing & "" is
            ' an empty string, so tables without a bscode column are accepted.
            Dim getField = Function(fieldName As String) As Object
                               If x.Table.Columns.Contains(fieldName) = False Then
                                   Return Nothing
                               End If

                               Return x(fieldName)
                           End Function

            Dim model = New GdModel(x)
            Dim bscode = Trim(getField("bscode") & "")
            If bscode <> "" Then model.bscode = bscode
            list.Add(model)
        Next

        Return list
    End Function

    ''' <summary>
    ''' Reads a kt entry whose code starts with '19' and whose third and fourth characters equal
    ''' ktCode, and returns kt_username from its third character on, but only when that text has at
    ''' least three comma-separated parts; otherwise, and on no row or a query error, the result is
    ''' empty.
    ''' </summary>
    Public Function KtColorSeek(ByVal ktCode As String) As String
        Dim kkSql As String = ""
        Dim kkDt As DataTable

        KtColorSeek = ""

        Try
            kkSql = " SELECT kt_username FROM kt"
            kkSql = kkSql & " WHERE LEFT(kt_code, 2) = '19' "
            kkSql = kkSql & " AND MID(kt_code, 3, 2) = '" & EscapeSql(ktCode) & "' "

            kkDt = My_SELECT(myCon, kkSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(kkSql, True)
            Exit Function
        End Try

        If kkDt.Rows.Count = 0 Then
            KtColorSeek = ""
        Else
            ' Example: "x,11,22,33" splits into four parts with upper bound 3, so the result is
            ' "11,22,33", the text after its first two characters.
            If UBound(Split(kkDt.Rows(0)("kt_username"), ",")) > 1 Then
                KtColorSeek = Mid(kkDt.Rows(0)("kt_username"), 3)
            End If
        End If

        kkDt = Nothing
    End Function
    ''' <summary>
    ''' Fills a combo with "00 전 체" followed by one "code name" entry per doctor active on Ymd,
    ''' optionally limited to one Saup, and selects the first entry.
    ''' </summary>
    Public Sub JinchalLoad(ByVal Ymd As String, ByVal cmbObj As Object, Optional ByVal Saup As String = "")
        Dim Sql As String = ""
        Dim Dt As DataTable
        Dim yCode As String
        Dim YMyung As String
        Dim ysTemp As String = ""
        cmbObj.Items.Clear()
        cmbObj.Items.Add("00 전 체")
        Try
            Sql = " SELECT doctor_code, doctor_myung FROM doctor "
            ' A doctor counts as active when doctor_jungji is empty and doctor_ymd is on or before
            ' Ymd, or when Ymd lies between doctor_ymd and doctor_jungji inclusive.
            Sql = Sql & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & EscapeSql(Ymd) & "' ) "
            Sql = Sql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & EscapeSql(Ymd) & "' AND doctor_jungji >= '" & EscapeSql(Ymd) & "' )) "
            If Saup <> "" Then
                Sql = Sql & " AND doctor_saup = '" & EscapeSql(Saup) & "' "
            End If
            ' Sorting by code and then doctor_ymd newest first puts each code's most recent row
            ' first; the ysTemp comparison then adds only that row, so a code with several rows
            ' appears once, with its latest name.
            Sql = Sql & " ORDER BY doctor_code ASC, doctor_ymd DESC "
            Dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql, True)
            Exit Sub
        End Try
        If Dt.Rows.Count > 0 Then

            For Each dr As DataRow In Dt.Rows
                yCode = Trim(dr("doctor_code") & "")
                YMyung = Trim(dr("doctor_myung") & "")
                If Trim(ysTemp) <> Trim(yCode) Then
                    cmbObj.Items.add(Trim(yCode) & " " & Trim(YMyung))
                    ysTemp = Trim(yCode)
                End If

            Next

        End If
        Dt = Nothing
        ' A query error exits before this line, leaving only the "00" entry in the list and no
        ' selection.
        cmbObj.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Asks cspEMRAuth.dll to capture a signature into tmp\emrsign.jpg under BasePath and returns
    ''' that path, or an empty string when the request reports failure. The old file is deleted
    ''' first so a leftover image from an earlier request is not returned.
    ''' </summary>
    Friend Function EMRSignRequest_Check() As String
        Dim exObj As Object = DllReflection("cspEMRAuth.dll", "clsEMRAuth")
        Dim aFile As String = BasePath & "\tmp\emrsign.jpg"
        Dim fi As New System.IO.FileInfo(aFile)

        If fi.Exists Then fi.Delete()
        If exObj.EMRSignRequest(aFile, BasePath) = False Then
            Return ""
        End If

        Return aFile
    End Function

    ''' <summary>
    ''' Returns the stored birthday of a patient and sets Sex; Jinchal '99' reads exampat by
    ''' ep_examno, anything else reads wj by wj_chart. No row gives an empty birthday and Sex; a
    ''' query error returns empty but leaves Sex as passed in.
    ''' </summary>
    Public Function wjBirthSeek(ByVal Chart As String, Optional ByVal Jinchal As String = "", Optional ByRef Sex As String = "") As String
        Dim Sql As String = ""
        Dim Dt As DataTable

        If Trim(Jinchal) = "99" Then
            Try
                Sql = " SELECT ep_birthday, ep_sex FROM exampat "
                Sql = Sql & " WHERE ep_examno = '" & EscapeSql(Chart) & "' "

                Dt = My_SELECT(myCon, Sql, WSREC.DBDir)

            Catch ex As Exception
                ErrLog2(Sql, True)
                Return ""
            End Try

            If Dt.Rows.Count = 0 Then
                Sex = ""
                Return ""
            Else
                Sex = Trim(Dt.Rows(0)("ep_sex") & "")
                Return Trim(Dt.Rows(0)("ep_birthday") & "")
            End If

            Dt = Nothing

        Else
            Try
                Sql = " SELECT wj_birthday, wj_sex FROM wj "
                Sql = Sql & " WHERE wj_chart = '" & EscapeSql(Chart) & "' "

                Dt = My_SELECT(myCon, Sql, WSREC.DBDir)

            Catch ex As Exception
                ErrLog2(Sql, True)
                Return ""
            End Try
            If Dt.Rows.Count = 0 Then
                Sex = ""
                Return ""
            Else
                Sex = Trim(Dt.Rows(0)("wj_sex") & "")
                Return Trim(Dt.Rows(0)("wj_birthday") & "")
            End If

            Dt = Nothing

        End If

    End Function

    ''' <summary>
    ''' Counts rows of gd or hgd plus GallevelCode, filtered by the caller's SqlW, which must supply
    ''' its own WHERE with a leading space, grouped by gd_okchk, and writes the totals into the
    ''' sheet tab names. gd_okchk 0 feeds the waiting count, 1 is added to both the waiting and the
    ''' done counts, 2 feeds the done count, and other values are ignored.
    ''' </summary>
    Public Sub GallevelCount(SqlW As String, sprObj As FpSpread, nSheet As Integer, tTab As Integer, Optional ByVal GallevelCode As String = "", Optional ByVal Hanbang As Boolean = False)
        Dim Sql, setTable, setTab As String
        Dim orCount As Integer, caCount As Integer, paCount As Integer, ioCount As Integer
        Dim Dt As DataTable

        orCount = 0
        caCount = 0
        paCount = 0
        ioCount = 0

        If Hanbang = True Then
            setTable = "hgd" & GallevelCode
        Else
            setTable = "gd" & GallevelCode
        End If

        Sql = " SELECT gd_okchk, COUNT(*) as cnt FROM " & setTable
        Sql = Sql & SqlW
        Sql = Sql & " GROUP BY gd_okchk "

        ' There is no error handling here, so a failing query raises to the caller.
        Dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If Dt.Rows.Count > 0 Then

            For Each dr As DataRow In Dt.Rows
                Select Case dr("gd_okchk")
                    Case 0
                        orCount = orCount + myVal(dr("cnt"))
                    Case 1
                        ioCount = ioCount + myVal(dr("cnt"))
                    Case 2
                        caCount = caCount + myVal(dr("cnt"))
                End Select
            Next

        End If

        Dt = Nothing

        setTab = ""

        With sprObj
            ' tTab 0, 1 or 2 gives the tab prefix; any other value leaves it empty.
            Select Case tTab
                Case 0 ' 0번째 탭
                    setTab = "외래"
                Case 1
                    setTab = "입원"
                Case 2
                    setTab = "전체"
            End Select
            .Sheets(0).SheetName = setTab & "대기"
            ' Example: three rows with gd_okchk 0, two with 1 and five with 2 under tTab 0 name
            ' the tabs 외래대기(5) and 외래완료(7).
            .Sheets(0).SheetName = .Sheets(0).SheetName & "(" & (orCount + ioCount) & ")"

            ' The non-hanbang 04 list has three sheets, and its second and third tabs both show
            ' the gd_okchk 2 plus gd_okchk 1 total.
            If Hanbang = False AndAlso GallevelCode = "04" Then
                .Sheets(1).SheetName = setTab & "진행"
                .Sheets(2).SheetName = setTab & "완료"

                .Sheets(1).SheetName = .Sheets(1).SheetName & "(" & (caCount + ioCount) & ")"
                .Sheets(2).SheetName = .Sheets(2).SheetName & "(" & (caCount + ioCount) & ")"
            Else
                .Sheets(1).SheetName = setTab & "완료"
                .Sheets(1).SheetName = .Sheets(1).SheetName & "(" & (caCount + ioCount) & ")"
            End If
        End With

    End Sub

    ''' <summary>
    ''' Writes a patienttriplist row for a chart: the name is read from wj, returning False without
    ''' writing when the chart is unknown, handed back through Suname, and stored with the server's
    ''' current date and timestamp, the given type, computer name and user.
    ''' </summary>
    Public Function patientTripInsert(ByVal Chart As String, ByVal Gubun As String, gubunName As String, computerName As String, Optional ByRef Suname As String = "", Optional inUser As String = "") As Boolean
        Dim Sql As String = ""

        Try
            Sql = " SELECT wj_suname FROM wj "
            Sql = Sql & " WHERE wj_chart = '" & EscapeSql(Chart) & "' "

            Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)

            If dt.Rows.Count = 0 Then Return False

            Suname = Trim(dt.Rows(0)("wj_suname") & "")

            ' REPLACE INTO deletes any existing row that collides on a primary or unique key
            ' before inserting, so a repeated entry for the same key overwrites instead of
            ' failing; which columns form that key is set by the table.
            Sql = " REPLACE INTO patienttriplist "
            Sql = Sql & "  ( ptl_ymd, ptl_date, ptl_chart, ptl_suname, ptl_gubun, ptl_gubunname, ptl_computername, ptl_inuser, ptl_etc1, ptl_etc2, ptl_etc3, ptl_etc4, ptl_etc5 ) "
            Sql = Sql & " VALUES ( "
            Sql = Sql & " DATE_FORMAT(Now(), '%Y%m%d'), DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), '" & EscapeSql(Chart) & "', '" & EscapeSql(Suname) & "', '" & EscapeSql(Gubun) & "', '" & EscapeSql(gubunName) & "', '" & EscapeSql(computerName) & "', '" & EscapeSql(inUser) & "', '', '', '', '', '' )"

            My_EXECUTE(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Closes the first open form whose name, compared case-insensitively, is neither exceptionForm
    ''' nor frmMain, then stops, so one call closes at most one form.
    ''' </summary>
    Public Sub FormsUnload(exceptionForm As String)
        For Each frm As Form In Application.OpenForms
            If UCase(frm.Name) <> UCase(exceptionForm) And UCase(frm.Name) <> UCase("frmMain") Then
                ' Leaving the loop right after Close also matters because closing a form changes
                ' Application.OpenForms, and continuing a For Each over a changed collection
                ' raises an exception.
                frm.Close()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks the user's certificate login before an action: certIndex 1 performs the login now and
    ''' stores the result in tUsrR.certYes, ByRef so the caller's record is updated; 2 only accepts
    ''' an earlier successful login; any other certIndex needs no certificate. tMsg names the
    ''' blocked action in the message.
    ''' </summary>
    Friend Function EMRCertProc(ByRef tUsrR As userRecord, Optional ByVal tMsg As String = "저장") As Boolean
        Select Case tUsrR.certIndex
            Case 1
                tUsrR.certYes = clsCert.Login(tUsrR, False, True)
                If tUsrR.certYes = False Then
                    Msg("인증서 로그인을 하지 않으면 " & tMsg & "할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
                    Return False
                End If
            Case 2
                If tUsrR.certYes = False Then
                    Msg("인증서 로그인을 하지 않으면 " & tMsg & "할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
                    Return False
                End If
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Gets a signature before an action according to EMRSIGN: 1 asks cspLogin.dll for a new
    ''' signature for mUsrR, program and date, which fills signFile; 2 hands back the preset
    ''' EMRSignFile and refuses when Val(EMRSignAuto) is 0, which includes an empty EMRSignAuto; any
    ''' other mode returns True with signFile untouched.
    ''' </summary>
    Friend Function EMRSignProc(ByRef signFile As String, ByVal ProgName As String, ByVal Ymd As String, Optional ByVal tMsg As String = "저장") As Boolean
        Select Case EMRSIGN
            Case 1
                Dim exObj As Object = DllReflection("cspLogin.dll", "clsLogin")
                If exObj.EMRSignRequest(mUsrR, Ymd, ProgName, signFile, EMRSignAuto) = False Then
                    Msg("사인을 하셔야 " & tMsg & " 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    Return False
                End If
            Case 2
                signFile = EMRSignFile
                If Val(EMRSignAuto) = 0 Then
                    Msg("사인을 하셔야 " & tMsg & " 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    Return False
                End If
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Shows a chart's memos: the memo whose date equals Ymd goes into txtMemo, and every memo,
    ''' newest first, becomes a list item labelled yyyy-MM-dd [user] carrying the memo text in its
    ''' Tag. With no memos the past-memo button is hidden and the boxes stay empty.
    ''' </summary>
    Friend Sub MemoDisplay(txtMemo As RichTextBoxEx, btnPastMemo As ButtonX, txtPastMemo As RichTextBoxEx, lbxPastMemo As ListBoxAdv, gdTable As String, Chart As String, Ymd As String, Optional ByVal Sebugubun As String = "")
        Dim memoList As List(Of Tuple(Of String, String, String)) = Set_MemoList(gdTable, Chart, Sebugubun), i As Integer, item As ListBoxItem
        txtMemo.Text = ""
        txtPastMemo.Text = ""
        lbxPastMemo.Items.Clear()
        If memoList.Count = 0 Then
            btnPastMemo.Visible = False
            Exit Sub
        End If
        btnPastMemo.Visible = True
        For i = 0 To memoList.Count - 1
            ' If several memos share Ymd, each overwrites the previous one, so the last of them in
            ' the returned order ends up in txtMemo.
            If memoList(i).Item1 = Ymd Then
                txtMemo.Text = memoList(i).Item2
            End If
            item = New ListBoxItem With {.Text = Format(Val(memoList(i).Item1), "0000-00-00") & " [" & memoList(i).Item3 & "]", .Tag = memoList(i).Item2}
            lbxPastMemo.Items.Add(item)
        Next
    End Sub
    ''' <summary>
    ''' Returns (gd_ymd, gd_chamgo, gd_username) tuples for one chart from the given gd table,
    ''' skipping empty memos and rows with gd_dc '1', optionally for one sebugubun, newest gd_ymd
    ''' first; every value is trimmed.
    ''' </summary>
    Friend Function Set_MemoList(gdTable As String, Chart As String, Sebugubun As String) As List(Of Tuple(Of String, String, String))
        Dim resultArr As New List(Of Tuple(Of String, String, String))
        Dim Sql = " SELECT gd_ymd, gd_chamgo, gd_username FROM " & gdTable
        Sql &= " WHERE gd_chart = '" & EscapeSql(Chart) & "' "
        Sql &= " AND gd_chamgo <> '' "
        Sql &= " AND gd_dc <> '1' "
        If Sebugubun <> "" Then
            Sql &= " AND gd_sebugubun = '" & EscapeSql(Sebugubun) & "' "
        End If
        Sql &= " ORDER BY gd_ymd DESC "
        Dim dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                resultArr.Add(Tuple.Create(Trim(CStr(dr("gd_ymd") & "")), Trim(CStr(dr("gd_chamgo") & "")), Trim(CStr(dr("gd_username") & ""))))
            Next
        End If
        dt = Nothing
        Return resultArr
    End Function

    ''' <summary>
    ''' Attaches the clear button, the search button and the Enter-key lookup to a chart box;
    ''' AddHandler does not check for earlier attachments, so calling this twice on the same box
    ''' runs each handler twice.
    ''' </summary>
    Friend Sub txtChartEvent_Set(txtChart As TextBoxX)
        AddHandler txtChart.ButtonCustomClick, AddressOf txtChart_ButtonCustomClick
        AddHandler txtChart.ButtonCustom2Click, AddressOf txtChart_ButtonCustom2Click
        AddHandler txtChart.KeyDown, AddressOf txtChart_KeyDown
    End Sub

    Private Sub txtChart_ButtonCustomClick(sender As Object, e As EventArgs)
        sender.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the chart search from cspSeek.dll, then, if Value has non-blank text in its first
    ''' eight characters, writes "chart (name)" into the box, taking those eight characters as the
    ''' chart and the text from the eleventh character on as the name; characters nine and ten are
    ''' skipped.
    ''' </summary>
    Private Sub InjukSearchShow(sender As Object, Optional ByVal Value As String = "")
        Dim exObj As Object
        Dim tChart As String
        Dim tSuname As String

        exObj = DllReflection("cspSeek.dll", "clsSeek")
        exObj.InjukSearch(WSREC, myCon, "통합", Value)
        tChart = Mid(Value, 1, 8)
        If Trim(tChart) <> "" Then
            tSuname = Mid(Value, 11)
            sender.Text = tChart & " (" & tSuname & ")"
        End If
    End Sub

    Private Sub txtChart_ButtonCustom2Click(sender As Object, e As EventArgs)
        InjukSearchShow(sender)
    End Sub

    ''' <summary>
    ''' On Enter, resolves the box text to one wj patient. The first eight characters are taken; a
    ''' numeric value is zero-padded to an eight-digit chart, so 123 becomes 00000123, and other
    ''' text is matched exactly against wj_suname. One hit writes "chart (name)", which keeps the
    ''' chart in the first eight characters so pressing Enter again finds the same patient; none or
    ''' several hits open the search.
    ''' </summary>
    Private Sub txtChart_KeyDown(sender As Object, e As KeyEventArgs)
        Dim Sql As String
        Dim Dt As DataTable
        Dim tChart As String

        If e.KeyCode = Keys.Enter Then
            tChart = Trim(Left(sender.Text, 8))
            Sql = " SELECT wj_chart, wj_suname FROM wj"
            If IsNumeric(tChart) = True Then
                tChart = Format(Val(tChart), "00000000")
                Sql = Sql & " WHERE wj_chart = '" & tChart & "' "
            Else
                Sql = Sql & " WHERE wj_suname = '" & EscapeSql(tChart) & "' "
            End If
            Dt = My_SELECT(myCon, Sql, WSREC.DBDir)
            Select Case Dt.Rows.Count
                Case 0
                    InjukSearchShow(sender)
                Case 1
                    sender.Text = Trim(Dt.Rows(0)("wj_chart")) & " (" & Trim(Dt.Rows(0)("wj_suname")) & ")"
                Case Else
                    InjukSearchShow(sender)
            End Select

        End If

    End Sub

    ''' <summary>
    ''' True when the sheet has more than one selection range or its first range covers more than
    ''' one row; a single cell or a single-row selection returns False.
    ''' </summary>
    Public Function IsBlocked_Spread(Spread As FpSpread, Optional ByVal nSheet As Integer = 0) As Boolean
        With Spread.Sheets(nSheet)
            If .SelectionCount > 0 AndAlso (.SelectionCount > 1 Or .GetSelection(0).RowCount > 1) Then
                Return True
            Else
                Return False
            End If
        End With
    End Function

    ''' <summary>
    ''' Splits combo text on GubunStr, "/" by default, into two trimmed parts: "01/Name/x" gives
    ''' Value1 "01" and Value2 "Name", text without the separator gives Value2 "", and anything
    ''' after the second separator is dropped.
    ''' </summary>
    Friend Sub GetComboValue(ValueText As String, ByRef Value1 As String, Optional ByRef Value2 As String = "", Optional ByVal GubunStr As String = "/")
        Dim arrStr() As String
        arrStr = Split(ValueText, GubunStr)
        Value1 = Trim(arrStr(0))
        If arrStr.Length > 1 Then
            Value2 = Trim(arrStr(1))
        Else
            Value2 = ""
        End If
    End Sub

    ''' <summary>
    ''' Blank or whitespace RTF is replaced by the RTF of an empty rich text box, so SelectedRtf is
    ''' always given an RTF document rather than plain empty text.
    ''' </summary>
    Private Function FixRTF(rtf As String) As String
        If Not String.IsNullOrWhiteSpace(rtf) Then
            Return rtf
        End If
        Return ConvertRTF("")
    End Function

    ''' <summary>
    ''' Produces RTF for plain text by loading it into a temporary RichTextBox and reading back its
    ''' Rtf; with Header the whole text is made bold and maroon, which is how Jujung styles its
    ''' separator lines.
    ''' </summary>
    Private Function ConvertRTF(Text As String, Optional Header As Boolean = False) As String
        Dim rtf As String = Nothing
        Using rtb As New RichTextBox With {.Text = Text}
            If Header Then
                rtb.SelectAll()
                rtb.SelectionFont = New Font(rtb.Font, FontStyle.Bold)
                rtb.SelectionColor = Color.Maroon
            End If
            rtf = rtb.Rtf
            rtb.Dispose()
        End Using
        Return rtf
    End Function

    ''' <summary>
    ''' Fills two boxes from a chart's entries: index '0' rows go to txtJujung and index '1' rows to
    ''' txtWardMemo. Rows come from sjc, or hsjc when Hanbang, optionally joined with the other
    ''' table; entries are appended in query order with a header-styled dashed line between visible
    ''' entries, each tried as RTF first and as plain text if that fails.
    ''' </summary>
    Friend Sub Jujung(chart As String, txtJujung As RichTextBoxEx, txtWardMemo As RichTextBoxEx, Optional Hanbang As Boolean = False, Optional doUnion As Boolean = True)
        Dim sql As String
        Dim tableName As String = If(Hanbang, "hsjc", "sjc")
        Dim hanbangValue As Integer = If(Hanbang, 1, 0)

        txtJujung.Text = ""
        txtWardMemo.Text = ""
        If chart <> "" Then
            ' The hanbang column tags each row's origin, 1 for hsjc and 0 for sjc; @Chart is bound
            ' from the chart property of the anonymous object passed to DpQuery, so the chart
            ' value is not spliced into the SQL text.
            sql = $" SELECT {hanbangValue} hanbang, sjc_index, sjc_jc, sjc_rtf FROM {tableName}
                 WHERE sjc_index IN ('0', '1')
                   AND sjc_chart = @Chart"
            If doUnion Then
                ' The other table is added when doUnion is set and either the call is for Hanbang
                ' or WSREC.HanbangYn is on, and only if that table exists in WSREC.DBDir, so the
                ' UNION does not name an absent table.
                If (Not Hanbang AndAlso WSREC.HanbangYn) Or Hanbang Then
                    tableName = If(Hanbang, "sjc", "hsjc")
                    If TableExists(WSREC.DBDir, tableName) Then
                        sql &= $" UNION ALL
                  SELECT {If(hanbangValue = 1, 0, 1)} hanbang, sjc_index, sjc_jc, sjc_rtf FROM {tableName}
                  WHERE sjc_index IN ('0', '1')
                    AND sjc_chart =  @Chart "
                    End If
                End If
            End If

            Dim sjcList As List(Of cspModels.Cs2002.Sjc) = DpQuery(Of cspModels.Cs2002.Sjc)(myCon, sql, New With {chart}, "cs2002").ToList()
            If sjcList IsNot Nothing AndAlso sjcList.Count > 0 Then
                Dim jujungTexts As New List(Of String)
                Dim jujungRtfs As New List(Of String)
                Dim wardTexts As New List(Of String)
                Dim wardRtfs As New List(Of String)

                For Each item As cspModels.Cs2002.Sjc In sjcList
                    Dim sjcIndex As String = Trim(If(item.Index, ""))
                    Dim sjcText As String = Trim(If(item.Jc, ""))
                    Dim sjcRtf As String = Trim(If(item.Rtf, ""))
                    ' The WHERE clause admits only '0' and '1'; the RTF and text lists grow
                    ' together, so entry i of one matches entry i of the other.
                    Select Case sjcIndex
                        Case "0"
                            jujungRtfs.Add(sjcRtf)
                            jujungTexts.Add(sjcText)
                        Case "1"
                            wardRtfs.Add(sjcRtf)
                            wardTexts.Add(sjcText)
                    End Select
                Next

                Dim appendSeparator = Sub(index As Integer, rText As RichTextBoxEx)
                                          rText.SelectionStart = rText.TextLength
                                          rText.SelectedRtf = ConvertRTF("----------------------", True)
                                      End Sub

                If jujungRtfs.Count > 0 Then
                    Dim isEmpty As Boolean = True
                    For i As Integer = 0 To jujungRtfs.Count - 1
                        ' isEmpty tracks whether the box shows any text apart from line breaks; a
                        ' separator is inserted only before an entry that follows visible text, so
                        ' blank entries add no separators. Example: entries "", "A", "B" give A, a
                        ' dashed line, then B.
                        If Not isEmpty Then
                            appendSeparator(i, txtJujung)
                        End If
                        ' Each entry is appended at the end by moving the caret to TextLength and
                        ' replacing the empty selection; when the stored RTF is rejected, the
                        ' plain text of the same entry is converted instead, and if that also
                        ' fails the entry is skipped.
                        Try
                            txtJujung.SelectionStart = txtJujung.TextLength
                            txtJujung.SelectedRtf = FixRTF(jujungRtfs(i))
                        Catch
                            Try
                                txtJujung.SelectionStart = txtJujung.TextLength
                                txtJujung.SelectedRtf = ConvertRTF(jujungTexts(i))
                            Catch
                            End Try
                        End Try
                        isEmpty = txtJujung.Text?.Replace(vbCr, "").Replace(vbLf, "").Trim() = ""
                    Next
                End If

                ' Second pass: when the RTF pass left the box completely empty but plain texts
                ' exist, the box is rebuilt from the plain texts alone, with the same separator
                ' rule.
                If txtJujung.Text = "" AndAlso jujungTexts.Count > 0 Then
                    Dim isEmpty As Boolean = True
                    For i As Integer = 0 To jujungTexts.Count - 1
                        If Not isEmpty Then
                            appendSeparator(i, txtJujung)
                        End If
                        txtJujung.SelectionStart = txtJujung.TextLength
                        txtJujung.SelectedRtf = ConvertRTF(jujungTexts(i))
                        isEmpty = txtJujung.Text?.Replace(vbCr, "").Replace(vbLf, "").Trim() = ""
                    Next
                End If

                ' The ward memo box gets the same RTF pass and plain-text second pass as
                ' txtJujung.
                If wardRtfs.Count > 0 Then
                    Dim isEmpty As Boolean = True
                    For i As Integer = 0 To wardRtfs.Count - 1
                        If Not isEmpty Then
                            appendSeparator(i, txtWardMemo)
                        End If
                        Try
                            txtWardMemo.SelectionStart = txtWardMemo.TextLength
                            txtWardMemo.SelectedRtf = FixRTF(wardRtfs(i))
                        Catch
                            Try
                                txtWardMemo.SelectionStart = txtWardMemo.TextLength
                                txtWardMemo.SelectedRtf = ConvertRTF(wardTexts(i))
                            Catch
                            End Try
                        End Try
                        isEmpty = txtWardMemo.Text?.Replace(vbCr, "").Replace(vbLf, "").Trim() = ""
                    Next
                End If

                If txtWardMemo.Text = "" AndAlso wardTexts.Count > 0 Then
                    Dim isEmpty As Boolean = True
                    For i As Integer = 0 To wardTexts.Count - 1
                        If Not isEmpty Then
                            appendSeparator(i, txtWardMemo)
                        End If
                        txtWardMemo.SelectionStart = txtWardMemo.TextLength
                        txtWardMemo.SelectedRtf = ConvertRTF(wardTexts(i))
                        isEmpty = txtWardMemo.Text?.Replace(vbCr, "").Replace(vbLf, "").Trim() = ""
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the jc_chamgo values of one chart and day, one per line, from the monthly jc table
    ''' named after Ymd's yyyyMM, in the database MisDir (hanbang) or JinryoDir followed by Saup;
    ''' when that month's table does not exist the box stays empty.
    ''' </summary>
    Friend Sub Dayjung(txtDayJung As RichTextBoxEx, Saup As String, Chart As String, Ymd As String, Optional hanbang As Boolean = False)
        Dim tableName As String = "jc" & Left(Ymd, 6)
        Dim dbName As String = If(hanbang, WSREC.MisDir, WSREC.JinryoDir) & Saup
        Dim sql As String
        Dim dt As DataTable
        Dim chamgoList As List(Of String)

        txtDayJung.Text = Nothing
        If TableExists(dbName, tableName) Then
            sql = $"
SELECT jc_chamgo FROM {tableName}
WHERE jc_chart = '{EscapeSql(Chart)}'
AND jc_chgubun = '3'
AND jc_ymd = '{EscapeSql(Ymd)}'
AND jc_chgubun = '3' "
            dt = My_SELECT(myCon, sql, dbName)
            chamgoList = New List(Of String)
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    chamgoList.Add(Trim(dr("jc_chamgo") & ""))
                Next
            End If
            dt.Dispose()
            txtDayJung.Text = Join(chamgoList.ToArray(), vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' Writes head counts into four boxes: rows of TableName with gd_chk '1' and gd_dc other than
    ''' '1' are counted per gd_weibgu, once for tDate and once for its whole month; weibgu '1' fills
    ''' the Ib boxes and '2' the We boxes, and other values are ignored.
    ''' </summary>
    Friend Sub InwonCount(ByRef txtWeDayhap As TextBoxX, ByRef txtWeMonhap As TextBoxX, ByRef txtIbDayhap As TextBoxX, ByRef txtIbMonhap As TextBoxX, TableName As String, tDate As Date, Optional gdSebuGubun As String = "")
        Dim sql As String
        Dim dt As DataTable = Nothing
        Dim ymdList As New List(Of String)
        Dim startYmd As Integer = Format(tDate, "yyyyMM01")
        ' Format treats the digits of the day count as literal text, so a 30-day month produces
        ' the format yyyyMM30 and thus the month's last day; both ends are whole yyyyMMdd numbers.
        Dim endYmd As Integer = Format(tDate, "yyyyMM" & Date.DaysInMonth(tDate.Year, tDate.Month))

        ' Every box is reset to 0 first, so a weibgu without rows shows 0 rather than a stale
        ' count.
        txtIbDayhap.Text = 0
        txtWeDayhap.Text = 0
        txtIbMonhap.Text = 0
        txtWeMonhap.Text = 0

        sql = " SELECT gd_weibgu, COUNT(*) FROM " & TableName
        sql &= " WHERE gd_chk = '1' "
        sql &= " AND gd_dc <> '1' "
        sql &= " AND gd_ymd = '" & Format(tDate, "yyyyMMdd") & "' "
        ' An empty or "00" gdSebuGubun means all sebugubun values.
        If gdSebuGubun <> "" And gdSebuGubun <> "00" Then
            sql &= " AND gd_sebugubun = '" & EscapeSql(gdSebuGubun) & "' "
        End If
        sql &= " GROUP BY gd_weibgu "
        sql &= " ORDER BY NULL "
        dt = My_SELECT(myCon, sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                Select Case Trim(dr("gd_weibgu") & "")
                    Case "1"
                        ' The count is shown with thousands separators, so 1234 appears as 1,234.
                        txtIbDayhap.Text = Format(dr(1), "#,##0")
                    Case "2"
                        txtWeDayhap.Text = Format(dr(1), "#,##0")
                End Select
            Next
        End If

        ' Within one month consecutive integers are consecutive days, so counting from yyyyMM01 to
        ' the last day lists every day of the month; gd_ymd is then matched against that IN list.
        ' Example: a 30-day month yields 30 entries ending in 01 through 30.
        For ymd As Integer = startYmd To endYmd
            ymdList.Add(CStr(ymd))
        Next

        sql = " SELECT gd_weibgu, COUNT(*) FROM " & TableName
        sql &= " WHERE gd_chk = '1' "
        sql &= " AND gd_dc <> '1' "
        sql &= " AND gd_ymd IN ('" & String.Join("','", ymdList.ToArray()) & "') "
        If gdSebuGubun <> "" And gdSebuGubun <> "00" Then
            sql &= " AND gd_sebugubun = '" & EscapeSql(gdSebuGubun) & "' "
        End If
        sql &= " GROUP BY gd_weibgu "
        sql &= " ORDER BY NULL "
        dt = My_SELECT(myCon, sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                Select Case Trim(dr("gd_weibgu") & "")
                    Case "1"
                        txtIbMonhap.Text = Format(dr(1), "#,##0")
                    Case "2"
                        txtWeMonhap.Text = Format(dr(1), "#,##0")
                End Select
            Next
        End If

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Fills status cells of a patient sheet, addressed by their tags. The "환자정보" cell is cleared
    ''' and, when CodeUtility.IbwonExists returns True for the chart and Ymd (also giving ibymd),
    ''' receives the comma-joined labels of the active states; when WSREC.UseCommonForm is on, six
    ''' fixed-form cells get their value and colour. Each tag must exist on the sheet, because the
    ''' cell from GetCellFromTag is used directly.
    ''' </summary>
    Public Sub It_PatientStatus(Sv As SheetView, Chart As String, Ymd As String)
        Sv.GetCellFromTag(Nothing, "환자정보").Value = Nothing
        If Trim(Chart) <> "" Then
            Dim ibymd As String = ""
            Dim teymd As String = ""
            If CodeUtility.IbwonExists(Chart, Ymd, ibymd, teymd) Then
                Dim stateList As New List(Of String)
                Dim stateDic As Dictionary(Of Integer, String) = GetDic_PState(Chart, ibymd, Ymd)
                Dim stateArr() As String = Get_PStateArr()
                For Each key As Integer In stateDic.Keys
                    ' A state is listed when its dictionary value is "1", its key lies within the
                    ' label array and the label is not blank; keys are visited in the dictionary's
                    ' enumeration order, and the labels are joined with ", ".
                    If stateDic(key) = "1" AndAlso UBound(stateArr) >= key Then
                        Dim state As String = stateArr(key)
                        If Trim(state) <> "" Then
                            stateList.Add(state)
                        End If
                    End If
                Next
                If stateList.Count > 0 Then
                    Sv.GetCellFromTag(Nothing, "환자정보").Value = Join(stateList.ToArray(), ", ")
                End If
            End If

            If WSREC.UseCommonForm Then
                Dim fixedFormTable As DataTable = clsFixedForm.GetDatatable_FixedForm(Ymd, {Chart})
                Dim formNames() As String = {"낙상", "욕창", "통증", "MMSE", "GDS", "CDR"}
                For Each formName As String In formNames
                    Dim foreColor As Color = Nothing
                    Dim valueText As String = Nothing
                    ' ibymd is passed even when IbwonExists returned False, in which case it is
                    ' still empty; foreColor starts as the default Color, which is what the cell
                    ' receives if GetData_FixedForm leaves it unset.
                    clsFixedForm.GetData_FixedForm(fixedFormTable, formName, Chart, Ymd, ibymd, foreColor, 0, Date.MinValue, 0, valueText)
                    Sv.GetCellFromTag(Nothing, formName).Value = valueText
                    Sv.GetCellFromTag(Nothing, formName).ForeColor = foreColor
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enables the button only when PStatusData.GetCheckMsg returns a blank message for this user,
    ''' business, chart, weibgu and date, using the shared modEMRMulri.ItInfo.Ibymd, which has to
    ''' hold the current patient's value before the call. A message starting with N or U is also
    ''' shown from its third character on; other non-blank messages disable the button silently.
    ''' </summary>
    Friend Sub CheckedClaim(btn As Control, mUsrR As userRecord, ymd As String, chart As String, saup As String, weibgu As String)
        Dim checkMsg As String = PStatusData.GetCheckMsg(mUsrR, saup, chart, weibgu, ymd, modEMRMulri.ItInfo.Ibymd)
        Dim isEnabled As Boolean = String.IsNullOrWhiteSpace(checkMsg)
        btn.Enabled = isEnabled
        ' The first character is the message code and the second is skipped, so a message of N,
        ' one separator character and a text shows only the text.
        Select Case Left(checkMsg, 1)?.Trim()
            Case "N"
                Msg(Mid(checkMsg, 3), MessageBoxButtons.OK, 1, "")
            Case "U"
                Msg(Mid(checkMsg, 3), MessageBoxButtons.OK, 1, "")
        End Select
    End Sub

    ''' <summary>
    ''' List overload: the same check, applied to every control in btnList, with at most one
    ''' message.
    ''' </summary>
    Friend Sub CheckedClaim(btnList As List(Of Control), mUsrR As userRecord, ymd As String, chart As String, saup As String, weibgu As String)
        Dim checkMsg As String = PStatusData.GetCheckMsg(mUsrR, saup, chart, weibgu, ymd, modEMRMulri.ItInfo.Ibymd)
        Dim isEnabled As Boolean = String.IsNullOrWhiteSpace(checkMsg)
        btnList.ForEach(Sub(x) x.Enabled = isEnabled)
        Select Case Left(checkMsg, 1)?.Trim()
            Case "N"
                Msg(Mid(checkMsg, 3), MessageBoxButtons.OK, 1, "")
            Case "U"
                Msg(Mid(checkMsg, 3), MessageBoxButtons.OK, 1, "")
        End Select
    End Sub

    ''' <summary>
    ''' Returns True when the message has nothing after its first two characters; otherwise that
    ''' remainder is shown and False is returned. Only the remainder is tested, so a message with no
    ''' text after its two-character prefix counts as valid.
    ''' </summary>
    Friend Function VaildateClaim(mUsrR As userRecord, ymd As String, chart As String, saup As String, weibgu As String) As Boolean
        Dim checkMsg As String = PStatusData.GetCheckMsg(mUsrR, saup, chart, weibgu, ymd, modEMRMulri.ItInfo.Ibymd)
        If Not String.IsNullOrWhiteSpace(Mid(checkMsg, 3)) Then
            Msg(Mid(checkMsg, 3), MessageBoxButtons.OK, 1, "")
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Gets or sets the value of the cell tagged Gubun on the sheet; the getter trims the value,
    ''' turning Nothing into an empty string.
    ''' </summary>
    Friend Property InfoSet(Sv As SheetView, Gubun As String) As String
        Get
            Return Trim(Sv.GetCellFromTag(Nothing, Gubun).Value)
        End Get
        Set(value As String)
            Sv.GetCellFromTag(Nothing, Gubun).Value = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps clsBaseList in step with a check box: checked calls Replace for gubun and code,
    ''' unchecked calls Delete.
    ''' </summary>
    Public Sub SetBaseListSetting(chkBox As CheckBoxX, gubun As String, code As String)
        If chkBox.Checked = True Then
            clsBaseList.Replace(gubun, code)
        Else
            clsBaseList.Delete(gubun, code)
        End If
    End Sub

    ''' <summary>
    ''' Returns the trimmed text in row 0, column 1, or an empty string when the sheet has no rows;
    ''' a Nothing value also becomes empty through &amp; "".
    ''' </summary>
    Friend Function GetJooSkMyung(sv As SheetView) As String
        If sv.RowCount = 0 Then Return ""
        Return Trim(CStr(sv.Cells(0, 1).Value & ""))
    End Function

    ''' <summary>
    ''' 스프레드 시트를 합쳐 저장
    ''' 저장하기전에 시트명을 재정돈 하는 과정을 거친다.
    ''' </summary>
    ''' <param name="spread">스프레드 객체</param>
    ''' <param name="sheetNames">헤더용 시트명 배열</param>
    ''' <param name="callback">저장 로직 콜백</param>
    Public Sub PreprocessingSaveLayout(spread As FpSpread, sheetNames As String(), callback As Action)
        ' The current names of the first sheetNames.Length sheets are saved first, so the spread
        ' needs at least that many sheets; the header names are in place only while callback runs,
        ' and the saved names are restored afterwards in the same order.
        Dim modifiedSheetNames = Enumerable.Range(0, sheetNames.Length).Select(Function(x) spread.Sheets(x).SheetName).ToList()

        For nSheet = 0 To sheetNames.Length - 1
            Dim sheetName = sheetNames(nSheet)
            spread.Sheets(nSheet).SheetName = sheetName
        Next

        callback.Invoke()

        For nSheet = 0 To sheetNames.Length - 1
            Dim sheetName = sheetNames(nSheet)
            spread.Sheets(nSheet).SheetName = modifiedSheetNames.ElementAt(nSheet)
        Next
    End Sub
    ''' <summary>
    ''' 스프레드 시트를 합쳐 저장
    ''' 저장하기전에 시트명을 재정돈 하는 과정을 거친다.
    ''' </summary>
    ''' <param name="dict">{Label: 스프레드 객체}의 dictionary</param>
    ''' <param name="callback">저장 로직 콜백</param>
    Public Sub PreprocessingSaveLayout(dict As Dictionary(Of String, FpSpread), callback As Action)
        ' Same idea for several spreads: each dictionary entry renames the next sheet of its
        ' spread to the entry's key, the sheet index restarting at 0 whenever the spread Name
        ' differs from the previous entry's. Entries for one spread must therefore be adjacent,
        ' and spreads need distinct names. Example: {A: spr1, B: spr1, C: spr2} renames spr1's
        ' sheets 0 and 1 to A and B and spr2's sheet 0 to C.
        Dim modifiedSheetNames As New List(Of KeyValuePair(Of String, FpSpread))

        Dim length = dict.Count - 1
        Dim sheetIndex = 0
        Dim previousSpreadName As String = ""
        For Each spreadPair In dict
            Dim spread = spreadPair.Value
            If previousSpreadName <> spread.Name Then
                sheetIndex = 0
                previousSpreadName = spread.Name
            End If
            Dim labelName = spreadPair.Key
            modifiedSheetNames.Add(New KeyValuePair(Of String, FpSpread)(spread.Sheets(sheetIndex).SheetName, spread))
            spread.Sheets(sheetIndex).SheetName = labelName
            sheetIndex = sheetIndex + 1
        Next

        callback.Invoke()

        previousSpreadName = ""
        ' Restoration replays the saved list in the same order with the same index rule, so each
        ' sheet gets back the name it had before.
        For Each spreadPair In modifiedSheetNames
            Dim spread = spreadPair.Value
            If previousSpreadName <> spread.Name Then
                sheetIndex = 0
                previousSpreadName = spread.Name
            End If

            Dim labelName = spreadPair.Key
            spread.Sheets(sheetIndex).SheetName = labelName
            sheetIndex = sheetIndex + 1
        Next
    End Sub

    ''' <summary>
    ''' Sizes a 14-column calendar sheet to fill the control: even columns share
    ''' columnWidthPercent_Left of the width and odd columns columnWidthPercent_Right, each divided
    ''' over seven columns; rows split the height left after the column header into sixths.
    ''' Integer-division remainders go to the last column and last row. Any exception is ignored,
    ''' and layout always resumes in Finally.
    ''' </summary>
    Friend Sub CalendarResize(sprCal As FpSpread, Optional columnWidthPercent_Left As Integer = 65, Optional columnWidthPercent_Right As Integer = 35)
        sprCal.SuspendLayout()
        Try
            With sprCal.Sheets(0)
                Dim sprWidth = sprCal.Width - 2
                ' Example: a 602-pixel control leaves 600; 65% is 390, which \ 7 turns into 55,
                ' and 35% is 210, giving 30, so seven column pairs use 595 and the last column
                ' receives the 5 pixels left over.
                Dim colWidth_Left = CInt(sprWidth * (columnWidthPercent_Left / 100) \ 7)
                Dim colWidth_Right = CInt(sprWidth * (columnWidthPercent_Right / 100) \ 7)
                Dim nCol = 0
                For nCol = 0 To .ColumnCount - 1
                    If nCol Mod 2 = 0 Then
                        If colWidth_Left > 0 Then .Columns(nCol).Width = colWidth_Left
                    Else
                        If colWidth_Right > 0 Then .Columns(nCol).Width = colWidth_Right
                    End If
                Next

                Dim calendarWidth As Integer = (colWidth_Left + colWidth_Right) * 7
                Dim differenceWidth As Integer = sprWidth - calendarWidth
                If differenceWidth > 0 Then .Columns(.ColumnCount - 1).Width += differenceWidth

                Dim calendarHeight As Integer = sprCal.Height - .ColumnHeader.Rows(0).GetPreferredHeight()
                If calendarHeight > 0 AndAlso .RowCount > 0 Then
                    ' Row height is always a sixth of the free height; example: 305 free pixels
                    ' give rows of 50, and the last row gets the 5 pixels left over.
                    Dim rowHeight = calendarHeight \ 6
                    Dim nRow = 0
                    For nRow = 0 To .RowCount - 1
                        .Rows(nRow).Height = rowHeight
                    Next

                    Dim usedHeight As Integer = rowHeight * 6
                    Dim differenceHeight As Integer = calendarHeight - usedHeight
                    If differenceHeight > 0 Then
                        .Rows(.RowCount - 1).Height += differenceHeight
                    End If
                End If
            End With
        Catch ex As Exception
        Finally
            sprCal.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Converts the GdStruct into a gdRecord through AutoMapperConfig and runs the same query as
    ''' the gdRecord overload.
    ''' </summary>
    Public Sub SkQuery(spr As FpSpread, gd As GdStruct, Ymd As String, Optional isHan As Boolean = False)
        Dim gdR = AutoMapperConfig.MapSingle(Of GdStruct, cspModComRecord.modComRecord.gdRecord)(gd)
        SkQuery(spr, gdR, Ymd, isHan)
    End Sub

    ''' <summary>
    ''' Lists a patient's js entries in spread sheet 0, newest first. For weibgu '1' the range runs
    ''' from the it/ich start (Setup42 'Y' picks ch_startymd, otherwise it_ibymd) to ch_endymd, each
    ''' falling back to gdR.Ymd; for other weibgu it is the month of gdR.Ymd. One SELECT per
    ''' existing monthly js table in the range is joined with UNION ALL, each row carrying the sk
    ''' name valid on Ymd.
    ''' </summary>
    Public Sub SkQuery(spr As FpSpread, gdR As cspModComRecord.modComRecord.gdRecord, Ymd As String, Optional isHan As Boolean = False)
        Dim sql As String = ""
        Dim dTemp As String
        Dim Ibymd As String
        Dim Chungymd As String
        Dim dFYmd As String, dEYmd As String
        Dim dFdd As String, dTdd As String
        Dim dFDate As Date, dTDate As Date, d1Date As Date
        Dim tSql As String
        Dim tDir As String
        Dim tTable As String
        Dim tList As List(Of String)
        Dim dR() As DataRow
        Dim rCount As Integer
        Dim I As Integer
        Dim TeYmd As String

        Ibymd = ""
        Chungymd = ""
        TeYmd = ""
        ' A blank chart ends the call before the sheet is cleared, so earlier rows stay visible.
        If Trim(gdR.Chart) = "" Then Exit Sub
        rCount = 0
        With spr
            .Sheets(0).RowCount = 0
            If Trim(gdR.Weibgu) = "1" Then '입원일경우 입원일자부터 조회
                ItRead(gdR.Chart, gdR.Ymd, Ibymd, Chungymd, TeYmd, "1")
                If UCase(Left(Trim(WSREC.Setup42), 1)) = "Y" Then '퇴원일을 조회기준으로.
                    dFYmd = IIf(Chungymd = "", gdR.Ymd, Chungymd)
                Else
                    dFYmd = IIf(Ibymd = "", gdR.Ymd, Ibymd)
                End If
                dEYmd = IIf(TeYmd = "", gdR.Ymd, TeYmd)
            Else
                dFYmd = Left(gdR.Ymd, 6) & "01"
                ' Day 31 is written for every month here and clamped just below to the month's
                ' real length.
                dEYmd = Left(gdR.Ymd, 6) & "31"
            End If

            ' Clamping keeps the text a real date: a yyyyMM31 end in a 30-day month becomes
            ' yyyyMM30, so the later Format and Date conversion do not fail.
            dFYmd = IIf(Mid(dFYmd, 7, 2) > Date.DaysInMonth(Mid(dFYmd, 1, 4), Mid(dFYmd, 5, 2)), Mid(dFYmd, 1, 6) & Date.DaysInMonth(Mid(dFYmd, 1, 4), Mid(dFYmd, 5, 2)), dFYmd)
            dEYmd = IIf(Mid(dEYmd, 7, 2) > Date.DaysInMonth(Mid(dEYmd, 1, 4), Mid(dEYmd, 5, 2)), Mid(dEYmd, 1, 6) & Date.DaysInMonth(Mid(dEYmd, 1, 4), Mid(dEYmd, 5, 2)), dEYmd)

            dFDate = Format(Val(dFYmd), "0000-00-00")
            dTDate = Format(Val(dEYmd), "0000-00-00")

            d1Date = dFDate

            dTemp = ""

            tDir = If(isHan, WSREC.MisDir, WSREC.JinryoDir)
            ' tList holds the js tables that exist in the business database, so months without a
            ' table are skipped instead of breaking the whole UNION.
            tList = SetTableList(tDir & gdR.Saup, "js")
            ' Months are compared as yyyyMM strings, which order like numbers because they are
            ' fixed-width; d1Date may drift to an earlier day after AddMonths clamps a day-31
            ' start, which does not matter since only its yyyyMM is used.
            While Format(d1Date, "yyyyMM") <= Format(dTDate, "yyyyMM")

                tTable = "js" & Format(d1Date, "yyyyMM")
                tSql = tDir & gdR.Saup & "." & tTable
                If tList.Contains(tTable, StringComparer.CurrentCultureIgnoreCase) Then
                    If sql <> "" Then sql = sql & vbCrLf & " UNION ALL " & vbCrLf
                    ' Only the first month starts at the range's start day and only the last month
                    ' ends at its end day; months between take days 01 to 31. Example: a range
                    ' from day 20 of one month to day 5 of the next reads days 20 to 31 of the
                    ' first table and 01 to 05 of the second.
                    dFdd = IIf(Format(d1Date, "yyyyMM") = Format(dFDate, "yyyyMM"), Format(dFDate, "dd"), "01")
                    dTdd = IIf(Format(d1Date, "yyyyMM") = Format(dTDate, "yyyyMM"), Format(dTDate, "dd"), "31")

                    dTemp = " SELECT js_skcode, js_part, js_kwamok, js_ymd, js_result, js_sanghae, js_specialcode, js_username, js_jinchal, js_dup, "
                    ' The correlated subquery picks the sk_kormyung whose sk_ymd is the latest on
                    ' or before Ymd, or an empty string when there is none.
                    dTemp &= " IFNULL((SELECT sk_kormyung FROM sk WHERE sk_code = js_skcode AND sk_ymd <= '" & EscapeSql(Ymd) & "' ORDER BY sk_ymd DESC LIMIT 1), '') AS skkormyung "
                    dTemp &= " FROM " & tSql & " "
                    dTemp &= " WHERE js_jrauto >= 0 "
                    dTemp &= " AND js_saup = '" & EscapeSql(gdR.Saup) & "' "
                    dTemp &= " AND js_weibgu = '" & EscapeSql(gdR.Weibgu) & "' "
                    dTemp &= " AND js_chart = '" & EscapeSql(gdR.Chart) & "' "
                    dTemp &= " AND js_yuhyung = '" & EscapeSql(gdR.Yuhyung) & "' "
                    dTemp &= " AND js_dd >= '" & dFdd & "' "
                    dTemp &= " AND js_dd <= '" & dTdd & "' "

                    sql &= dTemp
                End If

                d1Date = d1Date.AddMonths(1)
            End While

            If Trim(sql) <> "" Then
                ' The combined result is sorted in memory by DataTable.Select, js_ymd newest first
                ' and then js_jinchal and js_dup, because the UNION ALL text carries no ORDER BY.
                dR = My_SELECT(myCon, sql, WSREC.DBDir).Select("", " js_ymd DESC, js_jinchal ASC, js_dup ASC ")
                If dR.Length > 0 Then
                    With .Sheets(0)
                        .RowCount = dR.Length
                        For I = 0 To UBound(dR)
                            .Cells(rCount, 0).Value = Trim(dR(I)(0) & "")
                            ' Column 10 is the skkormyung alias, and an empty name is shown as
                            ' "미등록"; the remaining columns are copied in select order, with js_ymd
                            ' formatted as yyyy-MM-dd.
                            .Cells(rCount, 1).Value = IIf(dR(I)(10) = "", "미등록", dR(I)(10))
                            .Cells(rCount, 2).Value = Trim(dR(I)(1) & "")
                            .Cells(rCount, 3).Value = Trim(dR(I)(2) & "")
                            .Cells(rCount, 4).Value = Format(Val(dR(I)(3)), "0000-00-00")
                            .Cells(rCount, 5).Value = Trim(dR(I)(4) & "")
                            .Cells(rCount, 6).Value = Trim(dR(I)(5) & "")
                            .Cells(rCount, 7).Value = Trim(dR(I)(6) & "")
                            .Cells(rCount, 8).Value = Trim(dR(I)(7) & "")
                            rCount = rCount + 1
                        Next
                    End With
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Escapes a value with MySqlHelper.EscapeString for use inside a single-quoted SQL literal,
    ''' treating Nothing as an empty string; it does not add the quotes itself.
    ''' </summary>
    Private Function EscapeSql(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

End Module
