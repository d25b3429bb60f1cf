Imports CefSharp
Imports cspModCommon.modCommon
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports cspRefInterface
Imports cspModels
Imports ComPublic
Imports cspModels.Repositories
Module modBang
    ''' <summary>
    ''' Flat record whose field names match the zettapacs columns that PacsCancelZettaPACS queries,
    ''' such as ORDER_KEY, PATIENT_ID, ACCESSION_NUM and ORDER_STATUS.
    ''' </summary>
    Friend Structure zettaPacsRecord
        Dim ORDER_KEY As Double
        Dim CREATE_DATE As String
        Dim FLAG As String
        Dim PATIENT_ID As String
        Dim PATIENT_NAME As String
        Dim PATIENT_UID As String
        Dim LAST_NAME As String
        Dim FIRST_NAME As String
        Dim MIDDLE_NAME As String
        Dim AETITLE As String
        Dim STUDY_RESERV_DATE As String
        Dim ORDER_MODALITY As String
        Dim ACCESSION_NUM As String
        Dim ORDER_STATUS As String
        Dim ORDER_CODE As String
        Dim ORDER_NAME As String
        Dim ORDER_REASON As String
        Dim STUDY_REMARK As String
        Dim ORDER_BODYPART As String
        Dim CHARGE_DOC_ID As String
        Dim CHARGE_DOC_NAME As String
        Dim CONSULT_DOC_ID As String
        Dim CONSULT_DOC_NAME As String
        Dim ORDER_DEPT As String
        Dim ORDER_DATE As String
        Dim ORDER_NO As String
        Dim PATIENT_IO As String
        Dim PATIENT_WARD As String
        Dim IO_DATE As String
        Dim PATIENT_BIRTH_DATE As String
        Dim PATIENT_SEX As String
        Dim ORDER_DIAG As String
        Dim PATIENT_BLOOD As String
        Dim ORDER_CNT As Integer
        Dim GROUP1 As String
        Dim GROUP2 As String
        Dim GROUP3 As String
        Dim ORDER_COMMENT As String
        Dim EXTENSION1 As String
        Dim EXTENSION2 As String
        Dim EXTENSION3 As String
        Dim EXTENSION4 As String
        Dim EXTENSION5 As String
        Dim EXTENSION6 As String
        Dim EXTENSION7 As String
        Dim EXTENSION8 As String
        Dim EXTENSION9 As String
        Dim EXTENSION10 As String
    End Structure

    ''' <summary>
    ''' The Windows multimedia timer returns the milliseconds since the system started as an
    ''' unsigned 32-bit count, which wraps after about 49.7 days. The cancel routines append it to
    ''' new keys so that each key they write differs from the last.
    ''' </summary>
    Private Declare Function timeGetTime Lib "winmm.dll" () As UInteger
    ''' <summary>
    ''' Cancels a radiology order in the resordertab table. It finds the patient's order that is
    ''' still in class NEW for the given accession number. WSREC.Setup19 then picks the method: "1"
    ''' or "E" changes the existing rows in place, while "5" and "6" write a new CAN row copied from
    ''' the NEW one. Any other Setup19 value, or no NEW row, writes nothing. A database error is
    ''' logged with its SQL through ErrLog2, and the sub then returns without telling the caller.
    ''' </summary>
    Friend Sub PacsCancelPACSPLUS(AccessNumber As String, Chart As String)
        '------------------------------------------ PACSPLUS
        Dim rs As DataTable = Nothing
        Dim sql As String = ""
        Dim sSql1 As String = ""
        Dim ResOrderTab As ResOrderTab
        ResOrderTab = New ResOrderTab()

        Try
            sql = " SELECT * FROM resordertab "
            sql = sql & " WHERE patientid = '" & Chart & "' "
            sql = sql & " AND accessnumber = '" & AccessNumber & "' "
            sql = sql & " AND orderclass = 'NEW' "
            ' If the SELECT fails, rs stays Nothing, so the early Exit Sub is what stops rs.Rows
            ' below from being read.
            rs = My_SELECT(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(sql, True)
            Exit Sub
        End Try

        ' No NEW row means the order was never sent or is no longer NEW, and the routine does
        ' nothing.
        If rs.Rows.Count > 0 Then
            If Trim(WSREC.Setup19) = "1" Or Trim(WSREC.Setup19) = "E" Then
                Try
                    sSql1 = " UPDATE resordertab SET "
                    sSql1 = sSql1 & " resstatus = 'U', "
                    sSql1 = sSql1 & " orderclass = 'CAN' "
                    ' The filter uses only the accession number, so every resordertab row with
                    ' this accession gets status U and class CAN, whatever its patient or current
                    ' class.
                    sSql1 = sSql1 & " WHERE accessnumber = '" & AccessNumber & "' "
                    Call My_EXECUTE(myCon, sSql1, WSREC.DBDir)
                Catch ex As Exception
                    Call ErrLog2(sSql1, True)
                    Exit Sub
                End Try
            ElseIf (Trim(WSREC.Setup19) = "5") Or (Trim(WSREC.Setup19) = "6") Then
                ' Only the first matching row is copied, even if the SELECT returned several.
                Dim r As DataRow = rs.Rows(0)
                ResOrderTab.ResOrderKey = Trim(r("ResOrderKey") & "")
                ' The new key keeps the first 8 characters of the old key and appends the tick
                ' count. For example, old key "ABCDEFGH0001" with tick 5000123 becomes
                ' "ABCDEFGH5000123", so REPLACE adds a row instead of overwriting the NEW one.
                ResOrderTab.ResOrderKey = Left(ResOrderTab.ResOrderKey, 8) & CStr(timeGetTime())
                ResOrderTab.OrderClass = "CAN"
                ResOrderTab.PatientID = Trim(r("PatientID") & "")
                ResOrderTab.AcessNumber = AccessNumber
                ResOrderTab.KPatientName = Trim(r("KPatientName") & "")
                ResOrderTab.EPatientName = Trim(r("EPatientName") & "")
                ResOrderTab.DateOfBirth = Trim(r("DateOfBirth") & "")
                ResOrderTab.PatientSex = Trim(r("PatientSex") & "")
                ResOrderTab.PatientClass = Trim(r("PatientClass") & "")
                ResOrderTab.Modality = Trim(r("Modality") & "")
                ResOrderTab.modalityCode = Trim(r("modalityCode") & "")
                ResOrderTab.examCode = Trim(r("examCode") & "")
                ResOrderTab.examDescription = Trim(r("examDescription") & "")
                ResOrderTab.stationAE = Trim(r("stationAE") & "")
                ResOrderTab.reqPhysicianID = Trim(r("reqPhysicianID") & "")
                ResOrderTab.reqPhysicianName = Trim(r("reqPhysicianName") & "")
                ResOrderTab.PhysicianID = Trim(r("PhysicianID") & "")
                ResOrderTab.PhysicianName = Trim(r("PhysicianName") & "")
                ResOrderTab.OrderDept = Trim(r("OrderDept") & "")
                ResOrderTab.OrderWard = Trim(r("OrderWard") & "")
                ResOrderTab.insertDate = Trim(r("insertDate") & "")
                ResOrderTab.orderDate = Trim(r("orderDate") & "")
                ResOrderTab.studyDate = Trim(r("studyDate") & "")
                ResOrderTab.admitDate = Trim(r("admitDate") & "")
                ResOrderTab.disChargeDate = Trim(r("disChargeDate") & "")
                ResOrderTab.SicknessName = Trim(r("SicknessName") & "")
                ResOrderTab.SicknessCode = Trim(r("SicknessCode") & "")
                ResOrderTab.ClinicalComment = Trim(r("ClinicalComment") & "")
                ResOrderTab.ExamReason = Trim(r("ExamReason") & "")
                ResOrderTab.PROCDESC = Trim(r("PROCDESC") & "")
                ResOrderTab.ReadCompTime = Trim(r("ReadCompTime") & "")
                ' The status is forced to U, while every other column is copied from the NEW row.
                ResOrderTab.ResStaus = "U"
                ResOrderTab.ResStatusPolling = Trim(r("ResStatusPolling") & "")
                ' ReadingPriority is copied untrimmed, and it is later concatenated without quotes
                ' as a numeric literal.
                ResOrderTab.ReadingPriority = r("ReadingPriority")
                ' The mode 6 table has three extra trailing columns, HisAddedInfo1 to
                ' HisAddedInfo3, which mode 5 does not fill.
                If Trim(WSREC.Setup19) = "6" Then
                    ResOrderTab.HisAddedInfo1 = Trim(r("HisAddedInfo1") & "")
                    ResOrderTab.HisAddedInfo2 = Trim(r("HisAddedInfo2") & "")
                    ResOrderTab.HisAddedInfo3 = Trim(r("HisAddedInfo3") & "")
                End If
                ' Blocks the calling thread for half a second before the insert.
                System.Threading.Thread.Sleep(500)
                If Trim(WSREC.Setup19) = "5" Then
                    Try
                        ' The VALUES list is positional and has no column names, so its 34 values
                        ' must follow the table's physical column order exactly. Free-text fields
                        ' go through SqlStr, while codes and dates are inserted as they are.
                        sSql1 = " REPLACE INTO resordertab VALUES ( "
                        sSql1 = sSql1 & " '" & ResOrderTab.ResOrderKey & "', '" & ResOrderTab.OrderClass & "', '" & ResOrderTab.PatientID & "', '" & ResOrderTab.AcessNumber & "', "
                        sSql1 = sSql1 & " '" & SqlStr(ResOrderTab.KPatientName) & "', '" & SqlStr(ResOrderTab.EPatientName) & "', '" & ResOrderTab.DateOfBirth & "', '" & ResOrderTab.PatientSex & "', "
                        sSql1 = sSql1 & " '" & ResOrderTab.PatientClass & "', '" & ResOrderTab.Modality & "', '" & ResOrderTab.modalityCode & "', '" & ResOrderTab.examCode & "', "
                        sSql1 = sSql1 & " '" & SqlStr(ResOrderTab.examDescription) & "', '" & ResOrderTab.stationAE & "', '" & ResOrderTab.reqPhysicianID & "', '" & SqlStr(ResOrderTab.reqPhysicianName) & "', "
                        sSql1 = sSql1 & " '" & ResOrderTab.PhysicianID & "', '" & SqlStr(ResOrderTab.PhysicianName) & "', '" & ResOrderTab.OrderDept & "', '" & ResOrderTab.OrderWard & "', "
                        sSql1 = sSql1 & " '" & ResOrderTab.insertDate & "', '" & ResOrderTab.orderDate & "', '" & ResOrderTab.studyDate & "', '" & ResOrderTab.admitDate & "', "
                        sSql1 = sSql1 & " '" & ResOrderTab.disChargeDate & "', '" & SqlStr(ResOrderTab.SicknessName) & "', '" & ResOrderTab.SicknessCode & "', '" & SqlStr(ResOrderTab.ClinicalComment) & "', "
                        sSql1 = sSql1 & " '" & SqlStr(ResOrderTab.ExamReason) & "', '" & SqlStr(ResOrderTab.PROCDESC) & "', '" & ResOrderTab.ReadCompTime & "', '" & ResOrderTab.ResStaus & "', "
                        sSql1 = sSql1 & " '" & ResOrderTab.ResStatusPolling & "', " & ResOrderTab.ReadingPriority & " ) "
                        Call My_EXECUTE(myCon, sSql1, WSREC.DBDir)
                    Catch ex As Exception
                        Call ErrLog2(sSql1, True)
                        Exit Sub
                    End Try
                ElseIf Trim(WSREC.Setup19) = "6" Then
                    Try
                        ' Same positional insert as mode 5, extended to 37 values with the three
                        ' HisAddedInfo columns at the end.
                        sSql1 = " REPLACE INTO resordertab VALUES ( "
                        sSql1 = sSql1 & " '" & ResOrderTab.ResOrderKey & "', '" & ResOrderTab.OrderClass & "', '" & ResOrderTab.PatientID & "', '" & ResOrderTab.AcessNumber & "', "
                        sSql1 = sSql1 & " '" & SqlStr(ResOrderTab.KPatientName) & "', '" & SqlStr(ResOrderTab.EPatientName) & "', '" & ResOrderTab.DateOfBirth & "', '" & ResOrderTab.PatientSex & "', "
                        sSql1 = sSql1 & " '" & ResOrderTab.PatientClass & "', '" & ResOrderTab.Modality & "', '" & ResOrderTab.modalityCode & "', '" & ResOrderTab.examCode & "', "
                        sSql1 = sSql1 & " '" & SqlStr(ResOrderTab.examDescription) & "', '" & ResOrderTab.stationAE & "', '" & ResOrderTab.reqPhysicianID & "', '" & SqlStr(ResOrderTab.reqPhysicianName) & "', "
                        sSql1 = sSql1 & " '" & ResOrderTab.PhysicianID & "', '" & SqlStr(ResOrderTab.PhysicianName) & "', '" & ResOrderTab.OrderDept & "', '" & ResOrderTab.OrderWard & "', "
                        sSql1 = sSql1 & " '" & ResOrderTab.insertDate & "', '" & ResOrderTab.orderDate & "', '" & ResOrderTab.studyDate & "', '" & ResOrderTab.admitDate & "', "
                        sSql1 = sSql1 & " '" & ResOrderTab.disChargeDate & "', '" & SqlStr(ResOrderTab.SicknessName) & "', '" & ResOrderTab.SicknessCode & "', '" & SqlStr(ResOrderTab.ClinicalComment) & "', "
                        sSql1 = sSql1 & " '" & SqlStr(ResOrderTab.ExamReason) & "', '" & SqlStr(ResOrderTab.PROCDESC) & "', '" & ResOrderTab.ReadCompTime & "', '" & ResOrderTab.ResStaus & "', "
                        sSql1 = sSql1 & " '" & ResOrderTab.ResStatusPolling & "', " & ResOrderTab.ReadingPriority & ", '" & ResOrderTab.HisAddedInfo1 & "', '" & ResOrderTab.HisAddedInfo2 & "', "
                        sSql1 = sSql1 & " '" & ResOrderTab.HisAddedInfo3 & "' ) "
                        Call My_EXECUTE(myCon, sSql1, WSREC.DBDir)
                    Catch ex As Exception
                        Call ErrLog2(sSql1, True)
                        Exit Sub
                    End Try
                End If
            End If
        End If

        rs = Nothing

    End Sub
    ''' <summary>
    ''' Cancels a histab order by copying the patient's NEW row for this accession into a new row of
    ''' class CAN. No setting selects a mode here, and the column list is explicit, so the insert
    ''' does not depend on the table's column order. It returns quietly when no NEW row exists, and
    ''' on a database error it logs the SQL and returns.
    ''' </summary>
    Friend Sub PacsCancelZeroPACS(AccessNumber As String, Chart As String)
        Dim rs As DataTable = Nothing
        Dim sql As String = ""
        Dim sSql1 As String = ""
        Dim hisTabRecord As hisTabRecord
        Dim r As DataRow

        Try
            sql = " SELECT * FROM histab "
            sql = sql & " WHERE patid = '" & Chart & "' "
            sql = sql & " AND accessno = '" & AccessNumber & "' "
            sql = sql & " AND hisclass = 'NEW' "
            rs = My_SELECT(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(sql, True)
            Exit Sub
        End Try
        If rs.Rows.Count = 0 Then
            rs = Nothing
            Exit Sub
        End If

        r = rs.Rows(0)
        ' The new key is the current date as eight digits (yyyyMMdd) followed by the millisecond
        ' tick count, so it does not reuse the original row's key.
        hisTabRecord.hisKey = Format(Now, "yyyyMMdd") & CStr(timeGetTime())
        hisTabRecord.hisClass = "CAN"
        hisTabRecord.patID = Trim(r("patID") & "")
        hisTabRecord.patKName = Trim(r("patKName") & "")
        hisTabRecord.patEName = Trim(r("patEName") & "")
        ' The accession number is taken from the row's AccessNO column, not from the argument,
        ' although both are equal through the WHERE filter.
        hisTabRecord.AcessNO = Trim(r("AccessNO") & "")
        hisTabRecord.birthDate = Trim(r("birthDate") & "")
        hisTabRecord.patSex = Trim(r("patSex") & "")
        hisTabRecord.patKind = Trim(r("patKind") & "")
        hisTabRecord.stationAE = Trim(r("stationAE") & "")
        hisTabRecord.reqPhysicianID = Trim(r("reqPhysicianID") & "")
        hisTabRecord.reqPhysicianName = Trim(r("reqPhysicianName") & "")
        hisTabRecord.PhysicianID = Trim(r("PhysicianID") & "")
        hisTabRecord.PhysicianName = Trim(r("PhysicianName") & "")
        hisTabRecord.Department = Trim(r("Department") & "")
        hisTabRecord.Ward = Trim(r("Ward") & "")
        hisTabRecord.insertDate = Trim(r("insertDate") & "")
        hisTabRecord.orderDate = Trim(r("orderDate") & "")
        hisTabRecord.studyDate = Trim(r("studyDate") & "")
        hisTabRecord.admitDate = Trim(r("admitDate") & "")
        hisTabRecord.disChargeDate = Trim(r("disChargeDate") & "")
        hisTabRecord.diseaseCode = Trim(r("diseaseCode") & "")
        hisTabRecord.diseaseName = Trim(r("diseaseName") & "")
        hisTabRecord.doctorComment = Trim(r("doctorComment") & "")
        hisTabRecord.procedureDesc = Trim(r("procedureDesc") & "")
        hisTabRecord.readingDate = Trim(r("readingDate") & "")
        ' The status U, polling flag N and reading flag 0 are fixed values and are not copied from
        ' the original row.
        hisTabRecord.hisStatusFlag = "U"
        hisTabRecord.hisPollingFlag = "N"
        hisTabRecord.readingFlag = 0
        hisTabRecord.examCode = Trim(r("examCode") & "")
        hisTabRecord.Modality = Trim(r("Modality") & "")
        hisTabRecord.modalityCode = Trim(r("modalityCode") & "")
        hisTabRecord.examDescription = Trim(r("examDescription") & "")
        hisTabRecord.reasonInspect = Trim(r("reasonInspect") & "")

        Try
            sSql1 = " REPLACE INTO histab "
            sSql1 = sSql1 & " ( HisKey, HisClass, PatID, PatKName, PatEName, AccessNO, BirthDate, PatSex, PatKind, Modality, ModalityCode, ExamCode, ExamDescription, StationAE, "
            sSql1 = sSql1 & " ReqPhysicianID, ReqPhysicianName, PhysicianID, PhysicianName, Department, Ward, InsertDate, OrderDate, StudyDate, AdmitDate, DisChargeDate, DiseaseName, "
            sSql1 = sSql1 & " DiseaseCode, DoctorComment, ReasonInspect, ProcedureDesc, ReadingDate, HisStatusFlag, HisPollingFlag, ReadingFlag ) "
            sSql1 = sSql1 & " VALUES ( "
            sSql1 = sSql1 & " '" & hisTabRecord.hisKey & "', '" & hisTabRecord.hisClass & "', '" & hisTabRecord.patID & "', '" & SqlStr(hisTabRecord.patKName) & "', '" & SqlStr(hisTabRecord.patEName) & "', '" & hisTabRecord.AcessNO & "', '" & hisTabRecord.birthDate & "', "
            sSql1 = sSql1 & " '" & hisTabRecord.patSex & "', '" & hisTabRecord.patKind & "', '" & hisTabRecord.Modality & "', '" & hisTabRecord.modalityCode & "', '" & hisTabRecord.examCode & "', '" & SqlStr(hisTabRecord.examDescription) & "', '" & hisTabRecord.stationAE & "', "
            sSql1 = sSql1 & " '" & hisTabRecord.reqPhysicianID & "', '" & SqlStr(hisTabRecord.reqPhysicianName) & "', '" & hisTabRecord.PhysicianID & "', '" & SqlStr(hisTabRecord.PhysicianName) & "', '" & hisTabRecord.Department & "', '" & hisTabRecord.Ward & "', "
            sSql1 = sSql1 & " '" & hisTabRecord.insertDate & "', '" & hisTabRecord.orderDate & "', '" & hisTabRecord.studyDate & "', '" & hisTabRecord.admitDate & "', '" & hisTabRecord.disChargeDate & "', '" & SqlStr(hisTabRecord.diseaseName) & "', "
            sSql1 = sSql1 & " '" & hisTabRecord.diseaseCode & "', '" & SqlStr(hisTabRecord.doctorComment) & "', '" & SqlStr(hisTabRecord.reasonInspect) & "', '" & SqlStr(hisTabRecord.procedureDesc) & "', '" & hisTabRecord.readingDate & "', '" & hisTabRecord.hisStatusFlag & "', "
            ' readingFlag is an unquoted number and closes the 34-column list.
            sSql1 = sSql1 & " '" & hisTabRecord.hisPollingFlag & "', " & hisTabRecord.readingFlag & " ) "
            Call My_EXECUTE(myCon, sSql1, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(sSql1, True)
            Exit Sub
        End Try

        rs = Nothing
    End Sub
    ''' <summary>
    ''' Cancels a zettapacs order in place. It takes the first order for this patient and accession
    ''' whose status is not yet CA, then sets flag Y and status CA on that order_key. There is no
    ''' Try here, so a database exception reaches the caller.
    ''' </summary>
    Friend Sub PacsCancelZettaPACS(AccessNumber As String, Chart As String)
        Dim rs As DataTable
        Dim sql As String
        Dim sSql1 As String

        sql = " SELECT order_key FROM zettapacs "
        sql = sql & " WHERE patient_id = '" & Chart & "' "
        sql = sql & " AND accession_num = '" & AccessNumber & "' "
        sql = sql & " AND order_status <> 'CA' "
        rs = My_SELECT(myCon, sql, WSREC.DBDir)
        If rs.Rows.Count > 0 Then
            Dim lOrderKey As Long
            ' Only the first matching order is cancelled. If several rows are still open, a later
            ' call picks up the next one.
            lOrderKey = rs.Rows(0)("ORDER_KEY")
            sSql1 = " UPDATE zettapacs SET "
            sSql1 = sSql1 & " flag = 'Y', "
            sSql1 = sSql1 & " order_status = 'CA' "
            sSql1 = sSql1 & " WHERE order_key = " & lOrderKey & " "
            Call My_EXECUTE(myCon, sSql1, WSREC.DBDir)
        End If

        rs = Nothing
    End Sub

    ''' <summary>
    ''' Marks an emtech entry cancelled by setting doneflag to N and control_code to CA. The SELECT
    ''' only checks that a row exists for this patient and accession, and exceptions propagate to
    ''' the caller.
    ''' </summary>
    Friend Sub PacsCancelEMTech(AccessNumber As String, Chart As String)
        Dim sql As String
        Dim sSql1 As String
        Dim rs As DataTable
        sql = " SELECT access_no FROM emtech "
        ' The vbLf joins only add whitespace to the SQL text and do not change the query.
        sql = sql & vbLf & " WHERE pat_id = '" & Chart & "' "
        sql = sql & vbLf & " AND access_no = '" & AccessNumber & "' "

        rs = My_SELECT(myCon, sql, WSREC.DBDir)

        If rs.Rows.Count > 0 Then
            sSql1 = " UPDATE emtech "
            sSql1 = sSql1 & vbLf & " SET doneflag = 'N', "
            sSql1 = sSql1 & vbLf & " control_code = 'CA' "
            ' The UPDATE filters on access_no alone, so it changes every emtech row with this
            ' accession, whatever its pat_id.
            sSql1 = sSql1 & vbLf & " WHERE access_no = '" & AccessNumber & "' "

            Call My_EXECUTE(myCon, sSql1, WSREC.DBDir)
        End If
    End Sub

    ''' <summary>
    ''' Delegates the cancel to OrderTableRepository. An id of 0 or less means no open order was
    ''' found, and nothing is updated.
    ''' </summary>
    Friend Sub PacsCancelHealthHub(accessNumber As String, chart As String)
        Dim id As Long = OrderTableRepository.GetIdOfNotCompleted(chart, accessNumber)
        If id > 0 Then
            OrderTableRepository.UpdateToCancel(id)
        End If
    End Sub

    ''' <summary>
    ''' Builds the next accession number for a day from the ak table. IFNULL turns an empty day into
    ''' 0, which is caught together with empty values and gives Ymd &amp; "00001". Otherwise the
    ''' stored maximum is incremented as a number: for example, 1234500007 gives "1234500008". The
    ''' number is only computed, not reserved, so it stays unique only once the caller has inserted
    ''' it into ak before the next call.
    ''' </summary>
    Friend Function MaxAccessKey(Ymd As String) As String
        Dim rs As DataTable = Nothing
        Dim sql As String = ""
        Dim vKtRtnKey As String

        sql = " SELECT IFNULL(MAX(ak_accessnumber), 0) AS maxkey FROM ak "
        sql = sql & " WHERE ak_ymd = '" & Ymd & "' "
        rs = My_SELECT(myCon, sql, WSREC.DBDir)

        If rs.Rows.Count = 0 Then
            vKtRtnKey = Ymd & "00001"
        Else
            Dim r As DataRow = rs.Rows(0)
            If String.IsNullOrEmpty(r("MaxKey")) Or (Trim(r("MaxKey") & "") = "") Or (Trim(r("MaxKey") & "") = "0") Then
                vKtRtnKey = Ymd & "00001"
            Else
                ' Adding 1 to the column value makes the result numeric, so it has no leading
                ' zeros and keeps no padding from the stored key.
                vKtRtnKey = CStr(r("MaxKey") + 1)
            End If
        End If

        rs = Nothing
        Return vKtRtnKey
    End Function
    ''' <summary>
    ''' Returns the next link number across the whole ak table, with no day filter, padded to ten
    ''' digits. An empty table gives IFNULL 0, then 0 + 1, which is "0000000001". A maximum of 41
    ''' gives "0000000042". A failed query also returns "0000000001", so the caller cannot tell an
    ''' error from an empty table.
    ''' </summary>
    Friend Function MaxLinkNumber() As String
        Dim rs As DataTable = Nothing
        Dim sql As String = ""
        Dim msMaxLink As String
        Try
            sql = " SELECT ifnull(MAX(ak_linknumber),0) AS maxlink FROM ak "
            rs = My_SELECT(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(sql, True)
            MaxLinkNumber = "0000000001"
            Exit Function
        End Try

        If rs.Rows.Count = 0 Then
            msMaxLink = "0000000001"
        Else
            Dim r As DataRow = rs.Rows(0)
            If String.IsNullOrEmpty(r("maxlink")) Or (Trim(r("maxlink") & "") = "") Then
                msMaxLink = "0000000001"
            Else
                ' Val turns the incremented value into a Double, and the format string pads it
                ' with zeros to ten digits.
                msMaxLink = Format(Val(r("maxlink") + 1), "0000000000")
            End If
        End If

        rs = Nothing
        Return msMaxLink
    End Function
    ''' <summary>
    ''' Looks up kt_myung for the code made of the prefix "19" followed by SebuGubun, so SebuGubun
    ''' "3" looks up kt_code "193". It returns an empty string when nothing matches or the query
    ''' fails.
    ''' </summary>
    Friend Function JinwonsilName(SebuGubun As Object) As String
        Dim rs As DataTable = Nothing
        Dim sql As String = ""
        Dim vkt_rtn_Name As String
        Try
            sql = " SELECT kt_myung FROM kt "
            sql = sql & " WHERE kt_code = '19" & SebuGubun & "' "
            rs = My_SELECT(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(sql, True)
            JinwonsilName = ""
            Exit Function
        End Try
        If rs.Rows.Count = 0 Then
            vkt_rtn_Name = ""
        Else
            vkt_rtn_Name = Trim(rs.Rows(0)("kt_myung") & "")
        End If
        rs = Nothing
        Return vkt_rtn_Name
    End Function
    ''' <summary>
    ''' Stamps one row of the caller-named table chTbl as received. First it looks in gd05 for an
    ''' entry that matches gKey and SebuGubun, has gd_jupchk 1 and is not marked gd_dc 1. It then
    ''' sets sebugubun, jupymd, sutakchk, timestamps, the user and the log path on the row picked by
    ''' six key values. There is no Try, so database errors surface as exceptions, and a True result
    ''' does not mean that any row changed.
    ''' </summary>
    Friend Function CHUpdateSQL1(gKey As GdStruct, chTbl As String, SebuGubun As String, Jupymd As String, chAuto As Double, GdAuto As Double, jrAuto As Double, jyAuto As Double, Optional SavePathLog As String = "") As Boolean
        Dim sSql1 As String = ""
        Dim rs As DataTable
        Dim gdAuto2 As Integer = 0
        sSql1 = " SELECT gd_auto FROM gd05 "
        sSql1 = sSql1 & " WHERE gd_jrauto = " & gKey.jrAuto & " "
        sSql1 = sSql1 & " AND gd_saup = '" & gKey.Saup & "' "
        sSql1 = sSql1 & " AND gd_weibgu = '" & gKey.Weibgu & "' "
        sSql1 = sSql1 & " AND gd_chart = '" & gKey.Chart & "' "
        sSql1 = sSql1 & " AND gd_yuhyung = '" & gKey.Yuhyung & "'  "
        sSql1 = sSql1 & " AND gd_jinchal = '" & gKey.Jinchal & "'  "
        sSql1 = sSql1 & " AND gd_ymd = '" & gKey.Ymd & "'  "
        sSql1 = sSql1 & " AND gd_gubun = '" & gKey.Gubun & "' "
        sSql1 = sSql1 & " AND gd_sebugubun = '" & SebuGubun & "' "
        sSql1 = sSql1 & " AND gd_jupchk = '1' "
        sSql1 = sSql1 & " AND gd_dc <> '1' "
        rs = My_SELECT(myCon, sSql1, WSREC.DBDir)
        If rs.Rows.Count > 0 Then
            ' Only the first match is used, and its gd_auto is held in an Integer.
            gdAuto2 = rs.Rows(0)("gd_auto")
        End If
        rs.Dispose()
        rs = Nothing
        sSql1 = " UPDATE " & chTbl & " SET  "
        ' When gd05 has no match, gdAuto2 stays 0 and ch_gdauto keeps its current value. Otherwise
        ' the row is moved to the found gd_auto, while the WHERE below still matches on the GdAuto
        ' argument.
        If gdAuto2 > 0 Then
            sSql1 = sSql1 & vbLf & " ch_gdauto = " & gdAuto2 & ", "
        End If
        sSql1 = sSql1 & vbLf & " ch_sebugubun = '" & SebuGubun & "', "
        sSql1 = sSql1 & vbLf & " ch_jupymd = '" & Jupymd & "', "
        sSql1 = sSql1 & vbLf & " ch_sutakchk = '1', "
        ' The timestamp comes from the database server's clock as 14 digits
        ' (yearMonthDayHourMinuteSecond). ch_etc4 and ch_acdate get the same format.
        sSql1 = sSql1 & vbLf & " ch_etc4 = DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
        sSql1 = sSql1 & vbLf & " ch_acdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
        sSql1 = sSql1 & vbLf & " ch_acuser = '" & bUsrR.ID & "', "
        sSql1 = sSql1 & vbLf & " ch_etc15 = '" & SavePathLog & "' "
        ' All six conditions must hold. If no row matches, nothing changes and the function still
        ' returns True.
        sSql1 = sSql1 & vbLf & " WHERE ch_auto = " & chAuto & " "
        sSql1 = sSql1 & vbLf & " AND ch_gdauto = " & GdAuto & " "
        sSql1 = sSql1 & vbLf & " AND ch_jrauto = " & jrAuto & " "
        sSql1 = sSql1 & vbLf & " AND ch_jyauto = " & jyAuto & " "
        sSql1 = sSql1 & vbLf & " AND ch_ymd = '" & gKey.Ymd & "' "
        sSql1 = sSql1 & vbLf & " AND ch_gubun = '" & gKey.Gubun & "' "
        Call My_EXECUTE(myCon, sSql1, WSREC.DBDir)
        Return True
    End Function
End Module
