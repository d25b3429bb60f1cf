' Declares the record structures that the drug-order module passes around and the queries that
' record dispensing changes against the database, together with a process-local Windows mouse
' hook. DrugJojeQueries builds each SQL statement into its shared QueryText field and then runs it
' through My_EXECUTE or My_SELECT over myCon and WSREC.DBDir. The hook module toggles a WH_MOUSE
' hook on and off. While the hook is installed, every mouse message passes through MouseHookProc,
' which calls custTimeSave before handing the message on.
Imports cspModCommon.modCommon
Imports cspDrawPrint.clsDrawPrint
Imports ComPublic.clsPublic
Imports cspVarSetup.modVarSetupGallevel
Imports cspModels
Imports System.Drawing.Printing

Partial Module modEMRYakGuk
    ''' <summary>
    ''' One prescription line with patient, doctor, dosage and discontinuation details, held as
    ''' plain fields. The o-prefixed Ilto, Haesu and Chongto fields sit alongside the unprefixed
    ''' ones so two sets of dosage values can be carried together.
    ''' </summary>
    Public Structure PhamRecord
        Public Gubun As String '구분 chart: 1.단일약품,  group 2.약품군  dundr:단보
        Public PhAuto As Double
        Public gdAuto As Double
        Public chAuto As Double
        Public Saup As String
        Public Weibgu As String
        Public Ymd As String
        Public Chart As String
        Public Suname As String
        Public Yuhyung As String
        Public Jinchal As String
        Public bsCode As String
        Public ysCode As String
        Public JojeYmd As String
        Public Ilto As Double '1회투약기준
        Public Haesu As Integer '1일 회수
        Public Chongto As Integer '처방기준으로 투약위해서 총량을 기록함. 총투약기준 1-12-96
        Public oIlto As Double '1회투약기준
        Public oHaesu As Integer
        Public oChongto As Integer
        Public Danga As Integer
        Public Yongbup As String
        Public Chamgo As String
        Public hCode As String
        Public Amp As String '내복 0 외용 1 주사 2 기타 3
        Public Somo As Double
        Public Geasan As String
        Public tewon As String
        Public Dc As String
        Public dcGubun As String
        Public Jumin As String
        Public Sex As String
        Public Nai As String
        Public Post As String
        Public Juso As String
        Public SkCode As String
        Public SkMyung As String
        Public JinMyung As String
        Public Kwamok As String '진료과목
        Public Kwamyung As String
        Public Hyang As String
        Public Chk As String
        Public chEtc7 As String
        Public OutAge As Integer
        Public InUser As String
        Public SYmd As String
        Public EYmd As String
        Public InDate As String
        Public plAuto As String
        Public Num As String
        Public GmCode As String
        Public GmMyung As String
        Public YsMyung As String
        Public JegoGubun As String
        Public DCDate As String
        Public DCSayu As String
        Public DCUser As String
        Public YsDanwi As String
    End Structure

    ''' <summary>
    ''' A dosage entry whose per-dose amount can be split across the five time-of-day fields, with
    ''' hToyak, Toyeo and Hyung describing the unit and form of administration.
    ''' </summary>
    Structure chList
        Public ysCode As String '- 야간섭취용 약코드            
        Public yCode As String
        Public Myung As String
        Public Yongbup As String
        Public Chamgo As String
        Public Haesu As Integer
        Public Chongto As Integer
        Public psyMedi As String '향정약 성분코드 : 모르핀 프로카인 등등     
        Public ilto As Double '------- rIlto + mIlto + lIlto + dIlto + bIlto 
        Public rIlto As Double '아침 2015-03-23 약에 취침시간 저장코드 "f" 입력하여 취침시간에 약복용 하도록 지정에 이를처리하기위해서 f 컬럼을 추가함
        Public mIlto As Double '낮
        Public lIlto As Double '점심
        Public dIlto As Double '저녁
        Public bIlto As Double '취침
        Public hToyak As Double '투약기준단위
        Public Toyeo As String '투여경로                   
        Public Hyung As String '투여형태
        Public Hyang As String '향
    End Structure

    Structure chPrtRecord
        Public PsyMedi As String
        Public ysCode As String
        Public ysMyung As String
        Public Ilto As Double
        Public Haesu As Integer
        Public Chongto As Integer
        Public Ymd As String
        Public Yongbup As String
        Public Chamgo As String
        Public hCode As String
        Public jyAuto As Double
        Public amp As String
        Public dataGubun As String
        Public Toyak As String
        Public Dc As String
        Public jyDocUser As String
        Public Jinchal As String
        Public OutAge As Integer
        Public inYmd As String
        Public OutData As Boolean
        Public MdTime As String
        Public mduser As String
        Public TewonYak As String
        Public OrderDay As String     '2021-04-23
        Public pojang As String
        Public DocName As String
        Public MeonHeo As String
        Public ymdList As String
    End Structure

    ''' <summary>
    ''' One printable order with its patient header, its detail lines and the doctor's signature
    ''' image, name and licence number.
    ''' </summary>
    Structure gdPrtRecord
        Public Auto As Integer
        Public Saup As String
        Public Weibgu As String
        Public Chart As String
        Public Yuhyung As String
        Public Jinchal As String
        Public Ymd As String
        Public Time As String
        Public Suname As String
        Public Jumin As String
        Public Sex As String
        Public Nai As String
        Public Birthday As String
        Public Bscode As String
        Public erChk As String
        Public Chk As String
        Public teChk As String
        Public DC As String
        Public UserName As String
        Public sYmd As String
        Public eYmd As String
        Public Hyang As String
        Public JinMyung As String
        Public Kwamok As String
        Public KwaMyung As String
        Public Sebugubun As String
        Public SkCode As String
        Public SkMyung As String
        Public Juso As String
        Public chp03R() As chPrtRecord '처방전
        Public chp04R() As chPrtRecord '투약의뢰서
        Public doctorSignImage As System.Drawing.Image '의사 사인 이미지.
        Public doctorName As String         '의사성명
        Public doctorMeoheo As String       '의사면허번호
    End Structure

    ''' <summary>
    ''' Every field is a String, including the counts and dates. JToyak holds one JvmMedicineItem
    ''' per medication, declared between the JStx and JEtx markers.
    ''' </summary>
    Public Structure JVMInfo
        Public Stx As String '헤더 
        Public PGubun As String '처방구분
        Public PNo As String '주민등록번호
        Public MedicationNo As String '투약일수
        Public PAge As String
        Public MedicationDate As String '처방전발행일
        Public MedicationTime As String '투약시간
        Public CitizenNo As String '시도시군구 코드
        Public BirthdayNo As String '생년월일시
        Public HWardNo As String '병원환자번호
        Public WardNo As String '처방전번호
        Public MedicationhistoryNo As String '투약내역동의번호
        Public PName As String ' 환자명 20 20
        Public SungByul As String '환자성별
        Public DeptCode As String '진료과코드
        Public HospitalName As String '병원명칭
        Public DrName As String '의사명
        Public SicknessName As String '질병명
        Public AllergyName As String '알러지내역
        Public Etx As String '꼬리말
        Public JStx As String '약업무구분자              
        Public JToyak() As JvmMedicineItem '투약내역정보 수만큼 Loop? 
        Public JEtx As String '약업무구분자
    End Structure

    ''' <summary>
    ''' Quantities and counts are kept as strings, like the rest of JVMInfo.
    ''' </summary>
    Public Structure JvmMedicineItem
        Public MedicineSepNo As String '투약구분번호
        Public KindofMedicine As String ' 1, 1 약품구분 True False를 1 0 으로 수정
        Public MedicineCode As String '약품코드 11 11 10자리의 숫자
        Public MedicineName As String '약품명 50 50
        Public AdminCode As String '용법구분번호
        Public AdminDay As String '투약일수
        Public AdayofAdminCount As String '1일투여횟수
        Public OnetimeAdminQty As String '1회투여량
        Public MorningAdminQty As String '아침투여량 'N 2
        Public LunchAdminQty As String '점심투여량 'N 2
        Public DinnerAdminQty As String '저녁투여량 'N 2
        Public BedTimeAdminQty As String '취침전투약량 'N 2
        Public SpecialAdminQty As String '특정시점투약량8 'N 2
    End Structure

    Partial Public Class DrugJojeList

        Partial Friend NotInheritable Class DrugJojeQueries
            ''' <summary>
            ''' Each method below overwrites this field before running it, so after a call it holds
            ''' the last statement built. Two calls on the same instance therefore replace each
            ''' other's text.
            ''' </summary>
            Public QueryText As String

            ''' <summary>
            ''' Writes a dispensing-out row that links a jojelist entry to a prescription row by
            ''' their auto keys. If an existing row collides on a unique key, MySQL's REPLACE
            ''' deletes it before inserting this one.
            ''' </summary>
            Friend Sub ReplaceDrugJoje(djlAuto As Integer, ch As cspModCommon.ChModel)
                QueryText = "
REPLACE drugjojeout SET
  djo_djlauto = {0}
, djo_chauto = {1}
, djo_ilto = {2}
, djo_haesu = {3}
, djo_chongto = {4}"
                ' The dosage values are stored negated. Val turns haesu and chongto into numbers
                ' first, so ilto 1.5, haesu "3" and chongto "7" are written as -1.5, -3 and -7.
                QueryText = String.Format(QueryText,
                    djlAuto,
                    ch.auto,
                    -ch.ilto,
                    -Val(ch.haesu),
                    -Val(ch.chongto))

                My_EXECUTE(myCon, QueryText, WSREC.DBDir)

            End Sub

            ''' <summary>
            ''' Returns True when at least one drugjojeout row pairs this list key with this
            ''' prescription key. The method only reads and does not change any row.
            ''' </summary>
            Friend Function DrugJojeExists(djlAuto As Integer, chAuto As Integer) As Boolean
                QueryText = "
SELECT 1 FROM drugjojeout
WHERE djo_djlauto = {0}
AND djo_chauto = {1}"

                QueryText = String.Format(QueryText, djlAuto, chAuto)

                Dim dt As DataTable = My_SELECT(myCon, QueryText, WSREC.DBDir)

                ' Only the row count matters, since the query selects the constant 1.
                Dim res As Boolean = dt.Rows.Count > 0

                ' The table is released before returning because only the Boolean result leaves
                ' the method.
                dt.Dispose()

                Return res
            End Function

            ''' <summary>
            ''' Flags the drugjojelist row as discontinued with chk '0', dc '3' and dcgubun '변경'. It
            ''' records the current user's ID and a 14-digit yyyyMMddHHmmss timestamp from the
            ''' database clock.
            ''' </summary>
            Friend Sub MarkDrugJojeDeleted(djlAuto As Integer)
                ' The user ID is escaped for a MySQL string literal by doubling each backslash and
                ' each single quote, so a\b'c becomes a\\b''c.
                QueryText = "
UPDATE drugjojelist SET
  djl_chk = '0'
, djl_dc = '3'
, djl_dcuser = '" & Replace(Replace(yUsrR.ID, "\", "\\"), "'", "''") & "'
, djl_dcgubun = '변경'
, djl_dcdate = DATE_FORMAT(now(), '%Y%m%d%H%i%s')
WHERE djl_auto = " & djlAuto & ""

                My_EXECUTE(myCon, QueryText, WSREC.DBDir)
            End Sub
        End Class

    End Class
End Module

Public Module modMouse
    ''' <summary>
    ''' Holds the delegate in a module field so it stays reachable while Windows keeps a pointer to
    ''' it. If it were collected, the native side would call into a freed delegate.
    ''' </summary>
    Private hookproc As CallBack

    Public Declare Auto Function SetWindowsHookEx Lib "User32.dll" _
   Alias "SetWindowsHookEx" _
  (ByVal idHook As Integer,
   ByVal HookProc As CallBack,
   ByVal hInstance As System.IntPtr,
   ByVal wParam As Integer _
  ) As Integer

    Public Declare Auto Function CallNextHookEx Lib "User32.dll" _
   Alias "CallNextHookEx" _
  (ByVal idHook As Integer,
   ByVal nCode As Integer,
   ByVal wParam As System.IntPtr,
   ByVal lParam As System.IntPtr _
  ) As Integer

    Public Declare Auto Function UnhookWindowsHookEx Lib "User32.dll" _
   Alias "UnhookWindowsHookEx" _
  (ByVal idHook As Integer _
  ) As Boolean

    ''' <summary>
    ''' Win32 hook type for mouse messages.
    ''' </summary>
    Friend WH_MOUSE As Integer = 7
    ''' <summary>
    ''' Zero means no hook is installed. MouseHookStart and MouseHookProc both read this handle, and
    ''' MouseHookProc passes it to CallNextHookEx.
    ''' </summary>
    Friend hHook As Integer = 0

    ''' <summary>
    ''' Acts as a toggle. The first call installs the hook, the next removes it, and so on. If
    ''' install or removal fails, a message box is shown and hHook is left as it was.
    ''' </summary>
    Public Sub MouseHookStart()
        If hHook.Equals(0) Then '후킹이 아직 설치되지 않았다면
            hookproc = New CallBack(AddressOf MouseHookProc)

            ' hInstance is zero and a thread ID is given, so the hook covers only that one thread
            ' of this process, namely the first in the process's thread list.
            hHook = SetWindowsHookEx(WH_MOUSE,
                hookproc,
                IntPtr.Zero,
                Diagnostics.Process.GetCurrentProcess.Threads(0).Id
                )


            If hHook.Equals(0) Then
                MsgBox("SetWindowsHookEx Failed")
                Exit Sub
            End If
        Else
            If UnhookWindowsHookEx(hHook).Equals(False) Then
                MsgBox("UnhookWindowsHookEx Failed")
                Exit Sub
            End If
            ' Reset only after a successful unhook, so the next call installs the hook again.
            hHook = 0
        End If
    End Sub

    ''' <summary>
    ''' Runs for each mouse message on the hooked thread and always returns CallNextHookEx's result,
    ''' so other hooks in the chain still see the message.
    ''' </summary>
    Public Function MouseHookProc(ByVal nCode As Integer, ByVal wParam As System.IntPtr, ByVal lParam As System.IntPtr) As Integer
        Dim MyMouseHookStruct As New MouseHookStruct


        ' Windows requires negative codes to be passed straight on without processing.
        If nCode < 0 Then
            Return CallNextHookEx(hHook, nCode, wParam, lParam)
        End If

        ' Copies the native mouse data into the managed structure. Its fields map in declaration
        ' order because VB structures lay out sequentially by default.
        MyMouseHookStruct = CType(System.Runtime.InteropServices.Marshal.PtrToStructure(lParam, MyMouseHookStruct.GetType()), MouseHookStruct)

        ' Called for every mouse message with a non-negative code, so moves as well as clicks
        ' reach it.
        custTimeSave()

        Return (CallNextHookEx(hHook, nCode, wParam, lParam))

    End Function


    Private Structure Point
        Public x As Integer
        Public y As Integer
        Private xPoint As Integer
        Private v As Integer

        Public Sub New(ByVal xPoint As Integer, ByVal v As Integer)
            Me.xPoint = xPoint
            Me.v = v
        End Sub
    End Structure

    ''' <summary>
    ''' Managed mirror of the hook's lParam data: the cursor point, target window handle, hit-test
    ''' code and extra info.
    ''' </summary>
    Private Structure MouseHookStruct
        Public pt As Point
        Public hwnd As Integer
        Public wHitTestCode As Integer
        Public dwExtraInfo As Integer
    End Structure


End Module
