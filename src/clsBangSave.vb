Imports cspModCommon

''' <summary>
''' Turns one imaging order, taken from the patient context in gKey, into a row for the interface
''' table that the Setup19 setting selects. PACSSave is the entry point. Each branch pairs a
''' PacsExist helper with a PacsSave helper. The PacsExist helper checks whether the ak access
''' number was already sent and, for most branches, moves ak to a fresh access and link number. The
''' PacsSave helper reads the order's ch row, resolves a modality through PacsModality and writes
''' with REPLACE or UPDATE. The doctor, it, jc/jy and js/sk lookups they share sit at the bottom.
''' </summary>
Public Class clsBangSave
    ''' <summary>
    ''' Patient and visit context set once at construction and read by every helper for chart, date,
    ''' doctor, ward, sex and the Weibgu, spChk and ErChk flags. No method here assigns to it, so
    ''' every order written through one instance describes the same visit.
    ''' </summary>
    Private gKey As GdStruct
    ''' <summary>
    ''' Win32 multimedia timer that returns milliseconds since Windows started, as an unsigned
    ''' 32-bit count that wraps after about 49.7 days. Only the resordertab key built in
    ''' PacsSavePACSPLUS uses it.
    ''' </summary>
    Private Declare Function timeGetTime Lib "winmm.dll" () As UInteger
    ''' <summary>
    ''' Keeps the visit context that every later call reads; nothing else is prepared here.
    ''' </summary>
    Friend Sub New(ByVal gKey As GdStruct)
        Me.gKey = gKey
    End Sub

    ''' <summary>
    ''' Sends one order for the ak row matched by jrAuto and jyAuto within gKey's saup, chart and
    ''' date. It reads that row's access and link numbers, lets the PacsExist helper for the Setup19
    ''' interface decide whether they must be reissued, then lets the matching PacsSave helper write
    ''' the order. It returns False only when the ak query fails. No row, an unknown code or a
    ''' failure logged inside a helper still return True, while an exception from a helper without
    ''' its own handler propagates to the caller. The ch lookups inside the helpers use gKey.jrAuto,
    ''' not this parameter.
    ''' </summary>
    Friend Function PACSSave(
                            ByVal JupYmd As String, ByVal JupTime As String, ByVal SebuGubun As String,
                            ByVal jrAuto As Double, ByVal jyAuto As Double, ByVal chAuto As Double, ByVal gdAuto As Double) As Boolean

        Dim SelectQuery As String, AkTable As DataTable = Nothing, AkRow As DataRow
        Dim AccessNumber As String, LinkNumber As String

        Try
            ' The ak row is matched on both numeric keys plus gKey's saup, chart and date. The
            ' Double values are concatenated unquoted, so they reach the SQL in their default
            ' string form.
            SelectQuery = " SELECT * FROM ak "
            SelectQuery = SelectQuery & vbLf & " WHERE ak_jrauto = " & jrAuto & " "
            SelectQuery = SelectQuery & vbLf & " AND ak_jyauto = " & jyAuto & " "
            SelectQuery = SelectQuery & vbLf & " AND ak_saup = '" & gKey.Saup & "' "
            SelectQuery = SelectQuery & vbLf & " AND ak_chart = '" & gKey.Chart & "' "
            SelectQuery = SelectQuery & vbLf & " AND ak_ymd = '" & gKey.Ymd & "'"

            AkTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            ' This is the only False return. Everything after it returns True unless an exception
            ' escapes a helper.
            modCommon.ErrLog2(Ex.ToString, True)
            Return False
        End Try

        ' When no ak row matches, no order is sent and the method still returns True.
        If AkTable.Rows.Count > 0 Then

            ' Only the first matching ak row is used; further rows with the same keys are ignored.
            AkRow = AkTable.Rows(0)

            Dim dtString As String

            dtString = Format(Date.Now, "HHmmss")

            ' Concatenating with "" turns a DBNull column into an empty string. The access number
            ' is trimmed, but the link number is kept exactly as stored.
            AccessNumber = Trim$(AkRow!ak_accessnumber & "")
            LinkNumber = AkRow!ak_linknumber & ""

            ' Setup19, trimmed and upper-cased, picks the interface, and a code that matches no
            ' Case, blank included, sends nothing but still returns True. Several codes share a
            ' helper pair, and some helpers branch on Setup19 again. The resordertab writer uses a
            ' different column layout for "1"/"E", "5" and "6". The mwl writer formats the
            ' scheduled time differently for "B" and fills the scheduled description only for "A".
            Select Case UCase(Trim$(modCommon.WSREC.Setup19))
                Case "M"
                    ' Repository-based branch. The existence check reissues the ak numbers when
                    ' OrderTable already holds this chart and access number, and the save builds
                    ' an OrderTableModel instead of SQL text.
                    AccessNumber = PacsExistHealthHub(gKey.Chart, AccessNumber, gKey.Ymd)
                    PacsSaveHealthHub(AccessNumber, chAuto, jyAuto, gKey.spChk, JupYmd, JupTime, "100", SebuGubun, gKey.ErChk)
                Case "1", "5", "6", "E"
                    ' The number that comes back may be new or unchanged. When a cancel check or
                    ' ak update fails inside the helper it is an empty string, and it goes to the
                    ' save as is.
                    AccessNumber = PacsExistPACSPLUS(gKey.Chart, AccessNumber, gKey.Ymd)
                    PacsSavePACSPLUS(AccessNumber, chAuto, jyAuto, gKey.spChk, JupYmd, JupTime, "NEW", SebuGubun)
                Case "2"
                    ' LinkNumber is passed by reference here. When the old number is reissued, the
                    ' save therefore receives the new link number, which it stores as the
                    ' accession number of the orderqueue row.
                    AccessNumber = PacsExistMAROTECH(gKey.Chart, AccessNumber, gKey.Ymd, LinkNumber)
                    PacsSaveMAROTECH(AccessNumber, chAuto, jyAuto, LinkNumber, gKey.spChk, JupYmd, JupTime, "NW", SebuGubun, gKey.ErChk)
                Case "3", "A", "C", "I", "J", "K"
                    ' Codes "3", "A", "C", "I", "J" and "K" make the same calls as "8" and "B".
                    ' They differ only inside PacsSaveINFINITY, where "B" keeps the scheduled time
                    ' unformatted and "A" copies the procedure name into the scheduled
                    ' description.
                    AccessNumber = PacsExistINFINITY(gKey.Chart, AccessNumber, gKey.Ymd, LinkNumber)
                    PacsSaveINFINITY(AccessNumber, chAuto, jyAuto, LinkNumber, gKey.spChk, JupYmd, JupTime, "100", SebuGubun, gKey.ErChk)
                Case "4"
                    AccessNumber = PacsExistTECHHEIM(gKey.Chart, AccessNumber, gKey.Ymd, LinkNumber)
                    PacsSaveTECHHEIM(AccessNumber, chAuto, jyAuto, LinkNumber, gKey.spChk, JupYmd, JupTime, "100", SebuGubun, gKey.ErChk)
                Case "7"
                    'IView
                    Dim newOrder = False
                    ' The existence check reads the pacs table and returns the accno found there,
                    ' or the ak number when none is found; it does not touch ak.
                    AccessNumber = PacsExistIView(gKey.Chart, AccessNumber, gKey.Ymd, newOrder)
                    PacsSaveIView(AccessNumber, chAuto, jyAuto, JupYmd, JupTime, SebuGubun, newOrder)
                Case "8", "B"
                    AccessNumber = PacsExistINFINITY(gKey.Chart, AccessNumber, gKey.Ymd, LinkNumber)
                    PacsSaveINFINITY(AccessNumber, chAuto, jyAuto, LinkNumber, gKey.spChk, JupYmd, JupTime, "100", SebuGubun, gKey.ErChk)
                Case "9"
                    Dim newOrdr As Boolean = False
                    ' newOrdr comes back True only when t_hl_exam has no row for this placer
                    ' number. The save then inserts a full row; otherwise it only updates the two
                    ' status columns of the existing row.
                    AccessNumber = PacsExistRAYPAX(gKey.Chart, AccessNumber, gKey.Ymd, newOrdr)
                    PacsSaveRAYPAX(AccessNumber, chAuto, jyAuto, JupYmd, JupTime, SebuGubun, gKey.spChk, newOrdr)

                Case "D"
                    Dim new1order As Boolean = False
                    ' No existence check is made for this interface, so the access number read
                    ' from ak is written unchanged.
                    PacsSaveMEDPAX(AccessNumber, chAuto, jyAuto, JupYmd, JupTime, SebuGubun, gKey.spChk, new1order)

                Case "F"
                    'Zero-PACS
                    AccessNumber = PacsExistZEROPACS(gKey.Chart, AccessNumber, gKey.Ymd)
                    ' The histab check cancels the previous order and reissues the ak numbers when
                    ' the old number is already in histab. The save then writes the order with
                    ' hisClass "NEW".
                    PacsSaveZEROPACS(AccessNumber, chAuto, jyAuto, gKey.spChk, JupYmd, JupTime, "NEW", SebuGubun)

                Case "G"
                    'Zetta-PACS
                    AccessNumber = PacsExistZettaPACS(gKey.Chart, AccessNumber, gKey.Ymd)
                    PacsSaveZettaPACS(AccessNumber, chAuto, jyAuto, gKey.spChk, JupYmd, JupTime, "NEW", SebuGubun)

                Case "H"
                    'EM-Tech
                    Dim QueueID As Integer
                    ' QueueID stays 0 unless the emtech table already holds this access number. In
                    ' that case it receives that row's queue_id and the save reuses it in its
                    ' REPLACE; a 0 is written as SQL NULL.
                    AccessNumber = PacsExistEMTech(gKey.Chart, AccessNumber, gKey.Ymd, QueueID)
                    PacsSaveEMTech(AccessNumber, chAuto, jyAuto, gKey.spChk, JupYmd, JupTime, "NEW", SebuGubun, QueueID)

                Case "L"
                    'INFINITY 연동포함 (CLIT View테이블)
                    AccessNumber = PacsExistINFINITY(gKey.Chart, AccessNumber, gKey.Ymd, LinkNumber)
                    ' Code "L" checks existence in mwl exactly like the "3" family, but writes
                    ' through PacsSaveCLITViewTech, which names every mwl column in a REPLACE ...
                    ' SET statement.
                    PacsSaveCLITViewTech(AccessNumber, chAuto, jyAuto, LinkNumber, gKey.spChk, JupYmd, JupTime, "100", SebuGubun, gKey.ErChk)
            End Select

        End If

        AkTable.Dispose()
        AkTable = Nothing

        Return True
    End Function
    ''' <summary>
    ''' Repository path. ChRepository supplies the ch model for the visit keys, and that model must
    ''' carry an order code. The rest of the OrderTableModel comes from gKey, PacsModality, the
    ''' doctor and kt lookups and JcAdd. Nothing is saved when the code or modality is empty. The
    ''' status is fixed at "NW", and the admit date is the visit date and time formatted as a
    ''' date-time string.
    ''' </summary>
    Private Sub PacsSaveHealthHub(accessNumber As String, chAuto As Double, jyAuto As Double, spChk As String, jupYmd As String, jupTime As String, eventType As String, sebuGubun As String, erChk As String)
        Dim DrMeonheo As String

        Dim ch = ChRepository.GetPacsModel(gKey.Ymd, gKey.jrAuto, jyAuto, chAuto, gKey.Gubun, sebuGubun)
        ' The null-conditional read yields Nothing when the repository returns no model. A missing
        ' model and an empty order code therefore both end here, before any later line reads
        ' ch.InDate or ch.Myung.
        If String.IsNullOrEmpty(ch?.YsCode) Then Return

        Dim orderModel = New OrderTableModel With {.Id = 0, .Pid = gKey.Chart, .Name = "", .NameAlias = gKey.Suname, .AccessionNumber = accessNumber, .BirthDate = gKey.birthDay, .Sex = gKey.Sex}

        ' ErChk wins over Weibgu: ErChk "1" gives "E" whatever Weibgu is. Otherwise Weibgu "1"
        ' gives "I", and any other value, blank included, gives "O".
        orderModel.PatientClass = If(erChk = "1", "E", If(gKey.Weibgu = "1", "I", "O"))

        orderModel.AttendingDoctorId = Trim$(gKey.Jinchal)
        orderModel.RefferringDoctorId = Trim$(gKey.Jinchal)
        orderModel.AmbulatoryStatus = "N"
        orderModel.VipIndicator = "N"

        ' Val turns the joined digits into one number, and the mask fills its digit slots from the
        ' right. So "12345678" with "901234" gives "1234-56-78 90:12:34". The mask assumes
        ' fourteen digits; a four-digit time leaves twelve, which shift right as "0012-34-56
        ' 78:90:12".
        orderModel.AdmitDate = Format$(Val(jupYmd & jupTime), "0000-00-00 00:00:00")
        orderModel.Status = "NW"

        orderModel.Procedure = ch.YsCode
        ' PacsModality returns an empty string when the code has no modality entry or its lookup
        ' fails, and that empty result is what stops the save on the next line.
        orderModel.Modality = PacsModality(ch.YsCode, gKey.Ymd)

        If orderModel.Procedure = "" OrElse orderModel.Modality = "" Then Exit Sub

        ' DrMeonheo has no value before this call and is handed on to ktNameSeek below, so this
        ' lookup has to stay ahead of the organisation name.
        orderModel.AttendingDoctorName = modCommon.doctorNameSeek(gKey.Jinchal, gKey.Ymd, DrMeonheo)
        orderModel.RefferringDoctorName = orderModel.AttendingDoctorName

        ' JcAdd joins the visit's notes for the same saup, Weibgu, chart, Yuhyung, doctor and
        ' date. Its result starts with a space when it is not empty.
        orderModel.RelevantClinicalInfo = JcAdd(gKey.Saup, gKey.Weibgu, gKey.Chart, gKey.Yuhyung, gKey.Jinchal, gKey.Ymd)
        orderModel.EffectiveDate = ch.InDate
        orderModel.ProcedureName = ch.Myung
        orderModel.ProcedureEnglishName = ch.Myung
        ' WKSREC is indexed by the numeric value of Saup, so a non-numeric Saup reads entry 0.
        orderModel.AssignedPatientLocation = modCommon.WKSREC(Val(gKey.Saup)).SangHo
        orderModel.EnteringOganization = modEMRMulri.ktNameSeek("16", DrMeonheo)

        OrderTableRepository.Save(orderModel)

    End Sub
    ''' <summary>
    ''' Asks OrderTable whether this chart already has the access number. If it does, the method
    ''' draws a new access key for ymd and a new link number, writes both to ak through AkRepository
    ''' in place of the old number, and returns the new key. Otherwise the number is returned
    ''' unchanged and ak is not touched. No cancel is issued on this path.
    ''' </summary>
    Private Function PacsExistHealthHub(chart As String, accessNumber As String, ymd As String) As String
        If OrderTableRepository.Exists(chart, accessNumber) Then
            Dim newAccessKey = modBang.MaxAccessKey(ymd)
            Dim newLinkNumber = modBang.MaxLinkNumber()

            AkRepository.UpdateAccessNLinkNumber(accessNumber, newAccessKey, newLinkNumber)
            Return newAccessKey
        End If
        Return accessNumber
    End Function

    ''' <summary>
    ''' Decides which access number a resordertab order goes out with. A number not yet in
    ''' resordertab for this chart is reused. A number already there is replaced: for Setup19 "5"
    ''' and "6" the old order is first cancelled unless a CAN row exists. Then ak moves to a fresh
    ''' access key and link number, and the new key is returned. A failed first lookup keeps the old
    ''' number; a failed cancel check or ak update returns an empty string.
    ''' </summary>
    Private Function PacsExistPACSPLUS(ByVal Chart As String, ByVal OldNumber As String, ByVal Ymd As String) As String
        Dim SelectQuery As String = "", ResOrdertab As DataTable = Nothing
        Dim SelectQuery2 As String = "", ResOrdertab2 As DataTable = Nothing
        Dim UpdateQuery As String = ""
        Dim AccessNumber As String

        Try
            SelectQuery = " SELECT accessnumber FROM resordertab "
            SelectQuery = SelectQuery & " WHERE patientid = '" & Chart & "' "
            SelectQuery = SelectQuery & " AND accessnumber = '" & OldNumber & "' "

            ResOrdertab = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Return OldNumber
        End Try

        ' No row means this number was never sent, so it is reused unchanged and ak is left alone.
        If ResOrdertab.Rows.Count = 0 Then Return OldNumber

        ' Only the "5" and "6" layouts go through the cancel step. The cancel is issued only when
        ' no CAN row exists yet for this chart and number, so running the same save twice does not
        ' cancel the order twice.
        If Trim$(modCommon.WSREC.Setup19) = "5" Or Trim$(modCommon.WSREC.Setup19) = "6" Then
            Try
                SelectQuery2 = " SELECT accessnumber FROM resordertab "
                SelectQuery2 = SelectQuery2 & " WHERE patientid = '" & Chart & "' "
                SelectQuery2 = SelectQuery2 & " AND accessnumber = '" & OldNumber & "' "
                SelectQuery2 = SelectQuery2 & " AND orderclass = 'CAN' "

                ResOrdertab2 = modCommon.My_SELECT(modCommon.myCon, SelectQuery2, modCommon.WSREC.DBDir)

            Catch Ex As Exception
                modCommon.ErrLog2(SelectQuery2, True)
                ' A failure here returns an empty string rather than the old number, and PACSSave
                ' then passes that empty string on as the access number.
                Return ""
            End Try
            If ResOrdertab2.Rows.Count = 0 Then
                '.NET 에서 CANCEL시키고 Order전송시 2건 전송된다.. 소스 확인은 못함.
                'Pacs View에서 Cancel 처리
                modBang.PacsCancelPACSPLUS(OldNumber, Chart)
            End If
            ResOrdertab2 = Nothing
        End If

        ' The new numbers are drawn before the ak update. The WHERE clause matches on the old
        ' access number alone, so every ak row carrying that number moves to the new pair.
        AccessNumber = modBang.MaxAccessKey(Ymd)
        Dim LinkNumber As String = modBang.MaxLinkNumber()
        Try
            UpdateQuery = " UPDATE ak SET "
            UpdateQuery = UpdateQuery & " ak_accessnumber = '" & AccessNumber & "', "
            UpdateQuery = UpdateQuery & " ak_linknumber = '" & LinkNumber & "' "
            UpdateQuery = UpdateQuery & " WHERE ak_accessnumber = '" & OldNumber & "' "

            modCommon.My_EXECUTE(modCommon.myCon, UpdateQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(UpdateQuery, True)
            Return ""
        End Try

        ResOrdertab = Nothing
        Return AccessNumber
    End Function

    ''' <summary>
    ''' Builds a ResOrderTab for one order and writes it to resordertab in the column layout Setup19
    ''' asks for. Patient data comes from gKey, the doctor's name and department from the doctor and
    ''' kt tables, admission data from ItDataQuery, and the exam from the month's ch row. It returns
    ''' early, writing nothing, when a lookup fails, no ch row matches or the exam code has no
    ''' modality. Each such failure is logged with its SQL.
    ''' </summary>
    Private Sub PacsSavePACSPLUS(ByVal AccessNumber As String, ByVal chAuto As Double, ByVal jyAuto As Double, ByVal spChk As String,
                                 ByVal Jupymd As String, ByVal JupTime As String, ByVal OrderClass As String, ByVal SebuGubun As String)

        Dim DrameTable As DataTable = Nothing
        Dim SelectQuery As String = "", InsertQuery As String = ""
        Dim ChTable As DataTable = Nothing
        Dim DrCode As String, OrderDateTime As String

        Dim ResOrdertab As modEMRGallevel.ResOrderTab

        Dim admitDate As String = ""
        Dim disChargeDate As String = ""
        Dim iTime As String = ""
        Dim eTime As String = ""

        ' The key is today's date followed by the millisecond tick count: "12345678" with tick
        ' 4521 gives "123456784521". The tick part has no fixed width. Only the "5" and "6"
        ' layouts write this key.
        ResOrdertab.ResOrderKey = Format(DateTime.Now, "yyyyMMdd") & timeGetTime()


        ResOrdertab.OrderClass = Trim$(OrderClass)

        ' A blank order class falls back to the default below.
        If Trim$(ResOrdertab.OrderClass) = "" Then
            ResOrdertab.OrderClass = "NEW"     '8 UNIT = 최초발생
        End If

        ResOrdertab.PatientID = Trim$(gKey.Chart)
        ResOrdertab.AcessNumber = Trim$(AccessNumber)
        ' Both name columns get the same escaped name. SqlText doubles quotes and backslashes so
        ' the value can sit inside the quoted SQL literals below.
        ResOrdertab.KPatientName = SqlText(Trim$(gKey.Suname))
        ResOrdertab.EPatientName = SqlText(Trim$(gKey.Suname))
        ResOrdertab.DateOfBirth = Trim$(gKey.birthDay)
        ResOrdertab.PatientSex = Trim$(gKey.Sex)

        ' The class is set in two steps. First, Weibgu "1" gives "I" and anything else "O". Then
        ' spChk "1" overrides either with "E". The spChk read is gKey's, which is the same value
        ' PACSSave passes in.
        If Trim$(gKey.Weibgu) = "1" Then
            ResOrdertab.PatientClass = "I"
        Else
            ResOrdertab.PatientClass = "O"
        End If

        If Trim$(gKey.spChk) = "1" Then
            ResOrdertab.PatientClass = "E"
        End If

        ResOrdertab.stationAE = ""
        ResOrdertab.reqPhysicianID = Trim$(gKey.Jinchal)
        ' Stays empty unless the doctor lookup below finds a row.
        ResOrdertab.reqPhysicianName = ""

        DrCode = ""
        Try
            ' Doctor rows are effective-dated. Ordering by doctor_ymd descending and taking the
            ' first row picks the latest record dated on or before the visit date.
            SelectQuery = " SELECT doctor_name, doctor_kwamok FROM doctor "
            SelectQuery = SelectQuery & " WHERE doctor_code = '" & gKey.Jinchal & "' "
            SelectQuery = SelectQuery & " AND doctor_ymd <= '" & gKey.Ymd & "' "
            SelectQuery = SelectQuery & " ORDER BY doctor_ymd DESC "

            DrameTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        If DrameTable.Rows.Count > 0 Then

            Dim drow = DrameTable.Rows(0)
            ResOrdertab.reqPhysicianName = SqlText(Trim$(drow!Doctor_Name & ""))
            ' doctor_kwamok feeds the department lookup below; when no doctor row is found it
            ' stays empty.
            DrCode = Trim$(drow!doctor_kwamok & "")

        End If

        DrameTable = Nothing

        ' The performing physician copies the requesting one. The copy is taken after the name
        ' lookup so both carry the name.
        ResOrdertab.PhysicianID = Trim$(ResOrdertab.reqPhysicianID)
        ResOrdertab.PhysicianName = Trim$(ResOrdertab.reqPhysicianName)

        ResOrdertab.OrderDept = ""

        Try
            ' The department name comes from kt codes that begin with "16" and whose third and
            ' fourth characters equal DrCode, so DrCode "ab" matches "16ab". With an empty DrCode,
            ' MID yields '' only for a code exactly two characters long, so only such a code can
            ' match.
            SelectQuery = " SELECT kt_myung FROM kt "
            SelectQuery = SelectQuery & " WHERE LEFT(kt_code, 2) = '16' "
            SelectQuery = SelectQuery & " AND MID(kt_code, 3, 2) = '" & DrCode & "' "

            DrameTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)
        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        If DrameTable.Rows.Count > 0 Then
            Dim drow = DrameTable.Rows(0)
            ResOrdertab.OrderDept = SqlText(Trim$(drow!kt_myung & ""))
        End If

        DrameTable = Nothing

        ' The ward is the first three characters of bsCode, or empty when bsCode is empty.
        ResOrdertab.OrderWard = Left(gKey.bsCode, 3)

        ' Order and study times are the raw concatenation of the visit date and time. The insert
        ' time, by contrast, is the current clock in yyyyMMddHHmmss.
        OrderDateTime = Jupymd & JupTime

        ResOrdertab.insertDate = System.DateTime.Now.ToString("yyyyMMddHHmmss")
        ResOrdertab.orderDate = OrderDateTime
        ResOrdertab.studyDate = OrderDateTime

        ' Admission and discharge times are filled only for Weibgu "1". For other visits the two
        ' fields stay unset and concatenate as empty strings in the insert.
        If Trim$(gKey.Weibgu) = "1" Then
            Dim ibJinchal As String = ""
            ' ItDataQuery fills the admission date, admission time, discharge date, discharge time
            ' and doctor from the latest it row on or before the visit date. With no row, the
            ' variables keep their empty initial values.
            ItDataQuery(admitDate, iTime, disChargeDate, eTime, ibJinchal)

            ' A numeric time gets seconds appended: date "12345678" with time "0930" gives
            ' "12345678093000". A blank or non-numeric time becomes "000000", so a blank date
            ' still yields just the zeros.
            If IsNumeric(iTime) Then
                ResOrdertab.admitDate = admitDate & iTime & "00"
            Else
                ResOrdertab.admitDate = admitDate & "000000"
            End If

            ' An empty discharge date keeps the field empty rather than writing a zero time.
            If Trim$(disChargeDate) = "" Then
                ResOrdertab.disChargeDate = ""
            ElseIf IsNumeric(eTime) Then
                ResOrdertab.disChargeDate = disChargeDate & eTime & "00"
            Else
                ResOrdertab.disChargeDate = disChargeDate & "000000"
            End If
        End If

        ResOrdertab.SicknessName = ""
        ResOrdertab.SicknessCode = ""
        ResOrdertab.ExamReason = ""
        ResOrdertab.PROCDESC = ""
        ResOrdertab.ReadCompTime = ""
        ' New rows go out with ResStaus "U", an empty polling flag and priority 0. The priority is
        ' written only by the "5" and "6" layouts, and the HisAddedInfo fields only by "6".
        ResOrdertab.ResStaus = "U"
        ResOrdertab.ResStatusPolling = ""
        ResOrdertab.ReadingPriority = 0

        ResOrdertab.HisAddedInfo1 = ""
        ResOrdertab.HisAddedInfo2 = ""
        ResOrdertab.HisAddedInfo3 = ""

        Try
            ' The ch table is per month, named "ch" plus the first six characters of the visit
            ' date, so "12345678" reads ch123456. Only rows with ch_mcodegubun 'M' qualify. Unlike
            ' most other ch lookups here, there is no ch_dc filter.
            SelectQuery = " SELECT ch_yscode, ch_myung, ch_chamgo FROM ch" & Left(gKey.Ymd, 6)
            SelectQuery = SelectQuery & " WHERE ch_auto = " & chAuto & " "
            SelectQuery = SelectQuery & " AND ch_jrauto = " & gKey.jrAuto & " "
            SelectQuery = SelectQuery & " AND ch_jyauto = " & jyAuto & " "
            SelectQuery = SelectQuery & " AND ch_gubun = '" & gKey.Gubun & "' "
            SelectQuery = SelectQuery & " AND ch_sebugubun = '" & SebuGubun & "' "
            SelectQuery = SelectQuery & " AND ch_mcodegubun = 'M' "

            ChTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        ' With no ch row, nothing is written.
        If ChTable.Rows.Count = 0 Then Exit Sub

        Dim ChRow2 = ChTable.Rows(0)

        ResOrdertab.examCode = Trim$(ChRow2!ch_yscode & "")
        ' An exam code without a modality entry is not sent.
        ResOrdertab.Modality = PacsModality(ResOrdertab.examCode, gKey.Ymd)

        If Trim$(ResOrdertab.Modality) = "" Then
            Exit Sub
        End If

        ResOrdertab.modalityCode = ""
        ResOrdertab.examDescription = SqlText(Trim$(ChRow2!ch_myung & ""))
        ResOrdertab.ClinicalComment = SqlText(Trim$(ChRow2!ch_chamgo & ""))

        ' The three layouts differ in their columns. "1" and "E" write 32 values with no key. "5"
        ' adds ResOrderKey in front and ReadingPriority at the end, for 34. "6" also appends
        ' HisAddedInfo1 to 3, for 37.
        If Trim$(modCommon.WSREC.Setup19) = "1" Or Trim$(modCommon.WSREC.Setup19) = "E" Then
            Try
                ' REPLACE INTO is MySQL's insert-or-overwrite: a row with the same primary or
                ' unique key is deleted and the new one inserted. The VALUES list is positional,
                ' so its order has to match resordertab's column order exactly.
                InsertQuery = " REPLACE INTO resordertab VALUES ( "
                InsertQuery = InsertQuery & " '" & ResOrdertab.OrderClass & "', '" & ResOrdertab.PatientID & "', '" & ResOrdertab.AcessNumber & "', '" & ResOrdertab.KPatientName & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.EPatientName & "', '" & ResOrdertab.DateOfBirth & "', '" & ResOrdertab.PatientSex & "', '" & ResOrdertab.PatientClass & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.Modality & "', '" & ResOrdertab.modalityCode & "', '" & ResOrdertab.examCode & "',  '" & ResOrdertab.examDescription & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.stationAE & "', '" & ResOrdertab.reqPhysicianID & "', '" & ResOrdertab.reqPhysicianName & "', '" & ResOrdertab.PhysicianID & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.PhysicianName & "', '" & ResOrdertab.OrderDept & "', '" & ResOrdertab.OrderWard & "', '" & ResOrdertab.insertDate & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.orderDate & "', '" & ResOrdertab.studyDate & "', '" & ResOrdertab.admitDate & "', '" & ResOrdertab.disChargeDate & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.SicknessName & "', '" & ResOrdertab.SicknessCode & "', '" & ResOrdertab.ClinicalComment & "', '" & ResOrdertab.ExamReason & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.PROCDESC & "', '" & ResOrdertab.ReadCompTime & "', '" & ResOrdertab.ResStaus & "', '" & ResOrdertab.ResStatusPolling & "' ) "

                modCommon.My_EXECUTE(modCommon.myCon, InsertQuery, modCommon.WSREC.DBDir)

            Catch Ex As Exception
                modCommon.ErrLog2(InsertQuery, True)
                Exit Sub
            End Try

        ElseIf Trim$(modCommon.WSREC.Setup19) = "5" Then
            ' The "5" and "6" paths wait half a second before writing; the "1"/"E" path does not.
            System.Threading.Thread.Sleep(500)
            Try
                InsertQuery = " REPLACE INTO resordertab VALUES ( "
                InsertQuery = InsertQuery & " '" & ResOrdertab.ResOrderKey & "', '" & ResOrdertab.OrderClass & "', '" & ResOrdertab.PatientID & "', '" & ResOrdertab.AcessNumber & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.KPatientName & "', '" & ResOrdertab.EPatientName & "', '" & ResOrdertab.DateOfBirth & "', '" & ResOrdertab.PatientSex & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.PatientClass & "', '" & ResOrdertab.Modality & "', '" & ResOrdertab.modalityCode & "', '" & ResOrdertab.examCode & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.examDescription & "', '" & ResOrdertab.stationAE & "', '" & ResOrdertab.reqPhysicianID & "', '" & ResOrdertab.reqPhysicianName & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.PhysicianID & "', '" & ResOrdertab.PhysicianName & "', '" & ResOrdertab.OrderDept & "', '" & ResOrdertab.OrderWard & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.insertDate & "', '" & ResOrdertab.orderDate & "', '" & ResOrdertab.studyDate & "', '" & ResOrdertab.admitDate & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.disChargeDate & "', '" & ResOrdertab.SicknessName & "', '" & ResOrdertab.SicknessCode & "', '" & ResOrdertab.ClinicalComment & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.ExamReason & "', '" & ResOrdertab.PROCDESC & "', '" & ResOrdertab.ReadCompTime & "', '" & ResOrdertab.ResStaus & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.ResStatusPolling & "', " & ResOrdertab.ReadingPriority & " ) "

                modCommon.My_EXECUTE(modCommon.myCon, InsertQuery, modCommon.WSREC.DBDir)

            Catch Ex As Exception
                modCommon.ErrLog2(InsertQuery, True)
                Exit Sub
            End Try

        ElseIf Trim$(modCommon.WSREC.Setup19) = "6" Then

            System.Threading.Thread.Sleep(500)
            Try
                InsertQuery = " REPLACE INTO resordertab VALUES ( "
                InsertQuery = InsertQuery & " '" & ResOrdertab.ResOrderKey & "', '" & ResOrdertab.OrderClass & "', '" & ResOrdertab.PatientID & "', '" & ResOrdertab.AcessNumber & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.KPatientName & "', '" & ResOrdertab.EPatientName & "', '" & ResOrdertab.DateOfBirth & "', '" & ResOrdertab.PatientSex & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.PatientClass & "', '" & ResOrdertab.Modality & "', '" & ResOrdertab.modalityCode & "', '" & ResOrdertab.examCode & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.examDescription & "', '" & ResOrdertab.stationAE & "', '" & ResOrdertab.reqPhysicianID & "', '" & ResOrdertab.reqPhysicianName & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.PhysicianID & "', '" & ResOrdertab.PhysicianName & "', '" & ResOrdertab.OrderDept & "', '" & ResOrdertab.OrderWard & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.insertDate & "', '" & ResOrdertab.orderDate & "', '" & ResOrdertab.studyDate & "', '" & ResOrdertab.admitDate & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.disChargeDate & "', '" & ResOrdertab.SicknessName & "', '" & ResOrdertab.SicknessCode & "', '" & ResOrdertab.ClinicalComment & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.ExamReason & "', '" & ResOrdertab.PROCDESC & "', '" & ResOrdertab.ReadCompTime & "', '" & ResOrdertab.ResStaus & "', "
                ' Layout "6" continues the "5" list with the three HisAddedInfo columns, all empty
                ' here.
                InsertQuery = InsertQuery & " '" & ResOrdertab.ResStatusPolling & "', " & ResOrdertab.ReadingPriority & ", '" & ResOrdertab.HisAddedInfo1 & "', '" & ResOrdertab.HisAddedInfo2 & "', "
                InsertQuery = InsertQuery & " '" & ResOrdertab.HisAddedInfo3 & "' ) "

                modCommon.My_EXECUTE(modCommon.myCon, InsertQuery, modCommon.WSREC.DBDir)

            Catch Ex As Exception
                modCommon.ErrLog2(InsertQuery, True)
                Exit Sub
            End Try

        End If

        ChTable = Nothing

    End Sub

    ''' <summary>
    ''' Checks orderqueue for a row of this chart whose hisorderid is the old number. None, or a
    ''' failed lookup, keeps the old number and LinkNo as they are. A match draws a new access key
    ''' and link number, writes both to ak in place of the old number and returns the new key.
    ''' LinkNo is ByRef, so the caller's link number is replaced too.
    ''' </summary>
    Private Function PacsExistMAROTECH(ByVal Chart As String, ByVal OldNumber As String, ByVal Ymd As String, ByRef LinkNo As String) As String
        Dim SelectQuery As String = "", OrderQueue As DataTable = Nothing
        Dim UpdateQuery As String = ""
        Dim AccessNumber As String

        Try
            SelectQuery = " SELECT hisorderid FROM orderqueue "
            SelectQuery = SelectQuery & " WHERE patid = '" & Chart & "' "
            SelectQuery = SelectQuery & " AND hisorderid = '" & OldNumber & "' "

            OrderQueue = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Return OldNumber
        End Try

        ' A number that orderqueue has never seen is reused as is.
        If OrderQueue.Rows.Count = 0 Then Return OldNumber

        ' LinkNo is overwritten as soon as the new number is drawn. The caller's link number
        ' therefore changes even if the ak update then fails and the old access number is
        ' returned.
        AccessNumber = modBang.MaxAccessKey(Ymd)
        LinkNo = modBang.MaxLinkNumber()

        Try
            UpdateQuery = " UPDATE ak SET "
            UpdateQuery = UpdateQuery & " ak_accessnumber = '" & AccessNumber & "', "
            UpdateQuery = UpdateQuery & " ak_linknumber = '" & LinkNo & "' "
            UpdateQuery = UpdateQuery & " WHERE ak_accessnumber = '" & OldNumber & "' "

            modCommon.My_EXECUTE(modCommon.myCon, UpdateQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(UpdateQuery, True)
            Return OldNumber
        End Try

        OrderQueue = Nothing
        Return AccessNumber
    End Function

    ''' <summary>
    ''' Builds a HisOrderQueue from gKey and from the doctor, wj, it, js, jc and ch tables, and
    ''' appends it to orderqueue with status flag "N". The access number goes to HisOrderId and the
    ''' link number No to AccessionNO. The row is written only when a ch row not marked ch_dc '1'
    ''' exists with a code and a modality; otherwise the method finishes silently.
    ''' </summary>
    Private Sub PacsSaveMAROTECH(ByVal AccessNumber As String, ByVal chAuto As Double, ByVal jyAuto As Double, ByVal No As String, ByVal spChk As String,
                                 ByVal Jupymd As String, ByVal JupTime As String, ByVal EventType As String, ByVal SebuGubun As String, ByVal ErChk As String)

        Dim DrameTable As DataTable = Nothing
        Dim SelectQuery As String = "", InsertQuery As String = ""
        Dim iYmd As String
        Dim ChTable As DataTable = Nothing
        Dim iTime As String = ""
        Dim Compresult As String

        Dim OrderQueue As modEMRGallevel.HisOrderQueue

        ' One Try covers the whole build and insert. Any failed lookup therefore ends the method
        ' with only the exception message logged, not the SQL.
        Try

            ' The queue id is the current time to the second, so two orders written within the
            ' same second share it.
            OrderQueue.QueueId = Format(Now, "yyyyMMddHHmmss")
            '- Flag N은 대기 C는 완료 D는 Delete
            OrderQueue.Flag = "N"
            OrderQueue.WorkTime = Format(Date.Now, "yyyyMMdd")

            '환자 ID
            OrderQueue.patID = gKey.Chart

            '- 신규 (NW), 수정 (UD), 취소 (CA)
            OrderQueue.EventType = Trim$(EventType)

            ' A blank event type defaults to "NW"; PACSSave always passes "NW" for this branch.
            If Trim$(OrderQueue.EventType) = "" Then
                OrderQueue.EventType = "NW"
            End If

            '접수번호
            OrderQueue.HisOrderId = AccessNumber

            '접수번호 변환
            OrderQueue.AccessionNO = No


            If Trim$(spChk) = "1" Then
                OrderQueue.Emergency = "E"
            Else
                OrderQueue.Emergency = "N"
            End If

            '검사 날짜
            OrderQueue.ExamDate = Jupymd
            '검사 시간
            OrderQueue.ExamTime = JupTime

            '검사실 이름
            OrderQueue.ExamRoom = modBang.JinwonsilName(SebuGubun)

            '검사실 ID
            OrderQueue.ExamRoomID = ""

            '의뢰의 ID
            OrderQueue.OrderDoc = gKey.Jinchal
            '의뢰의 이름
            SelectQuery = " SELECT doctor_myung FROM doctor "
            ' The requesting doctor's name comes from the latest record dated on or before the
            ' visit. It is reused as PatDept further down.
            SelectQuery = SelectQuery & " WHERE doctor_code = '" & gKey.Jinchal & "' "
            SelectQuery = SelectQuery & " AND doctor_ymd <= '" & gKey.Ymd & "' "
            SelectQuery = SelectQuery & " ORDER BY doctor_ymd DESC "

            DrameTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

            If DrameTable.Rows.Count > 0 Then

                Dim drow = DrameTable.Rows(0)
                OrderQueue.OrderFrom = SqlText(Trim$(drow!doctor_myung & ""))

            End If
            DrameTable = Nothing

            '수신시간 날짜
            OrderQueue.Recptdate = Jupymd
            '수진시간 시분 (8자리 시간은 분까지만 필요로 함)
            OrderQueue.RecptTime = JupTime

            '환자 이름
            OrderQueue.PatName = SqlText(gKey.Suname)

            '환자의 주민번호
            OrderQueue.PatPersonalID = gKey.Jumin
            '환자의 생년월일
            OrderQueue.PatBirthDay = gKey.birthDay

            '환자의 전화번호, 주소
            SelectQuery = " SELECT wj_post, wj_bunji, wj_tel, wj_hptel, wj_ptseq, wj_juso FROM  wj  "
            ' Contact details come from the chart's wj row. A chart without one leaves the phone,
            ' zip and address fields unset, and those are written as empty strings.
            SelectQuery = SelectQuery & " WHERE wj_chart = '" & gKey.Chart & "' "

            DrameTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

            If DrameTable.Rows.Count > 0 Then

                Dim drow = DrameTable.Rows(0)
                OrderQueue.PatTelNO1 = SqlText(drow!wj_tel & "")
                OrderQueue.PatTelNO2 = SqlText(drow!wj_hptel & "")

                OrderQueue.PatZip = SqlText(drow!wj_post & "")
                OrderQueue.PatAddress2 = drow!wj_bunji & ""

                OrderQueue.PatAddress2 = SqlText(modCommon.GetStr(OrderQueue.PatAddress2, Len(OrderQueue.PatAddress2)))

                ' The first address line is looked up only when a zip code exists. A wj_ptseq
                ' whose value is 0 (blank included, since Val("") is 0) reads pt by zip, ordered
                ' by pt_sunwi. Any other value reads the post table for that zip and sequence. The
                ' first column of the first row becomes PatAddress1.
                If OrderQueue.PatZip <> "" Then
                    If Val(Trim$(drow!wj_ptseq & "")) = Val("0") Then
                        SelectQuery = " SELECT pt_myung FROM pt "
                        SelectQuery = SelectQuery & " WHERE pt_post = '" & OrderQueue.PatZip & "'  "
                        SelectQuery = SelectQuery & " ORDER BY pt_sunwi ASC "
                    Else
                        SelectQuery = " SELECT pt_myung FROM post "
                        SelectQuery = SelectQuery & " WHERE pt_post = '" & OrderQueue.PatZip & "' "
                        SelectQuery = SelectQuery & " AND pt_seq = " & Trim$(drow!wj_ptseq & "") & " "
                        SelectQuery = SelectQuery & " ORDER BY pt_sunwi ASC, pt_post ASC "
                    End If

                    DrameTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

                    If DrameTable.Rows.Count > 0 Then

                        drow = DrameTable.Rows(0)
                        OrderQueue.PatAddress1 = drow(0) & ""

                        OrderQueue.PatAddress1 = SqlText(modCommon.GetStr(OrderQueue.PatAddress1, Len(OrderQueue.PatAddress1)))

                    End If
                End If
            End If
            DrameTable = Nothing

            '환자의 담당의사 이름
            '환자의 구분 (I : 입원, O :외래, E : 응급실)

            If gKey.Weibgu = "1" Then
                ' For Weibgu "1", ItDataQuery's first output, the admission date, lands in iTime,
                ' and its doctor output goes straight into PatAttendDoc. When no admission date is
                ' found, the visit date is used. The diagnosis range then runs from admission to
                ' the visit date.
                OrderQueue.PatType = "I"

                Dim ibTime As String = ""
                Dim Teymd As String = ""
                Dim teTime As String = ""

                ItDataQuery(iTime, ibTime, Teymd, teTime, OrderQueue.PatAttendDoc)

                If Trim$(iTime) = "" Then
                    iTime = Trim$(gKey.Ymd)
                End If

                iYmd = Trim$(gKey.Ymd)
            Else
                ' Other visits take the visit's doctor as attending doctor.
                OrderQueue.PatAttendDoc = gKey.Jinchal

                OrderQueue.PatType = "O"

                ' The diagnosis search then covers the visit's whole month, from the first six
                ' characters plus "01" to plus "31". JsAdd compares days as text, so "31" also
                ' covers shorter months.
                iTime = Left(gKey.Ymd, 6) & "01"
                iYmd = Left(gKey.Ymd, 6) & "31"
            End If

            '환자의 성별
            OrderQueue.patSex = gKey.Sex
            '환자의 담당과
            OrderQueue.PatDept = OrderQueue.OrderFrom
            '환자의 병실
            If Trim$(gKey.Weibgu) = "2" Then    'OPD
                ' Ward precedence: Weibgu "2" clears the ward first. Then ErChk "1" gives the
                ' fixed literal, then an empty bsCode clears it. Otherwise the first character of
                ' bsCode is joined to the suffix literal. The ErChk read is gKey's, the same value
                ' PACSSave passes in.
                OrderQueue.PatWard = ""
            ElseIf Trim$(gKey.ErChk) = "1" Then
                OrderQueue.PatWard = "응급실"
            ElseIf Trim$(gKey.bsCode) = "" Then
                OrderQueue.PatWard = ""
            Else
                OrderQueue.PatWard = Left(gKey.bsCode, 1) & "병동"
            End If

            '환자의 Diagnosis
            OrderQueue.Disease = SqlText(JsAdd(gKey.Saup, gKey.Weibgu, gKey.Chart, gKey.Yuhyung, gKey.Jinchal, gKey.Ymd, iTime, iYmd))

            ' JcAdd's notes are appended to the ch note, after a space, to form the request memo.
            Compresult = JcAdd(gKey.Saup, gKey.Weibgu, gKey.Chart, gKey.Yuhyung, gKey.Jinchal, gKey.Ymd)

            ' This is the same monthly ch lookup as the other writers, here also excluding rows
            ' with ch_dc '1'.
            SelectQuery = " SELECT ch_yscode, ch_myung, ch_chamgo FROM ch" & Left(gKey.Ymd, 6)
            SelectQuery = SelectQuery & " WHERE ch_auto = " & chAuto & " "
            SelectQuery = SelectQuery & " AND ch_jrauto = " & gKey.jrAuto & " "
            SelectQuery = SelectQuery & " AND ch_jyauto = " & jyAuto & " "
            SelectQuery = SelectQuery & " AND ch_gubun = '" & gKey.Gubun & "' "
            SelectQuery = SelectQuery & " AND ch_sebugubun = '" & SebuGubun & "' "
            SelectQuery = SelectQuery & " AND ch_mcodegubun = 'M'  "
            SelectQuery = SelectQuery & " AND ch_dc <> '1' "

            ChTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

            If ChTable.Rows.Count > 0 Then
                Dim chRow = ChTable.Rows(0)

                '처방코드
                OrderQueue.examCode = UCase(chRow!ch_yscode & "")

                ' Both an exam code and a modality are required. And evaluates both sides, so
                ' PacsModality is queried even when the code is blank.
                If Trim$(OrderQueue.examCode) <> "" And PacsModality(OrderQueue.examCode, gKey.Ymd) <> "" Then

                    OrderQueue.ExamName = SqlText(Trim$(chRow!ch_myung & ""))

                    OrderQueue.RequestMemo = SqlText(Trim$(chRow!ch_chamgo & "") & " " & Compresult)

                    ' The positional list holds 47 values. Slots written as ' ' are single-space
                    ' placeholders, a fixed text literal sits right after the memo, and OrderFrom
                    ' fills two slots. Adding or removing a slot shifts every later column.
                    InsertQuery = " REPLACE INTO orderqueue VALUES ( "
                    InsertQuery = InsertQuery & " '" & OrderQueue.QueueId & "', '" & OrderQueue.Flag & "', '" & OrderQueue.WorkTime & "', '" & OrderQueue.patID & "', "
                    InsertQuery = InsertQuery & " ' ', ' ', '" & OrderQueue.EventType & "', '" & OrderQueue.HisOrderId & "', '" & OrderQueue.AccessionNO & "', "
                    InsertQuery = InsertQuery & " '" & OrderQueue.Emergency & "', '" & OrderQueue.ExamDate & "', '" & OrderQueue.ExamTime & "', '" & OrderQueue.ExamRoom & "', ' ', "

                    InsertQuery = InsertQuery & " '" & OrderQueue.examCode & "', '" & OrderQueue.ExamName & "', '" & OrderQueue.OrderDoc & "', '" & OrderQueue.Disease & "', "
                    InsertQuery = InsertQuery & " '" & OrderQueue.RequestMemo & "', '방사선과', ' ', ' ', ' ', '" & OrderQueue.OrderFrom & "', ' ', "
                    InsertQuery = InsertQuery & " '" & OrderQueue.Recptdate & "', '" & OrderQueue.RecptTime & "', ' ', '" & OrderQueue.PatName & "', ' ', "
                    InsertQuery = InsertQuery & " '" & OrderQueue.PatPersonalID & "', '" & OrderQueue.PatBirthDay & "', '" & OrderQueue.PatZip & "', '" & OrderQueue.PatAddress1 & "', "
                    InsertQuery = InsertQuery & " '" & OrderQueue.PatAddress2 & "', '" & OrderQueue.PatTelNO1 & "', '" & OrderQueue.PatTelNO2 & "', '" & OrderQueue.PatAttendDoc & "', "
                    InsertQuery = InsertQuery & " ' ', '" & OrderQueue.patSex & "', '" & OrderQueue.OrderFrom & "', ' ', '" & OrderQueue.PatType & "', "
                    InsertQuery = InsertQuery & " '" & OrderQueue.PatWard & "', ' ', ' ', ' ' ) "

                    modCommon.My_EXECUTE(modCommon.myCon, InsertQuery, modCommon.WSREC.DBDir)

                End If
            End If

            ChTable = Nothing

        Catch Ex As Exception
            ' Unlike the other writers, this handler logs only the exception message.
            modCommon.ErrLog2(Ex.Message, True)
        End Try
    End Sub


    ''' <summary>
    ''' Checks mwl for this chart and old number. A match draws a new access key and link number,
    ''' moves ak to them and returns the new key. No match returns the old number and leaves ak
    ''' alone.
    ''' </summary>
    Private Function PacsExistINFINITY(ByVal Chart As String, ByVal OldNumber As String, ByVal Ymd As String, ByVal LinkNo As String) As String
        Dim SelectQuery As String = "", mwl As DataTable = Nothing
        Dim UpdateQuery As String = ""
        Dim AccessNumber As String

        SelectQuery = " SELECT accession_no FROM mwl "
        SelectQuery = SelectQuery & " WHERE patient_id = '" & Chart & "' "
        SelectQuery = SelectQuery & " AND accession_no = '" & OldNumber & "' "

        ' There is no handler here, so a failed query or update raises out through PACSSave.
        mwl = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        AccessNumber = OldNumber
        If mwl.Rows.Count > 0 Then
            AccessNumber = modBang.MaxAccessKey(Ymd)
            LinkNo = modBang.MaxLinkNumber()

            UpdateQuery = " UPDATE ak SET "
            UpdateQuery = UpdateQuery & " ak_accessnumber = '" & AccessNumber & "', "
            UpdateQuery = UpdateQuery & " ak_linknumber = '" & LinkNo & "' "
            UpdateQuery = UpdateQuery & " WHERE ak_accessnumber = '" & OldNumber & "' "

            modCommon.My_EXECUTE(modCommon.myCon, UpdateQuery, modCommon.WSREC.DBDir)
        End If

        mwl.Dispose()

        Return AccessNumber
    End Function

    ''' <summary>
    ''' Fills an Mwl record from gKey, the doctor table, ItDataQuery, JsAdd, JcAdd and the month's
    ''' ch row, then writes it to mwl. Nothing is written when a lookup fails, no ch row outside
    ''' ch_dc '1' matches, or the code has no modality. Setup19 is read again here to choose the
    ''' scheduled time format and whether the scheduled description is filled.
    ''' </summary>
    Private Sub PacsSaveINFINITY(ByVal AccessNumber As String, ByVal chAuto As Double, ByVal jyAuto As Double, ByVal No As String, ByVal spChk As String,
                                 ByVal Jupymd As String, ByVal JupTime As String, ByVal EventType As String, ByVal SebuGubun As String, ByVal ErChk As String)
        Dim DrameTable As DataTable = Nothing
        Dim SelectQuery As String = "", InsertQuery As String = ""
        Dim eYmd As String
        Dim ChTable As DataTable = Nothing
        Dim iTime As String = ""

        Dim mwl As modEMRGallevel.Mwl

        ' The key is the order date's prefix plus a per-day sequence; see INFINITYMaxKey.
        mwl.MWL_KEY = INFINITYMaxKey(Jupymd)

        mwl.Trigger_dttm = Format(Now, "yyyyMMddHHmmss")

        ' Replica, character set and AE title are the same fixed literals for every row written
        ' here.
        mwl.Replica_dttm = "A"
        mwl.CHARACTER_SET = "ANY"
        mwl.Scheduled_aetitle = "ANY"

        ' Code "B" stores the raw fourteen-digit concatenation. Every other code formats it, so
        ' "12345678" with "901234" becomes "1234-56-78 90:12:34". INFINITYMaxKey strips dashes
        ' before comparing, so it counts keys stored in either form.
        Select Case UCase(Trim$(modCommon.WSREC.Setup19))
            Case "B"
                mwl.Scheduled_dttm = Jupymd & JupTime
            Case Else
                mwl.Scheduled_dttm = Format(Val(Jupymd & JupTime), "0000-00-00 00:00:00")
        End Select

        mwl.Scheduled_station = ""
        mwl.Scheduled_location = ""

        mwl.Scheduled_proc_desc = ""
        mwl.Scheduled_action_codes = ""
        mwl.Scheduled_proc_status = Trim$(EventType)

        ' A blank event type defaults to "100"; PACSSave passes "100" for every branch that
        ' reaches this method.
        If Trim$(mwl.Scheduled_proc_status) = "" Then
            mwl.Scheduled_proc_status = "100"
        End If

        mwl.Premedication = ""
        mwl.Contrast_agent = ""

        mwl.Accession_no = AccessNumber

        mwl.PERFORM_DOCTOR = ""
        Try
            SelectQuery = " SELECT doctor_myung, doctor_meonheo  FROM doctor "
            SelectQuery = SelectQuery & " WHERE doctor_code = '" & gKey.Jinchal & "' "
            SelectQuery = SelectQuery & " AND doctor_ymd <= '" & gKey.Ymd & "' "
            SelectQuery = SelectQuery & " ORDER BY doctor_ymd DESC "

            DrameTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        ' With no doctor row, both the requesting doctor and the scheduled procedure id stay
        ' empty. Otherwise the procedure id carries doctor_meonheo.
        If DrameTable.Rows.Count = 0 Then
            mwl.REQUEST_DOCTOR = ""
            mwl.Scheduled_proc_id = ""
        Else

            Dim drow = DrameTable.Rows(0)

            mwl.REQUEST_DOCTOR = SqlText(Trim$(drow!doctor_myung & ""))
            mwl.Scheduled_proc_id = Trim$(drow!doctor_meonheo & "")

        End If

        DrameTable = Nothing

        mwl.REFER_DOCTOR = ""
        mwl.REQUEST_DEPARTMENT = ""
        mwl.IMAGING_REQUEST_REASON = ""
        mwl.IMAGING_REQUEST_COMMENTS = ""
        ' The request date is today's date without separators, whereas the CLIT writer uses
        ' yyyy-MM-dd.
        mwl.IMAGING_REQUEST_DTTM = Format(Date.Now, "yyyyMMdd")
        mwl.ISR_PLACER_ORDER_NO = ""
        mwl.ISR_FILLER_ORDER_NO = ""
        mwl.ADMISSION_ID = ""
        mwl.PATIENT_TRANSPORT = ""

        ' Location precedence: ErChk "1" gives "E" before Weibgu is checked. Then Weibgu "1" gives
        ' "I", and anything else "O".
        If Trim$(ErChk) = "1" Then
            mwl.PATIENT_LOCATION = "E"
        ElseIf Trim$(gKey.Weibgu) = "1" Then
            mwl.PATIENT_LOCATION = "I"
        Else
            mwl.PATIENT_LOCATION = "O"
        End If

        ' The residency is the full trimmed bsCode, and only for Weibgu "1".
        If Trim$(gKey.Weibgu) = "1" Then
            mwl.PATIENT_RESIDENCY = Trim$(gKey.bsCode)
        Else
            mwl.PATIENT_RESIDENCY = ""
        End If

        mwl.Patient_Name = SqlText(Trim$(gKey.Suname))
        mwl.Patient_ID = Trim$(gKey.Chart)
        mwl.PATIENT_BIRTH_DTTM = gKey.birthDay
        mwl.PATIENT_SEX = Trim$(gKey.Sex)
        mwl.PATIENT_WEIGHT = ""
        mwl.PATIENT_SIZE = ""
        mwl.PATIENT_STATE = ""
        mwl.CONFIDENTIALITY = ""
        mwl.PREGNANCY_STATUS = ""
        mwl.MEDICAL_ALERTS = ""
        mwl.CONTRAST_ALLERGIES = ""
        mwl.SPECIAL_NEEDS = ""
        mwl.SPECIALTY = ""

        Dim iTime1 As String, Teymd As String, teTime As String, IbJinchal As String

        If gKey.Weibgu = "1" Then
            iTime1 = ""
            Teymd = ""
            teTime = ""
            IbJinchal = ""

            ' As in the orderqueue writer, the admission date lands in iTime and falls back to the
            ' visit date. Visits other than Weibgu "1" search the whole month.
            ItDataQuery(iTime, iTime1, Teymd, teTime, IbJinchal)

            If Trim$(iTime) = "" Then
                iTime = Trim$(gKey.Ymd)
            End If

            eYmd = Trim$(gKey.Ymd)
        Else
            iTime = Left(gKey.Ymd, 6) & "01"
            eYmd = Left(gKey.Ymd, 6) & "31"
        End If

        mwl.DIAGNOSIS = JsAdd(gKey.Saup, gKey.Weibgu, gKey.Chart, gKey.Yuhyung, gKey.Jinchal, gKey.Ymd, iTime, eYmd)
        ' Truncation to 2000 characters happens before escaping, and each quote or backslash is
        ' then doubled. The escaped text can therefore exceed 2000 characters.
        mwl.DIAGNOSIS = SqlText(Left(mwl.DIAGNOSIS, 2000))

        Dim Compresult = JcAdd(gKey.Saup, gKey.Weibgu, gKey.Chart, gKey.Yuhyung, gKey.Jinchal, gKey.Ymd)

        Try
            SelectQuery = " SELECT ch_yscode, ch_myung, ch_chamgo FROM ch" & Left(gKey.Ymd, 6)
            SelectQuery = SelectQuery & " WHERE ch_auto = " & chAuto & " "
            SelectQuery = SelectQuery & " AND ch_jrauto = " & gKey.jrAuto & " "
            SelectQuery = SelectQuery & " AND ch_jyauto = " & jyAuto & " "
            SelectQuery = SelectQuery & " AND ch_gubun = '" & gKey.Gubun & "' "
            SelectQuery = SelectQuery & " AND ch_sebugubun = '" & SebuGubun & "' "
            SelectQuery = SelectQuery & " AND ch_mcodegubun = 'M'  "
            SelectQuery = SelectQuery & " AND ch_dc <> '1' "

            ChTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        If ChTable.Rows.Count > 0 Then

            Dim chRow2 = ChTable.Rows(0)
            ' The code is upper-cased before both the modality lookup and the write.
            mwl.Requested_proc_id = UCase(chRow2!ch_yscode & "")

            mwl.Scheduled_modality = PacsModality(mwl.Requested_proc_id, gKey.Ymd)

            If Trim$(mwl.Requested_proc_id) = "" Or Trim$(mwl.Scheduled_modality) = "" Then
                Exit Sub
            End If

            mwl.Requested_proc_desc = SqlText(Trim$(chRow2!ch_myung & ""))

            ' Only code "A" copies the procedure name into the scheduled description; other codes
            ' keep it empty.
            Select Case UCase(Trim$(modCommon.WSREC.Setup19))
                Case "A"
                    mwl.Scheduled_proc_desc = mwl.Requested_proc_desc
            End Select

            ' The ch note goes into the procedure codes column, and JcAdd's notes go into the
            ' comments.
            mwl.Requested_proc_codes = SqlText(Trim$(chRow2!ch_chamgo & ""))
            mwl.Requested_proc_priority = ""
            mwl.Requested_proc_reason = ""
            mwl.Requested_proc_comments = SqlText(Trim$(Compresult))

            ' The study UID is the Setup142 prefix followed directly by the access number, so a
            ' renumbered order also gets a new UID.
            mwl.Study_instance_uid = Trim$(modCommon.WSREC.Setup142) & AccessNumber

            mwl.Proc_placer_order_no = ""
            mwl.Proc_filler_order_no = ""

            Try
                ' This is a positional list of 52 values whose order must match mwl's columns.
                ' MWL_KEY is numeric and unquoted; the rest are quoted strings.
                InsertQuery = " REPLACE INTO mwl VALUES ( "
                InsertQuery = InsertQuery & " " & mwl.MWL_KEY & ", '" & mwl.Trigger_dttm & "', '" & mwl.Replica_dttm & "', '" & mwl.CHARACTER_SET & "', "
                InsertQuery = InsertQuery & " '" & mwl.Scheduled_aetitle & "', '" & mwl.Scheduled_dttm & "', '" & mwl.Scheduled_modality & "', "
                InsertQuery = InsertQuery & " '" & mwl.Scheduled_station & "', '" & mwl.Scheduled_location & "',  '" & mwl.Scheduled_proc_id & "', "

                InsertQuery = InsertQuery & " '" & mwl.Scheduled_proc_desc & "', '" & mwl.Scheduled_action_codes & "', '" & mwl.Scheduled_proc_status & "', "
                InsertQuery = InsertQuery & " '" & mwl.Premedication & "', '" & mwl.Contrast_agent & "', '" & mwl.Requested_proc_id & "', "
                InsertQuery = InsertQuery & " '" & mwl.Requested_proc_desc & "', '" & mwl.Requested_proc_codes & "', '" & mwl.Requested_proc_priority & "', "
                InsertQuery = InsertQuery & " '" & mwl.Requested_proc_reason & "', '" & mwl.Requested_proc_comments & "', '" & mwl.Study_instance_uid & "', "
                InsertQuery = InsertQuery & " '" & mwl.Proc_placer_order_no & "', '" & mwl.Proc_filler_order_no & "', '" & mwl.Accession_no & "', "
                InsertQuery = InsertQuery & " '" & mwl.PERFORM_DOCTOR & "', '" & mwl.REQUEST_DOCTOR & "', '" & mwl.REFER_DOCTOR & "', '" & mwl.REQUEST_DEPARTMENT & "', "

                InsertQuery = InsertQuery & " '" & mwl.IMAGING_REQUEST_REASON & "', '" & mwl.IMAGING_REQUEST_COMMENTS & "', '" & mwl.IMAGING_REQUEST_DTTM & "', "
                InsertQuery = InsertQuery & " '" & mwl.ISR_PLACER_ORDER_NO & "', '" & mwl.ISR_FILLER_ORDER_NO & "', '" & mwl.ADMISSION_ID & "', "
                InsertQuery = InsertQuery & " '" & mwl.PATIENT_TRANSPORT & "', '" & mwl.PATIENT_LOCATION & "', '" & mwl.PATIENT_RESIDENCY & "', '" & mwl.Patient_Name & "', "

                InsertQuery = InsertQuery & " '" & mwl.Patient_ID & "', '" & mwl.PATIENT_BIRTH_DTTM & "', '" & mwl.PATIENT_SEX & "', '" & mwl.PATIENT_WEIGHT & "', "
                InsertQuery = InsertQuery & " '" & mwl.PATIENT_SIZE & "', '" & mwl.PATIENT_STATE & "', '" & mwl.CONFIDENTIALITY & "', '" & mwl.PREGNANCY_STATUS & "', "
                InsertQuery = InsertQuery & " '" & mwl.MEDICAL_ALERTS & "', '" & mwl.CONTRAST_ALLERGIES & "', '" & mwl.SPECIAL_NEEDS & "', '" & mwl.SPECIALTY & "', "

                InsertQuery = InsertQuery & " '" & mwl.DIAGNOSIS & "' ) "

                modCommon.My_EXECUTE(modCommon.myCon, InsertQuery, modCommon.WSREC.DBDir)

            Catch Ex As Exception
                modCommon.ErrLog2(InsertQuery, True)
                Exit Sub
            End Try

        End If

        ChTable = Nothing

    End Sub

    ''' <summary>
    ''' Builds a key of the form yyMMdd plus a four-digit daily sequence, taking characters 3 to 8
    ''' of the date. For "12345678" the prefix is "345678". No row, or a zero maximum, gives
    ''' 3456780001. A maximum of 3456780041 has "0041" at characters 7 to 10, so the result is
    ''' 3456780042. The day is matched on scheduled_dttm with dashes removed, so formatted and raw
    ''' rows both count. Past sequence 9999 the format yields five digits, and the key grows to
    ''' eleven.
    ''' </summary>
    Private Function INFINITYMaxKey(ByVal Jupymd As String) As Long

        Dim MaxKeyTable As DataTable = Nothing, MaxKeyRow As DataRow
        Dim SelectQuery As String = ""

        Try

            SelectQuery = " SELECT IFNULL(MAX(mwl_key), 0) AS maxkey FROM mwl "
            SelectQuery = SelectQuery & " WHERE LEFT(REPLACE(scheduled_dttm, '-', ''), 8) = '" & Jupymd & "' "

            MaxKeyTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            ' A failed query falls back to the first key of the day.
            Return CLng(Mid$(Jupymd, 3, 6) & "0001")
        End Try

        If MaxKeyTable.Rows.Count = 0 Then
            Return CLng(Mid$(Jupymd, 3, 6) & "0001")
        Else
            MaxKeyRow = MaxKeyTable.Rows(0)
            If MaxKeyRow!MaxKey = 0 Then
                Return CLng(Mid$(Jupymd, 3, 6) & "0001")
            Else
                Return CLng(Mid$(Jupymd, 3, 6) & Format(Val(Mid$(Trim$(MaxKeyRow!MaxKey & ""), 7, 4)) + 1, "0000"))
            End If
        End If

    End Function

    ''' <summary>
    ''' PacsSaveTECHHEIM stores the access number in reqinstitution, so this check matches cardcode
    ''' to the chart and reqinstitution to the old number. Not found, or a failed lookup, keeps the
    ''' old number. A match draws new access and link numbers and moves ak to them; if that update
    ''' fails, the old number is returned.
    ''' </summary>
    Private Function PacsExistTECHHEIM(ByVal Chart As String, ByVal OldNumber As String, ByVal Ymd As String, ByVal LinkNo As String) As String
        Dim SelectQuery As String = "", queuerecord As DataTable = Nothing
        Dim UpdateQuery As String = ""
        Dim AccessNumber As String

        Try
            SelectQuery = " SELECT reqinstitution FROM queuerecord "
            SelectQuery = SelectQuery & " WHERE cardcode = '" & Chart & "' "
            SelectQuery = SelectQuery & " AND reqinstitution = '" & OldNumber & "' "

            queuerecord = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Return OldNumber
        End Try

        If queuerecord.Rows.Count = 0 Then Return OldNumber

        AccessNumber = modBang.MaxAccessKey(Ymd)
        LinkNo = modBang.MaxLinkNumber()
        Try
            UpdateQuery = " UPDATE ak SET "
            UpdateQuery = UpdateQuery & " ak_accessnumber = '" & AccessNumber & "', "
            UpdateQuery = UpdateQuery & " ak_linknumber = '" & LinkNo & "' "
            UpdateQuery = UpdateQuery & " WHERE ak_accessnumber = '" & OldNumber & "' "

            modCommon.My_EXECUTE(modCommon.myCon, UpdateQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(UpdateQuery, True)
            Return OldNumber
        End Try

        queuerecord = Nothing
        Return AccessNumber
    End Function

    ''' <summary>
    ''' Builds a QueueRecord and writes it to queuerecord. It allocates a table-wide oID and a
    ''' per-day StudyID, formats the visit date, time and birth date, and sets ward, department, sex
    ''' and modality. It stores the access number in ReqInstitution, which is where
    ''' PacsExistTECHHEIM looks for it. A failed doctor or ch lookup, a missing ch row, or an empty
    ''' code or modality writes nothing.
    ''' </summary>
    Friend Sub PacsSaveTECHHEIM(ByVal AccessNumber As String, ByVal chAuto As Double, ByVal jyAuto As Double, ByVal No As String, ByVal spChk As String,
                                 ByVal Jupymd As String, ByVal JupTime As String, ByVal EventType As String, ByVal SebuGubun As String, ByVal ErChk As String)
        Dim DrameTable As DataTable = Nothing
        Dim SelectQuery As String = "", InsertQuery As String = ""
        Dim eYmd As String
        Dim ChTable As DataTable = Nothing
        Dim iTime As String = ""

        Dim QueueRecord As modEMRGallevel.QueueRecord
        Dim Compresult As String

        ' oID is one more than the largest oid in the whole table, and ID repeats it below.
        QueueRecord.oID = TECHHEIMMaxKey("")
        QueueRecord.ClassID = 85
        ' CDate needs a real calendar date and time. The date digits are formatted 4-2-2 with
        ' dashes. A time of "093015" becomes "09:30:15", but a four-digit "0930" reads as 930 and
        ' becomes "00:09:30". An invalid date throws, and nothing in this method catches it.
        QueueRecord.TimeDate = CDate(Format(Val(Jupymd), "0000-00-00") & " " & Format(Val(JupTime), "00:00:00"))
        QueueRecord.CardCode = gKey.Chart 'IO번호
        ' The birth date is reformatted the same way, so "12345678" becomes "1234-56-78".
        QueueRecord.birthDate = Format(Val(gKey.birthDay), "0000-00-00")
        QueueRecord.LastName = SqlText(Trim$(gKey.Suname))
        QueueRecord.FirstName = ""
        QueueRecord.MiddleName = ""
        QueueRecord.DiagnVersion = ""

        If gKey.Weibgu = "1" Then
            Dim ibTime As String = ""
            Dim Teymd As String = ""
            Dim teTime As String = ""
            Dim IbJinchal As String = ""

            ItDataQuery(iTime, ibTime, Teymd, teTime, IbJinchal)

            If Trim$(iTime) = "" Then
                iTime = Trim$(gKey.Ymd)
            End If

            eYmd = Trim$(gKey.Ymd)
        Else
            iTime = Left(gKey.Ymd, 6) & "01"
            eYmd = Left(gKey.Ymd, 6) & "31"
        End If

        ' Diagnoses use the same range rule as the other writers: admission date to visit date for
        ' Weibgu "1", the whole month otherwise.
        QueueRecord.DiagnComment = SqlText(JsAdd(gKey.Saup, gKey.Weibgu, gKey.Chart, gKey.Yuhyung, gKey.Jinchal, gKey.Ymd, iTime, eYmd))
        QueueRecord.DiagnCode = ""
        QueueRecord.ReqInstitution = AccessNumber
        QueueRecord.ReqPhFirstName = ""
        QueueRecord.ReqPhMiddleName = ""
        QueueRecord.ReqPhPhone = ""
        QueueRecord.ResDiagnVersion = ""
        QueueRecord.ResDiagnCode = ""
        Compresult = JcAdd(gKey.Saup, gKey.Weibgu, gKey.Chart, gKey.Yuhyung, gKey.Jinchal, gKey.Ymd)
        ' JcAdd's text stays unescaped here. The ch note is appended to it below, and the combined
        ' value is escaped once.
        QueueRecord.ResDiagnComment = Compresult
        QueueRecord.PhysicianCode1 = ""
        QueueRecord.PhysicianCode2 = ""
        ' Room, dose and urgency are the same fixed values for every row.
        QueueRecord.Room = "101"
        QueueRecord.Dose = 0
        QueueRecord.Urgent = 0
        QueueRecord.ID = QueueRecord.oID

        QueueRecord.PatientStatus = "a"
        '외래 환자일 경우, 병동정보를 비운다
        If Trim$(gKey.Weibgu) = "1" Then
            ' For Weibgu "1", this takes four characters from position 4 of bsCode and drops
            ' leading zeros through Val, so "ABC0012" gives "12". A non-numeric part gives "0".
            QueueRecord.WardInfo = CStr(Val(Mid$(gKey.bsCode, 4, 4)))
        Else
            QueueRecord.WardInfo = ""
        End If
        Try
            SelectQuery = " SELECT doctor_myung, doctor_kwamok FROM doctor "
            SelectQuery = SelectQuery & " WHERE doctor_code = '" & gKey.Jinchal & "' "
            SelectQuery = SelectQuery & " AND doctor_ymd <= '" & gKey.Ymd & "' "
            SelectQuery = SelectQuery & " ORDER BY doctor_ymd DESC "

            DrameTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        If DrameTable.Rows.Count = 0 Then
            QueueRecord.ReqDepartment = ""
        Else
            Dim drow = DrameTable.Rows(0)
            ' The department column gets the doctor_kwamok code itself rather than a name, and the
            ' physician last name below gets the doctor code.
            QueueRecord.ReqDepartment = Trim$(drow!doctor_kwamok & "")
        End If

        DrameTable = Nothing

        QueueRecord.ReqphLastName = Trim$(gKey.Jinchal)

        ' Sex "M" maps to "0"; anything else, blank included, maps to "1".
        If Trim$(gKey.Sex) = "M" Then
            QueueRecord.Sex = "0"
        Else
            QueueRecord.Sex = "1"
        End If
        QueueRecord.Status = 0
        ' StudyID numbers studies per day, as one more than the day's highest studyid, starting at
        ' 1.
        QueueRecord.StudyID = TECHHEIMNumber(Jupymd)

        Try
            SelectQuery = " SELECT ch_yscode, ch_myung, ch_chamgo FROM ch" & Left(gKey.Ymd, 6)
            SelectQuery = SelectQuery & " WHERE ch_auto = " & chAuto & " "
            SelectQuery = SelectQuery & " AND ch_jrauto = " & gKey.jrAuto & " "
            SelectQuery = SelectQuery & " AND ch_jyauto = " & jyAuto & " "
            SelectQuery = SelectQuery & " AND ch_gubun = '" & gKey.Gubun & "' "
            SelectQuery = SelectQuery & " AND ch_sebugubun = '" & SebuGubun & "' "
            SelectQuery = SelectQuery & " AND ch_mcodegubun = 'M'  "
            SelectQuery = SelectQuery & " AND ch_dc <> '1' "

            ChTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        If ChTable.Rows.Count > 0 Then

            Dim chRow = ChTable.Rows(0)

            QueueRecord.SugaCode = UCase(chRow!ch_yscode & "")

            ' The third argument receives the kt name for the code's two-character part when one
            ' exists, and an empty string otherwise.
            QueueRecord.ModalityName = PacsModality(QueueRecord.SugaCode, gKey.Ymd, QueueRecord.BodyPart)

            If Trim$(QueueRecord.SugaCode) = "" Or Trim$(QueueRecord.ModalityName) = "" Then
                Exit Sub
            End If

            QueueRecord.StudyName = SqlText(Trim$(chRow!ch_myung & ""))
            QueueRecord.ResDiagnComment = SqlText(QueueRecord.ResDiagnComment & " " & Trim$(chRow!ch_chamgo & ""))


            Try
                ' This is a positional list of 35 values. oID, ClassID, Dose, Urgent, ID, Status
                ' and StudyID are unquoted numbers, and TimeDate is written as yyyy-MM-dd
                ' HH:mm:ss.
                InsertQuery = " REPLACE INTO queuerecord VALUES ( "
                InsertQuery = InsertQuery & " " & QueueRecord.oID & ", " & QueueRecord.ClassID & ", '" & QueueRecord.birthDate & "', '" & QueueRecord.BodyPart & "', '" & QueueRecord.CardCode & "', '" & QueueRecord.LastName & "', "
                InsertQuery = InsertQuery & " '" & QueueRecord.FirstName & "', '" & QueueRecord.MiddleName & "', '" & QueueRecord.DiagnVersion & "', '" & QueueRecord.DiagnComment & "', "

                InsertQuery = InsertQuery & " '" & QueueRecord.DiagnCode & "',  '" & QueueRecord.ReqInstitution & "', '" & QueueRecord.ReqPhFirstName & "', '" & QueueRecord.ReqPhMiddleName & "', "
                InsertQuery = InsertQuery & " '" & QueueRecord.ReqPhPhone & "', '" & QueueRecord.ResDiagnVersion & "', '" & QueueRecord.ResDiagnCode & "', '" & QueueRecord.ResDiagnComment & "', "
                InsertQuery = InsertQuery & " '" & QueueRecord.PhysicianCode1 & "', '" & QueueRecord.PhysicianCode2 & "', '" & QueueRecord.Room & "', " & QueueRecord.Dose & ", " & QueueRecord.Urgent & ", "

                InsertQuery = InsertQuery & " " & QueueRecord.ID & ", '" & QueueRecord.PatientStatus & "', '" & QueueRecord.WardInfo & "', '" & QueueRecord.ModalityName & "', '" & QueueRecord.ReqDepartment & "', "
                InsertQuery = InsertQuery & " '" & QueueRecord.ReqphLastName & "', '" & QueueRecord.Sex & "', " & QueueRecord.Status & ", " & QueueRecord.StudyID & ", '" & QueueRecord.StudyName & "', "

                InsertQuery = InsertQuery & " '" & QueueRecord.SugaCode & "', '" & Format(QueueRecord.TimeDate, "yyyy-MM-dd HH:mm:ss") & "' ) "

                modCommon.My_EXECUTE(modCommon.myCon, InsertQuery, modCommon.WSREC.DBDir)

            Catch Ex As Exception
                modCommon.ErrLog2(InsertQuery, True)
                Exit Sub
            End Try

        End If

        ChTable = Nothing

    End Sub

    ''' <summary>
    ''' Returns one more than the largest oid across all of queuerecord. On an empty table IFNULL
    ''' yields 1000000000, so the first key is 1000000001. The value 1000000000 itself comes back
    ''' only when the query fails or returns no row.
    ''' </summary>
    Private Function TECHHEIMMaxKey(ByVal Jupymd As String) As Long

        Dim MaxKeyTable As DataTable = Nothing, MaxKeyRow As DataRow
        Dim SelectQuery As String = ""

        Try

            SelectQuery = " SELECT ifnull(MAX(oid), 1000000000) AS maxkey FROM queuerecord "

            MaxKeyTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Return 1000000000
        End Try


        If MaxKeyTable.Rows.Count = 0 Then
            Return 1000000000
        Else
            MaxKeyRow = MaxKeyTable.Rows(0)

            If String.IsNullOrEmpty(CStr(MaxKeyRow!MaxKey)) Then
                Return 1000000000
            Else
                ' MaxKey arrives as a database number and late binding adds 1, so 1000000005 gives
                ' 1000000006.
                Return MaxKeyRow!MaxKey + 1
            End If

        End If

    End Function
    ''' <summary>
    ''' Per-day study number: the highest studyid among rows whose timedate falls on Ymd, plus one,
    ''' so an empty day gives 0 + 1 = 1. Ymd must be eight digits to match DATE_FORMAT's '%Y%m%d'
    ''' output.
    ''' </summary>
    Private Function TECHHEIMNumber(ByVal Ymd As String) As Long

        Dim MaxKeyTable As DataTable = Nothing, MaxKeyRow As DataRow
        Dim SelectQuery As String = ""

        Try

            SelectQuery = " SELECT ifnull(MAX(studyid),0) AS maxno FROM queuerecord "
            SelectQuery = SelectQuery & " WHERE DATE_FORMAT(timedate, '%Y%m%d') = '" & Ymd & "' "

            MaxKeyTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Return 1
        End Try


        If MaxKeyTable.Rows.Count = 0 Then
            Return 1
        Else
            MaxKeyRow = MaxKeyTable.Rows(0)

            If String.IsNullOrEmpty(CStr(MaxKeyRow!maxno)) Then
                Return 1
            Else
                Return MaxKeyRow!maxno + 1
            End If

        End If

    End Function

    ''' <summary>
    ''' Looks for a pacs row of this chart with the old number as accno. When one is found it
    ''' returns that accno trimmed, which equals the old number apart from spacing. When none is
    ''' found, or the lookup fails, it returns the old number. Unlike the other checks it never
    ''' cancels or renumbers ak, so a resend reuses the same accno.
    ''' </summary>
    Private Function PacsExistIView(ByVal Chart As String, ByVal OldNumber As String, ByVal Ymd As String, Optional ByVal newOrder As Boolean = False) As String
        Dim SelectQuery As String = "", accNoTable As DataTable = Nothing

        newOrder = False

        Try
            SelectQuery = " SELECT accno FROM pacs "
            SelectQuery = SelectQuery & " WHERE chartno = '" & Chart & "' "
            SelectQuery = SelectQuery & " AND accno = '" & OldNumber & "' "

            accNoTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Return OldNumber
        End Try

        If accNoTable.Rows.Count = 0 Then
            newOrder = True
            Return OldNumber
        End If

        ' DataRow lookup by name falls back to a case-insensitive match, so "AccNo" finds the
        ' accno column.
        Return Trim(accNoTable.Rows(0).Item("AccNo") & "")
    End Function

    ''' <summary>
    ''' Writes one pacs row with named columns. Order date and time come from gKey.Ymd and gKey.Time
    ''' rather than the date and time parameters. Age is Val of gKey.Nai, department holds the
    ''' doctor code, and docName holds the doctor's latest name. The row is skipped when the ch row,
    ''' code or modality is missing.
    ''' </summary>
    Private Sub PacsSaveIView(ByVal AccessNumber As String, ByVal chAuto As Double, ByVal jyAuto As Double,
                              ByVal Jupymd As String, ByVal JupTime As String, ByVal SebuGubun As String, Optional ByVal newOrder As Boolean = False)

        Dim DrameTable As DataTable = Nothing
        Dim SelectQuery As String = "", InsertQuery As String = ""
        Dim ChTable As DataTable = Nothing
        Dim iview As modEMRGallevel.IViewRecord

        iview.AccNo = Trim(AccessNumber)
        iview.ChartNo = Trim(gKey.Chart)
        iview.PName = SqlText(Trim(gKey.Suname))
        iview.PSex = Trim(gKey.Sex)
        iview.Page = Val(gKey.Nai)
        iview.PBirthDate = Trim(gKey.birthDay)
        iview.OrdDate = Trim(gKey.Ymd)
        iview.OrdTime = Trim(gKey.Time)
        ' Rows are written as not cancelled, with status "0".
        iview.IsCancel = "0"
        iview.Department = Trim(gKey.Jinchal)
        iview.docCode = ""
        iview.Status = "0"
        Try
            SelectQuery = " SELECT doctor_myung, doctor_meonheo  FROM doctor "
            SelectQuery = SelectQuery & " WHERE doctor_code = '" & gKey.Jinchal & "' "
            SelectQuery = SelectQuery & " AND doctor_ymd <= '" & gKey.Ymd & "' "
            SelectQuery = SelectQuery & " ORDER BY doctor_ymd DESC "

            DrameTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        If DrameTable.Rows.Count = 0 Then
            iview.docName = ""
        Else
            Dim drow = DrameTable.Rows(0)
            iview.docName = SqlText(Trim$(drow!doctor_myung & ""))
        End If

        DrameTable = Nothing

        Try
            SelectQuery = " SELECT ch_yscode, ch_myung, ch_chamgo FROM ch" & Left(gKey.Ymd, 6)
            SelectQuery = SelectQuery & " WHERE ch_auto = " & chAuto & " "
            SelectQuery = SelectQuery & " AND ch_jrauto = " & gKey.jrAuto & " "
            SelectQuery = SelectQuery & " AND ch_jyauto = " & jyAuto & " "
            SelectQuery = SelectQuery & " AND ch_gubun = '" & gKey.Gubun & "' "
            SelectQuery = SelectQuery & " AND ch_sebugubun = '" & SebuGubun & "' "
            SelectQuery = SelectQuery & " AND ch_mcodegubun = 'M'  "
            SelectQuery = SelectQuery & " AND ch_dc <> '1' "

            ChTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        If ChTable.Rows.Count = 0 Then Exit Sub

        Dim chRow2 = ChTable.Rows(0)

        iview.OrdCode = UCase(chRow2!ch_yscode & "")

        iview.Modality = PacsModality(iview.OrdCode, gKey.Ymd)

        If Trim$(iview.OrdCode) = "" Or Trim$(iview.Modality) = "" Then
            Exit Sub
        End If

        iview.OrdName = SqlText(Trim$(chRow2!ch_myung & ""))

        Try
            ' REPLACE is used with an explicit column list, so the table's column order does not
            ' matter. page is quoted even though it holds a number.
            InsertQuery = " REPLACE INTO pacs "
            InsertQuery = InsertQuery & " ( accno, chartno, pname, psex, page, pbirthdate, orddate, ordtime, ordcode, ordname, modality, docname, department, iscancel, doccode, status ) "
            InsertQuery = InsertQuery & " VALUES ( "
            InsertQuery = InsertQuery & " '" & iview.AccNo & "', '" & iview.ChartNo & "', '" & iview.PName & "', '" & iview.PSex & "', '" & iview.Page & "', '" & iview.PBirthDate & "', '" & iview.OrdDate & "', '" & iview.OrdTime & "', "
            InsertQuery = InsertQuery & " '" & iview.OrdCode & "', '" & iview.OrdName & "', '" & iview.Modality & "', '" & iview.docName & "', '" & iview.Department & "', '" & iview.IsCancel & "', '" & iview.docCode & "', '" & iview.Status & "' ) "

            modCommon.My_EXECUTE(modCommon.myCon, InsertQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(InsertQuery, True)
            Exit Sub
        End Try

        ChTable = Nothing

    End Sub

    ''' <summary>
    ''' patient_id is compared with Val(Chart), the same numeric form the save writes, so chart
    ''' "000123" is looked up as 123. newOrder comes back True only when no row matches; otherwise
    ''' the stored placer number is returned. ak is never renumbered here. A failed lookup leaves
    ''' newOrder False, so the save then only updates.
    ''' </summary>
    Private Function PacsExistRAYPAX(ByVal Chart As String, ByVal OldNumber As String, ByVal Ymd As String, Optional ByRef newOrder As Boolean = False) As String
        Dim SelectQuery As String = "", rayInterface As DataTable = Nothing

        newOrder = False

        Try
            SelectQuery = " SELECT placer_order_number FROM t_hl_exam "
            SelectQuery = SelectQuery & " WHERE patient_id = '" & Val(Chart) & "' "
            SelectQuery = SelectQuery & " AND placer_order_number = '" & OldNumber & "' "

            rayInterface = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Return OldNumber
        End Try

        If rayInterface.Rows.Count = 0 Then
            newOrder = True
            Return OldNumber
        End If

        Return Trim(rayInterface.Rows(0)![Placer_Order_Number] & "")
    End Function


    ''' <summary>
    ''' Writes or refreshes a t_hl_exam row. All values are prepared first from gKey, the doctor
    ''' table and the ch row. Nothing is written when a lookup fails, no ch row matches, or the code
    ''' has no modality. newOrder, from PacsExistRAYPAX, chooses between a full REPLACE and a
    ''' two-column UPDATE.
    ''' </summary>
    Private Sub PacsSaveRAYPAX(ByVal AccessNumber As String, ByVal chAuto As Double, ByVal jyAuto As Double,
                               ByVal Jupymd As String, ByVal JupTime As String, ByVal SebuGubun As String, ByVal spChk As String, Optional ByVal newOrder As Boolean = False)
        Dim DrameTable As DataTable = Nothing
        Dim SelectQuery As String = "", InsertQuery As String = ""
        Dim ChTable As DataTable = Nothing
        Dim rayPax As modEMRGallevel.RAYPAXRecord

        rayPax.Placer_Order_Number = Trim(AccessNumber)
        rayPax.Send_App = "New클릭"
        rayPax.Send_Fac = "melnono(주)"
        rayPax.Patient_ID = Val(Trim(gKey.Chart))
        rayPax.Patient_Name = SqlText(Trim(gKey.Suname))
        rayPax.Sex = Trim(gKey.Sex)
        rayPax.birthDay = Trim(gKey.birthDay)

        ' Weibgu "1" gives "I" regardless of spChk. Any other value gives "O", switched to "E"
        ' when spChk is "1". In the resordertab writer, by contrast, spChk overrides Weibgu "1"
        ' too.
        If Trim(gKey.Weibgu) = "1" Then
            rayPax.Patient_Class = "I"
        Else
            rayPax.Patient_Class = "O"
            If Trim(spChk) = "1" Then
                rayPax.Patient_Class = "E"
            End If
        End If

        rayPax.Order_Stat = "SC"
        rayPax.Doctor_ID = Trim(gKey.Jinchal)

        Try
            SelectQuery = " SELECT doctor_myung, doctor_meonheo  FROM doctor "
            SelectQuery = SelectQuery & " WHERE doctor_code = '" & gKey.Jinchal & "' "
            SelectQuery = SelectQuery & " AND doctor_ymd <= '" & gKey.Ymd & "' "
            SelectQuery = SelectQuery & " ORDER BY doctor_ymd DESC "

            DrameTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        If DrameTable.Rows.Count = 0 Then
            rayPax.Doctor_Name = ""
        Else
            Dim drow = DrameTable.Rows(0)
            rayPax.Doctor_Name = SqlText(Trim$(drow!doctor_myung & ""))
        End If
        DrameTable = Nothing

        Try
            SelectQuery = " SELECT ch_yscode, ch_myung, ch_chamgo FROM ch" & Left(gKey.Ymd, 6)
            SelectQuery = SelectQuery & " WHERE ch_auto = " & chAuto & " "
            SelectQuery = SelectQuery & " AND ch_jrauto = " & gKey.jrAuto & " "
            SelectQuery = SelectQuery & " AND ch_jyauto = " & jyAuto & " "
            SelectQuery = SelectQuery & " AND ch_gubun = '" & gKey.Gubun & "' "
            SelectQuery = SelectQuery & " AND ch_sebugubun = '" & SebuGubun & "' "
            SelectQuery = SelectQuery & " AND ch_mcodegubun = 'M' "
            SelectQuery = SelectQuery & " AND ch_dc <> '1' "

            ChTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        If ChTable.Rows.Count = 0 Then Exit Sub

        Dim chrow2 = ChTable.Rows(0)
        rayPax.Order_Code = UCase(chrow2!ch_yscode & "")
        ' The order time is the visit date plus the first six characters of gKey.Time.
        rayPax.Order_Time = Trim(gKey.Ymd) & Left(gKey.Time, 6)
        rayPax.Modality = PacsModality(rayPax.Order_Code, gKey.Ymd)
        ' Each write stamps the current time and sets rec_stat "B" alongside order_stat "SC".
        rayPax.Rec_Date = Format(Now, "yyyy-MM-dd HH:mm:ss")
        rayPax.Rec_Stat = "B"

        If Trim$(rayPax.Order_Code) = "" Or Trim$(rayPax.Modality) = "" Then
            Exit Sub
        End If

        rayPax.Order_Kor_Desc = SqlText(Trim$(chrow2!ch_myung & ""))
        rayPax.Order_Eng_Desc = rayPax.Order_Kor_Desc


        ' A new order writes all 18 positional values. An existing one only resets order_stat and
        ' rec_stat, so the names, codes and times from the first send stay as they were.
        If newOrder = True Then
            Try
                InsertQuery = " REPLACE INTO t_hl_exam VALUES ( "
                InsertQuery = InsertQuery & " '" & rayPax.Placer_Order_Number & "', '" & rayPax.Send_App & "', '" & rayPax.Send_Fac & "', '" & rayPax.Patient_ID & "', "
                InsertQuery = InsertQuery & " '" & rayPax.Patient_Name & "', '" & rayPax.birthDay & "', '" & rayPax.Sex & "', '" & rayPax.Patient_Class & "', "
                InsertQuery = InsertQuery & " '" & rayPax.Doctor_ID & "', '" & rayPax.Doctor_Name & "', '" & rayPax.Order_Stat & "', '" & rayPax.Order_Time & "', "
                InsertQuery = InsertQuery & " '" & rayPax.Order_Code & "', '" & rayPax.Order_Kor_Desc & "', '" & rayPax.Order_Eng_Desc & "', '" & rayPax.Modality & "', "
                InsertQuery = InsertQuery & " '" & rayPax.Rec_Date & "', '" & rayPax.Rec_Stat & "' ) "

                modCommon.My_EXECUTE(modCommon.myCon, InsertQuery, modCommon.WSREC.DBDir)

            Catch Ex As Exception
                modCommon.ErrLog2(InsertQuery, True)
                Exit Sub
            End Try
        Else
            Try
                InsertQuery = " UPDATE t_hl_exam SET "
                InsertQuery = InsertQuery & " order_stat = '" & rayPax.Order_Stat & "', "
                InsertQuery = InsertQuery & " rec_stat = '" & rayPax.Rec_Stat & "' "
                InsertQuery = InsertQuery & " WHERE placer_order_number = '" & rayPax.Placer_Order_Number & "' "

                modCommon.My_EXECUTE(modCommon.myCon, InsertQuery, modCommon.WSREC.DBDir)

            Catch Ex As Exception
                modCommon.ErrLog2(InsertQuery, True)
                Exit Sub
            End Try
        End If
        ChTable = Nothing

    End Sub

    ''' <summary>
    ''' Appends an order message row to rayinterface. Patient and doctor values come from gKey and
    ''' the name lookups, and the exam from the month's ch row. The row is written only when that ch
    ''' row has both a code and a modality. Most result and reading columns start empty.
    ''' </summary>
    Private Sub PacsSaveMEDPAX(ByVal AccessNumber As String, ByVal chAuto As Double, ByVal jyAuto As Double,
                               ByVal Jupymd As String, ByVal JupTime As String, ByVal SebuGubun As String, ByVal spChk As String, Optional ByVal newOrder As Boolean = False)
        Dim SelectQuery As String = "", InsertQuery As String = ""
        Dim ChTable As DataTable = Nothing

        Dim medpackrow As modEMRGallevel.MEDPAXRecord
        ' The key is the current time to the millisecond, seventeen digits. The pause at the end
        ' of the method keeps back-to-back calls from producing the same key.
        medpackrow.INSERT_KEY = Format(Now, "yyyyMMddHHmmss") & Format(Date.Now.Millisecond, "000")
        medpackrow.MESSAGE_GU = "ORM"
        medpackrow.EVENT_GU = "NEW"
        medpackrow.ACCESS_ID = Trim(AccessNumber)
        medpackrow.IDNO = Trim(gKey.Chart)
        medpackrow.NAMEK = SqlText(Trim(gKey.Suname))
        medpackrow.NAMEE = SqlText(Trim(gKey.Suname))
        medpackrow.JUMINNO1 = Trim(gKey.birthDay)
        medpackrow.TARGETIDNO = ""
        medpackrow.Sex = Trim(gKey.Sex)
        medpackrow.Age = Trim(gKey.Nai)
        ' IOGU is "I" for Weibgu "1" and "O" otherwise; this writer sets no third class.
        medpackrow.IOGU = "O"
        If Trim(gKey.Weibgu) = "1" Then
            medpackrow.IOGU = "I"
        End If
        medpackrow.ROOMCD = ""
        medpackrow.STAFFID = Trim(gKey.Jinchal)
        medpackrow.DOCTID = Trim(gKey.Jinchal)
        ' doctorNameSeek is handed KWACD, and the next line reads KWACD to look up the department
        ' name, so these two lines must stay in this order.
        medpackrow.STAFFNAME = SqlText(modCommon.doctorNameSeek(gKey.Jinchal, gKey.Ymd, medpackrow.KWACD))
        medpackrow.DOCTNAME = medpackrow.STAFFNAME
        medpackrow.KWANAME = SqlText(modCommon.KwamokNameSeek(modCommon.myCon, medpackrow.KWACD))
        ' The ward is four characters from position 4 of bsCode, written as text.
        medpackrow.Ward = Mid$(gKey.bsCode, 4, 4)
        If IsNumeric(medpackrow.Ward) Then
            Val(medpackrow.Ward)
        End If
        medpackrow.REVYMD = Jupymd

        medpackrow.DISEASECD = ""
        medpackrow.DISEASENM = ""
        medpackrow.DOCT_COMMENT = ""
        medpackrow.REASON_INSPECT = ""
        medpackrow.PROCDESC = ""

        medpackrow.READDOCTID = ""
        medpackrow.SHOOTDOCTID = ""
        medpackrow.SHOOTDOCTNAME = ""
        medpackrow.RESULT_STATUS = ""
        medpackrow.PROCESS_FLAG = ""
        medpackrow.LEVEL_FLAG = ""
        medpackrow.READYMD = ""
        medpackrow.READTIME = ""
        medpackrow.READ_DOCTID = ""
        medpackrow.READ_DOCTNAME = ""
        medpackrow.READ_STAFFID = ""
        medpackrow.READ_STAFFNAME = ""
        medpackrow.READING1 = ""
        medpackrow.READING2 = ""
        medpackrow.TRANSCRIBID = ""
        medpackrow.TRANSCRIBNAME = ""
        ' DELETE_FLAG and ORDNO are written unquoted as numbers; every other column is quoted
        ' text.
        medpackrow.DELETE_FLAG = 1
        medpackrow.ORDYMD = ""
        medpackrow.ORDGU = ""
        medpackrow.ORDNO = 0
        medpackrow.TYPEDESC = ""
        medpackrow.PATHNO = ""
        medpackrow.SPECIMEN_NAME = ""
        medpackrow.OP_NAME = ""

        medpackrow.PATIENT_COMMENTS = ""

        Try
            SelectQuery = " SELECT ch_yscode, ch_myung, ch_chamgo FROM ch" & Left(gKey.Ymd, 6)
            SelectQuery = SelectQuery & " WHERE ch_auto = " & chAuto & " "
            SelectQuery = SelectQuery & " AND ch_jrauto = " & gKey.jrAuto & " "
            SelectQuery = SelectQuery & " AND ch_jyauto = " & jyAuto & " "
            SelectQuery = SelectQuery & " AND ch_gubun = '" & gKey.Gubun & "' "
            SelectQuery = SelectQuery & " AND ch_sebugubun = '" & SebuGubun & "' "
            SelectQuery = SelectQuery & " AND ch_mcodegubun = 'M' "
            SelectQuery = SelectQuery & " AND ch_dc <> '1' "

            ChTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        If ChTable.Rows.Count > 0 Then
            Dim chrow2 = ChTable.Rows(0)
            medpackrow.SUGACD = UCase(chrow2!ch_yscode & "")
            medpackrow.Modality = PacsModality(medpackrow.SUGACD, gKey.Ymd)

            If Trim$(medpackrow.SUGACD) <> "" And Trim$(medpackrow.Modality) <> "" Then

                medpackrow.SUGANM = SqlText(Trim$(chrow2!ch_myung & ""))

                Try
                    ' This is a positional list of 54 values, so its order must match
                    ' rayinterface's columns.
                    InsertQuery = " REPLACE INTO rayinterface VALUES ( "
                    InsertQuery = InsertQuery & " '" & medpackrow.INSERT_KEY & "', '" & medpackrow.MESSAGE_GU & "', '" & medpackrow.EVENT_GU & "', '" & medpackrow.IDNO & "', '" & medpackrow.ACCESS_ID & "', '" & medpackrow.NAMEK & "', '" & medpackrow.NAMEE & "', '" & medpackrow.JUMINNO1 & "', "
                    InsertQuery = InsertQuery & " '" & medpackrow.TARGETIDNO & "', '" & medpackrow.Sex & "', '" & medpackrow.Age & "', '" & medpackrow.IOGU & "', '" & medpackrow.Modality & "', '" & medpackrow.ROOMCD & "', '" & medpackrow.SUGACD & "', '" & medpackrow.SUGANM & "', "
                    InsertQuery = InsertQuery & " '" & medpackrow.STAFFID & "', '" & medpackrow.STAFFNAME & "', '" & medpackrow.DOCTID & "', '" & medpackrow.DOCTNAME & "', '" & medpackrow.Ward & "', '" & medpackrow.KWACD & "', '" & medpackrow.KWANAME & "', '" & medpackrow.REVYMD & "', "

                    InsertQuery = InsertQuery & " '" & medpackrow.DISEASECD & "', '" & medpackrow.DISEASENM & "', '" & medpackrow.DOCT_COMMENT & "', '" & medpackrow.REASON_INSPECT & "', '" & medpackrow.PROCDESC & "', '" & medpackrow.READDOCTID & "', '" & medpackrow.SHOOTDOCTID & "', "
                    InsertQuery = InsertQuery & " '" & medpackrow.SHOOTDOCTNAME & "', '" & medpackrow.RESULT_STATUS & "', '" & medpackrow.PROCESS_FLAG & "', '" & medpackrow.LEVEL_FLAG & "', '" & medpackrow.READYMD & "', '" & medpackrow.READTIME & "', '" & medpackrow.READ_DOCTID & "', "
                    InsertQuery = InsertQuery & " '" & medpackrow.READ_DOCTNAME & "', '" & medpackrow.READ_STAFFID & "', '" & medpackrow.READ_STAFFNAME & "', '" & medpackrow.READING1 & "', '" & medpackrow.READING2 & "', '" & medpackrow.TRANSCRIBID & "', '" & medpackrow.TRANSCRIBNAME & "', "
                    InsertQuery = InsertQuery & " " & medpackrow.DELETE_FLAG & ", '" & medpackrow.ORDYMD & "', '" & medpackrow.ORDGU & "', " & medpackrow.ORDNO & ", '" & medpackrow.TYPEDESC & "', '" & medpackrow.PATHNO & "', '" & medpackrow.SPECIMEN_NAME & "', '" & medpackrow.OP_NAME & "', "
                    InsertQuery = InsertQuery & " '" & medpackrow.PATIENT_COMMENTS & "') "

                    modCommon.My_EXECUTE(modCommon.myCon, InsertQuery, modCommon.WSREC.DBDir)

                Catch Ex As Exception
                    modCommon.ErrLog2(InsertQuery, True)
                    Exit Sub
                End Try
            End If
        End If
        ChTable = Nothing
        ' The pause follows the write, so the next order from the same process gets a later
        ' millisecond key.
        Threading.Thread.Sleep(100)

    End Sub

    ''' <summary>
    ''' Follows the same steps as the resordertab check, except that the cancel step applies under
    ''' every Setup19 code. A histab row for the chart and old number means the order was sent.
    ''' Unless a CAN row already exists, that order is cancelled, and ak then gets new numbers. Not
    ''' found, or a failed first lookup, returns the old number. A failed cancel check or ak update
    ''' returns an empty string.
    ''' </summary>
    Private Function PacsExistZEROPACS(ByVal Chart As String, ByVal oAccessNO As String, ByVal Ymd As String) As String
        Dim Ztable As DataTable = Nothing
        Dim SelectQuery As String = ""
        Dim UpdateQuery As String = "", AccNewNo As String, linkNoNew As String

        Try
            SelectQuery = " SELECT accessno FROM histab "
            SelectQuery = SelectQuery & " WHERE patid = '" & Chart & "' "
            SelectQuery = SelectQuery & " AND accessno = '" & oAccessNO & "' "

            Ztable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Return oAccessNO
        End Try

        If Ztable.Rows.Count = 0 Then
            Ztable = Nothing
            Return oAccessNO
        End If

        Ztable = Nothing

        Try
            SelectQuery = " SELECT accessno FROM histab "
            SelectQuery = SelectQuery & " WHERE patid = '" & Chart & "' "
            SelectQuery = SelectQuery & " AND accessno = '" & oAccessNO & "' "
            SelectQuery = SelectQuery & " AND hisclass = 'CAN' "

            Ztable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Return ""
        End Try

        If Ztable.Rows.Count = 0 Then
            '.NET 에서 CANCEL시키고 Order전송시 2건 전송된다.. 소스 확인은 못함.
            'Pacs View에서 Cancel 처리
            modBang.PacsCancelZeroPACS(oAccessNO, Chart)
        End If

        Ztable = Nothing
        AccNewNo = modBang.MaxAccessKey(Ymd)
        linkNoNew = modBang.MaxLinkNumber()
        Try
            UpdateQuery = " UPDATE ak SET "
            UpdateQuery = UpdateQuery & " ak_accessnumber = '" & AccNewNo & "', "
            UpdateQuery = UpdateQuery & " ak_linknumber = '" & linkNoNew & "' "
            UpdateQuery = UpdateQuery & " WHERE ak_accessnumber = '" & oAccessNO & "' "
            modCommon.My_EXECUTE(modCommon.myCon, UpdateQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(UpdateQuery, True)
            Return ""
        End Try

        Return AccNewNo
    End Function
    ''' <summary>
    ''' Builds a hisTab record and writes it to histab with named columns. Times come from the visit
    ''' date and time, admission data from ItDataQuery for Weibgu "1", the department from the
    ''' doctor's kwamok, and the exam from the month's ch row. Nothing is written when the ch lookup
    ''' fails or finds nothing, or when the code has no modality.
    ''' </summary>
    Private Sub PacsSaveZEROPACS(ByVal AccessNumber As String, ByVal chAuto As Double, ByVal jyAuto As Double, ByVal spChk As String, ByVal Jupymd As String, ByVal JupTime As String, ByVal hisClass As String, ByVal SebuGubun As String)
        Dim SelectQuery As String = "", InsertQuery As String = ""
        Dim ChTable As DataTable = Nothing
        Dim hisTab As modEMRGallevel.hisTabRecord
        Dim iTime As String = "", iTime1 As String = "", eYmd As String = "", teTime As String = ""
        ' The key is the current time to the millisecond.
        hisTab.hisKey = Format(Now, "yyyyMMddHHmmssfff")
        hisTab.hisClass = Trim(hisClass)
        If Trim(hisTab.hisClass) = "" Then
            hisTab.hisClass = "NEW"    '8 UNIT = 최초발생
        End If

        hisTab.patID = Trim(gKey.Chart)
        hisTab.patKName = SqlText(Trim(gKey.Suname))
        hisTab.patEName = SqlText(Trim(gKey.Suname))
        hisTab.AcessNO = Trim(AccessNumber)
        hisTab.birthDate = Trim(gKey.birthDay)
        hisTab.patSex = Trim(gKey.Sex)

        ' patKind comes from Weibgu ("2" for "1", else "3") and is then overridden with "1" when
        ' gKey.spChk is "1".
        If Trim(gKey.Weibgu) = "1" Then
            hisTab.patKind = "2"
        Else
            hisTab.patKind = "3"
        End If

        If Trim(gKey.spChk) = "1" Then
            hisTab.patKind = "1"
        End If

        hisTab.stationAE = ""
        hisTab.reqPhysicianID = Trim(gKey.Jinchal)
        ' doctorNameSeek receives Kwamok, and the department lookup below reads it, so the name
        ' lookup has to come first.
        hisTab.reqPhysicianName = SqlText(modCommon.doctorNameSeek(gKey.Jinchal, gKey.Ymd, hisTab.Kwamok))

        hisTab.PhysicianID = Trim(hisTab.reqPhysicianID)
        hisTab.PhysicianName = Trim(hisTab.reqPhysicianName)

        hisTab.Department = SqlText(modCommon.KwamokNameSeek(modCommon.myCon, hisTab.Kwamok))
        hisTab.Ward = Left(gKey.bsCode, 3)

        ' Insert, order and study times all take the visit date and time rather than the current
        ' clock.
        hisTab.insertDate = Jupymd & JupTime
        hisTab.orderDate = hisTab.insertDate
        hisTab.studyDate = hisTab.insertDate
        hisTab.admitDate = ""
        hisTab.disChargeDate = ""

        If Trim(gKey.Weibgu) = "1" Then
            Dim ibJinchal As String = ""
            ' ItDataQuery's outputs land in iTime (admission date), iTime1 (admission time), eYmd
            ' and teTime. An admission date of "12345678" with time "0930" becomes
            ' "12345678093000".
            ItDataQuery(iTime, iTime1, eYmd, teTime, ibJinchal)

            If IsNumeric(iTime1) Then
                hisTab.admitDate = iTime & iTime1 & "00"
            Else
                hisTab.admitDate = iTime & "000000"
            End If

            If Trim(eYmd) = "" Then
                hisTab.disChargeDate = ""
            ElseIf IsNumeric(teTime) Then
                hisTab.disChargeDate = eYmd & teTime & "00"
            Else
                hisTab.disChargeDate = eYmd & "000000"
            End If
        End If

        hisTab.diseaseCode = ""
        hisTab.diseaseName = ""
        hisTab.doctorComment = JcAdd(gKey.Saup, gKey.Weibgu, gKey.Chart, gKey.Yuhyung, gKey.Jinchal, gKey.Ymd)
        hisTab.doctorComment = SqlText(modCommon.GetStr(hisTab.doctorComment, 0))
        hisTab.reasonInspect = ""
        hisTab.procedureDesc = ""
        hisTab.readingDate = ""
        ' Rows start with status flag "U", polling flag "N" and reading flag 0.
        hisTab.hisStatusFlag = "U"
        hisTab.hisPollingFlag = "N"
        hisTab.readingFlag = 0

        Try
            ' Like the resordertab lookup, this ch lookup does not exclude ch_dc '1'.
            SelectQuery = " SELECT ch_yscode, ch_myung, ch_chamgo FROM ch" & Left(gKey.Ymd, 6)
            SelectQuery = SelectQuery & " WHERE ch_auto = " & chAuto & " "
            SelectQuery = SelectQuery & " AND ch_jrauto = " & gKey.jrAuto & " "
            SelectQuery = SelectQuery & " AND ch_jyauto = " & jyAuto & " "
            SelectQuery = SelectQuery & " AND ch_gubun = '" & gKey.Gubun & "' "
            SelectQuery = SelectQuery & " AND ch_sebugubun = '" & SebuGubun & "' "
            SelectQuery = SelectQuery & " AND ch_mcodegubun = 'M'  "

            ChTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try
        If ChTable.Rows.Count <= 0 Then Exit Sub

        Dim chrow2 = ChTable.Rows(0)

        hisTab.examCode = Trim$(chrow2!ch_yscode & "")
        hisTab.Modality = PacsModality(hisTab.examCode, gKey.Ymd)

        ' Only the modality is tested here, so a row is written whenever PacsModality returns one
        ' for the code.
        If Trim$(hisTab.Modality) = "" Then
            Exit Sub
        End If

        hisTab.modalityCode = ""
        hisTab.examDescription = SqlText(modCommon.GetStr(Trim$(chrow2!ch_myung & ""), 0))
        hisTab.reasonInspect = SqlText(modCommon.GetStr(Trim$(chrow2!ch_chamgo & ""), 0))

        Try
            ' The columns are named, so the VALUES order has to follow this list rather than the
            ' table's.
            InsertQuery = " REPLACE INTO histab "
            InsertQuery = InsertQuery & " ( HisKey, HisClass, PatID, PatKName, PatEName, AccessNO, BirthDate, PatSex, PatKind, Modality, ModalityCode, ExamCode, ExamDescription, StationAE, "
            InsertQuery = InsertQuery & " ReqPhysicianID, ReqPhysicianName, PhysicianID, PhysicianName, Department, Ward, InsertDate, OrderDate, StudyDate, AdmitDate, DisChargeDate, DiseaseName, "
            InsertQuery = InsertQuery & " DiseaseCode, DoctorComment, ReasonInspect, ProcedureDesc, ReadingDate, HisStatusFlag, HisPollingFlag, ReadingFlag ) "
            InsertQuery = InsertQuery & " VALUES ( "
            InsertQuery = InsertQuery & " '" & hisTab.hisKey & "', '" & hisTab.hisClass & "', '" & hisTab.patID & "', '" & hisTab.patKName & "', '" & hisTab.patEName & "', '" & hisTab.AcessNO & "', '" & hisTab.birthDate & "', "
            InsertQuery = InsertQuery & " '" & hisTab.patSex & "', '" & hisTab.patKind & "', '" & hisTab.Modality & "', '" & hisTab.modalityCode & "', '" & hisTab.examCode & "', '" & hisTab.examDescription & "', '" & hisTab.stationAE & "', "
            InsertQuery = InsertQuery & " '" & hisTab.reqPhysicianID & "', '" & hisTab.reqPhysicianName & "', '" & hisTab.PhysicianID & "', '" & hisTab.PhysicianName & "', '" & hisTab.Department & "', '" & hisTab.Ward & "', "
            InsertQuery = InsertQuery & " '" & hisTab.insertDate & "', '" & hisTab.orderDate & "', '" & hisTab.studyDate & "', '" & hisTab.admitDate & "', '" & hisTab.disChargeDate & "', '" & hisTab.diseaseName & "', "
            InsertQuery = InsertQuery & " '" & hisTab.diseaseCode & "', '" & hisTab.doctorComment & "', '" & hisTab.reasonInspect & "', '" & hisTab.procedureDesc & "', '" & hisTab.readingDate & "', '" & hisTab.hisStatusFlag & "', "
            InsertQuery = InsertQuery & " '" & hisTab.hisPollingFlag & "', " & hisTab.readingFlag & " ) "

            modCommon.My_EXECUTE(modCommon.myCon, InsertQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(InsertQuery, True)
            Exit Sub
        End Try

        ChTable = Nothing
    End Sub

    ''' <summary>
    ''' Builds a zettapacs row. It combines a per-day ORDER_KEY, the server time as CREATE_DATE,
    ''' patient data from gKey, and the doctor's name and department. It adds an admission date and
    ''' diagnosis range from it and ich, JcAdd's notes, and the exam from the month's ch row. The
    ''' insert runs only when the ch row has a code and a modality.
    ''' </summary>
    Private Sub PacsSaveZettaPACS(ByVal AccessNumber As String, ByVal chAuto As Double, ByVal jyAuto As Double, ByVal spChk As String, ByVal Jupymd As String, ByVal JupTime As String, ByVal hisClass As String, ByVal sebuGubun As String)
        Dim SelectQuery As String, InsertQuery As String, chTable As DataTable
        Dim sYmd As String, eYmd As String = ""
        Dim zettaPacs As modBang.zettaPacsRecord

        ' The key comes from the day's highest order_key, matched on the first eight characters of
        ' order_date. This writer fills order_date with gKey.Ymd followed by gKey.Time.
        zettaPacs.ORDER_KEY = zettaPacsMaxKey(gKey.Ymd)
        zettaPacs.CREATE_DATE = modCommon.ServerTimeSeek()
        zettaPacs.FLAG = "Y"
        zettaPacs.PATIENT_ID = gKey.Chart
        zettaPacs.PATIENT_NAME = SqlText(gKey.Suname)
        zettaPacs.PATIENT_UID = ""
        zettaPacs.LAST_NAME = ""
        zettaPacs.FIRST_NAME = ""
        zettaPacs.MIDDLE_NAME = ""
        zettaPacs.AETITLE = ""
        zettaPacs.STUDY_RESERV_DATE = Jupymd & JupTime '임시로 처리해둠.
        zettaPacs.ACCESSION_NUM = AccessNumber
        zettaPacs.CHARGE_DOC_ID = gKey.Jinchal
        ' doctorNameSeek is handed ORDER_DEPT, which is written to the row below.
        zettaPacs.CHARGE_DOC_NAME = SqlText(modCommon.doctorNameSeek(gKey.Jinchal, gKey.Ymd, zettaPacs.ORDER_DEPT))
        zettaPacs.ORDER_DATE = gKey.Ymd & gKey.Time
        zettaPacs.ORDER_NO = ""

        ' Patient IO uses the same precedence as the mwl writers: ErChk "1" gives "E", then Weibgu
        ' "1" gives "I", else "O".
        If Trim(gKey.ErChk) = "1" Then
            zettaPacs.PATIENT_IO = "E"
        ElseIf Trim(gKey.Weibgu) = "1" Then
            zettaPacs.PATIENT_IO = "I"
        Else
            zettaPacs.PATIENT_IO = "O"
        End If
        ' For Weibgu "1", IO_DATE is the admission date of an it row that covers the visit. When
        ' one exists, the diagnosis range starts at that admission's ich period start. It ends at
        ' the period's end, or at the visit date when the period is open. With no it row, or for
        ' other visits, the range is just the visit date.
        If Trim(gKey.Weibgu) = "1" Then
            zettaPacs.PATIENT_WARD = gKey.bsCode
            zettaPacs.IO_DATE = ibymdSeek(gKey.Chart, gKey.Ymd, "", "", "", "")

            If Trim(zettaPacs.IO_DATE) <> "" Then
                sYmd = ichStartymdSeek(gKey.Chart, zettaPacs.IO_DATE, gKey.Yuhyung, gKey.Ymd, eYmd)
                If Trim(eYmd) = "" Then
                    eYmd = gKey.Ymd
                End If
            Else
                sYmd = gKey.Ymd
                eYmd = gKey.Ymd
            End If
        Else
            sYmd = gKey.Ymd
            eYmd = gKey.Ymd
        End If

        zettaPacs.PATIENT_BIRTH_DATE = Trim(gKey.birthDay)
        zettaPacs.PATIENT_SEX = Trim(gKey.Sex)
        zettaPacs.ORDER_DIAG = SqlText(JsAdd(gKey.Saup, gKey.Weibgu, gKey.Chart, gKey.Yuhyung, gKey.Jinchal, gKey.Ymd, sYmd, eYmd))
        zettaPacs.PATIENT_BLOOD = ""
        ' ORDER_CNT and ORDER_KEY are the only unquoted values in the insert.
        zettaPacs.ORDER_CNT = 1

        zettaPacs.GROUP1 = ""
        zettaPacs.GROUP2 = ""
        zettaPacs.GROUP3 = ""
        zettaPacs.ORDER_COMMENT = SqlText(JcAdd(gKey.Saup, gKey.Weibgu, gKey.Chart, gKey.Yuhyung, gKey.Jinchal, gKey.Ymd))
        zettaPacs.EXTENSION1 = ""
        zettaPacs.EXTENSION2 = ""
        zettaPacs.EXTENSION3 = ""
        zettaPacs.EXTENSION4 = ""
        zettaPacs.EXTENSION5 = ""
        zettaPacs.EXTENSION6 = ""
        zettaPacs.EXTENSION7 = ""
        zettaPacs.EXTENSION8 = ""
        zettaPacs.EXTENSION9 = ""
        zettaPacs.EXTENSION10 = ""

        ' No handler surrounds this method's queries, so a failed lookup or insert raises out
        ' through PACSSave.
        SelectQuery = " SELECT ch_yscode, ch_myung, ch_chamgo FROM ch" & Left(gKey.Ymd, 6)
        SelectQuery = SelectQuery & " WHERE ch_auto = " & chAuto & " "
        SelectQuery = SelectQuery & " AND ch_jrauto = " & gKey.jrAuto & " "
        SelectQuery = SelectQuery & " AND ch_jyauto = " & jyAuto & " "
        SelectQuery = SelectQuery & " AND ch_gubun = '" & gKey.Gubun & "' "
        SelectQuery = SelectQuery & " AND ch_sebugubun = '" & sebuGubun & "' "
        SelectQuery = SelectQuery & " AND ch_mcodegubun = 'M'  "
        SelectQuery = SelectQuery & " AND ch_dc <> '1' "

        chTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        If chTable.Rows.Count > 0 Then

            ' Every row written here carries status "NW", the status PacsExistZettaPACS treats as
            ' live.
            zettaPacs.ORDER_STATUS = "NW"

            zettaPacs.ORDER_CODE = UCase(chTable.Rows(0)!ch_yscode & "")
            zettaPacs.ORDER_MODALITY = PacsModality(zettaPacs.ORDER_CODE, gKey.Ymd)

            If Trim(zettaPacs.ORDER_CODE) <> "" And Trim(zettaPacs.ORDER_MODALITY) <> "" Then

                zettaPacs.ORDER_NAME = SqlText(Trim(chTable.Rows(0)!ch_myung & ""))
                zettaPacs.ORDER_REASON = ""
                zettaPacs.STUDY_REMARK = SqlText(Trim(chTable.Rows(0)!ch_chamgo & ""))
                zettaPacs.ORDER_BODYPART = ""

                ' CONSULT_DOC_ID and CONSULT_DOC_NAME are never assigned and are written as empty
                ' strings. The value order has to follow this column list.
                InsertQuery = " REPLACE INTO zettapacs "
                InsertQuery = InsertQuery & " ( ORDER_KEY, CREATE_DATE, FLAG, PATIENT_ID, PATIENT_NAME, PATIENT_UID, LAST_NAME, FIRST_NAME, MIDDLE_NAME, AETITLE, STUDY_RESERV_DATE, ORDER_MODALITY, ACCESSION_NUM, ORDER_STATUS, "
                InsertQuery = InsertQuery & " ORDER_CODE, ORDER_NAME, ORDER_REASON, STUDY_REMARK, ORDER_BODYPART, CHARGE_DOC_ID, CHARGE_DOC_NAME, CONSULT_DOC_ID, CONSULT_DOC_NAME, ORDER_DEPT, ORDER_DATE, ORDER_NO, PATIENT_IO, "
                InsertQuery = InsertQuery & " PATIENT_WARD, IO_DATE, PATIENT_BIRTH_DATE, PATIENT_SEX, ORDER_DIAG, PATIENT_BLOOD, ORDER_CNT, GROUP1, GROUP2, GROUP3, ORDER_COMMENT, EXTENSION1, EXTENSION2, EXTENSION3, EXTENSION4, "
                InsertQuery = InsertQuery & " EXTENSION5, EXTENSION6, EXTENSION7, EXTENSION8, EXTENSION9, EXTENSION10 ) "
                InsertQuery = InsertQuery & " VALUES ( "
                InsertQuery = InsertQuery & " " & zettaPacs.ORDER_KEY & ", '" & zettaPacs.CREATE_DATE & "', '" & zettaPacs.FLAG & "', '" & zettaPacs.PATIENT_ID & "', '" & zettaPacs.PATIENT_NAME & "', '" & zettaPacs.PATIENT_UID & "', '" & zettaPacs.LAST_NAME & "', '" & zettaPacs.FIRST_NAME & "', "
                InsertQuery = InsertQuery & " '" & zettaPacs.MIDDLE_NAME & "',  '" & zettaPacs.AETITLE & "', '" & zettaPacs.STUDY_RESERV_DATE & "', '" & zettaPacs.ORDER_MODALITY & "', '" & zettaPacs.ACCESSION_NUM & "', '" & zettaPacs.ORDER_STATUS & "', '" & zettaPacs.ORDER_CODE & "', "
                InsertQuery = InsertQuery & " '" & zettaPacs.ORDER_NAME & "', '" & zettaPacs.ORDER_REASON & "', '" & zettaPacs.STUDY_REMARK & "', '" & zettaPacs.ORDER_BODYPART & "', '" & zettaPacs.CHARGE_DOC_ID & "', '" & zettaPacs.CHARGE_DOC_NAME & "', '" & zettaPacs.CONSULT_DOC_ID & "', "
                InsertQuery = InsertQuery & " '" & zettaPacs.CONSULT_DOC_NAME & "', '" & zettaPacs.ORDER_DEPT & "', '" & zettaPacs.ORDER_DATE & "', '" & zettaPacs.ORDER_NO & "', '" & zettaPacs.PATIENT_IO & "', '" & zettaPacs.PATIENT_WARD & "', '" & zettaPacs.IO_DATE & "', "
                InsertQuery = InsertQuery & " '" & zettaPacs.PATIENT_BIRTH_DATE & "', '" & zettaPacs.PATIENT_SEX & "', '" & zettaPacs.ORDER_DIAG & "', '" & zettaPacs.PATIENT_BLOOD & "', " & zettaPacs.ORDER_CNT & ", '" & zettaPacs.GROUP1 & "', '" & zettaPacs.GROUP2 & "', '" & zettaPacs.GROUP3 & "', "
                InsertQuery = InsertQuery & " '" & zettaPacs.ORDER_COMMENT & "', '" & zettaPacs.EXTENSION1 & "', '" & zettaPacs.EXTENSION2 & "', '" & zettaPacs.EXTENSION3 & "', '" & zettaPacs.EXTENSION4 & "', '" & zettaPacs.EXTENSION5 & "', '" & zettaPacs.EXTENSION6 & "', "
                InsertQuery = InsertQuery & " '" & zettaPacs.EXTENSION7 & "', '" & zettaPacs.EXTENSION8 & "', '" & zettaPacs.EXTENSION9 & "', '" & zettaPacs.EXTENSION10 & "' ) "

                modCommon.My_EXECUTE(modCommon.myCon, InsertQuery, modCommon.WSREC.DBDir)

            End If
        End If

        chTable = Nothing

    End Sub

    ''' <summary>
    ''' A zettapacs row for this chart and number whose order_status is anything other than 'CA'
    ''' means the order was sent. That order is cancelled, ak moves to a new access key and link
    ''' number, and the new key is returned. With no such row the old number is reused. No separate
    ''' CAN lookup precedes the cancel, because rows marked 'CA' are already excluded by the query.
    ''' </summary>
    Private Function PacsExistZettaPACS(ByVal Chart As String, ByVal oAccessNO As String, ByVal Ymd As String) As String

        Dim SelectQuery As String = ""
        Dim zettaPacsTable As DataTable

        SelectQuery = " SELECT accession_num FROM zettapacs "
        SelectQuery = SelectQuery & " WHERE patient_id = '" & Chart & "' "
        SelectQuery = SelectQuery & " AND accession_num = '" & oAccessNO & "' "
        SelectQuery = SelectQuery & " AND order_status <> 'CA' "

        zettaPacsTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        If zettaPacsTable.Rows.Count = 0 Then
            Return oAccessNO
        End If

        '.NET 에서 CANCEL시키고 Order전송시 2건 전송된다.. 소스 확인은 못함.
        'Pacs View에서 Cancel 처리
        modBang.PacsCancelZettaPACS(oAccessNO, Chart)
        Dim UpdateQuery As String
        Dim AccNewNo = modBang.MaxAccessKey(Ymd)
        Dim linkNoNew = modBang.MaxLinkNumber()

        UpdateQuery = " UPDATE ak SET "
        UpdateQuery = UpdateQuery & " ak_accessnumber = '" & AccNewNo & "', "
        UpdateQuery = UpdateQuery & " ak_linknumber = '" & linkNoNew & "' "
        UpdateQuery = UpdateQuery & " WHERE ak_accessnumber = '" & oAccessNO & "' "

        modCommon.My_EXECUTE(modCommon.myCon, UpdateQuery, modCommon.WSREC.DBDir)
        Return AccNewNo
    End Function

    ''' <summary>
    ''' The first order of the day gets yyMMdd plus "0001", taken from characters 3 to 8, so
    ''' "12345678" gives 3456780001. After that the key is simply the day's maximum plus one, so
    ''' 3456780007 gives 3456780008. Days are matched on the first eight characters of order_date.
    ''' </summary>
    Private Function zettaPacsMaxKey(ByVal gdYmd As String) As Long
        Dim SelectQuery As String
        Dim zettaPacsTable As DataTable

        SelectQuery = " SELECT IFNULL(MAX(order_key), 0) AS maxkey FROM zettapacs "
        SelectQuery = SelectQuery & " WHERE LEFT(order_date, 8) = '" & gdYmd & "' "

        zettaPacsTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        If zettaPacsTable.Rows.Count = 0 Then
            Return CLng(Mid$(gdYmd, 3, 6) & "0001")
        ElseIf zettaPacsTable.Rows(0)!MaxKey = 0 Then
            Return CLng(Mid$(gdYmd, 3, 6) & "0001")
        Else
            Return CLng(Val(zettaPacsTable.Rows(0)!maxkey & "") + 1)
        End If

    End Function
    ''' <summary>
    ''' Finds an it row for the chart whose admission date is on or before Ymd and whose discharge
    ''' date is empty or on or after it. It returns that admission date, or "" when none matches.
    ''' The query has no ORDER BY, so with several matching rows the database decides which row
    ''' comes first.
    ''' </summary>
    Private Function ibymdSeek(ByVal Chart As String, ByVal Ymd As String, Optional ByVal ibTime As String = "",
                               Optional ByVal Teymd As String = "", Optional ByVal teTime As String = "",
                               Optional ByVal Jinchal As String = "") As String
        Dim SelectQuery As String
        Dim ItTable As DataTable

        SelectQuery = " SELECT it_ibymd, it_ibtime, it_teymd, it_tetime, it_jinchal FROM it "
        SelectQuery = SelectQuery & " WHERE it_chart = '" & Chart & "' "
        SelectQuery = SelectQuery & " AND it_ibymd <= '" & Ymd & "' "
        SelectQuery = SelectQuery & " AND ( it_teymd = '' OR ( it_teymd <> '' AND it_teymd >= '" & Ymd & "' ) ) "

        ItTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        If ItTable.Rows.Count = 0 Then
            ibTime = ""
            Teymd = ""
            teTime = ""
            Jinchal = ""
            Return ""
        End If

        Dim itRow = ItTable.Rows(0)

        ibTime = Trim$(itRow!it_ibtime & "")
        Teymd = Trim$(itRow!it_teymd & "")
        teTime = Trim$(itRow!it_tetime & "")
        Jinchal = Trim$(itRow!it_jinchal & "")

        Return Trim$(itRow!it_ibymd & "")

    End Function

    ''' <summary>
    ''' Finds the ich period of this chart, admission date and Yuhyung that covers Ymd: its start is
    ''' on or before Ymd, and its end is empty or on or after it. It returns the period start and
    ''' puts the end in EndYmd; both are "" when no period matches.
    ''' </summary>
    Private Function ichStartymdSeek(ByVal Chart As String, ByVal Ibymd As String, ByVal Yuhyung As String, ByVal Ymd As String, Optional ByRef EndYmd As String = "") As String

        Dim SelectQuery As String
        Dim IchTable As DataTable

        SelectQuery = " SELECT ch_startymd, ch_endymd FROM ich "
        SelectQuery = SelectQuery & " WHERE ch_chart = '" & Chart & "' "
        SelectQuery = SelectQuery & " AND ch_ibymd = '" & Ibymd & "' "
        SelectQuery = SelectQuery & " AND ch_yuhyung = '" & Yuhyung & "' "
        SelectQuery = SelectQuery & " AND ch_startymd <= '" & Ymd & "' "
        SelectQuery = SelectQuery & " AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '" & Ymd & "' ) ) "

        IchTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        If IchTable.Rows.Count = 0 Then
            EndYmd = ""
            Return ""
        End If

        EndYmd = Trim$(IchTable.Rows(0)!ch_endymd & "")

        Return Trim$(IchTable.Rows(0)!ch_startymd & "")

    End Function
    ''' <summary>
    ''' Looks for an emtech row with this chart and old number. With none, it returns the old number
    ''' and leaves QueueID as the caller set it. With a match, it cancels the old order, moves ak to
    ''' a new access key and link number, returns the new key, and hands back the row's queue_id.
    ''' There is no handler, so a failed query raises out through PACSSave.
    ''' </summary>
    Private Function PacsExistEMTech(ByVal Chart As String, ByVal oAccessNO As String, ByVal Ymd As String, ByRef QueueID As Integer) As String
        Dim SelectQuery As String = "", EMTechTable As DataTable, UpdateQuery As String = "", accNewNo As String = ""

        SelectQuery = " SELECT queue_id, access_no FROM emtech "
        SelectQuery = SelectQuery & vbLf & " WHERE pat_id = '" & Chart & "' "
        SelectQuery = SelectQuery & vbLf & " AND access_no = '" & oAccessNO & "' "
        EMTechTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)
        If EMTechTable.Rows.Count = 0 Then
            EMTechTable = Nothing
            Return oAccessNO
        End If
        '.NET 에서 CANCEL시키고 Order전송시 2건 전송된다.. 소스 확인은 못함.
        'Pacs View에서 Cancel 처리
        modBang.PacsCancelEMTech(oAccessNO, Chart)

        accNewNo = modBang.MaxAccessKey(Ymd)
        Dim linkNoNew = modBang.MaxLinkNumber()

        UpdateQuery = " UPDATE ak SET "
        UpdateQuery = UpdateQuery & vbLf & " ak_accessnumber = '" & accNewNo & "', "
        UpdateQuery = UpdateQuery & vbLf & " ak_linknumber = '" & linkNoNew & "' "
        UpdateQuery = UpdateQuery & vbLf & " WHERE ak_accessnumber = '" & oAccessNO & "' "
        modCommon.My_EXECUTE(modCommon.myCon, UpdateQuery, modCommon.WSREC.DBDir)

        ' The existing row's queue id goes back to the caller, so the save writes that same
        ' QUEUE_ID.
        QueueID = EMTechTable.Rows(0).Item("QUEUE_ID")
        Return accNewNo

    End Function
    ''' <summary>
    ''' Writes one emtech row with control code "NW" and done flag "N". Patient values come straight
    ''' from gKey. The exam code, name and modality come from the month's ch row and PacsModality,
    ''' and the doctor's name and department from doctorNameSeek. It stops early only when no ch row
    ''' matches.
    ''' </summary>
    Private Sub PacsSaveEMTech(ByVal AccessNumber As String, ByVal chAuto As Double, ByVal jyAuto As Double, ByVal spChk As String, ByVal Jupymd As String, ByVal JupTime As String, ByVal hisClass As String, ByVal sebuGubun As String, ByVal QueID As Integer)
        Dim SelectQuery As String = "", chTable As DataTable
        Dim emtech As modEMRGallevel.EmTechRecord
        emtech.QueueID = ""
        emtech.DoneFlag = "N"
        emtech.ControlCode = "NW"

        emtech.PatId = gKey.Chart
        emtech.PatName = SqlText(gKey.Suname)
        'EM-Tech에서 DateTime 형식으로 바뀌어 날짜넣을 때만 DATE_FORMAT('2004113', '%Y-%m-%d') 이런식으로 넣으면 됨.
        emtech.PatBirth = gKey.birthDay
        emtech.PatSex = gKey.Sex
        emtech.PatAge = gKey.Nai
        emtech.PatRace = ""
        emtech.PatPreg = ""
        emtech.PatAddr = SqlText(gKey.Juso)
        ' Status and ward carry the raw Weibgu and bsCode values.
        emtech.PatStatus = gKey.Weibgu
        emtech.PatWard = gKey.bsCode
        emtech.PatHeight = ""
        emtech.PatWeight = ""

        SelectQuery = " SELECT ch_dup, ch_yscode, ch_myung, ch_chamgo FROM ch" & Left(gKey.Ymd, 6)
        SelectQuery = SelectQuery & " WHERE ch_auto = " & chAuto & " "
        SelectQuery = SelectQuery & " AND ch_jrauto = " & gKey.jrAuto & " "
        SelectQuery = SelectQuery & " AND ch_jyauto = " & jyAuto & " "
        SelectQuery = SelectQuery & " AND ch_gubun = '" & gKey.Gubun & "' "
        SelectQuery = SelectQuery & " AND ch_sebugubun = '" & sebuGubun & "' "
        SelectQuery = SelectQuery & " AND ch_mcodegubun = 'M'  "
        SelectQuery = SelectQuery & " AND ch_dc <> '1' "

        chTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        ' No ch row means nothing is written.
        If chTable.Rows.Count <= 0 Then
            Exit Sub
        End If

        emtech.AccessNo = AccessNumber
        emtech.OrdDate = gKey.Ymd
        emtech.OrdKind = ""
        emtech.OrdCode = UCase(chTable.Rows(0)!ch_yscode & "")
        emtech.OrdDesc = SqlText(Trim$(chTable.Rows(0)!ch_myung & ""))
        emtech.DocID = gKey.Jinchal
        ' doctorNameSeek is handed Dept, which is written to DEPARTMENT below.
        emtech.DocName = SqlText(modCommon.doctorNameSeek(gKey.Jinchal, gKey.Ymd, emtech.Dept))
        emtech.DocMsg = ""
        emtech.EmgFlag = ""
        emtech.ExamReason = ""
        emtech.RoomID = ""
        emtech.Modality = PacsModality(emtech.OrdCode, gKey.Ymd)

        SelectQuery = " REPLACE INTO emtech  "
        SelectQuery = SelectQuery & vbLf & " ( QUEUE_ID,  DONEFLAG, CONTROL_CODE, PAT_ID, PAT_NAME, PAT_BIRTH, PAT_SEX, PAT_AGE, PAT_RACE, PAT_PREGNANCY, PAT_ADDRESS,  "
        SelectQuery = SelectQuery & vbLf & " PAT_STATUS, PAT_WARD, PAT_HEIGHT, PAT_WEIGHT, ACCESS_NO, ORD_DATE, ORD_KIND, ORD_CODE, ORD_DESC, DEPARTMENT, DOC_ID, DOC_NAME, DOC_MSG , "
        SelectQuery = SelectQuery & vbLf & " EMG_FLAG, EXAM_REASON, ROOM_ID, MODALITY ) "
        SelectQuery = SelectQuery & vbLf & " VALUES ( "
        ' IIf writes the existing queue id when it is positive and the SQL keyword NULL otherwise.
        ' Both dates pass through MySQL DATE_FORMAT with '%Y-%m-%d'.
        SelectQuery &= vbLf & " " & IIf(QueID > 0, QueID, "NULL") & ", '" _
                                          & emtech.DoneFlag & "', '" _
                                          & emtech.ControlCode & "', '" _
                                          & emtech.PatId & "', '" _
                                          & emtech.PatName & "', DATE_FORMAT('" _
                                          & emtech.PatBirth & "', '%Y-%m-%d'),   "
        SelectQuery = SelectQuery & vbLf & " '" & emtech.PatSex & "', '" _
                                          & emtech.PatAge & "', '" _
                                          & emtech.PatRace & "', '" _
                                          & emtech.PatPreg & "', '" _
                                          & emtech.PatAddr & "', '" _
                                          & emtech.PatStatus & "', '" _
                                          & emtech.PatWard & "',  "
        SelectQuery = SelectQuery & vbLf & " '" & emtech.PatHeight & "', '" _
                                          & emtech.PatWeight & "', '" _
                                          & emtech.AccessNo & "', DATE_FORMAT('" _
                                          & emtech.OrdDate & "', '%Y-%m-%d'), '" _
                                          & emtech.OrdKind & "' ,'" _
                                          & emtech.OrdCode & "', '" _
                                          & emtech.OrdDesc & "', "
        SelectQuery = SelectQuery & vbLf & "  '" & emtech.Dept & "', '" _
                                          & emtech.DocID & "', '" _
                                          & emtech.DocName & "', '" _
                                          & emtech.DocMsg & "', '" _
                                          & emtech.EmgFlag & "', '" _
                                          & emtech.ExamReason & "', '" _
                                          & emtech.RoomID & "', '" _
                                          & emtech.Modality & "' ) "

        modCommon.My_EXECUTE(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        chTable = Nothing

    End Sub

    ''' <summary>
    ''' Writes an mwl row with named columns for code "L". Compared with PacsSaveINFINITY, it keeps
    ''' the scheduled time raw, uses different fixed replica and character-set values, and takes the
    ''' doctor through GetDoctorData. It also fills the department, referring doctor and scheduled
    ''' procedure id differently. Nothing is written unless the ch row has a code and a modality.
    ''' </summary>
    Private Sub PacsSaveCLITViewTech(ByVal AccessNumber As String, ByVal chAuto As Double, ByVal jyAuto As Double, ByVal No As String, ByVal spChk As String,
                                 ByVal Jupymd As String, ByVal JupTime As String, ByVal EventType As String, ByVal SebuGubun As String, ByVal ErChk As String)

        Dim mwl As modEMRGallevel.Mwl
        Dim SelectQuery As String, ChTable As DataTable

        Dim dept As String = Nothing
        Dim meonheo As String = Nothing

        ' This writer shares INFINITYMaxKey with the "3" family. It stores the raw date-time, and
        ' the key lookup's dash removal lets both forms be counted together.
        mwl.MWL_KEY = INFINITYMaxKey(Jupymd)
        mwl.Trigger_dttm = Format(Now, "yyyyMMddHHmmss")
        mwl.Replica_dttm = "NEW"
        mwl.CHARACTER_SET = "ISO_IR100"
        mwl.Scheduled_aetitle = "ANY"
        mwl.Scheduled_dttm = Jupymd & JupTime

        mwl.Scheduled_proc_status = Trim$(EventType)

        If Trim$(mwl.Scheduled_proc_status) = "" Then
            mwl.Scheduled_proc_status = "100"
        End If
        mwl.Accession_no = AccessNumber

        ' GetDoctorData fills the doctor name straight into REQUEST_DOCTOR and the department code
        ' into dept, which becomes a department name two lines down. The name is then escaped and
        ' copied to the referring doctor.
        GetDoctorData(gKey.Jinchal, gKey.Ymd, mwl.REQUEST_DOCTOR, meonheo, dept)
        mwl.REQUEST_DOCTOR = SqlText(mwl.REQUEST_DOCTOR)
        mwl.REFER_DOCTOR = mwl.REQUEST_DOCTOR
        mwl.REQUEST_DEPARTMENT = SqlText(modCommon.KwamokNameSeek(modCommon.myCon, dept))

        If Trim$(ErChk) = "1" Then
            mwl.PATIENT_LOCATION = "E"
        ElseIf Trim$(gKey.Weibgu) = "1" Then
            mwl.PATIENT_LOCATION = "I"
        Else
            mwl.PATIENT_LOCATION = "O"
        End If

        If Trim$(gKey.Weibgu) = "1" Then
            mwl.PATIENT_RESIDENCY = Trim$(gKey.bsCode)
        Else
            mwl.PATIENT_RESIDENCY = ""
        End If

        mwl.Patient_Name = SqlText(Trim$(gKey.Suname))
        mwl.Patient_ID = Trim$(gKey.Chart)
        mwl.PATIENT_BIRTH_DTTM = gKey.birthDay
        mwl.PATIENT_SEX = Trim$(gKey.Sex)

        ' The request date is written as yyyy-MM-dd, unlike the undashed form in PacsSaveINFINITY.
        mwl.IMAGING_REQUEST_DTTM = Format(Date.Now, "yyyy-MM-dd")

        SelectQuery = " SELECT ch_yscode, ch_myung, ch_chamgo FROM ch" & Left(gKey.Ymd, 6)
        SelectQuery = SelectQuery & " WHERE ch_auto = " & chAuto & " "
        SelectQuery = SelectQuery & " AND ch_jrauto = " & gKey.jrAuto & " "
        SelectQuery = SelectQuery & " AND ch_jyauto = " & jyAuto & " "
        SelectQuery = SelectQuery & " AND ch_gubun = '" & gKey.Gubun & "' "
        SelectQuery = SelectQuery & " AND ch_sebugubun = '" & SebuGubun & "' "
        SelectQuery = SelectQuery & " AND ch_mcodegubun = 'M'  "
        SelectQuery = SelectQuery & " AND ch_dc <> '1' "

        ChTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        If ChTable.Rows.Count > 0 Then

            Dim row = ChTable.Rows(0)
            mwl.Requested_proc_id = UCase(row!ch_yscode & "")

            ' Here the scheduled procedure id is the exam code itself, whereas PacsSaveINFINITY
            ' puts doctor_meonheo there.
            mwl.Scheduled_proc_id = mwl.Requested_proc_id
            mwl.Scheduled_modality = PacsModality(mwl.Requested_proc_id, gKey.Ymd)

            If Trim$(mwl.Requested_proc_id) <> "" And Trim$(mwl.Scheduled_modality) <> "" Then

                mwl.Requested_proc_desc = SqlText(Trim$(row!ch_myung & ""))
                mwl.Scheduled_proc_desc = mwl.Requested_proc_desc

                ' The ch note goes to the procedure reason and JcAdd's notes to the comments.
                ' DIAGNOSIS and several other fields are never assigned and are written as empty
                ' strings.
                mwl.Requested_proc_reason = SqlText(Trim$(row!ch_chamgo & ""))
                mwl.Requested_proc_comments = SqlText(JcAdd(gKey.Saup, gKey.Weibgu, gKey.Chart, gKey.Yuhyung, gKey.Jinchal, gKey.Ymd))

                ' MySQL's REPLACE ... SET names each column, so this statement does not depend on
                ' mwl's column order.
                SelectQuery = "REPLACE `mwl` SET "
                SelectQuery &= "MWL_KEY = " & CStr(mwl.MWL_KEY) & ", "
                SelectQuery &= "TRIGGER_DTTM = '" & mwl.Trigger_dttm & "', "
                SelectQuery &= "REPLICA_DTTM = '" & mwl.Replica_dttm & "', "
                SelectQuery &= "CHARACTER_SET = '" & mwl.CHARACTER_SET & "', "
                SelectQuery &= "SCHEDULED_AETITLE = '" & mwl.Scheduled_aetitle & "', "
                SelectQuery &= "SCHEDULED_DTTM = '" & mwl.Scheduled_dttm & "', "
                SelectQuery &= "SCHEDULED_MODALITY = '" & mwl.Scheduled_modality & "', "
                SelectQuery &= "SCHEDULED_STATION = '" & mwl.Scheduled_station & "', "
                SelectQuery &= "SCHEDULED_LOCATION = '" & mwl.Scheduled_location & "', "
                SelectQuery &= "SCHEDULED_PROC_ID = '" & mwl.Scheduled_proc_id & "', "
                SelectQuery &= "SCHEDULED_PROC_DESC = '" & mwl.Scheduled_proc_desc & "', "
                SelectQuery &= "SCHEDULED_ACTION_CODES = '" & mwl.Scheduled_action_codes & "', "
                SelectQuery &= "SCHEDULED_PROC_STATUS = '" & mwl.Scheduled_proc_status & "', "
                SelectQuery &= "PREMEDICATION = '" & mwl.Premedication & "', "
                SelectQuery &= "CONTRAST_AGENT = '" & mwl.Contrast_agent & "', "
                SelectQuery &= "REQUESTED_PROC_ID = '" & mwl.Requested_proc_id & "', "
                SelectQuery &= "REQUESTED_PROC_DESC = '" & mwl.Requested_proc_desc & "', "
                SelectQuery &= "REQUESTED_PROC_CODES = '" & mwl.Requested_proc_codes & "', "
                SelectQuery &= "REQUESTED_PROC_PRIORITY = '" & mwl.Requested_proc_priority & "', "
                SelectQuery &= "REQUESTED_PROC_REASON = '" & mwl.Requested_proc_reason & "', "
                SelectQuery &= "REQUESTED_PROC_COMMENTS = '" & mwl.Requested_proc_comments & "', "
                SelectQuery &= "STUDY_INSTANCE_UID = '" & mwl.Study_instance_uid & "', "
                SelectQuery &= "PROC_PLACER_ORDER_NO = '" & mwl.Proc_placer_order_no & "', "
                SelectQuery &= "PROC_FILLER_ORDER_NO = '" & mwl.Proc_filler_order_no & "', "
                SelectQuery &= "ACCESSION_NO = '" & mwl.Accession_no & "', "
                SelectQuery &= "PERFORM_DOCTOR = '" & mwl.PERFORM_DOCTOR & "', "
                SelectQuery &= "REQUEST_DOCTOR = '" & mwl.REQUEST_DOCTOR & "', "
                SelectQuery &= "REFER_DOCTOR = '" & mwl.REFER_DOCTOR & "', "
                SelectQuery &= "REQUEST_DEPARTMENT = '" & mwl.REQUEST_DEPARTMENT & "', "
                SelectQuery &= "IMAGING_REQUEST_REASON = '" & mwl.IMAGING_REQUEST_REASON & "', "
                SelectQuery &= "IMAGING_REQUEST_COMMENTS = '" & mwl.IMAGING_REQUEST_COMMENTS & "', "
                SelectQuery &= "IMAGING_REQUEST_DTTM = '" & mwl.IMAGING_REQUEST_DTTM & "', "
                SelectQuery &= "ISR_PLACER_ORDER_NO = '" & mwl.ISR_PLACER_ORDER_NO & "', "
                SelectQuery &= "ISR_FILLER_ORDER_NO = '" & mwl.ISR_FILLER_ORDER_NO & "', "
                SelectQuery &= "ADMISSION_ID = '" & mwl.ADMISSION_ID & "', "
                SelectQuery &= "PATIENT_TRANSPORT = '" & mwl.PATIENT_TRANSPORT & "', "
                SelectQuery &= "PATIENT_LOCATION = '" & mwl.PATIENT_LOCATION & "', "
                SelectQuery &= "PATIENT_RESIDENCY = '" & mwl.PATIENT_RESIDENCY & "', "
                SelectQuery &= "PATIENT_NAME = '" & mwl.Patient_Name & "', "
                SelectQuery &= "PATIENT_ID = '" & mwl.Patient_ID & "', "
                SelectQuery &= "PATIENT_BIRTH_DTTM = '" & mwl.PATIENT_BIRTH_DTTM & "', "
                SelectQuery &= "PATIENT_SEX = '" & mwl.PATIENT_SEX & "', "
                SelectQuery &= "PATIENT_WEIGHT = '" & mwl.PATIENT_WEIGHT & "', "
                SelectQuery &= "PATIENT_SIZE = '" & mwl.PATIENT_SIZE & "', "
                SelectQuery &= "PATIENT_STATE = '" & mwl.PATIENT_STATE & "', "
                SelectQuery &= "CONFIDENTIALITY = '" & mwl.CONFIDENTIALITY & "', "
                SelectQuery &= "PREGNANCY_STATUS = '" & mwl.PREGNANCY_STATUS & "', "
                SelectQuery &= "MEDICAL_ALERTS = '" & mwl.MEDICAL_ALERTS & "', "
                SelectQuery &= "CONTRAST_ALLERGIES = '" & mwl.CONTRAST_ALLERGIES & "', "
                SelectQuery &= "SPECIAL_NEEDS = '" & mwl.SPECIAL_NEEDS & "', "
                SelectQuery &= "SPECIALTY = '" & mwl.SPECIALTY & "', "
                SelectQuery &= "DIAGNOSIS = '" & mwl.DIAGNOSIS & "' "

                modCommon.My_EXECUTE(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

            End If
        End If

        ChTable.Dispose()

    End Sub


    ''' <summary>
    ''' Clears all three outputs, then fills them from the latest doctor record dated on or before
    ''' the date; with no record they stay empty. The query reads gKey.Jinchal and gKey.Ymd, which
    ''' are the values the only caller passes in.
    ''' </summary>
    Private Sub GetDoctorData(Jinchal As String, Ymd As String, ByRef Myung As String, ByRef Meonheo As String, Optional ByRef Kwamok As String = "")
        Myung = ""
        Meonheo = ""
        Kwamok = ""
        Dim SelectQuery = " SELECT doctor_myung, doctor_meonheo, doctor_kwamok FROM doctor "
        SelectQuery = SelectQuery & " WHERE doctor_code = '" & gKey.Jinchal & "' "
        SelectQuery = SelectQuery & " AND doctor_ymd <= '" & gKey.Ymd & "' "
        SelectQuery = SelectQuery & " ORDER BY doctor_ymd DESC "

        Dim DrTable = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        If DrTable.Rows.Count > 0 Then
            Dim drow = DrTable.Rows(0)
            Myung = Trim$(drow!doctor_myung & "")
            Meonheo = Trim$(drow!doctor_meonheo & "")

            Kwamok = Trim$(drow!doctor_kwamok & "")
        End If

        DrTable.Dispose()
    End Sub

    ''' <summary>
    ''' Maps an exam code to its modality and, through Buwi, to a kt name. The modality and a
    ''' two-character code come from exammc or mc, depending on gKey.Jinchal, and that code then
    ''' selects a kt row. An empty result means the code has no modality entry, and most writers
    ''' treat that as a reason not to send.
    ''' </summary>
    Private Function PacsModality(ByVal McCode As String, ByVal Ymd As String, Optional ByRef Buwi As String = "") As String
        Dim SelectQuery As String = "", Mc As DataTable = Nothing
        Dim Modality As String, BuwiCode As String

        Try

            ' Doctor code "99" reads exammc instead of mc; the code is compared as text after
            ' trimming.
            If Trim$(gKey.Jinchal) = "99" Then

                SelectQuery = " SELECT em_etc1 AS modality, em_etc3 AS buwi FROM exammc "
                SelectQuery = SelectQuery & " WHERE em_mccode = '" & McCode & "' "
                SelectQuery = SelectQuery & " AND em_gubun <> '97' "

            Else

                ' In mc, a code counts only while mc_jungji is empty or later than Ymd, and rows
                ' with mc_hmcode '97' are excluded. The second code is the first two characters of
                ' mc_etc2.
                SelectQuery = " SELECT mc_etc1 AS modality, LEFT(mc_etc2, 2) AS buwi FROM mc "
                SelectQuery = SelectQuery & " WHERE mc_code = '" & McCode & "' "
                SelectQuery = SelectQuery & " AND ( mc_jungji = '' "
                SelectQuery = SelectQuery & " OR mc_jungji > '" & Ymd & "' ) "
                SelectQuery = SelectQuery & " AND mc_hmcode <> '97' "

            End If

            Mc = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

            If Mc.Rows.Count = 0 Then
                Modality = ""
                BuwiCode = ""
            Else
                Dim mcRow = Mc.Rows(0)
                Modality = Trim$(mcRow!Modality & "")
                BuwiCode = Trim$(mcRow!Buwi & "")
            End If

            Mc = Nothing
            ' Buwi is cleared before the second lookup, so a caller sees either the kt name or an
            ' empty string.
            Buwi = ""

            If Trim$(BuwiCode) <> "" Then
                SelectQuery = " SELECT kt_myung FROM kt "
                ' The kt code is "43" joined with the two-character code, so "XY" becomes "43XY".
                SelectQuery = SelectQuery & " WHERE kt_code = '43" & BuwiCode & "' "

                Mc = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

                If Mc.Rows.Count > 0 Then
                    Buwi = Trim$(Mc.Rows(0)!kt_myung & "")
                End If

                Mc = Nothing

            End If

        Catch Ex As Exception
            ' On any failure the method returns no modality, which stops most writers from
            ' sending.
            modCommon.ErrLog2(SelectQuery, True)
            Return ""
        End Try

        Return Trim$(Modality)
    End Function


    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal. Nothing becomes an empty string, each
    ''' backslash is doubled, and then each single quote is doubled, so a'b\c becomes a''b\\c.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Reads the most recent it row for gKey.Chart whose admission date is on or before gKey.Ymd.
    ''' It copies that row's admission date, admission time, discharge date, discharge time and
    ''' doctor into the ByRef arguments. With no row, or a failed query, the arguments keep whatever
    ''' the caller put in them, which is why callers test for blanks afterwards.
    ''' </summary>
    Private Sub ItDataQuery(ByRef Ibymd As String, ByRef ibTime As String, ByRef Teymd As String, ByRef teTime As String, ByRef IbJinchal As String)
        Dim It As DataTable = Nothing, ItRow As DataRow, SelectQuery As String = ""

        Try
            SelectQuery = " SELECT it_ibymd, it_ibtime, it_teymd, it_tetime, it_jinchal  "
            SelectQuery = SelectQuery & " FROM it "
            SelectQuery = SelectQuery & " WHERE it_chart = '" & gKey.Chart & "' "
            SelectQuery = SelectQuery & " AND it_ibymd <= '" & gKey.Ymd & "' "
            ' Only the admission date bounds the search, so a discharged stay still counts if it
            ' is the latest one on or before the visit date.
            SelectQuery = SelectQuery & " ORDER BY it_ibymd DESC LIMIT 1 "

            It = modCommon.My_SELECT(modCommon.myCon, SelectQuery, modCommon.WSREC.DBDir)

        Catch Ex As Exception
            modCommon.ErrLog2(SelectQuery, True)
            Exit Sub
        End Try

        If It.Rows.Count > 0 Then
            ItRow = It.Rows(0)
            Ibymd = ItRow!it_ibymd & ""
            ibTime = ItRow!it_ibtime & ""
            Teymd = ItRow!it_teymd & ""
            teTime = ItRow!it_tetime & ""
            IbJinchal = ItRow!it_jinchal & ""
        End If

        It = Nothing

    End Sub
    ''' <summary>
    ''' Collects the free-text notes of one visit into a single string, from the month table named
    ''' after Saup and Ymd. Setup60 "J" reads the jy names of rows without an order code; otherwise
    ''' it reads jc_chamgo of jc rows. No matching row gives "", and any error also gives "" through
    ''' the handler.
    ''' </summary>
    Private Function JcAdd(ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String) As String
        Dim Jy As DataTable = Nothing, Jc As DataTable = Nothing, QueryString As String = ""
        Dim Filename As String
        Dim reVal As String

        On Error GoTo ErrHr

        ' The table name is JinryoDir, Saup, ".jy" and the first six characters of Ymd joined, so
        ' Saup "01" with Ymd "12345678" reads JinryoDir & "01.jy123456". The jc path below builds
        ' its name the same way with ".jc".
        If UCase(modCommon.WSREC.Setup60) = "J" Then    '주관리 차트에서 진료 적용
            Filename = modCommon.WSREC.JinryoDir & Saup & ".jy" & Left$(Ymd, 6)

            reVal = ""

            QueryString = " SELECT * FROM " & Filename & " "
            QueryString = QueryString & " WHERE jy_saup = '" & Saup & "' "
            QueryString = QueryString & " AND jy_weibgu = '" & Weibgu & "' "
            QueryString = QueryString & " AND jy_chart = '" & Chart & "' "
            QueryString = QueryString & " AND jy_yuhyung = '" & Yuhyung & "' "
            QueryString = QueryString & " AND jy_jinchal = '" & Jinchal & "' "
            QueryString = QueryString & " AND jy_ymd = '" & Ymd & "' "
            QueryString = QueryString & " AND jy_yscode = '' "
            QueryString = QueryString & " AND jy_myung <> '' "
            QueryString = QueryString & " AND jy_dc <> '1' "
            QueryString = QueryString & " ORDER BY jy_dup ASC "

            Jy = modCommon.My_SELECT(modCommon.myCon, QueryString, modCommon.WSREC.DBDir)

            If Jy.Rows.Count = 0 Then
                Return ""
            End If

            ' Each name is added with a leading space, so "A" and "B" give " A B".
            For Each Jyrow As DataRow In Jy.Rows

                reVal &= " " & Trim$(Jyrow!jy_myung & "")

            Next

            Return reVal

        End If

        Filename = modCommon.WSREC.JinryoDir & Saup & ".jc" & Left$(Ymd, 6)

        reVal = ""

        QueryString = " SELECT * FROM " & Filename & " "
        QueryString = QueryString & " WHERE jc_saup = '" & Saup & "' "
        QueryString = QueryString & " AND jc_weibgu = '" & Weibgu & "' "
        QueryString = QueryString & " AND jc_chart = '" & Chart & "' "
        QueryString = QueryString & " AND jc_yuhyung = '" & Yuhyung & "' "
        QueryString = QueryString & " AND jc_jinchal = '" & Jinchal & "' "
        QueryString = QueryString & " AND jc_ymd = '" & Ymd & "' "
        ' Only jc rows with jc_chgubun '3' contribute, in jc_dup order.
        QueryString = QueryString & " AND jc_chgubun = '3' "
        QueryString = QueryString & " ORDER BY jc_dup ASC "

        Jc = modCommon.My_SELECT(modCommon.myCon, QueryString, modCommon.WSREC.DBDir)

        If Jc.Rows.Count = 0 Then
            Return ""
        End If

        For Each Jcrow As DataRow In Jc.Rows

            reVal = reVal & " " & Trim$(Jcrow!jc_chamgo & "")

        Next

        Return reVal

' Any runtime error on either path jumps here, and the method returns an empty string.
ErrHr:
        JcAdd = ""
        On Error GoTo 0

    End Function

    ''' <summary>
    ''' Collects the English diagnosis names recorded for a chart between Symd and Eymd. It reads
    ''' one js table per month, limited by day at the two ends, and names each js_skcode from sk.
    ''' korMyung is reset on entry and gathers the Korean names alongside inside the method. An
    ''' error stops the walk and returns what has been collected.
    ''' </summary>
    Private Function JsAdd(ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String,
                           ByVal Ymd As String, ByVal Symd As String, ByVal Eymd As String, Optional ByVal korMyung As String = "") As String
        Dim Js As DataTable = Nothing, Sk As DataTable = Nothing, SkRow As DataRow
        Dim QueryString As String = "", QueryString2 As String = ""
        Dim Filename As String, MakeYmd As String, BaseYear As Integer, BaseMonth As Integer
        Dim reVal As String = ""

        On Error GoTo ErrHr

        Dim iDd As String, lDd As String

        '여러차례 같은데이터 쌓이는 자료가 있어, KorMyung변수 null 처리
        korMyung = ""

        ' The walk starts in Symd's month and moves forward one month table at a time until it
        ' passes Eymd's month.
        MakeYmd = Symd

        ' Months are compared as six-character text. Take Symd on day 15 of one month and Eymd on
        ' day 10 two months later. The first table is searched for days 15 to 31, the middle one
        ' for 01 to 31, and the last for 01 to 10. When both fall in the same month, the range is
        ' Symd's day to Eymd's day.
        While Left$(MakeYmd, 6) <= Left$(Eymd, 6)
            BaseYear = Left$(MakeYmd, 4)
            BaseMonth = Mid$(MakeYmd, 5, 2)
            Filename = modCommon.WSREC.JinryoDir & Saup & ".js" & Left$(MakeYmd, 6)

            If Left$(MakeYmd, 6) = Left$(Symd, 6) Then
                iDd = Mid$(Symd, 7, 2)

                If Left$(MakeYmd, 6) = Left$(Eymd, 6) Then
                    lDd = Mid$(Eymd, 7, 2)
                Else
                    lDd = "31"
                End If
            ElseIf Left$(MakeYmd, 6) = Left$(Eymd, 6) Then
                iDd = "01"
                lDd = Mid$(Eymd, 7, 2)
            Else
                iDd = "01"
                lDd = "31"
            End If

            QueryString = " SELECT js_skcode, js_ymd FROM " & Filename & " "
            QueryString = QueryString & " WHERE js_saup = '" & Saup & "' "
            QueryString = QueryString & " AND js_weibgu = '" & Weibgu & "' "
            QueryString = QueryString & " AND js_chart = '" & Chart & "' "
            QueryString = QueryString & " AND js_yuhyung = '" & Yuhyung & "' "
            ' js_dd is compared as text, so the two-digit day strings keep the bounds in the right
            ' order.
            QueryString = QueryString & " AND js_dd >= '" & iDd & "' "
            QueryString = QueryString & " AND js_dd <= '" & lDd & "' "
            QueryString = QueryString & " ORDER BY js_ymd ASC, js_jinchal ASC, js_dup ASC "


            Js = modCommon.My_SELECT(modCommon.myCon, QueryString, modCommon.WSREC.DBDir)

            If Js.Rows.Count > 0 Then
                Dim Js_Code As String, Js_ymd As String

                For Each JsRow2 As DataRow In Js.Rows

                    Js_Code = Trim$(JsRow2!js_skcode & "")

                    Js_ymd = Trim$(JsRow2!js_ymd & "")

                    ' Each diagnosis code is named by its latest sk record dated on or before the
                    ' js row's date. Codes with no sk record are skipped.
                    QueryString2 = " SELECT sk_engmyung, sk_kormyung FROM sk "
                    QueryString2 &= " WHERE sk_code= '" & Js_Code & "' "
                    QueryString2 &= " AND sk_ymd <= '" & Js_ymd & "' "
                    QueryString2 &= " ORDER BY sk_ymd DESC "


                    Sk = modCommon.My_SELECT(modCommon.myCon, QueryString2, modCommon.WSREC.DBDir)

                    If Sk.Rows.Count > 0 Then
                        SkRow = Sk.Rows(0)
                        ' English names are joined with commas and no leading comma, so "A" then
                        ' "B" gives "A,B".
                        If Trim$(reVal) = "" Then
                            reVal = Trim$(SkRow!sk_engmyung & "")
                        Else
                            reVal = reVal & "," & Trim$(SkRow!sk_engmyung & "")
                        End If
                        If Trim$(korMyung) = "" Then
                            korMyung = Trim$(SkRow!sk_kormyung & "")
                        Else
                            korMyung = korMyung & "," & Trim$(SkRow!sk_kormyung & "")
                        End If

                    End If

                    Sk = Nothing
                Next
            End If

            Js = Nothing
            ' BaseMonth rolls from 12 to 1 as BaseYear advances, and the next month always starts
            ' on day 01.
            BaseMonth = BaseMonth + 1

            If BaseMonth > 12 Then
                BaseYear = BaseYear + 1
                BaseMonth = 1
            End If

            MakeYmd = Format(Val(BaseYear), "0000") & Format(Val(BaseMonth), "00") & "01"
        End While
        Return reVal
ErrHr:
        ' On an error, the names gathered so far are returned rather than an empty string.
        JsAdd = reVal
        On Error GoTo 0

    End Function

End Class
